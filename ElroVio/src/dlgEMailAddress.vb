' A dialog for choosing e-mail addresses into a To or CC list, with a second tab for adding a new
' address to a contact. The caller first calls either configureAdressSelection, which fills
' GridMailadress, or initialAddNewAdress, which clears isAdressSelection and opens the "Neu" tab
' directly. isLoading stays True until Load has run in selection mode, so optPreSelect changes
' made before that do not rebind the grid. On the "Neu" tab, UltraGrid1 lists contact records, and
' addNewAdress creates a row for the active record and saves it through cdFaktura. Only in
' selection mode is the new address then added to ListTo or ListCC.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTabControl
Public Class dlgEMailAddress

    ''' <summary>
    ''' Blocks optPreSelect_ValueChanged until dlgMail_Load sets it False, and Load only does so in
    ''' selection mode.
    ''' </summary>
    Private isLoading As Boolean = True
    ''' <summary>
    ''' True means the dialog picks addresses into ListTo/ListCC; False means it only adds one new
    ''' address and then closes. initialAddNewAdress clears it, and it must be cleared before Load,
    ''' because Load reads it.
    ''' </summary>
    Private isAdressSelection As Boolean = True


    ''' <summary>
    ''' Binds the supplied view when it has rows; otherwise it falls back to every row of
    ''' Verbindungen with Typ=3. The owning mail form's preselected address decides whether the
    ''' all/contact toggle is offered.
    ''' </summary>
    Public Sub configureAdressSelection(ByVal dv As DataView, ByVal sender As frmMail)
        Try
            'zusätzliche Mailadressen (aus Kontaktpersonen)
            'Option: alle/Kontaktperson anzeigen: optPreSelect
            If sender.preSelectAdress.ID > 0 Then
                optPreSelect.Visible = True
                Dim pSelect As New clsAdress(sender.preSelectAdress.ID)
                ' The second option item carries the preselected address's short name, so the
                ' toggle reads as "all" versus that contact.
                optPreSelect.Items(1).DisplayText = pSelect.KurzBezeichung
            Else
                optPreSelect.Visible = False
            End If

            If dv.Count > 0 Then
                ' Called before Load, isLoading is still True, so this value change does not
                ' trigger the handler's rebinding and dv stays bound.
                optPreSelect.Value = 1
                GridMailadress.DataSource = dv
            Else
                optPreSelect.Value = 0
                Dim dv2 As New DataView(cdFaktura.DataSet1.Tables("Verbindungen"))
                dv2.RowFilter = "Typ=3"
                GridMailadress.DataSource = dv2
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Double-clicking an address row sends it to ListTo when optCC is 0, and to ListCC for any
    ''' other value.
    ''' </summary>
    Private Sub GridMailadress_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridMailadress.DoubleClickRow
        Try
            If e.Row.IsDataRow Then
                If optCC.Value = 0 Then
                    ' kid is read through Text, not Value, so with comboKontakt as that column's
                    ' editor the displayed contact name is passed along with the address.
                    ListTo.addTo(e.Row.Cells("lvn").Value.ToString, e.Row.Cells("kid").Text.ToString) '"ListTo" ist sds Control (Template)
                Else
                    ListCC.addTo(e.Row.Cells("lvn").Value.ToString, e.Row.Cells("kid").Text.ToString) '"ListCC" ist sds Control (Template)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Only kid (shown as Name) and lvn (shown as E-mail) stay visible; every other column is
    ''' hidden.
    ''' </summary>
    Private Sub GridMailadress_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridMailadress.InitializeLayout
        Try
            StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, True)
            e.Layout.ViewStyleBand = ViewStyleBand.Vertical
            With e.Layout.Override
                .RowSelectors = DefaultableBoolean.True
                .HeaderClickAction = HeaderClickAction.SortMulti
            End With


            Try 'Spalten einstellen
                Dim clm As UltraGridColumn
                For Each clm In e.Layout.Bands(0).Columns
                    If clm.Key.ToLower = "kid" Then 'Kontaktperon
                        standardColFilterStringComboEditor(clm)
                        ' The contact column cannot be activated for editing; it only shows the
                        ' name that comboKontakt resolves.
                        clm.CellActivation = Activation.Disabled
                        clm.Header.Caption = "Name"
                        ' Half the grid's width goes to the name. ResizeAllColumns then scales all
                        ' visible columns to fit.
                        clm.Width = GridMailadress.Width / 2
                        clm.EditorComponent = comboKontakt
                        clm.CellAppearance.TextHAlign = HAlign.Left
                    ElseIf clm.Key.ToLower = "lvn" Then
                        standardColFilter(clm)
                        clm.Header.Caption = "E-mail"
                        clm.CellAppearance.BackColor = Color.Lavender
                    Else
                        clm.Hidden = True
                    End If
                Next
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Value 1 takes its row filter from the owning frmMail; any other value shows all Typ=3 rows.
    ''' A new DataView is bound each time, so the grid is laid out again.
    ''' </summary>
    Private Sub optPreSelect_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPreSelect.ValueChanged
        Try
            If isLoading = False Then
                Dim dv As New DataView(cdFaktura.DataSet1.Tables("Verbindungen"))
                If optPreSelect.Value = 1 Then
                    ' Assumes the dialog's Owner is a frmMail. If it is not, the exception is
                    ' reported by the catch below and the grid keeps its old source.
                    Dim ownerForm As frmMail = Me.Owner
                    dv.RowFilter = ownerForm.RowFilterAdress
                Else
                    dv.RowFilter = "Typ=3"
                End If
                GridMailadress.DataSource = dv
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdSelectOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectOK.Click
        Try
            ' Setting OK lets the caller tell confirmation apart from cmdClose, which closes
            ' without setting a result.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    


    ''' <summary>
    ''' Standalone add mode: the address is prefilled, the selection tab is skipped, and the back
    ''' button becomes a cancel that closes the dialog.
    ''' </summary>
    Public Sub initialAddNewAdress(ByVal MailAdress As String)
        Try
            isAdressSelection = False
            txNewMail.Text = MailAdress
            UltraTabControl1.Tabs("Neu").Selected = True 'Tab1 ausblenden und Tab2 anzeigen
            showNewAdressData()
            cmdGoBack.Text = "Abbrechen"
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub showNewAdressData()
        Try

            ' Binds the contact list only on the first call, so going back and forth keeps the
            ' current rows, filters and active row.
            With UltraGrid1
                If IsNothing(.DataSource) Then
                    Dim dv As DataView = cdFaktura("Bezeichnung", False, True, True, False)
                    lockDataview(dv)
                    .DataSource = dv
                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Returns 0 when no row is active, when the active row is not a data row, or when reading the
    ''' cell fails. addNewAdress takes 0 to mean no contact chosen.
    ''' </summary>
    Private ReadOnly Property addToKLID() As Long 'Kontaktkopfdaten (Person oder Firma)
        Get
            Try 'KLID = FremdSchlüssel id in der Tabelle "Verbindung"
                With UltraGrid1
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.IsDataRow Then
                            ' A DBNull in KLID makes CLng throw, which the catch turns into a
                            ' message and 0.
                            Return CLng(.ActiveRow.Cells("KLID").Value)
                        Else
                            Return 0
                        End If
                    Else
                        Return 0
                    End If
                End With
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Same rules as addToKLID, with an empty string in place of 0.
    ''' </summary>
    Private ReadOnly Property addToName() As String 'Name der Bezeichnung
        Get
            Try
                With UltraGrid1
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.IsDataRow Then
                            Return CStr(.ActiveRow.Cells("Bezeichnung").Value)
                        Else
                            Return ""
                        End If
                    Else
                        Return ""
                    End If
                End With
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Checks run in order: blank text, then a missing '@', then a chosen contact. The first two
    ''' show a message; a missing contact returns False with no message. For example, "info" fails
    ''' at the '@' check before any contact is checked.
    ''' </summary>
    Private Function addNewAdress() As Boolean
        Try
            If Trim(txNewMail.Text) = "" Then
                sdsMessage("Bitte geben Sie die EMail-Adresse an", MsgBoxStyle.Exclamation, Nothing)
                txNewMail.Focus()
                txNewMail.SelectAll()
                Return False
            End If
            If Not txNewMail.Text.Contains("@") Then
                sdsMessage("Ungültige EMail-Adresse: Zeichen '@' fehlt.", MsgBoxStyle.Exclamation, Nothing)
                Return False
            End If
            Dim lid As Long = addToKLID
            If lid > 0 Then
                ' The row is created in memory first and written only by the save call, whose
                ' Boolean result becomes this function's result.
                cdFaktura.createRowEMailAdress(lid, txNewMail.Text, txNewMailNote.Text.ToString)
                Return cdFaktura.speichernVerbindungen()
            Else
                Return False
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function
    Private Sub cmdGoNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoNext.Click
        Try
            showNewAdressData()
            ' The contact data is bound before the tab changes, so the "Neu" tab never opens on an
            ' empty grid.
            UltraTabControl1.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectNextTab)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdGoBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoBack.Click
        Try

            ' In standalone mode there is no selection tab to return to, so the button closes the
            ' dialog instead.
            If isAdressSelection Then
                UltraTabControl1.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectPreviousTab)
            Else
                Me.Close() 'close wenn zurück, keine Adressauswahl möglich
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNew.Click
        Try
            If addNewAdress() Then
                ' addToName is read after saving. The active contact row is unchanged, so the name
                ' matches the contact the address was stored under.
                If isAdressSelection Then
                    If optCC.Value = 0 Then
                        ListTo.addTo(txNewMail.Text, addToName)
                    Else
                        ListCC.addTo(txNewMail.Text, addToName)
                    End If
                    UltraTabControl1.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectPreviousTab)
                    ' The fields and the column filters are cleared so the next new address starts
                    ' fresh when the user returns to this tab.
                    txNewMail.Text = ""
                    txNewMailNote.Text = ""
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

                Else
                    Me.Close() 'kein Adressauswahl, sondern neue Adresse
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub optKontakte_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKontakte.ValueChanged
        Try
            ' The two Boolean arguments come from the option: value 1 passes True, False; value 0
            ' passes False, True; any other value passes False for both.
            Dim dv As DataView = cdFaktura("Bezeichnung", optKontakte.Value = 1, optKontakte.Value = 0, True, False)
            ' The view is locked before binding, as showNewAdressData does.
            lockDataview(dv)
            UltraGrid1.DataSource = dv

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            With UltraGrid1.ActiveRow
                If .IsDataRow Then
                    ' Shows the chosen contact's name and town above the input fields, so the user
                    ' can see which record the address will be stored under.
                    LabelNew.Text = "EMail-Adresse für:" & vbCrLf & _
                                    vbCrLf & .Cells("Bezeichnung").Value.ToString & vbCrLf & _
                                    .Cells("Ort").Value.ToString
                Else
                    LabelNew.Text = "EMail-Adresse für:"
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, True)
            e.Layout.Override.ExpansionIndicator = ShowExpansionIndicator.Never
            ' Child bands are hidden and the expansion indicator is turned off, so only top-level
            ' contact rows are shown.
            If e.Layout.Bands.Count > 1 Then 'Nur 1. Band anzeigen
                For x As Integer = 1 To e.Layout.Bands.Count - 1
                    e.Layout.Bands(x).Hidden = True
                Next
            End If

            'Spalten einstellen
            Dim clm As UltraGridColumn
            For Each clm In e.Layout.Bands(0).Columns
                If clm.Key = "Bezeichnung" Then
                    standardColFilter(clm)
                    standardCellFormat(clm, True)
                    ' Bezeichnung is moved to the first position; Ort is capped at 180 pixels, and
                    ' ExtendLastColumn fills the rest.
                    clm.Header.VisiblePosition = 0
                ElseIf clm.Key = "Ort" Then
                    clm.MaxWidth = 180
                    standardColFilter(clm)
                    standardCellFormat(clm, True)
                Else
                    clm.Hidden = True
                End If
            Next
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' All setup here is skipped in standalone add mode, so isLoading stays True and the
    ''' optPreSelect handler never rebinds in that mode.
    ''' </summary>
    Private Sub dlgMail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If isAdressSelection Then
                With comboKontakt
                    .DataSource = cdFaktura.DataSet1.Tables("KL")
                    .ValueMember = "KLID"
                    .DisplayMember = "Bezeichnung"
                End With
                isLoading = False
                'Sortieren lassen auf kid
                With GridMailadress.DisplayLayout.Bands(0)
                    ' Adds an ascending sort on kid only if the column is not already sorted, so
                    ' that addresses of one contact sit together; the sort is refreshed without
                    ' regrouping.
                    If Not .SortedColumns.Exists("kid") Then
                        .SortedColumns.Add("kid", False, False)
                        .SortedColumns.RefreshSort(False)
                    End If
                    activateFistLast(GridMailadress, True, False)
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraNumericEditor1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraNumericEditor1.ValueChanged
        Try
            With UltraNumericEditor1
                ' Acts only while the user is editing the value, so programmatic changes leave the
                ' grid styling and the label alone.
                If .IsInEditMode Then
                    UltraGrid1.UseAppStyling = True
                    LabelNew.Text = UltraGrid1.StyleLibraryName
                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
