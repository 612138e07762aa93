''' <summary>
''' Exposes the UltraLabelHead caption as HeaderText and turns clicks on LabelClose into the
''' CloseButtonClick event; the property accessors and click handler show any exception's message
''' through sdsMessage instead of passing it on.
''' </summary>
Public Class sdsUltraControlBox

    Public Property HeaderText() As String
        Get
            Try
                Return Me.UltraLabelHead.Text
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                ' If reading the label fails, callers get the literal "Fehler" instead of an
                ' exception.
                Return "Fehler"
            End Try
        End Get
        Set(ByVal value As String)
            Try
                Me.UltraLabelHead.Text = value
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property
    Private Sub LabelClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelClose.Click
        Try
            ' Subscriber handlers run synchronously here, so their exceptions are also caught and
            ' shown.
            RaiseEvent CloseButtonClick()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Event CloseButtonClick()

End Class
