' Runs a contact editor control that edits either a main contact (company or person) or a contact
' person linked to a parent contact. readData and readDataAP fill the editors from the row of a
' fresh clsKontakt held in cK and end by clearing isChanged. storeData and storeDataAP write the
' editors back and save; OK, the save label and Enter choose between them by isMainContact.
' Changes in the listed editors set the shared isChanged flag, and the company/person tab of
' UltraTabControl2 decides which name is required and which name fields are kept. Results leave
' through events: clickedOK for main contacts, clickedOkToRelationContact for contact persons,
' plus clickeExit, TypeKontaktChanged and NameInputChanged.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class templateKontakt
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' clickedOK hands over the saved main contact; clickedOkToRelationContact hands over the saved
    ''' contact person together with parentContactID.
    ''' </summary>
    Public Delegate Sub clickedOKEventHandler(ByVal e As clsKontakt)
    Public Delegate Sub clickedOkToRelationContactEventHandler(ByVal e As clsKontakt, ByVal ParentID As Long)
    Public Delegate Sub clickeExitEventHandler()
    ''' <summary>
    ''' IsFirma is True when tab index 0, the company tab, is selected.
    ''' </summary>
    Public Delegate Sub TypeKontaktChangedEventHandler(ByVal IsFirma As Boolean)
    ''' <summary>
    ''' IsValidData is True when the required name of the selected tab (Firma or Nachname) is not
    ''' empty.
    ''' </summary>
    Public Delegate Sub NameInputChangedEventHandler(ByVal sender As Object, ByVal IsValidData As Boolean)

    ''' <summary>
    ''' Looks the KNR state button up in the toolbar manager on every access; if the lookup or cast
    ''' throws, the message is shown and Nothing is returned.
    ''' </summary>
    Private ReadOnly Property KNR() As UltraWinToolbars.StateButtonTool
        Get
            Try
                Return CType(UltraToolbarsManager1.Tools("KNR"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)

                Return Nothing
            End Try
        End Get
    End Property

#Region "Formularfunktionen"

    ''' <summary>
    ''' Loads contact KLID into the editors, or with KLID 0 resets them to a blank new contact with
    ''' configured defaults.
    ''' </summary>
    Private Sub readData(ByVal KLID As Long)
        Try

            Dim dRow As DataRow
            With RWH
                ' cK is replaced on every load; storeData later writes into the row of this same
                ' object.
                cK = New clsKontakt(KLID)
                ' The New button only makes sense for a loaded contact, since KLID 0 already shows
                ' a new one.
                cmdNew.Visible = (KLID > 0)

                If KLID = 0 Then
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

                    kStatus.Value = DBNull.Value
                    Titel.Value = DBNull.Value
                    Land.Value = DBNull.Value

                    ZuAb.Value = 0
                    PG.Value = 1

                    ' Payment term, reminder procedure and category of a new contact come from the
                    ' global configuration.
                    ZZID.Value = CFG.Globale.kontaktDefaultZahlungsZiel
                    MS.Value = CFG.Globale.kontaktDefaultMahnverfahren
                    KatA.Value = CFG.Globale.kontaktDefaultKategorie

                    ' A new contact starts with KNR checked only when LFNr is 0.
                    If LFNr = 0 Then KNR.Checked = True Else KNR.Checked = False
                Else
                    dRow = cK.getRowKontakt
                    ' IsCompany is taken from the stored flag before AnrID is read, because
                    ' AnrID_ValueChanged may then set IsCompany again from the salutation.
                    IsCompany = cK.istFirma

                    .read_ControlVal(AnrID, dRow)
                    .read_ControlVal(Titel, dRow)
                    .read_ControlVal(Nachname, dRow)
                    .read_ControlVal(Vorname, dRow)
                    .read_ControlVal(Geburtstag, dRow)
                    .read_ControlVal(Firma, dRow)
                    .read_ControlVal(Zusatz, dRow)
                    .read_ControlVal(Strasse, dRow)
                    .read_ControlVal(PLZ, dRow)
                    .read_ControlVal(Ort, dRow)
                    .read_ControlVal(PF, dRow)
                    .read_ControlVal(Bemerkung, dRow)
                    .read_ControlVal(Debitor, dRow)
                    .read_ControlVal(Kreditor, dRow)
                    .read_ControlVal(KatB, dRow)
                    .read_ControlVal(USID, dRow)
                    .read_ControlVal(Land, dRow)
                    .read_ControlVal(ZuAb, dRow)
                    .read_ControlVal(PG, dRow)
                    .read_ControlVal(ZZID, dRow)
                    .read_ControlVal(MS, dRow)
                    .read_ControlVal(KatA, dRow)

                    kStatus.Value = dRow.Item("kStatus")

                    ' Null and any non-zero value check the button; only 0 unchecks it. Example: a
                    ' stored -1 checks KNR, and storeData writes it back as -1.
                    If dRow.IsNull("KNR") Then KNR.Checked = True Else If dRow.Item("KNR") = 0 Then KNR.Checked = False Else KNR.Checked = True
                End If

                ' For KLID 0 the phone list is loaded for ID 0.
                Me.TemplatePhones1.getPhoneList(KLID)

                If KLID = 0 Then
                    ' NameInputChanged reports invalid input because the name fields were just
                    ' cleared.
                    UltraTabPhones.PerformAction(UltraWinTabControl.UltraTabControlAction.LastTab)
                    RaiseEvent NameInputChanged(Me, False)
                Else
                    UltraTabPhones.PerformAction(UltraWinTabControl.UltraTabControlAction.FirstTab)
                End If

                ' Reset last, since filling the editors fires Editor_ValueChanged, which sets
                ' isChanged to True.
                isChanged = False

            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Kontaktdaten einlesen")
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Loads a contact person: only salutation, title and names, with the Strasse editor showing
    ''' the note of the person's link to ParentID.
    ''' </summary>
    Private Sub readDataAP(ByVal KLID As Long)
        Try
            Dim dRow As DataRow
            With RWH
                cK = New clsKontakt(KLID)
                cmdNew.Visible = KLID > 0

                If KLID = 0 Then
                    .clear_ControlVal(Titel)
                    .clear_ControlVal(Nachname)
                    .clear_ControlVal(Vorname)

                    Titel.Value = DBNull.Value
                    Land.Value = DBNull.Value

                    ' A new contact person starts with salutation ID 4.
                    AnrID.Value = 4
                Else

                    dRow = cK.getRowKontakt

                    .read_ControlVal(AnrID, dRow)
                    .read_ControlVal(Titel, dRow)
                    .read_ControlVal(Nachname, dRow)
                    .read_ControlVal(Vorname, dRow)

                    ' Strasse is reused for the Anmerkung of the vzkontakt row linking this person
                    ' (KID) to ParentID with TypR 1; storeDataAP writes it back to that row.
                    Strasse.Text = Stg.cdFaktura.getExecuteString("select Anmerkung from vzkontakt where KID=" & cK.ID.ToString & " and RID=" & ParentID.ToString & " and TypR=1", "-Leer-", True)

                End If
            End With

            If KLID = 0 Then
                UltraTabPhones.PerformAction(UltraWinTabControl.UltraTabControlAction.LastTab)
            Else
                UltraTabPhones.PerformAction(UltraWinTabControl.UltraTabControlAction.FirstTab)
            End If

            Me.TemplatePhones1.getPhoneList(KLID)
            isChanged = False

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub UltraTabControl2_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl2.SelectedTabChanged
        Try
            With UltraTabControl2
                ' With a single tab there is no company/person choice, so nothing is switched.
                If .Tabs.Count > 1 Then

                    ' The birthday field is shown only on the person tab, index 1.
                    UltraLabelGeburtstag.Visible = e.Tab.Index = 1
                    Geburtstag.Visible = e.Tab.Index = 1

                    RaiseEvent TypeKontaktChanged(e.Tab.Index = 0)

                    ' The header follows the tab text only for a main contact, when
                    ' parentContactID is 0.
                    If parentContactID = 0 Then LabelHead.Text = e.Tab.Text
                End If
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Requires Firma on the company tab and Nachname otherwise; on failure the message is shown,
    ''' the empty field is focused and selected, and False is returned, as it also is on any
    ''' exception.
    ''' </summary>
    Private Function checkData() As Boolean
        Try
            If UltraTabControl2.SelectedTab.Index = 0 Then
                If String.IsNullOrEmpty(Firma.Text) Then

                    Stg.sdsMessageDialog(Me, "Bitte geben Sie eine Firmenbezeichnung ein.", MsgBoxStyle.Exclamation, Nothing)
                    Firma.Focus()
                    Firma.SelectAll()
                    Return False
                End If
            Else
                If String.IsNullOrEmpty(Nachname.Text) Then

                    Stg.sdsMessageDialog(Me, "Der Nachname ist erfoderlich.", MsgBoxStyle.Exclamation, Nothing)
                    Nachname.Focus()
                    Nachname.SelectAll()
                    Return False
                End If
            End If

            Return True

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Short name is the company name, or first and last name joined by a space and trimmed.
    ''' Example: empty Vorname and Nachname "Meier" give " Meier", trimmed to "Meier".
    ''' </summary>
    Private Function getKurzBezeichnung() As String
        Try
            If UltraTabControl2.SelectedTab.Index = 0 Then
                Return Firma.Text
            Else
                Return Trim(Vorname.Text & " " & Nachname.Text)
            End If
        Catch ex As Exception
            Return "-Fehler Kurzbezeichnung-"
        End Try
    End Function
    ''' <summary>
    ''' Saves a main contact: validates, copies the editors into the row of cK, saves, reloads the
    ''' phones and raises clickedOK.
    ''' </summary>
    Private Sub storeData()

        Try
            If checkData() = True Then

                Dim dRow As DataRow = cK.getRowKontakt
                With dRow
                    cK.istFirma = (UltraTabControl2.ActiveTab.Index = 0)
                    Dim rowHandler As clsRowValueHandler = RWH
                    ' Clearing the other type's fields follows the active tab that sets istFirma
                    ' just above.
                    If cK.istFirma = True Then
                        Nachname.Text = ""
                        Vorname.Text = ""
                    Else
                        Firma.Clear()
                        Zusatz.Clear()
                    End If

                    rowHandler.store_ControlVal(AnrID, dRow, True, True)
                    rowHandler.store_ControlVal(Titel, dRow, False, True)
                    rowHandler.store_ControlVal(Nachname, dRow)
                    rowHandler.store_ControlVal(Vorname, dRow)
                    rowHandler.store_ControlVal(Geburtstag, dRow)
                    rowHandler.store_ControlVal(Firma, dRow)
                    rowHandler.store_ControlVal(Zusatz, dRow)
                    rowHandler.store_ControlVal(Strasse, dRow)
                    rowHandler.store_ControlVal(PLZ, dRow)
                    rowHandler.store_ControlVal(Ort, dRow)
                    rowHandler.store_ControlVal(PF, dRow)
                    rowHandler.store_ControlVal(Bemerkung, dRow)
                    rowHandler.store_ControlVal(Debitor, dRow)
                    rowHandler.store_ControlVal(Kreditor, dRow)
                    rowHandler.store_ControlVal(KatB, dRow)
                    rowHandler.store_ControlVal(USID, dRow)
                    rowHandler.store_ControlVal(Land, dRow, False, True)

                    rowHandler.store_ControlVal(ZuAb, dRow)
                    rowHandler.store_ControlVal(PG, dRow)
                    rowHandler.store_ControlVal(ZZID, dRow, False, True)
                    rowHandler.store_ControlVal(MS, dRow, False, True)
                    rowHandler.store_ControlVal(KatA, dRow, True, True)

                    ' A cleared status (DBNull, see kStatus_KeyDown) is not numeric and is stored
                    ' as DBNull.
                    If IsNumeric(kStatus.Value) Then .Item("kStatus") = kStatus.Value Else .Item("kStatus") = DBNull.Value
                    ' -1 and 0 match what readData turns back into the checked state.
                    If KNR.Checked = True Then .Item("KNR") = -1 Else .Item("KNR") = 0


                    ' Only a new contact (ID 0) gets KzAktiv and KzR set to -1 and LFNr from this
                    ' control; later saves leave them as they are.
                    If cK.ID = 0 Then
                        .Item("KzAktiv") = -1
                        .Item("KzR") = -1
                        .Item("LFNr") = Me.LFNr
                    End If

                End With

                ' speichern returns the contact ID; a value of 0 or less raises no event and
                ' leaves isChanged True.
                Dim KLID As Long = cK.speichern()

                If KLID > 0 Then

                    ' The phone list is reloaded with the ID just returned, so a new contact's
                    ' phones are tied to it.
                    Me.TemplatePhones1.getPhoneList(KLID)
                    UltraTabPhones.PerformAction(UltraWinTabControl.UltraTabControlAction.FirstTab)

                    RaiseEvent clickedOK(cK)

                    isChanged = False
                End If
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Saves a contact person through the properties of cK, then creates or updates its link row to
    ''' ParentID and saves the links.
    ''' </summary>
    Private Sub storeDataAP()

        Try

            ' Unlike checkData, the tab is not consulted; a contact person always needs Nachname.
            If String.IsNullOrEmpty(Nachname.Text) Then

                Stg.sdsMessage("Mindestens der Nachname ist erforderlich.", MsgBoxStyle.Exclamation, Nothing)
                Nachname.Focus()
                Nachname.SelectAll()
                Exit Sub
            End If

            Dim isNew As Boolean = False

            With cK
                ' A new person is initialised before the editor values are assigned, so they are
                ' not overwritten.
                If .ID = 0 Then
                    .InitializeNewPerson()
                    isNew = True
                End If

                .AnredeID = AnrID.Value
                .Titel = Titel.Text
                .Nachname = Nachname.Text
                .Vorname = Vorname.Text

                ' Stopping on 0 keeps a link row from being created for an unsaved person.
                If .speichern = 0 Then Exit Sub

            End With

            ' A contact person gets a link row to the parent once it has one (a person saved before
            ' its parent gets it at the next save). An existing link row just has the note updated.
            Dim dView As New DataView(Stg.cdFaktura.DataSet1.Tables("vzkontakt"))
            dView.RowFilter = "KID=" & cK.ID.ToString & " and RID=" & ParentID.ToString & " and TypR=1"
            If dView.Count = 0 And ParentID > 0 Then

                Dim dT As DataTable = Stg.cdFaktura.DataSet1.Tables("vzkontakt")
                Dim dRow As DataRow = dT.NewRow
                dRow.Item("KID") = cK.ID
                dRow.Item("RID") = ParentID
                dRow.Item("Anmerkung") = Strasse.Text
                dRow.Item("TypR") = 1
                dT.Rows.Add(dRow)
                dT = Nothing

            ElseIf dView.Count > 0 Then
                dView.Item(0).Item("Anmerkung") = Strasse.Text
            End If
            ' Only a new person gets its phone list reloaded under the new ID.
            If isNew = True Then Me.TemplatePhones1.getPhoneList(cK.ID)
            ' Persists the link rows added or changed in vzkontakt above.
            Stg.cdFaktura.speichernKontaktZuordnungen()

            UltraTabPhones.PerformAction(UltraWinTabControl.UltraTabControlAction.FirstTab)
            ' The event carries parentContactID, while the link row was built from ParentID.
            RaiseEvent clickedOkToRelationContact(cK, Me.parentContactID)
            isChanged = False

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Eingabeelemente"
    Private Sub kStatus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles kStatus.KeyDown
        Try
            ' A cleared status is later stored as DBNull by storeData.
            If e.KeyCode = Keys.Delete Then kStatus.Value = DBNull.Value
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub AnrID_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles AnrID.KeyDown
        Try
            ' The cleared value is not numeric, so AnrID_ValueChanged leaves IsCompany as it was.
            If e.KeyCode = Keys.Delete Then AnrID.Value = DBNull.Value
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub AnrID_ValueChanged(sender As Object, e As EventArgs) Handles AnrID.ValueChanged
        Try
            ' A numeric salutation decides IsCompany through the salutation table.
            If IsNumeric(AnrID.Value) = True Then IsCompany = Stg.cdFaktura.StmAnrede.AnredeIsCompany(AnrID.Value)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' AnrID.KeyDown is also handled by AnrID_KeyDown, so both handlers run for that editor.
    ''' </summary>
    Private Sub Nachname_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _
        Titel.KeyDown, AnrID.KeyDown, Nachname.KeyDown
        Try
            ' For a main contact F2 switches to the company tab; for a contact person Enter saves
            ' through storeDataAP.
            If ParentID = 0 Then
                If e.KeyCode = Keys.F2 Then
                    UltraTabControl2.Tabs.Item(0).Selected = True
                End If
            Else
                If e.KeyCode = Keys.Return Then storeDataAP()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub Firma_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Firma.KeyDown
        Try
            ' F2 switches to the person tab; Firma.KeyDown is also handled by Editor_KeyDown,
            ' which saves on Enter.
            If e.KeyCode = Keys.F2 Then
                UltraTabControl2.Tabs.Item(1).Selected = True
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Enter picks the save routine by isMainContact, as cmdOK_Click does, so a contact person whose
    ''' parent is not saved yet is still stored as a person.
    ''' </summary>
    Private Sub Editor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Firma.KeyDown, Vorname.KeyDown, Strasse.KeyDown, Ort.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                If isMainContact Then
                    storeData()
                Else
                    storeDataAP()
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' kStatus, Land and USID are not in this list, so changing only them leaves isChanged as it
    ''' is.
    ''' </summary>
    Private Sub Editor_ValueChanged(sender As Object, e As EventArgs) Handles _
        Zusatz.ValueChanged, Vorname.ValueChanged, Strasse.ValueChanged, Ort.ValueChanged, Nachname.ValueChanged, Firma.ValueChanged, Titel.ValueChanged, AnrID.ValueChanged, PLZ.ValueChanged, Bemerkung.ValueChanged, MS.ValueChanged, ZZID.ValueChanged, PF.ValueChanged, ZuAb.ValueChanged, KatA.ValueChanged, KatB.ValueChanged, Geburtstag.ValueChanged, Debitor.ValueChanged, Kreditor.ValueChanged
        Try
            isChanged = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub Nachname_ValueChanged(sender As Object, e As EventArgs) Handles Nachname.ValueChanged
        Try
            ' Only the person tab (index 1) reports the validity of Nachname.
            If UltraTabControl2.SelectedTab.Index = 1 Then

                If String.IsNullOrEmpty(Nachname.Text) Then
                    RaiseEvent NameInputChanged(Me, False)
                Else
                    RaiseEvent NameInputChanged(Me, True)
                End If

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub Firma_ValueChanged(sender As Object, e As EventArgs) Handles Firma.ValueChanged
        Try
            ' Only the company tab (index 0) reports the validity of Firma.
            If UltraTabControl2.SelectedTab.Index = 0 Then
                If String.IsNullOrEmpty(Firma.Text) Then
                    RaiseEvent NameInputChanged(Me, False)
                Else
                    RaiseEvent NameInputChanged(Me, True)
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Buttons"
    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        Try
            ' readData does not look at isChanged, so unsaved edits are replaced by the blank
            ' form.
            readData(0)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' The save label triggers the same routine as the OK button.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click, LabelSavePhone.Click
        Try
            If isMainContact = True Then
                storeData()
            Else
                storeDataAP()
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Try
            ' Only raises the event; nothing is saved and isChanged is not checked here.
            RaiseEvent clickeExit()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub
#End Region

End Class
