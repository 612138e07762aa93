' Edits one contact, either a person or a company, together with its phone and mail entries, bank
' accounts and contact-person assignments, which are shown in three grids. Load fills the lookup
' combos and then calls readData. For KLID 0, readData clears the controls; otherwise it copies
' the contact's row into them through RWH and binds the grids. storeData copies the controls back
' into cK's row and saves with cK.speichern, whose returned key becomes KLID; after the first save
' of a new contact it binds the detail grids. Grid rows are saved as soon as they are updated or
' deleted, independently of OK, and settingSaveLabels hides the grids while KLID is 0.
Option Explicit On
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class dlgKontakt
    Inherits System.Windows.Forms.Form

#Region "Standard-Funktionen"

    ''' <summary>
    ''' Opens the contact with the given KLID; 0 opens a new contact, a company when IstFirma is set.
    ''' The third argument (False at every caller) is accepted; the form reads nothing from it.
    ''' The type is set in Load, once AnrID is filled, so a new person gets the salutation of a click on Person.
    ''' </summary>
    Public Sub New(Optional ByVal ID As Long = 0, Optional ByVal IstFirma As Boolean = True, Optional ByVal Option3 As Boolean = False)
        InitializeComponent()
        ' storeData later compares KLID.OldValueLong with 0 after the save to tell whether the
        ' contact was new, so KLID must stay this clsNumeric and not be replaced.
        KLID = New clsNumeric
        KLID.ValueLong = ID
        NewIsCompany = IstFirma
    End Sub

    ''' <summary>
    ''' Holds the constructor's type until Load applies it; it is used only for KLID 0, because
    ''' readData takes an existing contact's type from cK.istFirma.
    ''' </summary>
    Private NewIsCompany As Boolean

    ''' <summary>
    ''' The dialog's contact (KLID) as the AdressCombination its callers take; no contact person.
    ''' </summary>
    Public ReadOnly Property IdData() As priveVio.sdsAdressen.AdressCombination
        Get
            ' A new object is built on each read, so a caller gets the key as it is now; this is 0
            ' while the contact is unsaved.
            Return New priveVio.sdsAdressen.AdressCombination With {.ID = KLID.ValueLong}
        End Get
    End Property

    ''' <summary>
    ''' Fills the lookup combos (as templateKontakt.initialSettings does) and reads the contact.
    ''' </summary>
    Private Sub dlgKontakt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' RWH must exist before readData, whose clear, read and store calls all go through it.
            RWH = New clsRowValueHandler
            SGrid.loadDataCombo(MS, "StmMahnverfahren", 1, "MS")
            SGrid.loadDataCombo(KatA, "StmKatA", 1, "ID")
            SGrid.loadDataCombo(Land, "StmLKZ", 1, "ID")
            SGrid.loadDataCombo(AnrID, "StmAnrede", 1, "AnrID")
            ' The type is applied only for an unsaved contact. Setting IsCompany checks the STBF
            ' or STBP button, and that ToolClick may write AnrID, so AnrID's combo has to be
            ' filled just before.
            If KLID.ValueLong = 0 Then IsCompany = NewIsCompany
            SGrid.loadDataCombo(Titel, "StmTitel", 2, "ID")
            SGrid.loadDataCombo(ZZID, "StmZahlungsziel", 2, "ZZID", True)
            ' The contact persons' names in GridAP (its KID column), as Adressen fills its comboAP.
            With comboAP
                ' comboAP is bound here, before readData binds GridAP, because
                ' GridAP_InitializeLayout makes it the editor of the KID column so that it shows
                ' Bezeichnung instead of the number.
                .DataSource = Stg.cdFaktura.DataSet1.Tables("KL")
                .DisplayMember = "Bezeichnung"
                .ValueMember = "KLID"
            End With
            ' Called last, so that values read into the combos find their items.
            readData()
        Catch ex As Exception
            sdsMessage(ex.Message, , "Kontaktdaten einlesen")
        End Try
    End Sub

    ''' <summary>
    ''' getNext is True only from cmdNext, where the category of the contact just saved stays
    ''' selected for the next one instead of the configured default.
    ''' </summary>
    Private Sub readData(Optional ByVal getNext As Boolean = False)
        Try
            With RWH
                ' cK is rebuilt on every read, also for KLID 0, because storeData takes the row it
                ' writes from this object in either case.
                cK = New clsKontakt(KLID.ValueLong)
                ' AnrID is not cleared for a new contact, because the type click and the Load step
                ' set its default.
                If KLID.ValueLong = 0 Then
                    .clear_ControlVal(Titel)
                    .clear_ControlVal(Nachname)
                    .clear_ControlVal(Vorname)
                    .clear_ControlVal(Geburtstag)
                    .clear_ControlVal(Firma)
                    .clear_ControlVal(Zusatz)
                    .clear_ControlVal(Strasse)
                    .clear_ControlVal(PLZ)
                    .clear_ControlVal(Ort)
                    .clear_ControlVal(PF)
                    .clear_ControlVal(Bemerkung)
                    .clear_ControlVal(Debitor)
                    .clear_ControlVal(Kreditor)
                    .clear_ControlVal(KatB)
                    .clear_ControlVal(USID)
                    ' DBNull leaves these combos with no item selected rather than a default.
                    kStatus.Value = DBNull.Value
                    Titel.Value = DBNull.Value
                    Land.Value = DBNull.Value
                    ZuAb.Value = 0
                    PG.Value = 1
                    ' The payment term, dunning procedure and category defaults come from
                    ' CFG.Globale; the discount starts at 0 and PG at 1.
                    ZZID.Value = CFG.Globale.kontaktDefaultZahlungsZiel
                    MS.Value = CFG.Globale.kontaktDefaultMahnverfahren
                    If Not getNext Then
                        KatA.Value = CFG.Globale.kontaktDefaultKategorie
                    End If
                    KzAktiv.CheckState = CheckState.Checked
                    ' A new contact starts with KNR checked and LFNr unchecked; storeData writes
                    ' these as -1 and 0.
                    Fkts.GetStateButtonTool(UltraToolbarsManager1, "KNR").Checked = True
                    Fkts.GetStateButtonTool(UltraToolbarsManager1, "LFNr").Checked = False
                    KzR.CheckState = CheckState.Checked
                    ' The grids are unbound here and also hidden by settingSaveLabels, as long as
                    ' no key exists.
                    GridBank.DataSource = Nothing
                    GridPhone.DataSource = Nothing
                    GridPhone.DataSource = Nothing
                Else
                    Dim rowK As DataRow = cK.getRowKontakt
                    ' The type is set before the fields are read, so the matching tab is active.
                    IsCompany = cK.istFirma
                    .read_ControlVal(AnrID, rowK)
                    .read_ControlVal(Titel, rowK)
                    .read_ControlVal(Nachname, rowK)
                    .read_ControlVal(Vorname, rowK)
                    .read_ControlVal(Geburtstag, rowK)
                    .read_ControlVal(Firma, rowK)
                    .read_ControlVal(Zusatz, rowK)
                    .read_ControlVal(Strasse, rowK)
                    .read_ControlVal(PLZ, rowK)
                    .read_ControlVal(Ort, rowK)
                    .read_ControlVal(PF, rowK)
                    .read_ControlVal(Bemerkung, rowK)
                    .read_ControlVal(Debitor, rowK)
                    .read_ControlVal(Kreditor, rowK)
                    .read_ControlVal(KatB, rowK)
                    .read_ControlVal(USID, rowK)
                    .read_ControlVal(Land, rowK)
                    .read_ControlVal(ZuAb, rowK)
                    .read_ControlVal(PG, rowK)
                    .read_ControlVal(ZZID, rowK)
                    .read_ControlVal(MS, rowK)
                    .read_ControlVal(KatA, rowK)
                    .read_ControlVal(KzAktiv, rowK)
                    .read_ControlVal(KzR, rowK)

                    ' Any nonzero value counts as checked; storeData writes back -1 or 0.
                    Fkts.GetStateButtonTool(UltraToolbarsManager1, "KNR").Checked = rowK("KNR") <> 0
                    Fkts.GetStateButtonTool(UltraToolbarsManager1, "LFNr").Checked = rowK("LFNr") <> 0
                    ' Read directly and not through RWH, so a DBNull status stays DBNull in the
                    ' control.
                    kStatus.Value = rowK("kStatus")

                    'laden der Verbindungs-Tabelle
                    Dim dvVb As New DataView(Stg.cdFaktura.DataSet1.Tables("Verbindungen"))
                    ' For KLID 17, for example, the filter is "KID=17"; sorting by Typ keeps the
                    ' entries of one kind together.
                    dvVb.RowFilter = "KID=" & KLID.ValueLong.ToString

                    dvVb.Sort = "Typ"
                    GridPhone.DataSource = dvVb

                    ' loadDetails binds banks and contact persons, which use the same KLID.
                    loadDetails()
                End If
                ' Runs for both branches, so grids and hint labels always match whether KLID is 0.
                settingSaveLabels()
                ' Cleared last, after every control has been filled.
                blChange = False
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, , "Kontaktdaten einlesen")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when cK.speichern gave a key above 0; any exception returns False, so OK
    ''' and Next leave the dialog open.
    ''' </summary>
    Private Function storeData() As Boolean
        Try
            Dim rowK As DataRow = cK.getRowKontakt
            ' The active tab decides the type: index 0 means company.
            cK.istFirma = UltraTabControl2.ActiveTab.Index = 0
            With RWH
                ' A company loses the person names, and a person loses the company fields, so the
                ' stored row keeps only one kind of name.
                If IsCompany Then
                    Nachname.Text = ""
                    Vorname.Text = ""
                    If KLID.ValueLong > 0 Then
                        ' Compared before store_ControlVal overwrites the row, so this order must
                        ' stay; a new contact leaves HasNameChanged untouched.
                        HasNameChanged = rowK("Firma").ToString <> Firma.Text
                    End If
                Else
                    Firma.Clear()
                    Zusatz.Clear()
                    If KLID.ValueLong > 0 Then HasNameChanged = rowK("Nachname").ToString <> Nachname.Text
                End If

                .store_ControlVal(AnrID, rowK, True, True)
                .store_ControlVal(Titel, rowK, False, True)
                .store_ControlVal(Nachname, rowK)
                .store_ControlVal(Vorname, rowK)
                .store_ControlVal(Geburtstag, rowK)
                .store_ControlVal(Firma, rowK)
                .store_ControlVal(Zusatz, rowK)
                .store_ControlVal(Strasse, rowK)
                .store_ControlVal(PLZ, rowK)
                .store_ControlVal(Ort, rowK)
                .store_ControlVal(PF, rowK)
                .store_ControlVal(Bemerkung, rowK)
                .store_ControlVal(Debitor, rowK)
                .store_ControlVal(Kreditor, rowK)
                .store_ControlVal(KatB, rowK)
                .store_ControlVal(USID, rowK)
                .store_ControlVal(Land, rowK, False, True)
                .store_ControlVal(ZuAb, rowK)
                .store_ControlVal(PG, rowK)
                .store_ControlVal(ZZID, rowK, False, True)
                .store_ControlVal(MS, rowK, False, True)
                .store_ControlVal(KatA, rowK, True, True)
                .store_ControlVal(KzAktiv, rowK)
                .store_ControlVal(KzR, rowK)

                ' The toolbar state is stored as -1 for checked and 0 for unchecked, which
                ' readData reads back as nonzero or zero.
                If Fkts.GetStateButtonValue(UltraToolbarsManager1.Tools("KNR")) Then
                    rowK("KNR") = -1
                Else
                    rowK("KNR") = 0
                End If

                If Fkts.GetStateButtonValue(UltraToolbarsManager1.Tools("LFNr")) Then
                    rowK("LFNr") = -1
                Else
                    rowK("LFNr") = 0
                End If
            End With

            ' A status reset leaves DBNull in kStatus, which is not numeric, so the column is
            ' written as DBNull.
            If IsNumeric(kStatus.Value) Then
                rowK("kStatus") = kStatus.Value
            Else
                rowK("kStatus") = DBNull.Value
            End If
            ' For a new contact, speichern returns the newly assigned key, which from here on
            ' identifies it.
            KLID.ValueLong = cK.speichern

            ' An old value of 0 means the contact was created by this save. Only now can phones,
            ' banks and contact persons be bound, with the same filter readData uses.
            If KLID.OldValueLong = 0 Then
                Dim dvVb As New DataView(Stg.cdFaktura.DataSet1.Tables("Verbindungen"))
                dvVb.RowFilter = "KID=" & KLID.ValueLong.ToString

                dvVb.Sort = "Typ"
                GridPhone.DataSource = dvVb
                loadDetails()
            End If
            ' With KLID above 0, this now shows the grids and tools instead of the hint labels.
            settingSaveLabels()
            ' A parent dlgKontakt reads HasChanged in editAP to refresh its GridAP.
            HasChanged = True
            Return KLID.ValueLong > 0
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return False
        End Try
    End Function

#End Region
#Region "UltraToolbarsManager1"

    Private Sub UltraToolbarsManager1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles UltraToolbarsManager1.BeforeToolDropdown
        Try
            ' The status menu is rebuilt from ContactStatus each time it opens. Its tools come in
            ' category kStatus, with resetStatus as the reset key; ToolClick reads them.
            If e.Tool.Key = "menStatus" Then
                Stg.cdFaktura.ContactStatus.BindDataSource(e.Tool, "kStatus", "resetStatus")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Phone and mail tools do the same thing: a new row with this KID and the tool's Tag
            ' as Typ opens in the edit template, and Grid_AfterRowUpdate saves it.
            If e.Tool.SharedProps.Category = "phone" Then
                ' Anzeigefähig machen
                With GridPhone.DisplayLayout.Bands(0).AddNew
                    .Cells("KID").Value = Me.KLID.ValueLong
                    .Cells("Typ").Value = e.Tool.SharedProps.Tag
                    .ShowEditTemplate()
                End With
                Exit Sub
            End If

            If e.Tool.SharedProps.Category = "mail" Then
                ' Anzeigefähig machen
                With GridPhone.DisplayLayout.Bands(0).AddNew
                    .Cells("KID").Value = Me.KLID.ValueLong
                    .Cells("Typ").Value = e.Tool.SharedProps.Tag
                    .ShowEditTemplate()
                End With
                Exit Sub
            End If

            If e.Tool.SharedProps.Category = "kStatus" Then
                If e.Tool.Key = "resetStatus" Then
                    kStatus.Value = DBNull.Value
                Else
                    ' The status is the key without its first character, so a key of one letter
                    ' followed by 3 gives status "3".
                    kStatus.Value = e.Tool.Key.Substring(1)
                End If
                Exit Sub
            End If

            If e.Tool.SharedProps.Category = "cType" Then
                ' ContactTypeClicked is raised only while the type and the salutation below are
                ' being changed.
                ContactTypeClicked = True
                ' STBF makes a company; any other cType key makes a person.
                IsCompany = e.Tool.Key = "STBF"

                ' The default salutation is set only for an unsaved contact whose AnrID is numeric
                ' and when ContactTypeChanged is not set: 1 for a company, 4 for a person.
                If KLID.ValueLong = 0 And IsNumeric(AnrID.Value) And Not ContactTypeChanged Then
                    If IsCompany Then
                        AnrID.Value = 1
                    Else
                        AnrID.Value = 4
                    End If
                End If
                ContactTypeClicked = False
                Exit Sub
            End If

            If e.Tool.Key = "StatusIMG" Then
                ' Opens the same status menu, whose list BeforeToolDropdown refills.
                UltraToolbarsManager1.ShowPopup("menStatus")
            End If

            If e.Tool.Key = "del" Then
                ' Deletes the selected phone rows; GridPhone_AfterRowsDeleted saves the deletion.
                GridPhone.PerformAction(UltraGridAction.DeleteRows)
            End If

            If e.Tool.Key = "edit" Then
                Dim mName As String
                mName = e.Tool.OwningMenu.Key

                With GridPhone
                    If Not IsNothing(.ActiveRow) Then .ActiveRow.ShowEditTemplate()
                End With
                Exit Sub
            End If

            If e.Tool.Key = "addAP" Then
                ' Passes this contact as the parent for the selection; nothing is read back here.
                Dim dlgSG As New dlgSelectionGrid(dlgSelectionGrid.typSelectionGrid.Ansprechpartner)
                dlgSG.ParentKLID = Me.KLID.ValueLong
                dlgSG.ShowDialog(Me)
                Exit Sub
            End If

            If e.Tool.Key = "newAP" Then
                ' Anzeigefähig machen
                Dim mahnRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                ' The new assignment points from this contact (RID) to a contact person, with TypR
                ' 1. Grid_AfterRowUpdate saves it through its vzkontakt branch.
                mahnRow = GridAP.DisplayLayout.Bands("vzkontakt").AddNew
                mahnRow.Cells("RID").Value = Me.KLID.ValueLong          ' neue AP wird vom Partner geöffnet
                mahnRow.Cells("TypR").Value = 1
                mahnRow.ShowEditTemplate()
                Exit Sub
            End If

            If e.Tool.Key = "editVzK" Then
                ' editVzK edits the assignment row, while editAP opens the person's own contact;
                ' deleting works the same way below.
                editAP(False)
                Exit Sub
            End If

            If e.Tool.Key = "editAP" Then
                editAP(True)
                Exit Sub
            End If

            If e.Tool.Key = "delVzK" Then
                deleteAP(False)
                Exit Sub
            End If

            If e.Tool.Key = "delAP" Then
                deleteAP(True)
                Exit Sub
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region
#Region "GridPhone, GridAP"

    ''' <summary>
    ''' The edit templates that the phone, mail and contact-person tools show, as Adressen sets them
    ''' for its own grids; the phone grid shows type and number only.
    ''' </summary>
    Private Sub GridPhone_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles GridPhone.InitializeLayout
        Try
            Dim T As New templateGridRowPhones
            T.setDesign()
            ' A new template is made each time the layout is initialized, that is, on each new
            ' DataSource.
            e.Layout.Bands(0).RowEditTemplate = T
            SGrid.setLayoutPhonesFormatted(e.Layout.Bands(0), Infragistics.Win.ValueListDisplayStyle.DisplayTextAndPicture)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub GridAP_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles GridAP.InitializeLayout
        Try
            Dim TCP As New templateGridRowCP
            TCP.InitilaizeTemplate(False, True)
            e.Layout.Bands(0).RowEditTemplate = TCP
            ' Laid out as Adressen's GridAP: IDs hidden, the person's name and note in the AP column.
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            With e.Layout.Bands(0)
                .ColHeadersVisible = False
                .Override.RowSizing = RowSizing.AutoFixed
                ' The column is added only if missing, because loadDetails can rebind GridAP and
                ' run this handler again.
                If Not .Columns.Exists("AP") Then .Columns.Add("AP")
                For Each col As UltraGridColumn In .Columns
                    If col.Key = "AP" Then
                        ' The single visible column shows Anmerkung, converted by GridConverterAP.
                        col.Formula = "[Anmerkung]"
                        col.FormulaValueConverter = New priveVio.sdsAdressen.GridConverterAP
                    Else
                        col.Hidden = True
                    End If
                Next
                .Columns("KID").EditorComponent = comboAP
            End With
            ' The child band VerbindungAP holds each contact person's phone entries, which
            ' loadDetails expands.
            SGrid.setLayoutPhonesFormatted(e.Layout.Bands("VerbindungAP"), Infragistics.Win.ValueListDisplayStyle.DisplayTextAndPicture)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>The bank accounts by their Bezeichnung (the IDs and raw columns hidden); rows are edited in templateGridRowBank.</summary>
    Private Sub GridBank_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles GridBank.InitializeLayout
        Try
            Dim T As New templateGridRowBank
            T.setDesign()
            e.Layout.Bands(0).RowEditTemplate = T
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            e.Layout.Bands(0).ColHeadersVisible = False
            For Each col As UltraGridColumn In e.Layout.Bands(0).Columns
                ' Only Bezeichnung stays visible; the other fields are edited in the template.
                col.Hidden = col.Key <> "Bezeichnung"
            Next
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>Neu adds a bank account of this contact and Bearbeiten edits the active one, as the phone tools do; Löschen deletes the selected ones with the grid's prompt.</summary>
    Private Sub cmdBank_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBankNeu.Click, cmdBankEdit.Click, cmdBankDel.Click
        Try
            If sender Is cmdBankNeu Then
                With GridBank.DisplayLayout.Bands(0).AddNew
                    ' The new bank row gets this contact's key; speichernBank saves it after the
                    ' template is confirmed.
                    .Cells("KID").Value = Me.KLID.ValueLong
                    .ShowEditTemplate()
                End With
            ElseIf sender Is cmdBankEdit Then
                If Not IsNothing(GridBank.ActiveRow) Then GridBank.ActiveRow.ShowEditTemplate()
            Else
                GridBank.PerformAction(UltraGridAction.DeleteRows)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>A phone entry deleted by the del tool is written at once, as Adressen's phone grid does; a bank account through speichernBank.</summary>
    Private Sub GridPhone_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridPhone.AfterRowsDeleted, GridBank.AfterRowsDeleted
        Try
            If sender Is GridBank Then cK.speichernBank() Else Stg.cdFaktura.speichernVerbindungen()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>A row saved in an edit template is written at once: a link to vzkontakt, a bank account to vzbank, a phone to Verbindungen.</summary>
    Private Sub Grid_AfterRowUpdate(ByVal sender As Object, ByVal e As RowEventArgs) Handles GridAP.AfterRowUpdate, GridPhone.AfterRowUpdate, GridBank.AfterRowUpdate
        Try
            ' The band is checked before the grid, because GridAP's child band VerbindungAP is not
            ' vzkontakt and so falls to speichernVerbindungen, like GridPhone.
            If e.Row.Band.Key = "vzkontakt" Then
                Stg.cdFaktura.speichernKontaktZuordnungen()
            ElseIf sender Is GridBank Then
                cK.speichernBank()
            Else
                Stg.cdFaktura.speichernVerbindungen()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' Setting DialogResult closes the modal dialog, so it closes only when storeData
            ' succeeded.
            If storeData() Then DialogResult = DialogResult.OK
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Try
            ' After a successful save, the dialog starts an empty contact without closing.
            ' readData(True) keeps the category, and the previous type stays, because readData
            ' does not change it for KLID 0.
            If storeData() Then
                KLID.ValueLong = 0
                readData(True)
                If IsCompany Then
                    Firma.Focus()
                Else
                    AnrID.Focus()
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>A "save first" label stores a new contact as OK does, without closing; storeData then shows the tools.</summary>
    Private Sub LabelSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelSavePhone.Click, LabelSaveAP.Click, LabelSaveBank.Click
        Try
            ' The result is not needed: on success, storeData has already shown the grids through
            ' settingSaveLabels.
            storeData()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            ' Closes without storeData; grid edits were already saved when they were made.
            Close()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#Region "Kontaktart, Details und Ansprechpartner"

    ''' <summary>
    ''' Tab index 0 is the company tab (as storeData reads it), so True means company. Setting it
    ''' also checks the matching state button (STBF or STBP); its ToolClick comes back here once.
    ''' </summary>
    Private Property IsCompany() As Boolean
        Get
            Try
                ' On an error the getter reports it and answers False, meaning a person.
                Return UltraTabControl2.ActiveTab.Index = 0
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Einstellung Kontaktart abfragen")
                Return False
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                With UltraTabControl2
                    If value Then
                        .Tabs(0).Selected = True
                    Else
                        .Tabs(1).Selected = True
                    End If
                End With
                ' Checks the button of the chosen type; this runs its ToolClick, which sets
                ' IsCompany once more.
                Fkts.GetStateButtonTool(UltraToolbarsManager1, If(value, "STBF", "STBP")).Checked = True
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Binds the bank accounts and the contact persons (vzkontakt rows with RID = KLID) of the
    ''' saved contact.
    ''' </summary>
    Private Sub loadDetails()
        Try
            ' The bank view comes from cK, so it belongs to the contact that was read or saved
            ' last.
            GridBank.DataSource = cK.ViewBanken
            Dim dvAP As New DataView(Stg.cdFaktura.DataSet1.Tables("vzkontakt"))
            ' Contact persons are the vzkontakt rows whose RID is this contact; the person's own
            ' key is in KID.
            dvAP.RowFilter = "RID=" & KLID.ValueLong.ToString
            GridAP.DataSource = dvAP
            ' Expanding shows each contact person's phone rows from the child band.
            GridAP.Rows.ExpandAll(False)
        Catch ex As Exception
            sdsMessage(ex.Message, , "Kontaktdetails einlesen")
        End Try
    End Sub

    ''' <summary>
    ''' A new contact (KLID 0) has no phones, banks or contact persons yet: the hint labels
    ''' ("der neue Datensatz muss zuerst gespeichert werden") take the place of the grids and tools.
    ''' </summary>
    Private Sub settingSaveLabels()
        Try
            ' One flag drives all nine controls, so a label and its grid are never shown together.
            Dim isNew As Boolean = (KLID.ValueLong = 0)
            LabelSavePhone.Visible = isNew
            LabelSaveBank.Visible = isNew
            LabelSaveAP.Visible = isNew
            GridPhone.Visible = Not isNew
            GridBank.Visible = Not isNew
            GridAP.Visible = Not isNew
            GroupToolsPhone.Visible = Not isNew
            GroupToolsBank.Visible = Not isNew
            GroupToolsAP.Visible = Not isNew
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>The vzkontakt row of GridAP's active row (a phone row gives its parent).</summary>
    Private Function activeAPRow() As UltraGridRow
        Dim r As UltraGridRow = GridAP.ActiveRow
        ' Climbs from a phone row in the child band to its vzkontakt row; it returns Nothing when
        ' there is no active row or when no vzkontakt row lies above it.
        Do While Not IsNothing(r) AndAlso r.Band.Key <> "vzkontakt"
            r = r.ParentRow
        Loop
        Return r
    End Function

    ''' <summary>
    ''' KontaktDetails True: opens the contact person's own contact (KID) for editing; False: edits
    ''' the assignment row in its edit template.
    ''' </summary>
    Private Sub editAP(ByVal KontaktDetails As Boolean)
        Try
            Dim r As UltraGridRow = activeAPRow()
            If IsNothing(r) Then Exit Sub
            If KontaktDetails Then
                ' Opens the person's existing contact in a nested dialog; the type argument is
                ' ignored because the KID is not 0.
                Dim dlg As New dlgKontakt(CLng(r.Cells("KID").Value), False, False)
                dlg.ShowDialog(Me)
                ' Refreshed so that a changed name appears through comboAP and the AP formula.
                If dlg.HasChanged Then GridAP.Refresh()
            Else
                r.ShowEditTemplate()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' KontaktLöschen False: removes only the assignment (vzkontakt row); True: deletes the
    ''' contact person's contact completely (clsKontakt.löschen asks first, and removes the
    ''' assignments too).
    ''' </summary>
    Private Sub deleteAP(ByVal KontaktLöschen As Boolean)
        Try
            Dim r As UltraGridRow = activeAPRow()
            If IsNothing(r) Then Exit Sub
            If KontaktLöschen Then
                Dim ap As New clsKontakt(CLng(r.Cells("KID").Value))
                ' The grid is rebound only when löschen reports that the contact was deleted.
                If ap.löschen() Then loadDetails()
            Else
                If sdsMessage("Wollen Sie die Ansprechpartner-Zuordnung aufheben? Der Kontakt selbst bleibt erhalten.", MsgBoxStyle.OkCancel) = DialogResult.OK Then
                    ' The grid's own prompt is suppressed because the question was just asked; the
                    ' assignment is then saved at once.
                    r.Delete(False)
                    Stg.cdFaktura.speichernKontaktZuordnungen()
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

End Class
