' Handles the interaction and layout of the invoice list grid in this user control.
' Double-clicking a row either hands its record to an open multi-clone dialog or opens it in
' Bearbeiten. Activating a row refreshes the info panel through ActiveInvoiceInfo and
' showBelegInfo. Deletes are allowed only for single, confirmed rows, and the table is saved once
' the grid has removed the row. Layout runs in two passes, default and columns, and can be stored
' in and restored from GridBuffer. checkVisibleColumns and countGrid1 use the shared typeList,
' ActiveSizingMode and CFG.Globale.BelegNrFormatFaktura state.
Option Strict Off
Option Explicit On

Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.CalcEngine
Imports Infragistics.Win.UltraWinCalcManager

Imports ElroVio.IGGrid.ModIGGrid
Imports ElroVio.IGValueList
Imports ElroVio.SGrid

Imports SDS.Windows.Forms.WinApplication
Imports SDS.DataBase
Imports SDS.Connect
Imports SDS.Configuration
Imports SDS.Misc
Imports SDSLC

Imports ElroVio.modFaktura
Imports ElroVio.clsFakturaBaseData

Partial Public Class sdsInvoiceGrid

    Inherits System.Windows.Forms.UserControl

#Region " grid events "

    ''' <summary>
    ''' Handles a double-click on a data row. If the list is not an invoice list (Rechnung) and
    ''' Stg.GetApplicationForm finds an open dlgInvoiceMultiClone, the row's record goes to that
    ''' dialog. Otherwise Bearbeiten opens the record by its FID.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try
            If e.Row.IsDataRow Then
                If typeList <> InvoiceListType.Rechnung Then
                    Dim foundApp As Stg.GetApplicationFormEventArgs = Stg.GetApplicationForm(GetType(dlgInvoiceMultiClone))
                    If foundApp.IsValid Then
                        Dim frm As dlgInvoiceMultiClone = CType(foundApp.Value, dlgInvoiceMultiClone)
                        ' Finds the backing DataRow in MyInvoiceTable by FID. The filter is built
                        ' by joining the cell text into the expression, so it relies on FID being
                        ' numeric.
                        Dim rows() As DataRow = MyInvoiceTable.Select("FID=" & e.Row.Cells("FID").Value.ToString)
                        If rows.Length > 0 Then
                            frm.AddInvoice(rows(0), Me.typeList, False)
                        End If
                        ' Leaves here so the row is not also opened in Bearbeiten, even when no
                        ' DataRow matched.
                        Exit Sub
                    End If
                End If
                Bearbeiten(CLng(e.Row.Cells("FID").Value))
            End If

        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            ' Rebuilds ActiveInvoiceInfo from the newly active row before showBelegInfo displays
            ' it, so the panel follows the current row.
            ActiveInvoiceInfo = New InvoiceInfo(UltraGrid1.ActiveRow)
            showBelegInfo()
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub


    Private Sub UltraGrid1_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        Try
            ' Only filters in the root band change the top-level counts shown by countGrid1, so
            ' filter changes in child bands are ignored.
            If e.Column.Band.Index = 0 Then countGrid1()
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterSortChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BandEventArgs) Handles UltraGrid1.AfterSortChange
        Try
            With e.Band
                ' Uses the first sorted column as the scroll-tip field, so the scroll tip shows
                ' the sort value. With no sorted column, the previous setting stays.
                If .SortedColumns.Count > 0 Then .ScrollTipField = .SortedColumns(0).Key
            End With
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Sortierung")
        End Try
    End Sub

