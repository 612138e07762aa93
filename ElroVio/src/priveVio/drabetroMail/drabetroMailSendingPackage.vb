' Bundles one outgoing mail: the account, an SMTP client built from it and the MailMessage, tagged
' with the mail's ID. The constructor sets the sender and an optional read-receipt header, and
' readMailAdressList adds To or CC recipients. The client's SendCompleted is turned into a
' SendFinished event carrying an error text, the ID and a success flag, which drabetroMailSender
' uses to record the result and clean up.
Imports Infragistics.Win.UltraWinGrid
Imports System.Net.Mail
Imports System.Collections.ObjectModel
Imports System.Net.Mime
Imports System.ComponentModel

Namespace priveVio.drabetroMail
    Public Class drabetroMailSendingPackage
        ''' <summary>
        ''' Returned in SendFinished so the receiver can stamp that mail's sending date.
        ''' </summary>
        Dim ID As Long = 0
        Public WithEvents SClient As SmtpClient
        Public MKonto As drabetroMailKonto
        Public MailMsg As New MailMessage

        Public Event SendFinished(ByVal sender As drabetroMailSendingPackage, ByVal message As String, ByVal ID As Long, ByVal sendOk As Boolean)

        ''' <summary>
        ''' SmtpKonto returns Nothing rather than throwing on a bad row, so SClient may be Nothing
        ''' after construction.
        ''' </summary>
        Sub New(ByVal rw As DataRow, ByVal MailID As Long, ByVal GetConfirmed As Boolean)
            Try
                ID = MailID

                MKonto = New drabetroMailKonto(rw)
                SClient = MKonto.SmtpKonto
                With MailMsg
                    If MKonto.useAliasName Then
                        .From = New MailAddress(MKonto.Absender, MKonto.KontoName)
                    Else
                        .From = New MailAddress(MKonto.Absender)
                    End If

                    ' Asks the recipient's client to send a read receipt to the sender address.
                    If GetConfirmed Then .Headers.Add("Disposition-Notification-To", MKonto.Absender)
                End With

            Catch ex As Exception
                drabetroMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' CC chooses the collection, so To and CC lists need separate calls. An invalid address
        ''' ends the loop at that entry, and the recipients added before it are kept.
        ''' </summary>
        Public Sub readMailAdressList(ByVal mTo As Collection(Of drabetroMailAdress), ByVal CC As Boolean)
            Try
                If mTo.Count > 0 Then
                    For i As Integer = 0 To mTo.Count - 1

                        Dim NAddress As New System.Net.Mail.MailAddress(mTo(i).Adress, mTo(i).DisplayName)

                        If CC Then
                            MailMsg.CC.Add(NAddress)
                        Else
                            MailMsg.To.Add(NAddress)
                        End If
                    Next
                End If
            Catch ex As Exception
                drabetroMessage(ex.Message, , "Empfänger hinzufügen")
            End Try
        End Sub

        Private Sub SCL_SendCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles SClient.SendCompleted
            Try
                Dim Info As String = ""
                Dim OK As Boolean = False
                ' Cancellation is checked before an error, and only a completion with neither
                ' counts as OK. The subject from UserState is appended, e.g. "Vorgang abgebrochen
                ' Angebot".
                If e.Cancelled Then Info = "Vorgang abgebrochen " & e.UserState Else If Not IsNothing(e.Error) Then Info = e.Error.Message & " " & e.UserState Else OK = True
                RaiseEvent SendFinished(Me, Info, ID, OK)
            Catch ex As Exception
                drabetroMessage(ex.Message, , "Mail versendet")
            End Try
        End Sub
    End Class
End Namespace
