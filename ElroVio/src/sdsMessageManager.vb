''' <summary>
''' Shows messages in the dlgMessage dialog. Each call creates a dialog, passes it the message
''' object, the button style and a title, shows it modally, and disposes it through Using before
''' returning its result. The title comes from the per-call argument when one is given, otherwise
''' from the one fixed at construction: Stg.ProgrammName for the parameterless constructor, or the
''' caller's string. showApplicationwMessage always uses Stg.ProgrammName. On any error the message
''' is shown via Stg.sdsMessage and DialogResult.Retry is returned, so Retry can also mean the call
''' failed.
''' </summary>
Public Class sdsMessageManager
    Private BoxTitle As String
    Sub New()
        BoxTitle = ""
        Try
            BoxTitle = Stg.ProgrammName
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SDS-Hinweisanzeige")

        End Try
    End Sub

    Sub New(ByVal Title As String)
        BoxTitle = ""
        Try
            BoxTitle = Title
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SDS-Hinweisanzeige")
        End Try
    End Sub
    Public Function showMessage(ByVal MessageObject As Object, Optional ByVal BoxButtons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As Object = Nothing) As DialogResult

        Try
            Using Box As New dlgMessage
            If IsNothing(Title) Then

                Box.setMessage(MessageObject, BoxButtons, BoxTitle, Nothing)
            Else
                Box.setMessage(MessageObject, BoxButtons, Title, Nothing)
            End If

            Return Box.ShowDialog
            End Using
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SDS-Hinweisanzeige")
            Return Windows.Forms.DialogResult.Retry
        End Try
    End Function

    Public Function showApplicationwMessage(ByVal MessageObject As Object, Optional ByVal BoxButtons As MsgBoxStyle = MsgBoxStyle.OkOnly) As DialogResult
        Try
            Using Box As New dlgMessage
            Box.setMessage(MessageObject, BoxButtons, Stg.ProgrammName, Nothing)
            Return Box.ShowDialog
            End Using
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SDS-Hinweisanzeige")
            Return Windows.Forms.DialogResult.Retry
        End Try
    End Function

End Class
