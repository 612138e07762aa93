''' <summary>
''' A selection dialog built around one Infragistics grid, whose behaviour depends on the
''' typSelectionGrid mode passed to the constructor and stored in typD. The constructor binds a view
''' of the shared Stg.cdFaktura data set for most modes. For the project list it binds nothing and
''' waits for a date range, then loads the data through clsDataOperator. InitializeLayout then
''' applies the Layout method for the mode, and the row, mouse and button handlers branch on the
''' same mode. Callers read the chosen row back through IDDataLong, which reads the column named in
''' IDField, or through KontaktData. Ansprechpartner mode stores contact assignments itself, and
''' MatchCodeAutoText mode edits match codes in place, rejecting duplicates and saving each
''' committed row.
''' </summary>
Public Class dlgSelectionGrid
    ''' <summary>
    ''' Dialog modes; the explicit numbers are the enum values callers pass to the constructor.
    ''' </summary>
    Public Enum typSelectionGrid
        Ansprechpartner = 0
        Allgemein = 1
        Kontakte = 2
        PlainAutoText = 3
        ProjectList = 4
        MatchCodeAutoText = 5
    End Enum
    ''' <summary>
    ''' Mode that every handler branches on; the constructor assigns it from its typDlg argument, so
    ''' this default only matters if the constructor fails before that assignment.
    ''' </summary>
    Private typD As typSelectionGrid = typSelectionGrid.Ansprechpartner
    ''' <summary>
    ''' Name of the grid column that IDDataLong reads from the active row: "id" by default, "ID" in
    ''' ProjectList mode and "ProID" after initialPGP.
    ''' </summary>
    Private IDField As String = "id"
    ''' <summary>
    ''' Holds the project data loaded by the last date-range change; it is replaced by a fresh
    ''' instance on each change, so the grid always binds the newest load.
    ''' </summary>
    Private CD As clsDataOperator = Nothing
    ''' <summary>
    ''' Written into the RID column of each contact assignment created by storeAnsprechpartner, so
    ''' the caller must set it before the user saves a selection in Ansprechpartner mode.
    ''' </summary>
    Public ParentKLID As Long = 0

    ''' <summary>
    ''' The mode defaults to Allgemein, while the typD field defaults to Ansprechpartner. HeadText
    ''' is only shown in Allgemein mode; the other modes set their own heading. Any exception during
    ''' setup is shown as a message, and the form is still created.
    ''' </summary>
    Public Sub New(Optional ByVal typDlg As typSelectionGrid = typSelectionGrid.Allgemein, Optional ByVal HeadText As String = "")
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        '### Startinitialisierungen ######
        Try
            With UltraGrid1
                .ResetDisplayLayout()
                ' Makes Tab leave the grid for the next control instead of moving between cells.
                .DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
            End With

            Me.typD = typDlg 'DlgTyp


            'Modus Allgemein
            If typDlg = typSelectionGrid.Allgemein Then
                Me.typD = typSelectionGrid.Allgemein
                LabelHead.Text = HeadText
                ' Allgemein mode binds no data source here and hides the second splitter panel,
                ' leaving only the grid.
                SplitContainer1.Panel2Collapsed = True
                'Modus Ansprechpartner
            ElseIf typDlg = typSelectionGrid.Ansprechpartner Then
                ' Ansprechpartner mode keeps the second panel visible with a fixed splitter and
                ' hides OK. That panel is used by the cmdAP and cmdNextAP buttons and the note
                ' editor that storeAnsprechpartner reads.
                Dim mvw As System.Data.DataView = Stg.cdFaktura.item("Bezeichnung", False, True, True, False)
                lockDataview(mvw)
                UltraGrid1.DataSource = mvw
                SplitContainer1.IsSplitterFixed = True
                cmdOK.Visible = False
                LabelHead.Text = "Personen"
                'Modus Kontakte
            ElseIf typDlg = typSelectionGrid.Kontakte Then
                ' Kontakte mode views the whole KL table sorted by name. LayoutKontakte later
                ' shows KL rows with their AP child band, and KontaktData tells the two bands
                ' apart.
                Dim mvw As System.Data.DataView = New DataView(Stg.cdFaktura.DataSet1.Tables("KL"))
                mvw.Sort = "Bezeichnung"
                lockDataview(mvw)
                UltraGrid1.DataSource = mvw
                SplitContainer1.Panel2Collapsed = True
                LabelHead.Text = "Adressen"
            ElseIf typDlg = typSelectionGrid.PlainAutoText Then
                'Modus Plain Autotext
                Me.Text = "Textbausteine - unformatiert"
                ' PlainAutoText mode shows the preview tab, so LabelPreview can display the
                ' template text of the row activated in AfterRowActivate.
                Me.UltraTabControl1.Tabs.Item("Label").Selected = True
                Me.Size = New System.Drawing.Size(600, 450)
                Me.cmdClose.Text = "Abbrechen"
                Dim mvw As System.Data.DataView = New DataView(Stg.cdFaktura.DataSet1.Tables("StmVorlagen"))
                lockDataview(mvw)
                With mvw
                    .Sort = "Bezeichnung"
                    ' Only templates with Typ 5 are listed here, while MatchCodeAutoText mode
                    ' lists Typ 4 and 5 together.
                    .RowFilter = "Typ=5"
                End With
                UltraGrid1.DataSource = mvw
            ElseIf typDlg = typSelectionGrid.ProjectList Then
                'Projektliste - zwei Datumsbegrenzungen erscheinen
                'Typ der Datensätze wählen
                SdsDateRangeEditor1.initializeDateRangeEditor(True)
                ' ProjectList mode sets no data source here. The grid stays empty until
                ' SdsDateRangeEditor1 raises DateRangeChanged, whose handler loads Projekte for
                ' that range.
                UltraTabControlHead.Tabs.Item("D").Selected = True
                SplitContainer1.Panel2Collapsed = True
                IDField = "ID" 'Vorauswahl ID statt KLID

            ElseIf typDlg = typSelectionGrid.MatchCodeAutoText Then
                'Modus Edit Autotext MatchCode
                Dim mv As System.Data.DataView = New DataView(Stg.cdFaktura.DataSet1.Tables("StmVorlagen"))
                With mv
                    ' Existing rows stay editable (the MatchCode cell is edited in place), but
                    ' rows cannot be added or deleted through this view.
                    .AllowDelete = False
                    .AllowNew = False
                    .Sort = "Bezeichnung"
                    .RowFilter = "Typ=4 or Typ=5"
                End With

                UltraGrid1.DataSource = mv
                SplitContainer1.Panel2Collapsed = True
                LabelHead.Text = "Textbausteine: MatchCodes"
                UltraPictureBox1.Visible = False
                With Me.cmdOK
                    ' In this mode OK only commits the pending edit (see cmdOK_Click) and leaves
                    ' the dialog open.
                    .Text = "Speichern"
                End With

            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
        '### Ende Startinitialisierungen ######
    End Sub


    ''' <summary>
    ''' Fills the side labels for the newly active row: ID number and name in Ansprechpartner mode,
    ''' or the Vorlage text as a preview in PlainAutoText mode. Other modes do nothing here.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            ' Non-data rows, such as group-by rows, have no such cells, so they are skipped.
            If UltraGrid1.ActiveRow.IsDataRow Then
                If typD = typSelectionGrid.Ansprechpartner Then
                    With UltraGrid1.ActiveRow
                        LabelSelectionName.Appearance.ForeColor = System.Drawing.Color.DimGray
                        LabelSelectionName.Text = "ID-Nr.: " & .Cells.Item("KLID").Value.ToString & vbNewLine & .Cells.Item("Bezeichnung").Value.ToString
                    End With
                ElseIf typD = typSelectionGrid.PlainAutoText Then
                    Me.LabelPreview.Text = UltraGrid1.ActiveRow.Cells.Item("Vorlage").Value.ToString()
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the row count after filtering. In PlainAutoText mode it also clears the preview,
    ''' which otherwise keeps showing the text of a row the new filter may hide.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        Try
            countGrid1()
            If typD = typSelectionGrid.PlainAutoText Then Me.LabelPreview.Text = ""
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after an edited row has been committed to the view. In MatchCodeAutoText mode the whole
    ''' StmVorlagen table is saved at once, so every accepted match code change is stored
    ''' immediately.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try

            If typD = typSelectionGrid.MatchCodeAutoText Then
                Stg.cdFaktura.speichern("StmVorlagen")
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Pairs with AfterRowUpdate: the duplicate check runs before the commit, so a rejected code
    ''' never reaches the save.
    ''' </summary>
    Private Sub UltraGrid1_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles UltraGrid1.BeforeRowUpdate
        Try
            If typD = typSelectionGrid.MatchCodeAutoText Then
                ' Cell Text is used, not Value, so the check sees the text being committed. A
                ' duplicate cancels the update, and the row gets its old code back.
                If Not ValidateMatchCodeAutoText(CLng(e.Row.Cells("ID").Value), e.Row.Cells("MatchCode").Text) Then e.Cancel = True
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a data row acts as OK. In Ansprechpartner mode the dialog only closes if
    ''' storing the assignment succeeded. Setting DialogResult ends a modal ShowDialog call.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try
            If e.Row.IsDataRow Then
                If typD = typSelectionGrid.Ansprechpartner Then
                    If storeAnsprechpartner() Then Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Else
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the grid gets a data source, so the layout always matches typD. Allgemein and
    ''' any unlisted mode fall through to LayoutAllgemein.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            If typD = typSelectionGrid.Ansprechpartner Then
                LayoutAP(e.Layout)
            ElseIf typD = typSelectionGrid.Kontakte Then
                LayoutKontakte(e.Layout)
            ElseIf typD = typSelectionGrid.PlainAutoText Then
                LayoutPlainAutoText(e.Layout)
            ElseIf typD = typSelectionGrid.ProjectList Then
                LayoutProjects(e.Layout)
            ElseIf typD = typSelectionGrid.MatchCodeAutoText Then
                LayoutMatchCodeAutoText(e.Layout)
            Else
                LayoutAllgemein(e.Layout)
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' In ProjectList mode, hovering a Status cell sets a tooltip, because LayoutProjects shows
    ''' that column as an image without a caption.
    ''' </summary>
    Private Sub UltraGrid1_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseEnterElement
        Try
            If typD = typSelectionGrid.ProjectList Then
                Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell = CType(e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell)), Infragistics.Win.UltraWinGrid.UltraGridCell)

                If Not cell Is Nothing Then
                    If cell.Row.IsDataRow Then
                        If cell.Column.Key = "Status" Then
                            ' A numeric 0 reads "Offen" and any other number (1 or -1) reads
                            ' "Erledigt". A non-numeric value, such as DBNull for an unset status,
                            ' also reads "Offen".
                            If IsNumeric(cell.Value) Then
                                If (cell.Value = 0) Then
                                    cell.ToolTipText = "Offen"
                                Else
                                    cell.ToolTipText = "Erledigt"
                                End If
                            Else
                                cell.ToolTipText = "Offen"
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the row count into LabelAnzahl from the grid's top-level rows only, so child band
    ''' rows are not counted. Example: 120 rows with 15 passing the filter gives "15 von 120
    ''' Zeilen", and all 120 passing gives "120 Zeilen". An empty grid clears the label.
    ''' </summary>
    Private Sub countGrid1()
        Try
            With UltraGrid1.Rows
                If .Count > 0 Then
                    Dim All As Integer = .Count
                    Dim selec As Integer = .FilteredInRowCount
                    ' Singular wording only when exactly one row exists and it is visible.
                    If All = 1 And selec = 1 Then
                        LabelAnzahl.Text = "1 Zeile"
                    ElseIf All = selec Then
                        LabelAnzahl.Text = All.ToString & " Zeilen"
                    Else
                        LabelAnzahl.Text = selec.ToString & " von " & All.ToString & " Zeilen"
                    End If
                Else
                    LabelAnzahl.Text = ""
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        Try
            ' Passes a numeric grid action to the grid directly; the first-row button instead goes
            ' through activateFistLast.
            UltraGrid1.PerformAction(CType(34, Infragistics.Win.UltraWinGrid.UltraGridAction))
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        Try

            activateFistLast(UltraGrid1, True, False)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Default layout: standard formatting with all columns resized to fit, and only the first band
    ''' shown.
    ''' </summary>
    Private Sub LayoutAllgemein(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            StandardGridLayout(e, Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns, True)
            With e.Override
                .ExpansionIndicator = CType(2, Infragistics.Win.UltraWinGrid.ShowExpansionIndicator)
                .HeaderPlacement = CType(2, Infragistics.Win.UltraWinGrid.HeaderPlacement)
            End With

            'Nur 1. Gruppe sichtbar
            For Each band As Infragistics.Win.UltraWinGrid.UltraGridBand In e.Bands
                ' Hides every child band, so the grid shows a flat list of top-level rows.
                band.Hidden = (band.Index > 0)
            Next
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Layout for choosing a person: the same base as LayoutAllgemein, and in Ansprechpartner mode
    ''' only ID, name, street, postcode and city stay visible.
    ''' </summary>
    Private Sub LayoutAP(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            StandardGridLayout(e, Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns, True)

            With e.Override
                .ExpansionIndicator = CType(2, Infragistics.Win.UltraWinGrid.ShowExpansionIndicator)
                .HeaderPlacement = CType(2, Infragistics.Win.UltraWinGrid.HeaderPlacement)
            End With

            'Nur 1. Gruppe sichtbar
            For Each band As Infragistics.Win.UltraWinGrid.UltraGridBand In e.Bands
                band.Hidden = (band.Index > 0)
            Next
            'Nur folgende Spalten sichtbar und formatieren
            If typD = typSelectionGrid.Ansprechpartner Then

                For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Bands(0).Columns
                    ' Each column first gets the standard filter and cell format, so the branches
                    ' below only adjust what differs.
                    standardColFilter(col)

                    standardCellFormat(col, True)
                    If col.Key = "KLID" Then
                        col.Header.Caption = "ID-Nr."
                        col.MaxWidth = 70
                        col.MinWidth = 50
                        col.Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                    ElseIf col.Key = "Bezeichnung" Then
                        col.Header.Caption = "Name"
                        col.Header.VisiblePosition = 1
                    ElseIf col.Key = "Strasse" Then
                    ElseIf col.Key = "PLZ" Then
                        col.MinWidth = 45
                        col.MaxWidth = 65
                        col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        col.Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                    ElseIf col.Key = "Ort" Then
                    Else
                        col.Hidden = True
                    End If

                    ' Shows the name of the row being scrolled to while the scrollbar thumb is
                    ' dragged.
                    e.Bands(0).ScrollTipField = "Bezeichnung"
                Next

            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Layout for Kontakte mode: KL rows with their AP child rows, where each child row shows only
    ''' its KID value rendered as a contact name.
    ''' </summary>
    Private Sub LayoutKontakte(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try

            ' This combo maps a KLID to its Bezeichnung. Used as the editor of the AP band's KID
            ' column, it makes child rows show names instead of raw IDs.
            Dim KLCMB As New Infragistics.Win.UltraWinGrid.UltraCombo
            With KLCMB
                .DataSource = Stg.cdFaktura.DataSet1.Tables("KL")
                .DisplayMember = "Bezeichnung"
                .ValueMember = "KLID"
            End With

            With e
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

                ' Band settings only apply when child bands exist. Only the KL and AP bands stay
                ' visible, and AP rows show no column headers.
                If .Bands.Count > 1 Then
                    For i As Integer = 0 To .Bands.Count - 1
                        If .Bands(i).Key = "KL" Then
                            .Bands(i).ColHeadersVisible = True
                        ElseIf .Bands(i).Key = "AP" Then
                            .Bands(i).ColHeadersVisible = False
                        Else
                            .Bands(i).Hidden = True
                        End If
                    Next
                    .Override.TipStyleCell = CType(2, Infragistics.Win.UltraWinGrid.TipStyle)
                End If

                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .Override.HeaderPlacement = CType(2, Infragistics.Win.UltraWinGrid.HeaderPlacement)
                .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

                .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

                'Bands(0) = KL
                With .Bands(0).Override
                    .FilterUIType = CType(2, Infragistics.Win.UltraWinGrid.FilterUIType)
                    .FilterOperandStyle = CType(3, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
                End With

                ' Only name, street and city stay visible in the KL band, in that order (0, 1, 2).
                For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Bands(0).Columns
                    If col.Key = "Bezeichnung" Then
                        col.Header.Caption = "Name"
                        col.Header.VisiblePosition = 0
                    ElseIf col.Key = "Ort" Then
                        col.Header.VisiblePosition = 2
                    ElseIf col.Key = "Strasse" Then
                        col.Header.VisiblePosition = 1
                    Else
                        col.Hidden = True
                    End If
                Next

                'Spalte Key AP
                If .Bands.Count > 1 Then
                    .Bands(0).Override.ExpansionIndicator = CType(3, Infragistics.Win.UltraWinGrid.ShowExpansionIndicator) 'Auf Band 0 AP anzeigen
                    For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Bands.Item("AP").Columns
                        If col.Key = "KID" Then
                            col.EditorComponent = KLCMB
                            col.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
                        Else
                            col.Hidden = True
                        End If
                    Next
                End If
                With .Bands("AP")
                    ' Sorts contact rows by KID. The Exists check keeps a repeated layout
                    ' initialisation from adding the sort column twice.
                    If Not .SortedColumns.Exists("KID") Then .SortedColumns.Add("KID", False, False)
                End With

            End With
            ' Counts rows as soon as the layout is applied, since no filter event has fired yet.
            countGrid1()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Layout applied by initialPGP: a headerless single-column list of Produkt with single-row
    ''' selection.
    ''' </summary>
    Private Sub LayoutPGP(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try

            With e
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            End With
            With e.Override
                .ExpansionIndicator = CType(2, Infragistics.Win.UltraWinGrid.ShowExpansionIndicator)
                .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            End With

            With e.Bands(0)
                .ColHeadersVisible = False
                standardCellFormat(.Columns("Produkt"), True)
            End With
            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Bands(0).Columns
                ' Every column except Produkt is hidden.
                col.Hidden = Not (col.Key = "Produkt")
            Next
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Layout for PlainAutoText mode: only the Bezeichnung column is visible, without headers. Its
    ''' full template text is shown in LabelPreview, not in the grid.
    ''' </summary>
    Private Sub LayoutPlainAutoText(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try

            With e
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            End With
            With e.Override
                .ExpansionIndicator = CType(2, Infragistics.Win.UltraWinGrid.ShowExpansionIndicator)
                .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            End With

            With e.Bands(0)
                .ColHeadersVisible = False
                standardCellFormat(.Columns("Bezeichnung"), True)
            End With
            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Bands(0).Columns

                col.Hidden = Not (col.Key = "Bezeichnung")

            Next
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Layout for the project list: number, status image, name, start and end date, and the address
    ''' resolved from KLID.
    ''' </summary>
    Private Sub LayoutProjects(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)

        Try
            'Projektliste Layout 
            StandardGridLayout(e, Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns, True)

            With e
                ' The Status value list is built once per layout and reused. Items "0", "1" and
                ' "-1" are added in that order, so indexes 1 and 2 are the values 1 and -1, and
                ' both get the first image from ImageList1. Value 0 gets no image.
                If Not .ValueLists.Exists("valP") Then 'auch list für Status
                    Dim vP As New Infragistics.Win.ValueList
                    vP.Key = "valP"
                    vP.ValueListItems.Add("0")
                    vP.ValueListItems.Add("1")
                    vP.ValueListItems.Add("-1")
                    vP.DisplayStyle = CType(5, Infragistics.Win.ValueListDisplayStyle)
                    vP.ValueListItems(1).Appearance.Image = Me.ImageList1.Images(0)
                    vP.ValueListItems(2).Appearance.Image = Me.ImageList1.Images(0)
                    .ValueLists.Add(vP)
                End If
            End With

            With e.Override
                .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single 'keine Mehrfachauswahl
                .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
                .AllowColSizing = CType(3, Infragistics.Win.UltraWinGrid.AllowColSizing)
                .ColumnSizingArea = CType(3, Infragistics.Win.UltraWinGrid.ColumnSizingArea)
                .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            End With

            ' Combo that shows the address name (Bezeichnung) for the KLID stored in each project
            ' row.
            Dim cmbP As New Infragistics.Win.UltraWinGrid.UltraCombo
            With cmbP
                .DataSource = Stg.cdFaktura.item("Bezeichnung", True, False, True, False)
                .ValueMember = "KLID"
                .DisplayMember = "Bezeichnung"
            End With

            With e.Bands(0)
                For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Columns
                    standardCellFormat(col, True)
                    standardColFilter(col)
                    If col.Key = "ID" Then
                        col.Header.Caption = "NR"
                        col.MinWidth = 35
                        col.MaxWidth = 80
                    ElseIf col.Key = "Status" Then
                        'ValueList 1-Bit darstellen
                        col.ValueList = CType(e.ValueLists("valP"), Infragistics.Win.IValueList)
                        col.Header.VisiblePosition = 1
                        col.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
                        col.CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                        col.MinWidth = 20
                        col.MaxWidth = 25
                        col.Header.Caption = ""
                        col.FilterOperandStyle = CType(5, Infragistics.Win.UltraWinGrid.FilterOperandStyle)
                        standardColFilterComboEditor(col)
                    ElseIf col.Key = "Projekt" Then
                        col.Width = 280
                        col.MinWidth = 140
                    ElseIf col.Key = "Von" Then
                        col.Header.Caption = "Beginn"
                        col.Style = CType(1, Infragistics.Win.UltraWinGrid.ColumnStyle)
                        col.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
                    ElseIf col.Key = "Bis" Then
                        col.Width = 70
                        col.Style = CType(1, Infragistics.Win.UltraWinGrid.ColumnStyle)
                        col.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
                    ElseIf col.Key = "KLID" Then 'Anzeige der Kurzbezeichung
                        col.Width = 280
                        col.MinWidth = 120
                        col.EditorComponent = cmbP
                        col.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
                        col.Header.Caption = "Adresse"
                        col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                        col.Header.VisiblePosition = 4
                        ' The address column is hidden whenever the splitter is vertical.
                        col.Hidden = (SplitContainer1.Orientation = Orientation.Vertical)
                    Else
                        col.Hidden = True
                    End If
                Next
            End With

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Layout Projektliste")
        End Try

    End Sub
    ''' <summary>
    ''' Layout for editing match codes: only the template name and its MatchCode are visible, and
    ''' the name shows one icon for Typ 5 rows and another for Typ 4 rows.
    ''' </summary>
    Private Sub LayoutMatchCodeAutoText(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            With e
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
            End With
            With e.Override
                .ExpansionIndicator = CType(2, Infragistics.Win.UltraWinGrid.ShowExpansionIndicator)
                .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single 'keine Mehrfachauswahl
            End With

            Dim cm As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager
            ' The formula condition below is evaluated through a calc manager attached to the
            ' grid.
            UltraGrid1.CalcManager = cm

            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Bands(0).Columns
                If col.Key = "Bezeichnung" Then
                    col.Header.Caption = "Vorlage"
                    standardCellFormat(col, True)
                    col.CellAppearance.Image = Me.ImageList1.Images(1)

                    Dim fp As Infragistics.Win.CalcEngine.IFormulaProvider = col
                    Dim vApp As New Infragistics.Win.ConditionValueAppearance

                    Dim A1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
                    ' Cloning the cell appearance keeps the formatting already applied by
                    ' standardCellFormat; only the image is swapped for rows whose Typ is 4. Rows
                    ' of any other Typ keep image 1.
                    A1 = CType(col.CellAppearance.Clone(), Infragistics.Win.Appearance)
                    A1.Image = Me.ImageList1.Images(2)
                    vApp.Add(New Infragistics.Win.FormulaCondition(fp, "[Typ]=4"), A1)
                    col.ValueBasedAppearance = vApp

                    col.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                    col.Width = 250
                ElseIf col.Key = "MatchCode" Then
                    col.Width = 90
                    ' Limits typed codes to 10 characters; ValidateMatchCodeAutoText still checks
                    ' them for uniqueness.
                    col.MaxLength = 10
                Else
                    col.Hidden = True
                End If
            Next


        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Creates a contact assignment linking ParentKLID (RID) to the active row's KLID (KID), with
    ''' the optional note, and returns the result of saving the assignments. Without an active data
    ''' row nothing is created, and the function returns False, the default Boolean value.
    ''' </summary>
    Private Function storeAnsprechpartner() As Boolean
        Try
            With UltraGrid1
                If Not IsNothing(.ActiveRow) Then
                    If .ActiveRow.IsDataRow Then
                        'Kontaktauswahl
                        Dim VZRow As DataRow = Stg.cdFaktura.createRowAnsprechpartner()
                        VZRow("RID") = ParentKLID
                        VZRow("KID") = .ActiveRow.Cells("KLID").Value
                        ' An empty note leaves Anmerkung as it was when the row was created.
                        If UltraTextEditor1.Text <> "" Then VZRow("Anmerkung") = UltraTextEditor1.Text
                        Return Stg.cdFaktura.speichernKontaktZuordnungen()
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the selected address. A KL row (band 0) yields only its KLID as ID. A child contact
    ''' row yields its parent RID as ID and its KID as AnsprechpartnerID. With no active row, or
    ''' after an error, the new, unfilled AdressCombination is returned.
    ''' </summary>
    Public ReadOnly Property KontaktData() As priveVio.sdsAdressen.AdressCombination
        Get
            Dim aC As New priveVio.sdsAdressen.AdressCombination
            'Anschriftenauswahl
            Try
                With UltraGrid1
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.Band.Index = 0 Then
                            aC.ID = CLng(.ActiveRow.Cells.Item("KLID").Value)
                        Else
                            aC.ID = CLng(.ActiveRow.Cells.Item("RID").Value)
                            aC.AnsprechpartnerID = CLng(.ActiveRow.Cells.Item("KID").Value)
                        End If
                    End If
                End With
                Return aC
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return aC
            End Try
        End Get

    End Property
    ''' <summary>
    ''' Shows a caller-supplied view as a compact product list whose selected ProID is returned by
    ''' IDDataLong. Setting DataSource raises InitializeLayout with the current typD layout first,
    ''' so calling LayoutPGP afterwards puts its settings on top.
    ''' </summary>
    Public Sub initialPGP(ByVal vw As DataView)
        Try
            Me.Size = New System.Drawing.Size(300, 400)
            Me.IDField = "ProID"
            Me.UltraGrid1.DataSource = vw
            LayoutPGP(UltraGrid1.DisplayLayout)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the value of the IDField column in the active data row: 0 when no data row is
    ''' active, and -1 when reading or converting that value fails, for example on DBNull.
    ''' </summary>
    Public ReadOnly Property IDDataLong() As Long
        Get 'Rückgabe des Longvalue der ID der aktiven Zeile
            Dim s As Long
            Try
                With UltraGrid1
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.IsDataRow Then
                            s = CLng(.ActiveRow().Cells.Item(IDField).Value)
                            Return s
                        End If
                    End If
                End With
                Return 0
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return -1
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Only ProjectList mode reacts to the date range. Each change loads Projekte for the chosen
    ''' range, newest ID first, into a new clsDataOperator and rebinds the grid, which also runs
    ''' LayoutProjects again through InitializeLayout.
    ''' </summary>
    Private Sub SdsDateRangeEditor1_DateRangeChanged(ByVal e As sdsDateRangeEditor.sdsDateRangeEventArgs) Handles SdsDateRangeEditor1.DateRangeChanged
        Try
            If typD = typSelectionGrid.ProjectList Then
                CD = New clsDataOperator
                CD.loadDaten("Projekte", "select * from Projekte where " & e.DateSpan.sqlDateRangeYear("Von") & " order by ID desc", False)

                Dim mvw As System.Data.DataView = New DataView(CD.DataSet1.Tables("Projekte"))
                lockDataview(mvw)
                UltraGrid1.DataSource = mvw
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when no other Typ 4 or 5 template already uses MatchCode; on a clash, or on any
    ''' error, it shows a message and returns False. Single quotes are doubled for the filter
    ''' expression, so a code such as O'K becomes 'O''K'. The comparison follows the table's
    ''' case-sensitivity setting.
    ''' </summary>
    Private Function ValidateMatchCodeAutoText(ByVal id As Long, ByVal MatchCode As String) As Boolean
        Try
            Dim vw As New DataView(Stg.cdFaktura.DataSet1.Tables("StmVorlagen"))
            With vw
                .RowFilter = "(Typ=4 or Typ=5) and ID<>" & id.ToString & " and MatchCode='" & Replace(MatchCode, "'", "''") & "'"
                If .Count > 0 Then sdsMessage("Diesen Matchcode haben Sie bereits vergeben.", MsgBoxStyle.OkOnly, Nothing)
                Return (.Count = 0)
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' In MatchCodeAutoText mode an edit still open in a cell would otherwise be lost on closing. A
    ''' duplicate cancels the close so the user can correct it. A valid code is committed with
    ''' UpdateData, which runs the row-update handlers and so saves StmVorlagen.
    ''' </summary>
    Private Sub dlgSelectionGrid_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If typD = typSelectionGrid.MatchCodeAutoText Then
                With UltraGrid1
                    If Not IsNothing(.ActiveCell) Then
                        If .ActiveCell.IsInEditMode Then
                            If Not ValidateMatchCodeAutoText(CLng(.ActiveRow.Cells("ID").Value), .ActiveRow.Cells("MatchCode").Text) Then
                                e.Cancel = True
                            Else
                                .UpdateData()
                            End If
                        End If
                    End If

                End With
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub dlgSelectionGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Applies the user's configured navigator button image to the date range editor, then
            ' shows the initial row count.
            SdsDateRangeEditor1.CMDButtonNavImage = CInt(CFG.User.DateRangeEditorNavigatorImage)
            countGrid1()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' In MatchCodeAutoText mode OK only commits the current edit and keeps the dialog open. In
    ''' every other mode it closes with OK only when a data row is active, and otherwise asks the
    ''' user to pick a row.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            With UltraGrid1
                If typD = typSelectionGrid.MatchCodeAutoText Then
                    UltraGrid1.UpdateData()
                ElseIf Not IsNothing(.ActiveRow) Then
                    If .ActiveRow.IsDataRow Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Else
                        sdsMessage("Markieren oder Doppelklicken Sie die gewünschte Zeile.", vbExclamation, Nothing)
                    End If
                Else
                    sdsMessage("Markieren oder Doppelklicken Sie die gewünschte Zeile.", vbExclamation, Nothing)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the assignment for the active person and keeps the dialog open. Clearing the selection
    ''' and active row, and resetting the prompt, lets the user link further people to the same
    ''' ParentKLID one after another.
    ''' </summary>
    Private Sub cmdNextAP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNextAP.Click
        Try
            If storeAnsprechpartner() Then
                With UltraGrid1
                    .Selected.Rows.Clear()
                    .ActiveRow = Nothing
                End With
                With LabelSelectionName
                    .Appearance.ForeColor = System.Drawing.Color.RoyalBlue
                    .Text = "Aktivieren Sie eine Zeile in der Liste!"
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the assignment for the active person and closes with OK only when saving succeeded.
    ''' </summary>
    Private Sub cmdAP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAP.Click
        Try
            If storeAnsprechpartner() Then Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            ' Closing raises FormClosing, which in MatchCodeAutoText mode may cancel the close
            ' because of an open duplicate match code.
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXLS.Click
        Try
            ' Exports the grid as currently displayed, with its filter and visible columns,
            ' through the shared exportExcel helper.
            exportExcel(UltraGrid1, "Mappe1", False, False, False)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
