' Runs the dialog's buttons for customer registration and licensing. OK picks one of three
' operations by the selected option: register a new customer, update an existing customer's data,
' or fetch licence data. Each reads the form through ReadCustomerInputData and passes the result
' to LCProvider. Updating takes two clicks: the first authorises and stores the returned ID in
' CustID and the IsValidCustomerData flag, and the second sends the changes. A second button
' writes an identity file for offline activation or loads a licence file back in. Results go into
' CustomerLC or ApplicationLC, and Close hands Res back as the DialogResult.
Option Strict Off
Option Explicit On

Imports SDSLC
Imports SDS_FORMS.SDS
Imports SDS_FORMS.SDS.StringClass
Imports SDS.exportClass
Imports SDS.BusinessLogic
Imports System.Windows.Forms


Partial Public Class dlgSDSREG
    Inherits System.Windows.Forms.Form

    Private Sub CreateCustomerLCA()

        Dim neuKunde As SDSLCA

        Try

            neuKunde = ReadCustomerInputData()

            ' The registration is sent only when this option is 0; any other value ends the method
            ' without sending or showing a message.
            If Me.UltraOptionFTP.Value = 0 Then
                Dim reqLc = LCProvider.SendCustomerReg(neuKunde)
                If reqLc.IsValid Then
                    ' CustomerLC is built from the locally entered customer data, not from the
                    ' server response.
                    CustomerLC = LCProvider.CustomerToValue(neuKunde)
                    Me.ShowSuccess("Die Anmeldung war erfolgreich." & vbNewLine & vbNewLine & _
                          "Wir würden uns sehr freuen, Sie bald zu unseren Kunden zählen zu dürfen.")
                Else
                    Stg.sdsMessage("Die Anmeldung war nicht erfolgreich. Bitte versuchen Sie es gleich noch mal.", MsgBoxStyle.Exclamation)
                End If

                reqLc = Nothing
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try


    End Sub

    Private Sub EditCustomerLCA()

        Try

            ' The flag starts the two-pass flow: while it is False this click only authorises the
            ' entered data against the server.
            If Not Me.IsValidCustomerData Then
                Dim editKunde As SDSLCA
                editKunde = ReadCustomerInputData()
                Cursor.Current = Cursors.WaitCursor

                ' A returned ID of 0 or below counts as a failed authorisation.
                Dim lID As Long = LCProvider.CanChangeCustomer(editKunde)

                Cursor.Current = Cursors.Default

                ' For example, a returned ID of 4711 is stored in CustID, the phone panel is
                ' unlocked and the button reads "Senden", so the next click takes the Else branch
                ' and sends the changes.
                If lID > 0 Then
                    Me.IsValidCustomerData = True
                    Me.CustID = lID
                    Me.panPhone.Enabled = True
                    Me.LabelInstruction.Text = "Die Autorisierung war erfolgreich. Bitte aktualisieren Sie jetzt die Daten und klicken Sie dann die Schaltfläche 'Senden'."
                    Me.cmdOK.Text = "Senden"

                    Stg.sdsMessage("Sie können nun die Aktualisierung vornehmen und versenden.", MsgBoxStyle.Exclamation)
                Else
                    Stg.sdsMessage("Die Autorisierung ist fehlgeschlagen. Entweder die Angaben sind nicht korrekt oder es konnte keine Verbindung zum Server hergestellt werden. Bitte prüfen Sie Ihre Angaben versuchen Sie es dann erneut.", MsgBoxStyle.Exclamation)
                End If

            Else
                ' The data is checked again here even though cmdOK_Click already ran checkData
                ' before dispatching.
                If Me.checkData Then

                    Dim readedKunde As SDSLCA

                    readedKunde = ReadCustomerInputData()

                    ' Attaches the ID stored during the authorisation pass to the record being
                    ' sent.
                    readedKunde.CustomerID = Me.CustID

                    Dim reqLc = LCProvider.SendCustomerChanges(readedKunde)
                    If reqLc.IsValid Then
                        ' Unlike registration, CustomerLC here takes the value object returned by
                        ' the server.
                        Me.CustomerLC = reqLc.ValueObject

                        Me.ShowSuccess("Die Änderungen wurden erfolgreich versendet und werden in den nächsten Tagen in unserer Zentrale verarbeitet.")
                    Else
                        Me.LabelInstruction.Text = "Die Änderungen konnten nicht gesendet werden. Bitte prüfen Sie Ihre Verbindung zum Internet und versuchen Sie es erneut."
                    End If

                    reqLc = Nothing

                End If
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try

    End Sub


    Private Sub CreateApplicationLC()

        Dim editKunde As SDSLCA

        Try


            editKunde = ReadCustomerInputData()

            ' The request carries MyVersion, the customer string and the password; on success
            ' ApplicationLC gets the encrypted value item and CustomerLC the local customer value.
            Dim reqLc = LCProvider.GetLcResponse(MyVersion, editKunde.ToCustomerString, editKunde.CustomerPWD)

            If reqLc.IsValid Then

                Me.ApplicationLC = reqLc.cryptLcValueItem
                Me.CustomerLC = LCProvider.CustomerToValue(editKunde)

                Me.ShowSuccess("Die Lizenzdaten wurden erfolgreich ermittelt und aktualisiert." & vbNewLine & vbNewLine & _
                "Vielen Dank, dass Sie unser Produkt nutzen.")

            Else
                ' The instruction label shows the server's own failure text, and a general message
                ' follows.
                Me.LabelInstruction.Text = reqLc.FailMessage
                Stg.sdsMessage("Die Lizenzabfrage war nicht erfolgreich.", MsgBoxStyle.Exclamation)
            End If

            reqLc = Nothing

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try


    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Try
            If checkData() Then

                ' Refresh paints the label at once, because the UI thread is blocked until the
                ' chosen operation returns.
                With Me.LabelConnect
                    .Text = "Verbindung wird hergestellt." & vbNewLine & "Bitte haben Sie einen Augenblick Geduld ..."
                    .Visible = True
                    .Refresh()
                End With

                ' 0 registers, 1 updates customer data, and any other value requests licence data.
                If Me.UltraOptionOperation.Value = 0 Then
                    CreateCustomerLCA()
                Else
                    If Me.UltraOptionOperation.Value = 1 Then
                        EditCustomerLCA()
                    Else
                        CreateApplicationLC()
                    End If
                End If

                ' Each operation catches its own exceptions, so the label is hidden after failures
                ' as well.
                Me.LabelConnect.Visible = False
                Me.LabelConnect.Refresh()

            End If

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try

    End Sub


    Private Sub cmdLcFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLcFile.Click
        Try


            ' Option 0 creates an identity file; any other value imports a licence file.
            If Me.UltraOptionLcFile.Value = 0 Then
                ' The trimmed name must be longer than 3 characters: " abc " trims to 3 and is
                ' rejected, "abcd" is accepted. The path below then uses the text as typed.
                If Trim(Me.lcName.Text).Length > 3 Then
                    Dim myFolderBrowserDialog As New FolderBrowserDialog
                    If myFolderBrowserDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                        If LCProvider.SaveIdentityFile(CStr(myFolderBrowserDialog.SelectedPath) & "\" & Me.lcName.Text) Then
                            Me.ShowSuccess("Die Aktivierungsdatei wurde erstellt. Bitte leiten Sie diese zur Programmfreigabe an den Hersteller weiter.")
                        End If
                    End If
                Else
                    Stg.sdsMessage("Die Bezeichnung für die Aktivierungsdatei ist zu kurz.", MsgBoxStyle.Exclamation)
                End If

            Else
                Dim myFileOpenDialog As New OpenFileDialog
                myFileOpenDialog.Filter = "Aktivierungs Dateien (*.sds.lc)|*.sds.lc"
                If myFileOpenDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then


                    ' The file is checked against MyVersion; a success updates only ApplicationLC,
                    ' not CustomerLC.
                    Dim reqLc = LCProvider.CheckLcResponseFromFile(MyVersion, myFileOpenDialog.FileName)
                    If reqLc.IsValid Then
                        Me.ApplicationLC = reqLc.cryptLcValueItem
                        Me.ShowSuccess("Die Lizenzdaten wurden erfolgreich ermittelt und aktualisiert." & vbNewLine & vbNewLine & _
                        "Vielen Dank, dass Sie unser Produkt nutzen.")
                    Else

                        Stg.sdsMessage("Die Aktivierung war leider nicht erfolgreich.", MsgBoxStyle.Exclamation)

                    End If
                    reqLc = Nothing

                End If
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            ' Res is set as the DialogResult before closing so the caller receives it.
            Me.DialogResult = Me.Res

            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try
    End Sub

End Class