#Region "row delete"
    ''' <summary>
    ''' Replaces the grid's own delete prompt with three checks: a single row only, a status of 1 or
    ''' lower, and an OK/Cancel confirmation. deleteICVRelatetData runs for the row's FID before the
    ''' grid removes the row. Any exception cancels the delete.
    ''' </summary>
    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        Try
            e.DisplayPromptMsg = False
            'cancel delete for multiple rows
            If e.Rows.Length > 1 Then
                Stg.sdsMessage("Sie können nur jeweils einen Beleg löschen!", MsgBoxStyle.Exclamation)
                e.Cancel = True
                Exit Sub
            End If

            Dim stop0 As Boolean = False
            Dim r As UltraGridRow = e.Rows(0)
            ' A DBNull status counts as deletable. For example, Status 0 or 1 passes, while 2
            ' (part payment) or higher blocks the delete.
            If r.Cells("Status").Value IsNot System.DBNull.Value Then
                stop0 = r.Cells("Status").Value > 1
            End If
            If stop0 Then
                Stg.sdsMessage("Der Beleg kann nicht mehr gelöscht werden (Status).", MsgBoxStyle.Exclamation)
                e.Cancel = True
                Exit Sub

            End If

            If Stg.sdsMessage("Wollen Sie den Beleg Nr.: " & r.Cells("FID").Value.ToString & " endgültig löschen? Der Vorgang kann nicht rückgängig gemacht werden.", MsgBoxStyle.OkCancel) = DialogResult.OK Then
                deleteICVRelatetData(CLng(r.Cells("FID").Value))
            Else
                e.Cancel = True
            End If

        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            e.Cancel = True
        End Try
    End Sub

    ''' <summary>
    ''' Cancels every delete without a prompt. It has no Handles clause, so it acts only where it is
    ''' attached with AddHandler.
    ''' </summary>
    Private Sub UltraGrid1_BeforeRowsDeletedCancel(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs)
        Try
            e.DisplayPromptMsg = False
            e.Cancel = True
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the grid has removed the row and saves the table named invTableName through
    ''' Stg.cdFaktura. If no row is left active, the info panel is reset to an empty InvoiceInfo.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Try
            Stg.cdFaktura.speichern(Me.invTableName)
            Dim actRow As New GridActiveEditRow(UltraGrid1)
            If actRow.IsEmpy Then
                ActiveInvoiceInfo = New InvoiceInfo
                showBelegInfo()
            End If
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Sets a cell's tooltip when the mouse enters it. In collapsed sizing mode, every cell of a
    ''' data row gets a summary of customer, total and object. In other modes, only Status cells
    ''' with values 2 to 5 get a status text.
    ''' </summary>
    Private Sub UltraGrid1_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseEnterElement
        Try
            Dim actCell As Infragistics.Win.UltraWinGrid.UltraGridCell = e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell))
            If Not actCell Is Nothing Then
                If actCell.Row.IsDataRow Then
                    If ActiveSizingMode = SizingMode.Collapsed Then
                        Dim sTip As String = ""
                        ' Kunde and Objekt are shortened by getTextMaxLength and the lines are
                        ' joined with CRLF, giving three lines when Objekt is not empty and two
                        ' otherwise.
                        sTip = getTextMaxLength(actCell.Row.Cells("Kunde").Text) & vbCrLf & actCell.Row.Cells("GesamtPreis").Text.ToString
                        If Not String.IsNullOrEmpty(actCell.Row.Cells("Objekt").Text) Then
                            sTip = sTip & vbCrLf & getTextMaxLength(actCell.Row.Cells("Objekt").Text)
                        Else
                        End If
                        actCell.ToolTipText = sTip

                    Else
                        ' With Option Strict Off, the cell value is compared as a number through
                        ' late binding. Values of 1 or lower, or above 5, set no text.
                        If actCell.Column.Key = "Status" AndAlso Not actCell.Value Is System.DBNull.Value Then
                            If actCell.Value > 1 Then
                                If actCell.Value = 2 Then
                                    actCell.ToolTipText = "Teilzahlung erfolgt"
                                ElseIf actCell.Value = 3 Then
                                    actCell.ToolTipText = "Gemahnt"
                                ElseIf actCell.Value = 4 Then
                                    actCell.ToolTipText = "Erledigt (Zahlung)"
                                ElseIf actCell.Value = 5 Then
                                    actCell.ToolTipText = "Storniert"
                                End If
                            End If

                        End If
                    End If
                End If
            End If
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try

    End Sub
#End Region

#Region "Layout"

    ''' <summary>
    ''' First layout pass. It applies the standard cell format and column filter to every root-band
    ''' column, then sets position, width and activation for known keys. Finally it switches to
    ''' multi-band view and applies the shared standard layout with all columns resized to fit.
    ''' </summary>
    Private Sub executeGrid1DefaultLayout(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            For Each c As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Bands(0).Columns
                standardCellFormat(c, True)
                standardColFilter(c)
                If c.Key = "Objekt" Then
                    ' Moves Objekt to the last visible position and keeps it to a single line.
                    c.Header.VisiblePosition = e.Bands(0).Columns.Count - 1
                    c.CellMultiLine = Infragistics.Win.DefaultableBoolean.False

                ElseIf c.Key = "Status" Then
                    c.Header.VisiblePosition = 2
                    ' Status is disabled so its centred status image can't be edited in place.
                    c.CellActivation = UltraWinGrid.Activation.Disabled
                    c.CellAppearance.ImageHAlign = HAlign.Center

                ElseIf c.Key = "keyB" Then
                    c.Style = UltraWinGrid.ColumnStyle.Edit
                    c.CellAppearance.ImageHAlign = HAlign.Center
                    c.Width = 60

                ElseIf c.Key = "RNR" Then
                    ' RNR, YNR, JNR, FIDF and RNRF all ask for visible position 1, so their final
                    ' order depends on the order in which the loop reaches them.
                    c.Header.VisiblePosition = 1

                ElseIf c.Key = "Datum" Then
                    c.CellActivation = UltraWinGrid.Activation.Disabled
                    c.Width = 120

                ElseIf c.Key = "GesamtPreis" Then
                    c.Width = 115

                ElseIf c.Key = "KLID" Then
                    c.Width = 75

                ElseIf c.Key = "YNR" Then
                    c.Header.VisiblePosition = 1

                ElseIf c.Key = "JNR" Then
                    c.Header.VisiblePosition = 1

                ElseIf c.Key = "FIDF" Or c.Key = "RNRF" Then
                    c.Header.VisiblePosition = 1
                    c.CellAppearance.TextHAlign = HAlign.Right

                End If
            Next

            With e
                .ViewStyle = UltraWinGrid.ViewStyle.MultiBand
            End With

            ' These shared layout calls run after the per-column settings and apply on top of
            ' them.
            StandardGridLayout(e, AutoFitStyle.ResizeAllColumns, True)
            SetColumnWidthProperties(True)

        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Second layout pass. It attaches a new UltraCalcManager and binds the status value list. It
    ''' then picks which number columns are shown (plain or formatted F variants) and how they are
    ''' captioned. Last, it sets visibility and filter style for all other root-band columns.
    ''' </summary>
    Private Sub executeGrid1ColumnsLayout(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            ' caclulated columns check
            Dim cm As UltraCalcManager = New UltraCalcManager()
            ' The FormulaCondition below evaluates "[PRID]>0" through the grid's calc manager, so
            ' the manager is assigned first.
            UltraGrid1.CalcManager = cm

            With e
                ' Registers the status value list with the images from ImageList1; the Status
                ' column below is bound to it.
                addInvoiceProcessState(UltraGrid1.DisplayLayout, Me.ImageList1, "ValR")
            End With

            With e.Bands(0)
                If .Columns.Exists("Status") Then
                    With .Columns("Status")
                        .ValueList = UltraGrid1.DisplayLayout.ValueLists("valR")
                    End With
                End If
            End With

            ' Columns not handled by name stay visible only if their key occurs in this joined
            ' string. Contains is a substring test, so a key such as "Preis" would also match.
            Dim colList As String = "KundeObjektStatusDatumGesamtPreis"

            Dim fmt As sdsConfiguration.InvoiceNumberFormat
            fmt = CFG.Globale.BelegNrFormatFaktura

            With e.Bands(0)
                Dim col As UltraGridColumn
                'add id columns
                If .Columns.Exists("FIDF") Then
                    col = .Columns("FIDF")
                    .Columns("FID").Hidden = True
                    col.CellAppearance.TextHAlign = HAlign.Right
                Else
                    col = .Columns("FID")
                    If fmt.UseInLists And fmt.UseFor(TypeInvoiceTable) Then col.Format = fmt.ZeroFillingFormatString
                End If
                col.Hidden = False
                With col.Header
                    .Caption = "NR"
                End With

                'row estimation
                Dim condC As Infragistics.Win.CalcEngine.IFormulaProvider = col
                Dim condA As New Infragistics.Win.ConditionValueAppearance
                Dim app As New Appearance
                app = col.CellAppearance.Clone
                With app
                    .Image = ImageList1.Images(13)
                End With
                condA.Add(New Infragistics.Win.FormulaCondition(condC, "[PRID]>0"), app)
                col.ValueBasedAppearance = condA


                ' Follows the same pattern for the year index: JNR replaces YNR when it exists,
                ' and the index is shown only when showFakturaYearIndex is set.
                If .Columns.Exists("JNR") Then
                    col = .Columns("JNR")
                    col.CellAppearance.TextHAlign = HAlign.Right
                    .Columns("YNR").Hidden = True
                    If CFG.Globale.showFakturaYearIndex Then
                        With col.Header
                            .ToolTipText = "Jahresindex"
                        End With
                        col.Hidden = False
                    Else
                        col.Hidden = True
                    End If
                Else
                    col = .Columns("YNR")
                    If CFG.Globale.showFakturaYearIndex Then
                        With col.Header
                            .ToolTipText = "Jahresindex"
                            .Caption = "JNR"
                        End With
                        If fmt.UseInLists And fmt.UseFor(TypeInvoiceTable) Then col.Format = fmt.ZeroFillingFormatString
                        col.Hidden = False
                    Else
                        col.Hidden = True
                    End If
                End If


                ' The internal invoice number only applies to invoice lists, where RNRF replaces
                ' RNR if present. For every other list type, RNR is hidden.
                If typeList = InvoiceListType.Rechnung Then
                    If .Columns.Exists("RNRF") Then
                        col = .Columns("RNRF")
                        col.CellAppearance.TextHAlign = HAlign.Right
                        .Columns("RNR").Hidden = True
                        If CFG.Globale.showRechnungsNrIntern Then
                            With col.Header
                                .Caption = "i-NR"
                                .ToolTipText = "Interne Rechnungsnummer"
                            End With
                            col.Hidden = False
                        Else
                            col.Hidden = True
                        End If
                    Else
                        col = .Columns("RNR")
                        If CFG.Globale.showRechnungsNrIntern Then
                            With col.Header
                                .Caption = "i-NR"
                                .ToolTipText = "Interne Rechnungsnummer"
                            End With

                            If fmt.UseInLists And fmt.UseFor(TypeInvoiceTable) Then col.Format = fmt.ZeroFillingFormatString
                            col.Hidden = False
                        Else
                            col.Hidden = True
                        End If

                    End If
                Else
                    .Columns("RNR").Hidden = True
                End If

            End With

            ' Number columns keep the visibility set above. KLID and the price columns get
            ' captions and red negative values. All other columns are shown only if their key is
            ' in colList. Visible columns then get a filter: a combo for Status, ends-with for
            ' formatted numbers, and the standard filter otherwise.
            For Each c As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Bands(0).Columns
                If c.Key = "FID" Or c.Key = "FIDF" _
                Or c.Key = "YNR" Or c.Key = "JNR" _
                 Or c.Key = "RNR" Or c.Key = "RNRF" _
                Then
                ElseIf c.Key = "KLID" Then
                    c.Header.Caption = "KNR"
                ElseIf c.Key = "GesamtPreis" Then
                    ' Invoice lists hide GesamtPreis; checkVisibleColumns shows Brutto for them
                    ' instead.
                    If typeList = InvoiceListType.Rechnung Then
                        c.Hidden = True
                    Else
                        c.Hidden = False
                        c.Header.Caption = "Brutto"
                        c.Header.ToolTipText = "Gesamtbetrag Brutto"
                    End If
                    ValueBasedAppearanceNegativeRed(c)
                ElseIf c.Key = "Brutto" Then
                    c.Header.ToolTipText = "Gesamtbetrag Brutto"
                    ValueBasedAppearanceNegativeRed(c)
                Else
                    c.Hidden = Not colList.Contains(c.Key)
                End If
                If Not c.Hidden Then
                    If c.Key = "Status" Then
                        c.FilterOperandStyle = FilterOperandStyle.Combo
                        standardColFilterComboEditor(c)
                    ElseIf c.Key = "Datum" Then
                        c.CellActivation = Activation.Disabled
                        standardColFilter(c)
                    ElseIf c.Key = "JNR" Or c.Key = "FIDF" Or c.Key = "RNRF" Then
                        StandardColFilterEndsWith(c)
                    ElseIf c.Key = "FID" Or c.Key = "YNR" Or c.Key = "RNR" Then
                        ' Raw number columns use the ends-with filter only when they carry a
                        ' format string. For example, a value shown as 000123 still matches a
                        ' typed filter of 123.
                        If fmt.UseInLists And fmt.UseFor(TypeInvoiceTable) And fmt.ListFormattingModel = sdsConfiguration.InvoiceNumberFormat.ListFormatting.FormatString Then
                            StandardColFilterEndsWith(c)
                        Else
                            standardColFilter(c)
                        End If
                    Else
                        standardColFilter(c)
                    End If
                    standardCellFormat(c, True)
                End If
            Next

            ' Allows free column sizing, extended row selection, and filter clear buttons on both
            ' the row and the cell.
            With e.Override
                .AllowColSizing = AllowColSizing.Free
                .ColumnSizingArea = ColumnSizingArea.EntireColumn
                .SelectTypeRow = SelectType.Extended
                .FilterClearButtonLocation = FilterClearButtonLocation.RowAndCell
                .FilterClearButtonAppearance.Image = Stg.frmL.IcoFilterClear
            End With
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Reapplies the layout stored by SaveMainGridBufferLayout. Does nothing while the buffer is
    ''' empty.
    ''' </summary>
    Public Sub ExexcuteMainGridBufferLayout()
        Try
            If Not GridBuffer.IsEmpty Then Me.GridBuffer.LoadLayoutFromBuffer(UltraGrid1)
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Captures the current grid layout in a new GridLayoutBuffer, replacing the previous one.
    ''' </summary>
    Public Sub SaveMainGridBufferLayout()
        Try
            GridBuffer = New ElroVio.IGGrid.GridLayoutBuffer(UltraGrid1)
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

#End Region

#Region "tools"

    ''' <summary>
    ''' Chooses the visible columns from ActiveSizingMode. The number, Status, Datum and price
    ''' columns are always shown. Middle adds KLID and Kunde. Complete also adds Objekt, plus the
    ''' internal number and year index when configured. Every other root-band column is hidden.
    ''' </summary>
    Private Sub checkVisibleColumns()
        Try
            Dim colPreis As String = "GesamtPreis"
            Dim colFID As String = "FID"
            Dim colYNR As String = "YNR"
            Dim colRNR As String = "RNR"
            If typeList = InvoiceListType.Rechnung Then colPreis = "Brutto"

            Dim fmt As sdsConfiguration.InvoiceNumberFormat
            fmt = CFG.Globale.BelegNrFormatFaktura
            ' Under the CalcedColumn list model, the formatted F columns are shown in place of the
            ' raw numbers, matching the columns set up in executeGrid1ColumnsLayout.
            If fmt.UseInLists And fmt.UseFor(TypeInvoiceTable) And fmt.ListFormattingModel = sdsConfiguration.InvoiceNumberFormat.ListFormatting.CalcedColumn Then
                colFID = "FIDF"
                colYNR = "JNR"
                colRNR = "RNRF"
            End If

            Dim SCollis As New priveVio.sdsHandler.StringCollection({colFID, "Status", "Datum", colPreis})

            If Me.ActiveSizingMode = SizingMode.Middle Then
                SCollis.AddValues({"KLID", "Kunde"})
            ElseIf Me.ActiveSizingMode = SizingMode.Complete Then
                SCollis.AddValues({"Objekt", "KLID", "Kunde"})
                If CFG.Globale.showRechnungsNrIntern And typeList = InvoiceListType.Rechnung Then SCollis.Add(colRNR)
                If CFG.Globale.showFakturaYearIndex Then SCollis.Add(colYNR)
            End If

            With UltraGrid1.DisplayLayout.Bands(0)
                ' Below 380 pixels of width, row selectors and headers are hidden and the filter
                ' row gives way to the default filter UI.
                If Me.Width < 380 Then
                    .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                    .ColHeadersVisible = False
                    .Override.FilterUIType = FilterUIType.Default
                Else
                    .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
                    .ColHeadersVisible = True
                    .Override.FilterUIType = FilterUIType.FilterRow
                End If
                For Each c As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Columns

                    c.Hidden = Not SCollis.Contains(c.Key)
                Next
            End With

        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub


#End Region

#Region "counts"
    ''' <summary>
    ''' Writes the row count label from the total and filtered-in counts of the top-level rows. For
    ''' example, 12 rows with 5 filtered in shows "5 von 12" followed by the genitive name. If the
    ''' grid has no rows, the label is cleared.
    ''' </summary>
    Private Sub countGrid1()
        Try
            Dim ug1row As RowsCollection = UltraGrid1.Rows
            If ug1row.Count > 0 Then
                Dim anz As Integer = ug1row.Count
                Dim anzF As Integer = ug1row.FilteredInRowCount
                ' Exactly one row shown out of one uses the singular name; one row that is
                ' filtered out falls through to "0 von 1".
                If anz = 1 And anzF = 1 Then
                    LabelAnzahl.Text = "1 " & typFBeleg.NameBeleg
                Else
                    ' When no filter hides anything, the plural name is used, e.g. "7" followed by
                    ' NamePlural.
                    If anz = anzF Then
                        LabelAnzahl.Text = anz.ToString & " " & typFBeleg.NamePlural
                    Else
                        LabelAnzahl.Text = anzF.ToString & " von " & anz.ToString & " " & typFBeleg.NameGenitiv
                    End If
                End If
            Else
                LabelAnzahl.Text = ""
            End If
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub
#End Region

#Region "Return Grid1ActiveValue"

    ''' <summary>
    ''' Returns the named cell of the active row as a Double, or 0 for DBNull. Any failure, such as
    ''' no active row or an unknown column, beeps and returns 0.
    ''' </summary>
    Private Function Grid1ActiveDouble(ByVal Spalte As String) As Double
        Try
            Dim Wert As Double = 0
            With UltraGrid1.ActiveRow
                If Not .Cells(Spalte).Value Is System.DBNull.Value Then
                    Wert = CDbl(.Cells(Spalte).Value)
                End If
            End With
            Grid1ActiveDouble = Wert
        Catch
            Beep()
            Grid1ActiveDouble = 0
        End Try
    End Function

#End Region


End Class
