''' <summary>
''' Puts a small panel of buttons in front of the user, each offering one special character, and
''' raises SpecialCharacterSelected with that character when a button is clicked. Button labels are
''' set by initializeSelector each time the control becomes visible, and each click handler raises
''' the same character its button shows. ButtonSize resizes every button together and reads the size
''' back from one of them. Errors are passed to Stg.sdsMessage instead of being thrown to the
''' caller.
''' </summary>
Public Class sdsSpecialCharSelector
    Public Property ButtonSize() As Size
        Get
            Try
                ' Reads only this button's size, which matches the others as long as sizes are set
                ' through the setter below; any failure returns a 0 by 0 size.
                Return cmdDurchmesser.Size
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return New Size(0, 0)
            End Try
        End Get
        Set(ByVal value As Size)
            Try
                ' Each child control is cast to UltraButton, so the control is expected to contain
                ' only these buttons, and all of them get the same size.
                For Each B As Infragistics.Win.Misc.UltraButton In Me.Controls
                    B.Size = value
                Next
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property
    Public Sub initializeSelector()
        Try
            ' Chr converts these codes through the current ANSI code page, and the click handlers
            ' use the same codes, so each button's label matches the character it sends.
            cmdDurchmesser.Text = Chr(216)
            cmdPromille.Text = Chr(137)
            cmdPunkt.Text = Chr(149)
            cmdTeiler.Text = Chr(247)
            cmdWurzel.Text = "√"

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub cmdDurchmesser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDurchmesser.Click
        Try
            ' The handlers differ only in the character they wrap, and listeners get this control
            ' as sender.
            RaiseEvent SpecialCharacterSelected(Me, New SpecialCharacterSelectedEventArgs(Chr(216)))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub cmdPromille_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPromille.Click
        Try
            RaiseEvent SpecialCharacterSelected(Me, New SpecialCharacterSelectedEventArgs(Chr(137)))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub cmdPunkt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPunkt.Click
        Try
            RaiseEvent SpecialCharacterSelected(Me, New SpecialCharacterSelectedEventArgs(Chr(149)))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub cmdTeiler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTeiler.Click
        Try
            RaiseEvent SpecialCharacterSelected(Me, New SpecialCharacterSelectedEventArgs(Chr(247)))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub cmdWurzel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWurzel.Click
        Try
            RaiseEvent SpecialCharacterSelected(Me, New SpecialCharacterSelectedEventArgs("√"c))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub sdsSpecialCharSelector_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Try
            ' Labels are reset each time the control is shown, while hiding it changes nothing.
            If Me.Visible Then
                Me.initializeSelector()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Event SpecialCharacterSelected(ByVal sender As Object, ByVal e As SpecialCharacterSelectedEventArgs)

    Public Class SpecialCharacterSelectedEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' A public field that holds the one character the clicked button sends.
        ''' </summary>
        Public Value As Char
        Public Sub New(ByVal V As Char)
            Try
                Value = V
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

    End Class
End Class
