' Builds and sends a read-receipt reply to an incoming mail from a modal dialog. The constructor
' fills the subject, recipient and message text, then picks a sending account. It tries the
' account the incoming mail was addressed to, then the default outgoing account, then the first
' listed account. cmdSend_Click saves an outgoing mail row, adds a ToOut entry for the recipient,
' and hands a sending package to Stg.MailTransfer. When no account exists, the constructor sets
' noMailKonto, and the Shown handler uses that flag to cancel the dialog.
Imports TX = TXTextControl

Public Class dlgEMailConfirm

    Dim MailDetail As New ElroVio.clsDataEMail

    Private noMailKonto As Boolean = False

    Public Sub New(ByVal mailsubject As String, ByVal mailaddress As String, ByVal idMailIN As Long)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        Try

            Dim mailoutID As Long

            'Betreff
            If (mailsubject.Length > 100) Then
                ' Subjects longer than 100 characters are cut to their first 85 characters plus "
                ' ...". For example, a 120-character subject shows 85 characters and the ellipsis.
                ' Subjects of 86 to 100 characters are kept whole.
                Me.LabelSubject.Text = "Lesebestätigung: " & mailsubject.Substring(0, 85) & " ..."
            Else
                Me.LabelSubject.Text = "Lesebestätigung: " & mailsubject
            End If

            'Adresse
            Me.LabelRecepient.Text = mailaddress

            'Nachricht
            Me.UltraTextEditor1.Text = "Ihre EMail wurde gelesen - " & Format(Today, "dd.MM.yyyy") & "."

            'ComboBox vorbereiten
            With Me.comboMailKonto

                'Datenquelle zuweisen
                .DataSource = Me.MailDetail.viewKonten(False)

                '[Darstellung]
                .ValueMember = "id"
                .DisplayMember = "Konto"

                ' Every way of preselecting an account below needs at least one row, so an empty
                ' account list goes to the warning branch.
                If .Rows.Count > 0 Then

                    'eingehende Mail Zieladresse
                    mailoutID = Me.MailDetail.GetMailInToAddress(idMailIN)

                    ' A value of zero or less from GetMailInToAddress means no matching account,
                    ' so the default account is tried next.
                    If mailoutID > 0 Then
                        .Value = mailoutID
                    Else

                        'Gleich das Default- Konto anzeigen
                        If Stg.MailTransfer.MailDataLists.DefaultMailOutKontoID > 0 Then
                            .Value = Stg.MailTransfer.MailDataLists.DefaultMailOutKontoID
                        Else
                            'Das erste Konto aus der Liste verwenden, weil die Liste keine AllowNull- Eigenschaft hat
                            .PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.FirstRowInList)
                        End If

                    End If

                Else

                    ' The dialog has not been shown yet, so the Cancel result set here is set
                    ' again in the Shown handler through noMailKonto.
                    sdsMessage("Kein Konto für den Mail- Versand gefunden: Modul 'E-Mail' > 'Konten'", MsgBoxStyle.Exclamation, Nothing)
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    noMailKonto = True

                End If

            End With

        Catch ex As Exception

            ' Any error during setup only shows its message, and the dialog still opens with
            ' whatever was filled in before the error.
            MsgBox(ex.Message)


        End Try


    End Sub

    '[cmdSend_Click]
    Private Sub cmdSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSend.Click

        Try

            '[Prüfungen]
            ' Nachricht speichern
            If String.IsNullOrEmpty(Me.UltraTextEditor1.Text()) = True Then

                MsgBox("Die Nachricht benötigt einen Text.", MsgBoxStyle.Exclamation)

                With Me.UltraTextEditor1
                    .Focus()
                    .SelectAll()
                End With

                Exit Sub

            End If


            '[Eigenschaften]
            ' Kurze Eingabedaten kommen als Text
            Dim newRow As DataRow = Stg.MailTransfer.MailDataLists.getMailoutRow(0)

            '[Allgemein]
            newRow("archiv") = 0
            ' This relies on the constructor having made an account row active, because a missing
            ' ActiveRow fails here and ends in the catch block.
            newRow("absender") = Me.comboMailKonto.ActiveRow.Cells("absender").Value
            newRow("ishtml") = 1

            'Nachricht und Anhänge aufblasen
            Dim ext As New ElroVio.clsRowValueHandler

            '[Daten]
            newRow("subject") = Me.LabelSubject.Text

            'Text
            Dim dlgBody As String = ""

            ' The shared TextControl is cleared before and after the conversion, so no earlier
            ' content gets into the HTML and none is left behind for other users of the control.
            With Stg.frmL.TextControl2
                .Text = ""
                .Text = Me.UltraTextEditor1.Text()
                .Save(dlgBody, TX.StringStreamType.HTMLFormat)
                .Text = ""
            End With

            ' The row keeps two versions of the message: the HTML made above in "body" and the
            ' plain editor text in "bodytext".
            newRow("body") = dlgBody
            newRow("bodytext") = Me.UltraTextEditor1.Text

            'vormerken
            newRow("an") = Me.LabelRecepient.Text

            '[Speichern]
            Stg.MailTransfer.MailDataLists.speichernMailOut()

            '[Versand durchführen]

            'ToOut Kontaktdaten generieren
            ' Eintrag erstellen
            Me.MailDetail.executeCommand("insert into ToOut values(" & newRow("id") & ",'" & Replace(Me.LabelRecepient.Text, "'", "''") & "','" & DBNull.Value & "',0)", True)

            'Schließen, damit nicht zweimal geöffnet wird
            Me.MailDetail.closeConn()

            '[SEND A MAIL]
            Dim Res As Boolean = False
            Dim rowKonto As DataRow


            ' Konto festlegen
            rowKonto = Stg.MailTransfer.MailDataLists.rowKonto(CType(comboMailKonto.Value, Long))

            '[sdsMailSendingPackage]
            Dim pack As New priveVio.drabetroMail.drabetroMailSendingPackage(rowKonto, CLng(newRow.Item("id")), Res)

            Dim eMailDetail As New ElroVio.clsDataEMail

            With pack.MailMsg

                'Betreff
                .Subject = Me.LabelSubject.Text
                ' The body is the HTML string produced by the TextControl, so it must be sent as
                ' HTML.
                .IsBodyHtml = True
                .Body = dlgBody

            End With

            'Empfänger hinzufügen
            pack.MailMsg.To.Add(Me.LabelRecepient.Text)

            'Senden
            Stg.MailTransfer.sendMail(pack)

            '[ENDE]
            Me.DialogResult = Windows.Forms.DialogResult.OK


        Catch ex As Exception

            ' On any failure, DialogResult stays unset and the dialog remains open.
            MsgBox(ex.Message)

        End Try


    End Sub

    Private Sub dlgEMailConfirm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Setting DialogResult on a form shown modally closes it right after it appears, so the
        ' user never works with a dialog that has no account.
        If noMailKonto Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click


        Try

            Me.Close()


        Catch ex As Exception

            MsgBox(ex.Message)


        End Try

    End Sub


End Class
