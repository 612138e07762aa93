' Manages the address list form: a master grid of contacts (UltraGrid1), a grid of contact persons
' with their phones (GridAP), and a phone template. refreshData reloads contact and connection
' data, then showAdressen rebinds UltraGrid1 to a view chosen by the firm/person toggle and the
' active/inactive option, reads the active contact's details and recounts. The activeKLID and
' activeAP properties read the current rows and return 0 when no usable row exists, and every
' command handler checks for a value above 0 before acting. The isLoading flag keeps rebinding out
' of the form's load phase. Errors are caught locally and shown with sdsMessage, and properties
' return fallback values instead of throwing.
Imports System.Data
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinTabControl
Imports SDSDataCore
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports ElroVio.priveVio

Partial Public Class Adressen
    Inherits System.Windows.Forms.Form

#Region "edit Features"
    ''' <summary>
    ''' When the Marketing feature is off, both ways into label printing are disabled: the button
    ''' and the "printlabel" toolbar tool. Nothing here re-enables them when the feature is on.
    ''' </summary>
    Private Sub ExecuteFeatureSettings()
        Try
            If Stg.AppFeatures.Marketing = False Then
                cmdPrintLabelAP.Enabled = False
                UltraToolbarsManager1.Tools("printlabel").SharedProps.Enabled = False
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Methoden und Funktionen"

