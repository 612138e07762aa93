' Sends mail packages asynchronously and shows one desktop alert until all sends are done.
' sendMail registers a package in SmtpCls, subscribes to its SendFinished event, shows or re-shows
' the alert keyed "Senden" and starts SendAsync with the subject as user state. SendFinished
' collects error texts, stamps the sending date of successful mails, disposes the package's
' message and client and removes it. Once SmtpCls is empty, it clears isSendingMail and closes the
' alert. It then shows all gathered errors at once, or ends the program if exitApplication is set
' and nothing failed.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports System.Net.Mime
Imports System.Net.Mail
Imports System.Collections.ObjectModel

Namespace priveVio.drabetroMail
    Public Class drabetroMailSender
        'Data-Instanz 
        Public MailDataLists As New clsDataEMail

        ''' <summary>
        ''' Set on each sendMail and cleared only when SmtpCls becomes empty, so it stays true
        ''' across overlapping sends.
        ''' </summary>
        Public isSendingMail As Boolean = False
        ''' <summary>
        ''' Checked only when the last package finishes with no collected errors; if any send
        ''' failed, the error list is shown instead and the program keeps running.
        ''' </summary>
        Public exitApplication As Boolean = False

        Private DesktopInfo As New Infragistics.Win.Misc.UltraDesktopAlert

        ''' <summary>
        ''' Packages in flight; each stays referenced here until SendFinished disposes it, and the
        ''' count decides when the batch is over.
        ''' </summary>
        Private SmtpCls As New Collection(Of drabetroMailSendingPackage)

        ''' <summary>
        ''' Gathers one line per failed package across a batch and is reset after being shown.
        ''' </summary>
        Private errText As String = ""

        Sub New()

            Try
                With DesktopInfo
                    ' AutoClose is off, so the alert stays until CloseAll runs for the last
                    ' package.
                    .AutoClose = DefaultableBoolean.False
                    .UseOsThemes = DefaultableBoolean.False
                End With

            Catch ex As Exception
                drabetroMessage(ex.Message, , "DRABETRO Mail-Sender")
            End Try

        End Sub

        Public Sub sendMail(ByVal MPack As drabetroMailSendingPackage)

            Try
                isSendingMail = True
                SmtpCls.Add(MPack)
                AddHandler MPack.SendFinished, AddressOf SendFinished

                ' Reuses the existing "Senden" alert for overlapping sends instead of opening a
                ' second window.
                If IsNothing(DesktopInfo.GetWindowInfo("Senden")) Then
                    Dim NI As New UltraDesktopAlertShowWindowInfo(ProgrammName & " Mail", "E-Mails werden gesendet ...")
                    NI.Key = "Senden"
                    DesktopInfo.Show(NI)
                Else
                    DesktopInfo.GetWindowInfo("Senden").DesktopAlertWindow.Show()
                End If

                ' The handler is attached before SendAsync starts; the subject passed as UserState
                ' is appended to any error text for this package.
                MPack.SClient.SendAsync(MPack.MailMsg, MPack.MailMsg.Subject.ToString)

            Catch ex As Exception
                ' Undoes the registration of a package that failed to start. If none remain, it
                ' finishes the batch like SendFinished, but without the exit check.
                drabetroMessage(ex.Message, , "Mail versenden")
                RemoveHandler MPack.SendFinished, AddressOf SendFinished
                SmtpCls.Remove(MPack)
                If SmtpCls.Count = 0 Then
                    isSendingMail = False
                    DesktopInfo.CloseAll()
                    If errText <> "" Then
                        drabetroMessage("Es konnten nicht alle E-Mails versendet werden:" & vbCrLf & errText, MsgBoxStyle.Exclamation)
                        errText = ""
                    End If
                End If
            End Try

        End Sub

        ''' <summary>
        ''' Raised once per package from its SendCompleted handler; message is empty on success.
        ''' </summary>
        Private Sub SendFinished(ByVal sender As drabetroMailSendingPackage, ByVal message As String, ByVal ID As Long, ByVal sendOk As Boolean)
            Try
                If message <> "" Then
                    If errText = "" Then
                        errText = message & " (" & sender.MKonto.Absender & ")"
                    Else
                        errText &= vbCrLf & message & " (" & sender.MKonto.Absender & ")"
                    End If
                End If

                If sendOk Then
                    ' Only successful sends get a sending date; cancelled or failed ones leave it
                    ' unset.
                    MailDataLists.setMailSendingDate(ID)
                End If

                If Not IsNothing(sender.MailMsg) Then sender.MailMsg.Dispose()
                If Not IsNothing(sender.SClient) Then sender.SClient.Dispose()
                ' Removed after disposal so the count check below no longer includes this package.
                SmtpCls.Remove(sender)
                sender = Nothing
                If SmtpCls.Count = 0 Then
                    isSendingMail = False

                    DesktopInfo.CloseAll()
                    If errText <> "" Then
                        drabetroMessage("Es konnten nicht alle E-Mails versendet werden:" & vbCrLf & errText, MsgBoxStyle.Exclamation)
                        errText = ""
                    ElseIf exitApplication Then
                        endProgramm()
                    End If

                End If

            Catch ex As Exception
                drabetroMessage(ex.Message)
            End Try

        End Sub

    End Class

End Namespace
