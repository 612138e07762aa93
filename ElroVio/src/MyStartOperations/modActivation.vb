' Decides at startup whether the main window stays usable, based on license state and table sizes.
' ExecuteLimitationCheck compares the highest key in each of five module tables against per-module
' limits, which come from a serialized array in the settings row K = -1 or default to 40 each.
' checkAppLC checks the stored application license against the running version, sets the licensed
' features, updates the activation label, and enables or locks the ribbon and tile panel through
' EnableMain. When little run time is left it may first try AutoLC, and when it fails it opens
' showActivation, whose OK path can call checkAppLC again. All shared state lives in CFG.Client
' and the main form Stg.frmL, which must exist before any of these run.
Imports SDSLC
Imports SDSLC.LCProvider

Namespace MyStartOperations

''' <summary>
''' Enthält Startup-Funktionen und Programmaktivierung
''' </summary>
Module modActivation

    ''' <summary>
    ''' Prüft, ob das Programm frei gegeben ist.
    ''' Anhand der Datensatzanzahl je Modul.
    ''' </summary>
    ''' <returns>True bei Erfolg.</returns>
    Public Function ExecuteLimitationCheck() As Boolean
        Try
            Dim db As New clsDataOperator
            ' These defaults of 40 per module apply only when the settings row has no BVal. A
            ' stored value replaces the whole array, which must then hold at least five entries
            ' because indexes 0 to 4 are read.
            Dim actual() As Long = {40, 40, 40, 40, 40}
            Dim oSer As priveVio.sdsHandler.BinaryHandler
            Dim binFromDB As Object = db.getExecuteVal("select BVal from StmEinstellungen where K=-1", True)
            If Not IsNothing(binFromDB) Then
                oSer = New priveVio.sdsHandler.BinaryHandler
                actual = oSer.BinaryObjectFromByte(binFromDB)
            End If
            ' The loop casts 0 to 4 to TableFakturaModul, so the first five enum values must line
            ' up with the limit array. The first module over its limit ends the check with False;
            ' for example, a limit of 40 and a highest key of 41 in module 0 returns False at
            ' once.
            For n As Integer = 0 To 4
                If CheckRows(CType(n, clsFakturaBaseData.TableFakturaModul), actual(n)) = DialogResult.No Then
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "Startbedingungen")
            ' Any failure while reading or deserializing the limits locks the main UI.
            EnableMain(False)
        End Try
    End Function

    ''' <summary>
    ''' Funktion prüft, ob der maximale Wert von "FID" bzw. "KLID" größer ist als "lockval".
    ''' Dann wird Nein geliefert.
    ''' </summary>
    ''' <returns>No bzw. OK</returns>
    Private Function CheckRows(ByVal typ As clsFakturaBaseData.TableFakturaModul, ByVal lockval As Long) As Windows.Forms.DialogResult
        Try
            ' FID is the key column for most modules, KL uses KLID and Kasse uses Beleg. The enum
            ' member's name is used directly as the table name, so renaming a member changes the
            ' queried table.
            Dim cField As String = "FID"
            If typ = clsFakturaBaseData.TableFakturaModul.KL Then
                cField = "KLID"
            ElseIf typ = clsFakturaBaseData.TableFakturaModul.Kasse Then
                cField = "Beleg"
            End If
            Dim db As New clsDataOperator
            Dim sql As String = "select max(" & cField & ") from " & typ.ToString
            Dim actMaxID As Long = db.getExecuteLong(sql, 0, True)
            ' Only a strictly greater key fails: with a limit of 40, a maximum of 40 gives OK and
            ' 41 gives No.
            If actMaxID > lockval Then
                Return DialogResult.No
            End If
            Return DialogResult.OK
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "max: " & typ.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Aktiviert bzw. deaktiviert das Menüband und die Kachelleiste.
    ''' </summary>
    ''' <param name="IsValid">Sollen die Elemente aktiviert werden?</param>
    ''' <remarks>Ausnahmen: Datei, Extras, Beenden, Lizenzmanager</remarks>
    Public Sub EnableMain(ByVal IsValid As Boolean)
        Try
            With Stg.frmL.UltraToolbarsManager1
                For n As Integer = 0 To .Tools.Count - 1
                    ' Every tool follows IsValid except the keys confSN, menExtra, confLCS,
                    ' Beenden and menDatei, so those stay reachable while the program is locked.
                    If .Tools(n).Key <> "confSN" And .Tools(n).Key <> "menExtra" And .Tools(n).Key <> "confLCS" And _
                        .Tools(n).Key <> "Beenden" And .Tools(n).Key <> "menDatei" Then
                        .Tools(n).SharedProps.Enabled = IsValid
                    End If
                Next
            End With
            ' The tile panel has no exceptions and is switched as a whole.
            Stg.frmL.UltraTilePanel1.Enabled = IsValid
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Zeigt den Dialog zur Aktivierung an.
    ''' </summary>
    ''' <param name="ActivationMessage">Text, der dem User mitgeteilt wird.</param>
    Public Sub showActivation(ByVal ActivationMessage As String)
        Try
            If Not String.IsNullOrEmpty(ActivationMessage) Then Stg.sdsMessage(ActivationMessage, MsgBoxStyle.Exclamation, Nothing)
            Dim cdlg As Windows.Forms.DialogResult
            Dim ActDlg As dlgSDSREG
            ' Without stored customer data the dialog opens empty; otherwise it is prefilled with
            ' that data and the saved FTP choice.
            If IsNothing(CFG.Client.CustomerData) Then
                ActDlg = New dlgSDSREG(0, 2)
            Else
                ActDlg = New dlgSDSREG(CFG.Client.CustomerData, CFG.Client.ActivationUseFTP, 0, 2)
            End If
            cdlg = ActDlg.ShowDialog(Stg.frmL)
            ' Only an OK result changes the configuration; any other result leaves CFG.Client and
            ' the UI state as the caller left them.
            If cdlg = DialogResult.OK Then
                If Not IsNothing(ActDlg.CustomerLC) Then
                    CFG.Client.CustomerData = ActDlg.CustomerLC
                End If
                If Not IsNothing(ActDlg.ApplicationLC) Then
                    CFG.Client.AppLcData = ActDlg.ApplicationLC
                    ' New license data is checked at once, so checkAppLC and showActivation can
                    ' call each other repeatedly while the entered data stays invalid.
                    checkAppLC()
                End If
                ' Option value 0 sets ActivationUseFTP to True and any other value sets it to
                ' False; this flag decides whether checkAppLC later tries AutoLC.
                If ActDlg.UltraOptionFTP.Value = 0 Then
                    CFG.Client.ActivationUseFTP = True
                Else
                    CFG.Client.ActivationUseFTP = False
                End If
                ' The configuration is saved only after all changed values have been assigned.
                CFG.Client.speichern()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Prüft die Programmlaufzeit und sperrt das Programm bei Ablauf.
    ''' </summary>
    Public Sub checkAppLC()
        Try
            Dim appNumber As New sdsIntArray
            ' The running product version is turned into an integer so that the license can be
            ' compared against this build.
            appNumber.Value = SDSLC.LCProvider.VersionToInt(Application.ProductVersion)
            Dim lCheck As SDSLC.LCProvider.sdsLcResponseArgs = SDSLC.LCProvider.GetCompareResult(CFG.Client.AppLcData, appNumber)
            Dim lText As Infragistics.Win.Misc.UltraLabel
            If lCheck.IsValid Then
                'Features sind lizenziert:
                Stg.AppFeatures = New sdsFakturaModule(lCheck.Details)
                If lCheck.UnLimited Then
                    'alles unlimitiert

                    lText = GetInfoLabel()
                    lText.Text = "Das Programm ist aktiviert."
                    lText.Appearance.Image = GetImageOK()
                    lText = Nothing
                    EnableMain(True)
                Else
                    ' A time-limited license with fewer than 15 run days either warns or locks; 15
                    ' or more only shows the end date. For example, RunDays 10 shows a warning
                    ' with "10 Tagen" and enables the UI, while RunDays 0 locks it and opens the
                    ' activation dialog.
                    If lCheck.RunDays < 15 Then
                        'weniger als 15 Tage Laufzeit
                        If CFG.Client.ActivationUseFTP Then
                            'First try to Autoactivate: 
                            If AutoLC() Then
                                ' A successful AutoLC has already set the label and the UI state,
                                ' so neither the warning nor the label below is applied.
                                Return
                            End If
                        End If

                        If lCheck.RunDays < 1 Then
                            EnableMain(False)
                            showActivation("Bitte erneuern Sie die Programmaktivierung. Die usrpüngliche Laufzeit ist verstrichen.")
                        Else
                            Stg.sdsMessage("Bitte beachten Sie, dass Ihre Programmaktivierung in " & _
                                           lCheck.RunDays.ToString & " Tagen abläuft.", MsgBoxStyle.Exclamation, Nothing)
                            EnableMain(True)
                        End If
                        ' This runs after both short-term cases, so the label shows the end date
                        ' from this check once the warning or dialog is done.
                        lText = GetInfoLabel()
                        lText.Text = "Das Programm ist aktiviert bis " & Format(lCheck.EndDate, "dd.MM.yyyy")
                        lText.Appearance.Image = GetImageOK()
                    Else

                        lText = GetInfoLabel()
                        lText.Text = "Das Programm ist aktiviert bis " & Format(lCheck.EndDate, "dd.MM.yyyy")
                        lText.Appearance.Image = GetImageOK()
                        EnableMain(True)
                    End If
                End If
            Else
                'Keine Lizenz für das Programm gültig:
                EnableMain(False)
                ' An invalid license always locks first and then offers activation; the label is
                ' not changed here.
                showActivation("Bitte erneuern Sie die Programmaktivierung.")
            End If
            lCheck = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Aktiviert die Software daraufhin automatisch.
    ''' </summary>
    ''' <returns>True bei Erfolg.</returns>
    Private Function AutoLC() As Boolean
        Try
            ' Without stored customer data no request is made and False is returned, so checkAppLC
            ' continues with its own warning or lock.
            If Not IsNothing(CFG.Client.CustomerData) Then
                Dim lDat As SDSLCA = ReadCustomerValue(CFG.Client.CustomerData)
                ' The request carries the current version number plus the customer string and
                ' password read from the stored customer data.
                Dim lCheck As sdsLcResponseArgs = GetLcResponse(SDSLC.LCProvider.VersionToInt(Application.ProductVersion), lDat.ToCustomerString, lDat.CustomerPWD)
                If lCheck.IsValid Then
                    ' Only a valid response replaces and saves the stored license data; the label
                    ' and UI are then set the same way as in checkAppLC.
                    CFG.Client.AppLcData = lCheck.cryptLcValueItem
                    CFG.Client.speichern()
                    Dim lText As Infragistics.Win.Misc.UltraLabel
                    If lCheck.UnLimited Then
                        'alles unlimitiert
                        lText = GetInfoLabel()
                        lText.Text = "Das Programm ist aktiviert."
                        lText.Appearance.Image = GetImageOK()
                        lText = Nothing
                        EnableMain(True)
                    Else
                        ' An expired result still returns True, so checkAppLC does not show its
                        ' own expiry handling as well.
                        If lCheck.RunDays < 1 Then
                            showActivation("Bitte erneuern Sie die Programmaktivierung. Die usrpüngliche Laufzeit ist verstrichen.")
                            EnableMain(False)

                        Else
                            lText = GetInfoLabel()
                            lText.Text = "Das Programm ist aktiviert bis " & Format(lCheck.EndDate, "dd.MM.yyyy")
                            lText.Appearance.Image = GetImageOK()
                            EnableMain(True)
                        End If
                    End If
                    Return True
                End If
                lCheck = Nothing
            End If
            Return False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Liefert das Infolabel für Lizenzierung.
    ''' </summary>
    Private Function GetInfoLabel() As Infragistics.Win.Misc.UltraLabel
        Try
            ' Label and icon are taken from the main form; on failure Nothing is returned, and the
            ' callers' own Try blocks then catch the failing property access.
            Return Stg.frmL.LabelActivation
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Start-Info")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Liefert das OK-Icon aus dem Startmodul.
    ''' </summary>
    Private Function GetImageOK() As System.Drawing.Image
        Try
            ' Entry 1 of the main form's Images16 list serves as the OK icon, so reordering that
            ' list changes the icon shown.
            Return Stg.frmL.Images16.Images(1)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Programmstart: OK-Icon")
            Return Nothing
        End Try
    End Function

End Module
End Namespace