#Region "Init"
    ''' <summary>
    ''' Fills four lookup combos from their tables, binds comboAP to the shared KL table (shows
    ''' Bezeichnung, stores KLID) and wires the sort handler. The handler is added with AddHandler,
    ''' so each extra call to this method attaches it once more.
    ''' </summary>
    Private Sub initialData()
        Try
            With Me
                loadDataCombo(.MS, "StmMahnverfahren", 1, "MS")
                loadDataCombo(.KatA, "StmKatA", 1, "ID")
                loadDataCombo(.Land, "StmLKZ", 1, "ID")
                loadDataCombo(.ZZID, "StmZahlungsziel", 2, "ZZID", True)
            End With

            ' Attaching the calc manager lets formula columns in GridAP be evaluated.
            GridAP.CalcManager = UltraCalcManager1

            With comboAP
                .DataSource = Stg.cdFaktura.DataSet1.Tables("KL")
                .DisplayMember = "Bezeichnung"
                .ValueMember = "KLID"
            End With

            AddHandler UltraGrid1.AfterSortChange, AddressOf UltraGrid1_AfterSortChange

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

#End Region

#Region "Design"
    ''' <summary>
    ''' Only tooltips are set here, all with the Info image, for the delete, edit and dialog-letter
    ''' buttons of the contact-person area.
    ''' </summary>
    Private Sub setDesign()
        Try
            Dim dsStyle As DesignManager.DesignStyleType = DesignManager.DesignStyleType.OFFICE2007

            With UltraToolTipManager1
                .SetUltraToolTip(cmdDelAP, getToolTip("Zeile löschen", Infragistics.Win.ToolTipImage.Info))
                .SetUltraToolTip(cmdEditAP, getToolTip("Zeile bearbeiten", Infragistics.Win.ToolTipImage.Info))
                .SetUltraToolTip(cmdLetterAPDLG, getToolTip("Brief mit Dialogformular erstellen.", Infragistics.Win.ToolTipImage.Info))
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub
#End Region


#Region "DataShow"

    ''' <summary>
    ''' Skipped while isLoading, so setting the option during startup does not trigger a reload
    ''' before the form is ready.
    ''' </summary>
    Private Sub optAktive_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAktive.ValueChanged
        Try
            If isLoading = False Then
                showAdressen()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the master grid to a fresh view for the current toggles. When not loading, column
    ''' filters are cleared and the layout is buffered before the new data source replaces the old
    ''' one.
    ''' </summary>
    Private Sub showAdressen()
        Try
            If isLoading = False Then
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                MainGridBuffer = New IGGrid.GridLayoutBuffer(UltraGrid1)
            End If

            ' Inactive contacts are loaded only when the inactive list is requested, so the active
            ' list never pays for that load.
            If IsAktiveList = False Then
                Stg.cdFaktura.Adressen_initialInaktivData()
            End If

            ' Each pair of flags is complementary. The firm list passes (True, False) and the
            ' person list (False, True), and the active/inactive flags work the same way.
            Dim actView As DataView = Stg.cdFaktura("Bezeichnung", IsFirmenList, Not IsFirmenList, IsAktiveList, Not IsAktiveList)
            With actView
                ' Disabling AllowNew keeps the grid from offering an add-new row on the contact
                ' list. New contacts go through editKontakt instead.
                .AllowNew = False
            End With

            With UltraGrid1
                .DataSource = actView
                ' Details are read unless the active data row is filtered out. With no active row,
                ' or a non-data row, readKontaktDetails still runs so the detail area matches the
                ' new binding.
                If Not IsNothing(.ActiveRow) AndAlso .ActiveRow.IsDataRow Then
                    If Not .ActiveRow.IsFilteredOut Then
                        readKontaktDetails()
                    End If
                Else
                    readKontaktDetails()
                End If

            End With
            countGrid1()

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads in three stages with one progress step each (Maximum 3), then resets the bar to 0.
    ''' If a stage throws, the Catch runs and the reset is skipped, so the bar keeps its partial
    ''' value.
    ''' </summary>
    Private Sub refreshData()
        Try
            With UltraProgressBar1
                .Value = 0
                .Maximum = 3
            End With

            Stg.cdFaktura.Adressen_loadKontaktData()
            UltraProgressBar1.PerformStep()

            Stg.cdFaktura.Adressen_loadVerbindungData()
            UltraProgressBar1.PerformStep()

            showAdressen()
            UltraProgressBar1.PerformStep()

            With UltraProgressBar1
                .Value = 0
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Read from the checked state of the "Firmen" toolbar state button. If the tool cannot be
    ''' read, a message is shown and True is returned, so the firm list is the fallback.
    ''' </summary>
    Private ReadOnly Property IsFirmenList() As Boolean
        Get
            Try
                Dim actButton As Infragistics.Win.UltraWinToolbars.StateButtonTool = CType(UltraToolbarsManager1.Tools("Firmen"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                Return actButton.Checked
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return True
            End Try
        End Get
    End Property

    ''' <summary>
    ''' An option value of 1 means active, and any other value means inactive. An error yields True.
    ''' </summary>
    Private ReadOnly Property IsAktiveList() As Boolean
        Get
            Try
                Return CBool(optAktive.Value = 1)
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return True
            End Try
        End Get
    End Property

    ''' <summary>
    ''' The getter returns the KLID only for a data row that is not filtered out. Otherwise it
    ''' returns 0, the "nothing selected" value that callers test with &gt; 0. The setter locates a
    ''' row through suchRow with the value as text, e.g. 42 becomes "42".
    ''' </summary>
    Private Property activeKLID() As Long
        Get
            Try
                With UltraGrid1
                    If Not IsNothing(.ActiveRow) AndAlso .ActiveRow.IsDataRow Then
                        If Not .ActiveRow.IsFilteredOut Then
                            Return CLng(.ActiveRow.Cells("KLID").Value)
                        End If
                    End If

                    Return 0
                End With
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return 0
            End Try
        End Get
        Set(ByVal value As Long)
            Try
                suchRow(UltraGrid1, "KLID", value.ToString)

            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Reads KID from GridAP's active row at any band level. Phone rows in band 1 are created with
    ''' the KID of their contact person (see addPhone), so a selected phone row yields its person's
    ''' ID.
    ''' </summary>
    Private ReadOnly Property activeAP() As Long
        Get
            Try
                With GridAP
                    If Not IsNothing(.ActiveRow) Then
                        Return CLng(.ActiveRow.Cells("KID").Value)
                    End If

                    Return 0
                End With
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return 0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Unlike the other properties, errors here show no message and return "-Fehler-". An empty
    ''' edit row gives String.Empty. The name is used in the reactivation prompt.
    ''' </summary>
    Private ReadOnly Property activeKontaktName() As String
        Get
            Try
                Dim cRow As New SGrid.GridActiveEditRow(UltraGrid1)
                If cRow.IsEmpy = False Then
                    Return cRow.EditRow.Cells("Bezeichnung").Value.ToString
                End If

                Return String.Empty
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Title text follows the same Firmen toggle that selects the list data.
    ''' </summary>
    Private ReadOnly Property activeListName() As String
        Get
            Try
                If IsFirmenList Then
                    Return "Adressliste Firmen"
                Else
                    Return "Adressliste Personen"
                End If
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return "-Fehler-"
            End Try
        End Get
    End Property


#End Region

#Region "Selection"

    ''' <summary>
    ''' Any tab change unchecks FavEnabled. Errors here go to MsgBox rather than sdsMessage.
    ''' </summary>
    Private Sub UltraTabControl2_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl2.SelectedTabChanged
        Try
            FavEnabled.Checked = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region


#End Region

#Region "Bearbeitung"

#Region "Letter"

    ''' <summary>
    ''' Both letter buttons share this handler. The sender decides whether the letter dialog is
    ''' shown. A contact person must be selected, and the address object combines the active
    ''' contact's KLID with that person's KID.
    ''' </summary>
    Private Sub cmdLetterAP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLetterAP.Click, cmdLetterAPDLG.Click
        Try
            If activeAP > 0 Then
                Dim actContact As New clsAdress(activeKLID, activeAP)

                If sender Is cmdLetterAP Then
                    createLetter(actContact, False)
                Else
                    createLetter(actContact, True)
                End If

            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


#End Region

#Region "Label"

    ''' <summary>
    ''' Builds the address with the P.O. box preferred, passes it to a new label form and shows that
    ''' form non-modally, so this form stays usable.
    ''' </summary>
    Private Sub cmdPrintLabelAP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintLabelAP.Click
        Try
            If activeAP > 0 Then
                Dim actContact As New clsAdress(activeKLID, activeAP)

                Dim ShowLabelPrinter As New frmLabelPrint

                ShowLabelPrinter.setSingleData(actContact.getAnschrift(sdsDeclarations.typAnschrift.Postfach_bevorzugt))

                ShowLabelPrinter.Show()

            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' With the dialog, the chosen letter type routes to a cheque, a bank transfer or a normal
    ''' letter, and nothing happens unless the dialog returns OK. Without the dialog, a letter is
    ''' created straight from the contact's IDs, salutation and short name, with an empty subject.
    ''' </summary>
    Private Sub createLetter(ByVal ToContact As clsAdress, ByVal UseDialog As Boolean)
        Try
            If UseDialog Then

                '' '' Create Dialog to Import or direct create the Letter
                Dim dlgActLetter As New dlgLetter(sdsDeclarations.DruckVorlagenStruktur.Brief, ToContact)
                With dlgActLetter
                    If .ShowDialog(Me.ParentForm) = System.Windows.Forms.DialogResult.OK Then
                        If .SelectedLetterType = dlgLetter.TypeLetterInput.Checque Then
                            WriteCheque(.SdsTextTemplateSelector1.selectedTemplateValue, .Anschrift, .Betrag, .Betreff, .SeparatorString)
                        ElseIf .SelectedLetterType = dlgLetter.TypeLetterInput.BankTransfer Then
                            WriteBankTransfer(.SdsTextTemplateSelector1.selectedTemplateValue, .Betrag, .BankTransferUse)
                        Else
                            ' With task archiving on, the returned Druck is kept so it can be
                            ' archived as a Brief task owned by the contact's AdressID under the
                            ' document name. Otherwise the return value is discarded.
                            If CFG.Globale.TaskArchivEnabled Then
                                Dim newLetter As Druck = getLetterNew(dlgActLetter.SdsTextTemplateSelector1.selectedTemplateValue, ToContact.toAdressCombination, .Anschrift, .Anrede, .Betreff, .DocName)
                                Dim taskItem As New clsDataTask.clsTaskItem(clsDataTask.TypTask.Brief, ToContact.AdressID, clsDataTask.typTaskOwner.Kontakt)
                                newLetter.enableArchiv(.DocName, taskItem)
                            Else
                                getLetterNew(.SdsTextTemplateSelector1.selectedTemplateValue, ToContact.toAdressCombination, .Anschrift, .Anrede, .Betreff, .DocName)
                            End If
                        End If

                    End If
                End With

            Else
                ' The combination carries both the address ID and the contact-person ID, so the
                ' letter is addressed to that person within the address.
                Dim tmpCombination As New ElroVio.priveVio.sdsAdressen.AdressCombination
                tmpCombination.ID = ToContact.AdressID
                tmpCombination.AnsprechpartnerID = ToContact.AnsprechpartnerID

                If CFG.Globale.TaskArchivEnabled Then
                    Dim newLetter As Druck = getLetterNew(tmpCombination, ToContact.getAnschrift(sdsDeclarations.typAnschrift.Postfach_bevorzugt), ToContact.Anrede, "", ToContact.KurzBezeichung)
                    Dim taskItem As New clsDataTask.clsTaskItem(clsDataTask.TypTask.Brief, ToContact.AdressID, clsDataTask.typTaskOwner.Kontakt)
                    newLetter.enableArchiv(ToContact.KurzBezeichung, taskItem)
                Else
                    getLetterNew(tmpCombination, ToContact.getAnschrift(sdsDeclarations.typAnschrift.Postfach_bevorzugt), ToContact.Anrede, "", ToContact.KurzBezeichung)
                End If

            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#Region "Adressen"
    ''' <summary>
    ''' Dispatches toolbar keys for contacts. Unknown keys do nothing. Edit and delete need an
    ''' active contact (KLID &gt; 0). New does not.
    ''' </summary>
    Private Sub executeKontakt(ByVal key As String)
        Try

            ' '' get selected row
            Select Case key
                Case "newKontakt"
                    editKontakt(0)
                Case "editKontakt"
                    Dim KID As Long = activeKLID
                    If KID > 0 Then
                        editKontakt(KID)
                    Else
                        sdsMessage("Bitte markieren Sie eine Zeile.", MsgBoxStyle.Exclamation)
                    End If
                Case "delKontakt"
                    Dim KID As Long = activeKLID
                    If KID > 0 Then
                        Dim Kontakt As New clsKontakt(KID)

                        ' The previous sibling is taken before deletion, because the active row is
                        ' gone afterwards. Reactivating the sibling keeps the cursor near the
                        ' deleted row. If the first row is deleted, no row is activated.
                        Dim gRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing
                        If UltraGrid1.ActiveRow.HasPrevSibling Then
                            gRow = UltraGrid1.ActiveRow.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Previous)
                        End If

                        ' Recounting and reselection happen only when löschen reports success.
                        If Kontakt.löschen Then
                            countGrid1()
                            If Not IsNothing(gRow) Then
                                gRow.Activate()
                            End If
                        End If

                    End If
                Case "deaktivKontakt"
                    setKontaktDeactive()
                Case "aktivKontakt"
                    setKontaktActive()
            End Select

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' KLID 0 opens the dialog for a new contact, typed by the current firm/person toggle.
    ''' Afterwards a positive KLID different from the input means a new record, e.g. 0 in and 57
    ''' out, so the grid selection is cleared and row 57 is located. An unchanged KLID with changes
    ''' only rereads details, and a name change may move the row in the sort order, so the row is
    ''' scrolled into view.
    ''' </summary>
    Private Sub editKontakt(ByVal KLID As Long)
        Try

            Dim ShowKontakt As dlgKontakt
            If KLID = 0 Then
                ShowKontakt = New dlgKontakt(, IsFirmenList)
            Else
                ShowKontakt = New dlgKontakt(KLID, , )
            End If

            ShowKontakt.ShowDialog(Me)

            If ShowKontakt.KLID.ValueLong > 0 Then
                If ShowKontakt.KLID.ValueLong <> KLID Then
                    UltraGrid1.Selected.Rows.Clear()
                    suchRow(UltraGrid1, "KLID", ShowKontakt.KLID.ValueLong.ToString, True)
                Else
                    If ShowKontakt.HasChanged Then
                        readKontaktDetails()

                        If ShowKontakt.HasNameChanged Then
                            GridRowBringToView(UltraGrid1)
                        End If
                    End If
                End If

            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "Ansprechpartner"
    ''' <summary>
    ''' Both actions need an active contact. addAP opens a selection dialog tied to it through
    ''' ParentKLID. newAP adds a top-band row in GridAP linked by RID to the contact with TypR 1 and
    ''' opens its edit template.
    ''' </summary>
    Private Sub executeAP(ByVal key As String)
        Try
            Dim actKLID As Long = activeKLID
            If actKLID > 0 Then
                Select Case key
                    Case "addAP"
                        Dim ShowSelection As New dlgSelectionGrid(dlgSelectionGrid.typSelectionGrid.Ansprechpartner)
                        ShowSelection.ParentKLID = actKLID
                        ShowSelection.ShowDialog(Me)
                    Case "newAP"
                        Dim newRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                        newRow = GridAP.DisplayLayout.Bands(0).AddNew

                        With newRow
                            .Cells("RID").Value = actKLID
                            .Cells("TypR").Value = 1

                            .ShowEditTemplate()
                        End With

                End Select
            Else
                sdsMessage("Bitte markieren Sie eine Zeile.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both branches open the edit template, so contact-person rows and phone rows are edited the
    ''' same way.
    ''' </summary>
    Private Sub editGridAP()
        Try
            With GridAP
                If Not IsNothing(.ActiveRow) Then
                    If .ActiveRow.Band.Index = 0 Then
                        .ActiveRow.ShowEditTemplate()
                    Else
                        .ActiveRow.ShowEditTemplate()
                    End If
                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try


    End Sub
#End Region

#Region "Telefon"

    ''' <summary>
    ''' Tools from the "popPhonesAP" menu add a phone row under the active contact person, with its
    ''' type taken from the tool's Tag. If no person is selected (0), nothing is added. Any other
    ''' tool, including one with no owning menu, adds the phone through TemplatePhones1, which
    ''' requires the Tag to convert with CInt.
    ''' </summary>
    Private Sub addPhone(ByVal e As Infragistics.Win.UltraWinToolbars.ButtonTool)
        Try
            Dim actAP As Long = 0

            Dim newRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing

            If Not IsNothing(e.OwningMenu) Then
                If e.OwningMenu.Key = "popPhonesAP" Then
                    actAP = activeAP()

                    If actAP > 0 Then
                        newRow = GridAP.DisplayLayout.Bands(1).AddNew

                        With newRow
                            .Cells("KID").Value = actAP
                            .Cells("Typ").Value = e.SharedProps.Tag

                            .ShowEditTemplate()
                        End With

                    End If
                Else
                    TemplatePhones1.addPhone(CInt(e.SharedProps.Tag))
                End If
            Else
                TemplatePhones1.addPhone(CInt(e.SharedProps.Tag))
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the active phone row to TemplatePhones1 for editing. Without an active row nothing
    ''' happens.
    ''' </summary>
    Private Sub editPhone()
        Try
            With TemplatePhones1.GridPhones
                If Not IsNothing(.ActiveRow) Then
                    TemplatePhones1.editPhone(.ActiveRow)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

#End Region

#Region "Deaktivate"

    ''' <summary>
    ''' Selected rows take precedence: the prompt shows their count, e.g. "3", and each row gets
    ''' KzAktiv -1 and is committed with Update. With no selection, the active contact is used and
    ''' must have KLID &gt; 0. Cancelling the prompt changes nothing.
    ''' </summary>
    Private Sub setKontaktActive()
        Try
            With UltraGrid1
                If .Selected.Rows.Count > 0 Then
                    If sdsMessage("Möchten Sie " & .Selected.Rows.Count.ToString & " jetzt wieder aktivieren?", MsgBoxStyle.OkCancel) = DialogResult.OK Then
                        For Each actRow As Infragistics.Win.UltraWinGrid.UltraGridRow In .Selected.Rows
                            actRow.Cells("KzAktiv").Value = -1
                            actRow.Update()
                        Next
                    End If
                Else
                    If activeKLID > 0 Then
                        If sdsMessage("Möchten Sie " & activeKontaktName & " jetzt wieder aktivieren?", MsgBoxStyle.OkCancel) = DialogResult.OK Then
                            .ActiveRow.Cells("KzAktiv").Value = -1
                            .ActiveRow.Update()
                        End If
                    Else
                        sdsMessage("Bitte markieren Sie eine Zeile.", MsgBoxStyle.Exclamation)
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#End Region


End Class
