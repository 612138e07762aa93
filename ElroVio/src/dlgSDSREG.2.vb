' Runs a tabbed wizard for registering a customer, changing customer data or querying a licence.
' Two constructors choose the start state: a new licence starts on operation 0 with FTP, while an
' existing licence decodes the stored customer bytes into the fields, removes operation item 0 and
' preselects operation 2. The Back and Next buttons and cmdCustomerInput_Click move through
' UltraTabControl2. The chosen operation sets the headings and which fields checkData requires.
' ReadCustomerInputData packs the fields into an SDSLCA, and ShowSuccess ends on the last tab with
' Res set to OK, while every method reports exceptions through sdsMessage instead of rethrowing
' them.
Imports SDSLC
Imports SDSLC.LCProvider
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl


Partial Public Class dlgSDSREG
    Inherits System.Windows.Forms.Form

    Private CustID As Int64 = 0      'wird beim Start gesetzt .. CustomerID = 0 => Kunde erfassen (neu)
    ''' <summary>
    ''' Because this starts as False, any check against it fails until the customer data has been
    ''' validated and the flag is set. Once True, the next OK click in edit mode sends the changes
    ''' instead of authorizing again.
    ''' </summary>
    Private IsValidCustomerData As Boolean = False 'wird beim Activate gesetzt. true  => alle notwendigen Daten sind eingegeben
    Private VersionDigs As Integer = 1           'gibt die zu prüfende Anzahl an Ziffern in der Versionnsnummer an
    ''' <summary>
    ''' Stays Cancel unless ShowSuccess runs and sets it to OK, so any other way out of the wizard
    ''' reports Cancel.
    ''' </summary>
    Public Res As DialogResult = DialogResult.Cancel

    'für Aktivierung mit neuer Lizenz
    Public Sub New(ByVal Index As Integer, VersionLength As Integer)
        ' Dieser Aufruf ist für Designer erforderlich.
        InitializeComponent()
        ' Initialisierungen können hier eingehängt werden.
        Try
            ' Value 0 means FTP, which cmdNext_Click reads to decide whether to step one tab
            ' forward or jump to tab index 3.
            UltraOptionFTP.Value = 0 'Lizenzdatei per FTP holen
            UltraOptionOperation.Value = 0   'Kundenanmeldung im Default-Modus starten
            ' The two constructor arguments are only stored here; nothing in this class reads
            ' VersionDigs.
            ApplicationType = Index
            VersionDigs = VersionLength

        Catch ex As Exception
            sdsMessage(ex.Message)

        End Try

    End Sub

    ' Aktivierung mit vorhandene Lizenz Customer = Nothing (Kundeninformationen lagen/liegen vor)
    Public Sub New(ByVal C() As Byte, ByVal UseFTP As Boolean, ByVal index As Integer, VersionLength As Integer)
        ' Dieser Aufruf ist für Designer erforderlich.
        InitializeComponent()

        ' Initialisierungen können hier eingehängt werden.
        Try
            If UseFTP Then
                UltraOptionFTP.Value = 0 'Lizenzdatei per FTP holen
            Else
                UltraOptionFTP.Value = 1 'Lizenzdatei aus Datei holen
            End If

            ' With customer data already on hand, item 0 is taken off the operation list before
            ' the operation value is set further down.
            UltraOptionOperation.Items.Remove(0)
            ApplicationType = index
            VersionDigs = VersionLength

            'dann Kunde einlesen
            Dim Customer As LCProvider.sdsReadCustomerArgs = LCProvider.ReadCustomer(C)
            checkCompany.Checked = Customer.keyCompany
            SecondName.Text = Customer.SecondName
            ' A company keeps its additional name line in FirstName, so the same field feeds
            ' CompanyAdditional here and is read back from CompanyAdditional by
            ' ReadCustomerInputData.
            If Customer.keyCompany Then
                CompanyAdditional.Text = Customer.FirstName
            Else
                FirtsName.Text = Customer.FirstName
            End If

            Street.Text = Customer.Street
            PLZ.Text = Customer.PLZ
            Town.Text = Customer.Town
            Phone.Text = Customer.Phone
            Mail.Text = Customer.Mail

            ' Setting this to True raises CheckInfo_CheckedChanged when the box was unchecked,
            ' which enables cmdNext without user action.
            CheckInfo.Checked = True

            Customer = Nothing

            ' Value 2 is the licence query, which in cmdCustomerInput_Click hides and disables the
            ' phone panel and labels the OK button "Starten".
            UltraOptionOperation.Value = 2

        Catch ex As Exception
            sdsMessage(ex.Message)

        End Try

    End Sub


    Private Sub dlgSDSREG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            sdsMessage(ex.Message)

        End Try
    End Sub
    'Enable /Disable Button
    Private Sub CheckInfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckInfo.CheckedChanged
        Try
            ' Next is only usable while the info box is ticked; unticking it disables the button
            ' again.
            cmdNext.Enabled = CheckInfo.Checked
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cmdBack1.Click, _
        cmdBack2.Click, _
        cmdBack3.Click

        Try
            With UltraTabControl2
                ' cmdBack3 restarts the wizard at the first tab, while the other two Back buttons
                ' step back one tab and wrap from the first tab to the last.
                If sender Is cmdBack3 Then
                    .PerformAction(UltraTabControlAction.SelectFirstTab)
                Else
                    .PerformAction(UltraTabControlAction.SelectPreviousTabWithWrap)
                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.Message)

        End Try
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Try
            ' FTP (0) moves one tab forward, and any other value jumps straight to the tab at
            ' index 3, skipping the tabs in between.
            If UltraOptionFTP.Value = 0 Then
                UltraTabControl2.PerformAction(UltraTabControlAction.SelectNextTabWithWrap)

            Else
                UltraTabControl2.Tabs(3).Selected = True
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)

        End Try
    End Sub

    'Kundeninput für den Assistenten starten
    Private Sub cmdCustomerInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomerInput.Click
        Try
            ' The phone panel is shown only for operation 0, registering a new customer; it is
            ' hidden for changes (1) and licence queries (2).
            panPhone.Visible = UltraOptionOperation.Value = 0

            If UltraOptionOperation.Value = 0 Then    'Kunde registreieren
                LabelHead.Text = "Internetaktivierung - Kundenanmeldung"
                LabelInstruction.Text = "Bitte tragen Sie Ihre Anschrift, Telefonverbindung sowie ein persönliches Passwort ein. Klicken Sie dann auf die Schaltfläche 'Anmelden' um die Daten zu senden."
                cmdOK.Text = "Anmelden"

            ElseIf UltraOptionOperation.Value = 1 Then   'Kundenanschrift ändern
                LabelHead.Text = "Internetaktivierung - Änderung der Kundendaten"
                LabelInstruction.Text = "Bitte autorisieren Sie sich zunächst mit bisheriger Anschrift und Passwort."
                cmdOK.Text = "Autorisieren"

            Else        'Lizenz prüfen ist möglich, auch wenn kein Kundenaccount am Server angemeldet ist
                panPhone.Enabled = False
                LabelHead.Text = "Internetaktivierung - Lizenzabfrage"
                LabelInstruction.Text = "Bitte autorisieren Sie sich mit Anschrift und Passwort und klicken Sie dann auf die Schaltfläche 'Starten'"
                cmdOK.Text = "Starten"
            End If
            ' The headings and button text must be set before this step, because the next tab
            ' shows them.
            UltraTabControl2.PerformAction(UltraTabControlAction.SelectNextTabWithWrap)

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraOptionLcFile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraOptionLcFile.ValueChanged
        Try
            ' Value 0 enables the name panel and turns the button into save ("Speichern"), and any
            ' other value turns it into open ("Öffnen").
            panLcName.Enabled = UltraOptionLcFile.Value = 0
            If UltraOptionLcFile.Value = 0 Then
                cmdLcFile.Text = "Speichern"
            Else
                cmdLcFile.Text = "Öffnen"
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)

        End Try
    End Sub

    Private Function checkData() As Boolean
        Try
            ' The password is checked first and on its own, so a short password gives its own
            ' message and the field check below is skipped; for example "  abc1234 " trims to 7
            ' characters and is rejected.
            If Trim(PWD.Text).Length < 8 Then
                sdsMessage("Das Passwort erfodert mindestens 8 Zeichen.", MsgBoxStyle.Exclamation)
                Return False
            End If

            'alle Grunddaten müssen eingegeben sein
            Dim check As Boolean = True
            If String.IsNullOrEmpty(Trim(SecondName.Text)) Then check = False
            ' A company has no first name to enter, so FirtsName is required only for a person.
            If Not checkCompany.Checked Then
                If String.IsNullOrEmpty(Trim(FirtsName.Text)) Then check = False
            End If
            If String.IsNullOrEmpty(Trim(Street.Text)) Then check = False
            If String.IsNullOrEmpty(Trim(PLZ.Text)) Then check = False
            If String.IsNullOrEmpty(Trim(Town.Text)) Then check = False
            'wenn kundendaten erfasst werden => Telefonnummer Pflicht
            If UltraOptionOperation.Value < 2 Then
                If String.IsNullOrEmpty(Trim(Phone.Text)) Then check = False
            End If
            If Not check Then
                sdsMessage("Bitte füllen Sie alle erforderlichen Felder aus.", MsgBoxStyle.Exclamation)
                Return False
            End If

            Return True

        Catch ex As Exception
            sdsMessage(ex.Message)
            Return False

        End Try
    End Function

    'Andere optische Gestaltung für mehrere Besitzer und einen
    Private Sub checkCompany_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkCompany.CheckedChanged
        Try
            With UltraTabControl1
                ' Tab 0 holds the company layout and tab 1 the person layout; the Count guard
                ' skips switching while the control has no tabs.
                If .Tabs.Count > 0 Then
                    If checkCompany.Checked Then
                        .Tabs(0).Selected = True
                    Else
                        .Tabs(1).Selected = True
                    End If
                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    Private Sub PWD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWD.ValueChanged
        Try
            ' The label is refreshed only while the user is editing, so text set from code does
            ' not change it.
            If PWD.IsInEditMode Then
                If Trim(PWD.Text).Length = 0 Then
                    LabelPWD.Text = "(mindestens 8 Zeichen)"
                Else
                    ' This shows the raw length, including spaces that checkData trims away, so "
                    ' abc" shows 5 characters.
                    LabelPWD.Text = "= " & PWD.Text.Length & " Zeichen (mindestens 8 Zeichen)"
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    'Zeigt das Aktivierungsergebnis an
    Private Sub ShowSuccess(ByVal Info As String)
        Try
            ' The result text is followed by a fixed line telling the user to close the wizard to
            ' finish.
            LabelErgebnis.Text = Info & vbNewLine & vbNewLine & "Beenden Sie nun den Assistenten, um den Vorgang abzuschliessen."
            UltraTabControl2.PerformAction(UltraTabControlAction.SelectLastTab)
            cmdClose.Text = "Beenden"
            ' This is the only place in the class that sets Res to OK.
            Res = DialogResult.OK

        Catch ex As Exception
            sdsMessage(ex.Message)

        End Try
    End Sub
    'Eingabe der Kundendaten in eine Licence-Datei 
    Private Function ReadCustomerInputData() As SDSLCA
        Try
            Dim C As New SDSLCA
            ' The ApplicationType value stored by the constructor becomes the program type in the
            ' record.
            C.ProgramType = ApplicationType
            C.KeyCompany = checkCompany.Checked
            C.CustomerName = Trim(SecondName.Text)
            ' The same company rule as in the second constructor applies: CompanyAdditional fills
            ' CustomerFirstName for a company, otherwise FirtsName does.
            If checkCompany.Checked Then
                C.CustomerFirstName = Trim(CompanyAdditional.Text)
            Else
                C.CustomerFirstName = Trim(FirtsName.Text)
            End If
            C.Street = Trim(Street.Text)
            C.PLZ = Trim(PLZ.Text)
            C.Town = Trim(Town.Text)
            ' Every text value is trimmed before it is stored, so the record matches the trimmed
            ' values checkData validated.
            C.Phone = Trim(Phone.Text)
            C.Mail = Trim(Mail.Text)
            C.CustomerPWD = Trim(PWD.Text)
            ' Today carries the date only, with no time of day.
            C.RegDate = Today      'Datum der Registrierung

            Return C

        Catch ex As Exception
            sdsMessage(ex.Message)
            ' On failure the user has already seen the message, and the caller gets Nothing
            ' instead of a half-filled record.
            Return Nothing

        End Try
    End Function

    'Applikations-Versionsnummer in 4 Levels
    'Nur für *.NET pur Formulare
    Private ReadOnly Property MyVersion() As Integer()
        Get
            Try
                ' The product version string is converted by VersionToInt; on an exception the
                ' message is shown and the property returns Nothing, so callers must handle a
                ' missing array.
                Return VersionToInt(Application.ProductVersion)
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
 
End Class
