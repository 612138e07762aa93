' Edits one contact (a company or a person) inside a user control and decides how it is read and
' saved. On the first `initialSettings` call, guarded by `isLoading`, the code fills the lookup
' combos, binds the status control and applies the design. Every call then loads the contact. Two
' overloads clear `parentContactID` and call `readData`; the third sets it and calls `readDataAP`.
' `ParentID` then chooses whether `checkChanges` and `speichern` save through `storeData` (when
' zero) or `storeDataAP`. The remaining properties switch the layout between company and person
' views and between main and secondary contact views.
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.ComponentModel
Imports Infragistics.Win

Partial Public Class templateKontakt
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs only once, from the first-time block of `initialSettings`. It restyles the phone
    ''' sub-control and then attaches an info tooltip to the `ZuAb` field. As in every member here,
    ''' an exception is shown through `Stg.sdsMessage` and not rethrown.
    ''' </summary>
    Private Sub setDesign()
        Try
            TemplatePhones1.setDesign()

            Dim tt As String = "Prozentualer Zuschlag oder Rabatt auf Listenpreise (gerechnet auf den Netto- Stückpreis bzw. Preis pro Mengeneinheit)."
            UltraToolTipManager1.SetUltraToolTip(ZuAb, SGrid.getToolTip(tt, ToolTipImage.Info, ""))

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' True= Firma , False=Person
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
#Region "Properties"
    ''' <summary>
    ''' Tab index 0 means company and any other tab means person. The setter switches the tab and
    ''' also relabels the header. It resizes the salutation combo to 265 wide for a company and 92
    ''' wide for a person, always keeping a height of 20.
    ''' </summary>
    Private Property IsCompany() As Boolean
        Get
            Try
                Return UltraTabControl2.ActiveTab.Index = 0
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Einstellung Kontaktart abfragen")
            End Try
            ' Reached only after an exception. `Nothing` converts to `False` for a Boolean, so a
            ' failed read reports the contact as a person.
            Return Nothing
        End Get
        Set(ByVal value As Boolean)
            Try
                With UltraTabControl2
                    If value = True Then
                        .Tabs(0).Selected = True
                        LabelHead.Text = "Firma"
                        AnrID.Size = New Size(265, 20)
                    Else
                        .Tabs(1).Selected = True
                        LabelHead.Text = "Person"
                        AnrID.Size = New Size(92, 20)
                    End If
                End With
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Derived only from the `LFNr` sentinel. The getter is true only for exactly -1, so any other
    ''' value, positive or zero, reads as false. Setting false writes 0 and discards whatever number
    ''' was stored.
    ''' </summary>
    Public Property IstLieferant() As Boolean
        Get
            Try
                Return LFNr = -1
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
            ' Only reached after an exception. `Nothing` becomes `False` here.
            Return Nothing
        End Get
        Set(ByVal value As Boolean)
            Try
                If value = True Then
                    LFNr = -1
                Else
                    LFNr = 0
                End If

            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' A plain pass-through to the group's visibility. The getter has no try block, unlike the
    ''' setter.
    ''' </summary>
    Public Property CommandExitVisible() As Boolean
        Get
            Return UltraGroupExit.Visible
        End Get
        Set(ByVal value As Boolean)
            Try
                UltraGroupExit.Visible = value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    Public Property CommandBarBottomVisible() As Boolean
        Get
            Return UltraGroupCMD.Visible
        End Get
        Set(ByVal value As Boolean)
            Try
                UltraGroupCMD.Visible = value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Zero or negative values are ignored and the current height is kept. The width is always
    ''' preserved. For example, a value of 0 changes nothing, while 120 gives height 120 at the same
    ''' width.
    ''' </summary>
    Public Property HeaderHeight() As Integer
        Get
            Return UltraGroupBoxType.Height
        End Get
        Set(ByVal value As Integer)
            Try
                If value > 0 Then
                    UltraGroupBoxType.Size = New Size(UltraGroupBoxType.Width, value)
                End If

            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Follows the same rule as `HeaderHeight`. A non-positive value leaves the command bar
    ''' unchanged, and a positive value sets only its height.
    ''' </summary>
    Public Property CommandBarHeight() As Integer
        Get
            Return UltraGroupCMD.Height
        End Get
        Set(ByVal value As Integer)
            Try
                If value > 0 Then
                    UltraGroupCMD.Size = New Size(UltraGroupCMD.Width, value)
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' The getter reads only the first toolbar's visibility, so anything else that hides that
    ''' toolbar changes what this returns. True shows the toolbar as the main menu bar, along with
    ''' the type header and postcode/town fields. False hides all of these.
    ''' </summary>
    Public Property isMainContact() As Boolean
        Get
            Return UltraToolbarsManager1.Toolbars(0).Visible
        End Get
        Set(ByVal value As Boolean)
            Try
                With UltraToolbarsManager1.Toolbars(0)
                    Select Case value
                        Case True
                            .Visible = True
                            .IsMainMenuBar = True
                        Case False
                            .IsMainMenuBar = False
                            .Visible = False
                    End Select
                End With

                UltraGroupBoxType.Visible = value
                LabelOrt.Visible = value
                PLZ.Visible = value
                Ort.Visible = value

                Select Case value
                    Case True
                        LabelStrasse.Text = "Strasse:"
                    Case False
                        ' A secondary contact is forced onto the person tab. This selects the tab
                        ' directly, so `LabelHead` and the `AnrID` width are not updated the way
                        ' the `IsCompany` setter would update them.
                        UltraTabControl2.Tabs(1).Selected = True
                        LabelStrasse.Text = "Funktion:"
                End Select
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' zusätzlich zu Kontakt- und Titelart darf nur ein Nachname eingegeben sein.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Browsable(False)> _
    Public ReadOnly Property IsContactPersonReady() As Boolean
        Get
            Try

                ' True as soon as the last name has text; the first name is optional.
                ' Whitespace-only text also passes.
                If (Not String.IsNullOrEmpty(Nachname.Text)) Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                ' A failure counts as not ready, so callers never proceed on an exception.
                Return False
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Die Kontaktdaten, die zwingend in der Datenbank hinterlegt werden müssen.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Browsable(False)> _
    Public ReadOnly Property IsContactMainReady() As Boolean
        Get

            Try
                ' Checks only the one required field for the selected kind: `Firma` for a company,
                ' `Nachname` for a person. Reading the property has a side effect: on failure it
                ' moves focus to the empty field and selects its text. Whitespace-only text
                ' passes.
                If UltraTabControl2.SelectedTab.Index = 0 Then 'Firma
                    If String.IsNullOrEmpty(Firma.Text) Then
                        Firma.Focus()
                        Firma.SelectAll()
                        Return False
                    End If
                Else
                    If String.IsNullOrEmpty(Nachname.Text) Then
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
        End Get
    End Property
    <Browsable(False)> _
    Public ReadOnly Property ContactID() As Long
        ''' <summary>
        ''' Gibt die erste, grösste und hoffentlich einzige ID zurück.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks>Es gibt ja immer nur einen Kontakt.</remarks>
        Get
            ' Yields 0 when `cK` is Nothing, which matches the ID 0 convention for an empty page
            ' in `initialSettings`.
            Try
                If IsNothing(cK) Then
                    Return 0
                Else
                    Return cK.ID
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return 0
            End Try
        End Get
    End Property
#End Region
#Region "Public Subs"
    ''' <summary>
    ''' Bei ID = 0 (ZeroKontakte) wird eine Leerseite angezeigt.
    ''' </summary>
    ''' <param name="ID">Kontakt ID</param>
    ''' <remarks></remarks>
    Public Sub initialSettings(ByVal ID As Long)
        ' The lookup combos, status binding and design are applied only while `isLoading` is true.
        ' Later calls skip straight to reading the contact, so repeated calls do not reload the
        ' combos.
        Try
            With Me
                If (.isLoading = True) Then 'einmalige Prozesse

                    SGrid.loadDataCombo(.MS, "StmMahnverfahren", 1, "MS")
                    SGrid.loadDataCombo(.KatA, "StmKatA", 1, "ID")
                    SGrid.loadDataCombo(.Land, "StmLKZ", 1, "ID")
                    SGrid.loadDataCombo(.AnrID, "StmAnrede", 1, "AnrID")
                    SGrid.loadDataCombo(.Titel, "StmTitel", 2, "ID")
                    SGrid.loadDataCombo(.ZZID, "StmZahlungsziel", 2, "ZZID", True)
                    Stg.cdFaktura.ContactStatus.BindDataSource(kStatus)
                    setDesign()
                    .isLoading = False
                End If
            End With

            readData(ID)
            ' Cleared after `readData` so that a later save goes through `storeData`. Without
            ' this, a `ParentID` left over from a call to the third overload would send saves to
            ' `storeDataAP`.
            parentContactID = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Öffentliche Methode zur Übergabe einer Kontakt-ID.
    ''' </summary>
    ''' <param name="ID">Kontakt ID</param>
    ''' <param name="CustomerActivated">Setzt die Kundenaktivierung (Checkbox) beim Anlegen eines neuen Kontaktes.</param>
    ''' <remarks></remarks>
    Public Sub initialSettings(ByVal ID As Long, ByVal CustomerActivated As Boolean)
        ' Identical to the single-argument overload, except for the customer checkbox.
        ' `CustomerActivated` is applied only inside the first-time block, so on any later call it
        ' is ignored.
        Try
            With Me
                If (.isLoading = True) Then 'einmalige Prozesse

                    SGrid.loadDataCombo(.MS, "StmMahnverfahren", 1, "MS")
                    SGrid.loadDataCombo(.KatA, "StmKatA", 1, "ID")
                    SGrid.loadDataCombo(.Land, "StmLKZ", 1, "ID")
                    SGrid.loadDataCombo(.AnrID, "StmAnrede", 1, "AnrID")
                    SGrid.loadDataCombo(.Titel, "StmTitel", 2, "ID")
                    SGrid.loadDataCombo(.ZZID, "StmZahlungsziel", 2, "ZZID", True)
                    Stg.cdFaktura.ContactStatus.BindDataSource(kStatus)
                    KNR.Checked = CustomerActivated
                    setDesign()
                    .isLoading = False
                End If
            End With

            readData(ID)
            parentContactID = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Oeffentliche Subroutine um vom Parent aus die Kontaktdaten abzuholen.
    ''' </summary>
    ''' <param name="ID">Kontktid</param>
    ''' <param name="ParentContact">Beim Anlegen des Zwangskontaktkunde im SGrid.</param>
    ''' <remarks></remarks>
    Public Sub initialSettings(ByVal ID As Long, ByVal ParentContact As Long, ByVal CustomerActivated As Boolean)
        ' Unlike the other overloads, this one reads through `readDataAP` and keeps the parent ID
        ' set. Both `checkChanges` and `speichern` therefore save with `storeDataAP`.
        Try
            With Me
                If (.isLoading = True) Then 'einmalige Prozesse

                    SGrid.loadDataCombo(.MS, "StmMahnverfahren", 1, "MS")
                    SGrid.loadDataCombo(.KatA, "StmKatA", 1, "ID")
                    SGrid.loadDataCombo(.Land, "StmLKZ", 1, "ID")
                    SGrid.loadDataCombo(.AnrID, "StmAnrede", 1, "AnrID")
                    SGrid.loadDataCombo(.Titel, "StmTitel", 2, "ID")
                    SGrid.loadDataCombo(.ZZID, "StmZahlungsziel", 2, "ZZID", True)
                    Stg.cdFaktura.ContactStatus.BindDataSource(kStatus)
                    KNR.Checked = CustomerActivated
                    setDesign()
                    .isLoading = False
                End If
            End With

            ' Stores the parent first: readDataAP reads the link note by ParentID. A non-zero
            ' ParentID sends every later save to storeDataAP.
            parentContactID = ParentContact
            readDataAP(ID)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Repaints only the phone tab and the company/person tab control.
    ''' </summary>
    Public Sub refreshScreen()
        Try
            UltraTabPhones.Refresh()
            UltraTabControl2.Refresh()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Der User wird gefragt ob er die Daten speichern möchte.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub checkChanges()
        ' Prompts only when `isChanged` is set and `checkData` passes. If `checkData` fails,
        ' nothing happens and `isChanged` stays set, so a later call asks again.
        Try

            If isChanged Then
                If checkData() Then

                    ' Uses `getKurzBezeichnung` as the dialog caption. Answering Yes saves through
                    ' the same `ParentID` routing as `speichern`.
                    If Stg.sdsMessage("Möchten Sie die Adressdaten speichern?", MsgBoxStyle.YesNo, getKurzBezeichnung) = DialogResult.Yes Then
                        If ParentID = 0 Then
                            storeData()
                        Else
                            storeDataAP()
                        End If
                    Else
                        ' Declining clears the flag, so the same unsaved edits are not offered
                        ' again.
                        isChanged = False
                    End If

                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves immediately, without the `isChanged` test, `checkData` or a confirmation prompt. A
    ''' zero `ParentID` goes to `storeData`, and any other value goes to `storeDataAP`.
    ''' </summary>
    Public Sub speichern()
        Try
            If ParentID = 0 Then
                storeData()
            Else
                storeDataAP()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Ursprungscontact
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>ParentID</remarks>
    Friend Property parentContactID() As Long
        Get
            ' Wraps `ParentID`. If reading it fails, `Nothing` becomes 0, which routes saves to
            ' `storeData`.
            Try
                Return ParentID
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try

        End Get
        Set(ByVal value As Long)
            Try
                ParentID = value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property

End Class
