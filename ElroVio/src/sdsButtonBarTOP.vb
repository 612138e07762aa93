''' <summary>
''' Sets the width of two labels in steps that follow the bar's height, and passes a click on its
''' exit button to the host through the CloseButtonClicked event.
''' </summary>
Public Class sdsButtonBarTOP

    Private Sub sdsButtonBar_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            With Me
                ' Height bands map to label widths: under 26 gives 14, 26 to 30 gives 16, 31 to 45
                ' gives 27, and 46 or more gives 29. For example, a height of 30 gives 16, and
                ' label heights stay unchanged.
                If .Height < 26 Then
                    Me.UltraLabel1.Size = New Size(14, UltraLabel1.Height)
                    Me.UltraLabel2.Size = New Size(14, UltraLabel2.Height)
                ElseIf .Height < 31 Then
                    Me.UltraLabel1.Size = New Size(16, UltraLabel1.Height)
                    Me.UltraLabel2.Size = New Size(16, UltraLabel2.Height)
                ElseIf .Height < 46 Then
                    Me.UltraLabel1.Size = New Size(27, UltraLabel1.Height)
                    Me.UltraLabel2.Size = New Size(27, UltraLabel2.Height)
                Else
                    Me.UltraLabel1.Size = New Size(29, UltraLabel1.Height)
                    Me.UltraLabel2.Size = New Size(29, UltraLabel2.Height)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Try
            ' Closing is left to handlers of CloseButtonClicked, so with no subscribers the click
            ' does nothing.
            RaiseEvent CloseButtonClicked()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Event CloseButtonClicked()
End Class
