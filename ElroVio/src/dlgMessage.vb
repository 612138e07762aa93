''' <summary>
''' Message box of the program (sdsMessageManager, Stg.sdsMessageShowImage). setMessage chooses
''' the buttons from the MsgBoxStyle button bits and the image from DialogImages or, when no image
''' is given, from the MsgBoxStyle icon bits. ShowDialog returns the DialogResult of the clicked
''' button; closing the window returns Cancel (or the only button's result).
''' </summary>
Public Class dlgMessage

    Public Enum DialogImages As Integer
        None = 0
        Info = 1
        Warning = 2
        [Error] = 3
        Question = 4
    End Enum

    ''' <summary>
    ''' Holds the result for cmd1, cmd2 and cmd3 by index, filled by setButtons; a hidden button
    ''' holds None.
    ''' </summary>
    Private ButtonResults(2) As DialogResult
    ''' <summary>
    ''' Result for the Escape key and for closing the window without a button; setMessage resets it
    ''' for each button set.
    ''' </summary>
    Private EscapeResult As DialogResult = Windows.Forms.DialogResult.Cancel

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' MessageObject is shown as text (an Exception as its message). Title Nothing or "" keeps
    ''' the program name.
    ''' </summary>
    Public Sub setMessage(ByVal MessageObject As Object, ByVal BoxButtons As MsgBoxStyle, ByVal Title As Object, Optional ByVal BoxImage As DialogImages = DialogImages.None)
        Try
            'Text
            Dim msg As String = ""
            ' An Exception shows only its Message, while Nothing and DBNull leave the text empty.
            If TypeOf MessageObject Is Exception Then
                msg = CType(MessageObject, Exception).Message
            ElseIf Not IsNothing(MessageObject) AndAlso Not IsDBNull(MessageObject) Then
                msg = MessageObject.ToString
            End If
            lblMessage.Text = msg

            'Titel
            If IsNothing(Title) OrElse IsDBNull(Title) OrElse Title.ToString = "" Then
                Me.Text = Stg.ProgrammName
            Else
                Me.Text = Title.ToString
            End If

            'Bild aus den Icon-Bits, wenn keines angegeben ist
            If BoxImage = DialogImages.None Then
                ' The mask &H70 keeps the icon bits, so Exclamation Or YesNo (48 + 4 = 52) gives
                ' 48 and the warning image; an image passed in by the caller is never replaced.
                Select Case BoxButtons And &H70
                    Case MsgBoxStyle.Critical : BoxImage = DialogImages.Error
                    Case MsgBoxStyle.Question : BoxImage = DialogImages.Question
                    Case MsgBoxStyle.Exclamation : BoxImage = DialogImages.Warning
                    Case MsgBoxStyle.Information : BoxImage = DialogImages.Info
                End Select
            End If
            setImage(BoxImage)

            'Schaltflächen
            Select Case BoxButtons And &H7
                ' The mask &H7 keeps the button bits: 52 And 7 = 4 selects YesNo, and OkOnly (0)
                ' or any unmatched value falls to the single OK button.
                Case MsgBoxStyle.OkCancel
                    setButtons({"OK", "Abbrechen"}, {DialogResult.OK, DialogResult.Cancel})
                    EscapeResult = DialogResult.Cancel
                Case MsgBoxStyle.AbortRetryIgnore
                    setButtons({"Abbrechen", "Wiederholen", "Ignorieren"}, {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore})
                    EscapeResult = DialogResult.Abort
                Case MsgBoxStyle.YesNoCancel
                    setButtons({"Ja", "Nein", "Abbrechen"}, {DialogResult.Yes, DialogResult.No, DialogResult.Cancel})
                    EscapeResult = DialogResult.Cancel
                Case MsgBoxStyle.YesNo
                    setButtons({"Ja", "Nein"}, {DialogResult.Yes, DialogResult.No})
                    ' YesNo has no cancel button, so Escape answers No.
                    EscapeResult = DialogResult.No
                Case MsgBoxStyle.RetryCancel
                    setButtons({"Wiederholen", "Abbrechen"}, {DialogResult.Retry, DialogResult.Cancel})
                    EscapeResult = DialogResult.Cancel
                Case Else
                    setButtons({"OK"}, {DialogResult.OK})
                    EscapeResult = DialogResult.OK
            End Select

            'Standard-Schaltfläche
            Dim defIndex As Integer = 0
            ' DefaultButton2 is 256 and DefaultButton3 is 512; the second check runs last and wins
            ' when both bits are set.
            If (BoxButtons And MsgBoxStyle.DefaultButton2) = MsgBoxStyle.DefaultButton2 Then defIndex = 1
            If (BoxButtons And MsgBoxStyle.DefaultButton3) = MsgBoxStyle.DefaultButton3 Then defIndex = 2
            Dim cmds() As Infragistics.Win.Misc.UltraButton = {cmd1, cmd2, cmd3}
            ' A default that points at a hidden button, such as DefaultButton3 with OkCancel,
            ' falls back to the first button.
            If defIndex > 0 AndAlso Not cmds(defIndex).Visible Then defIndex = 0
            Me.ActiveControl = cmds(defIndex)

            ' Sizing runs after setImage because the width allowance depends on whether the image
            ' is visible.
            sizeToMessage(msg)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Hinweis")
        End Try
    End Sub

    Private Sub setButtons(ByVal Captions() As String, ByVal Results() As DialogResult)
        Dim cmds() As Infragistics.Win.Misc.UltraButton = {cmd1, cmd2, cmd3}
        For i As Integer = 0 To 2
            ' Captions and Results are read by the same index, so Results must be at least as long
            ' as Captions; a button beyond Captions is hidden.
            If i < Captions.Length Then
                cmds(i).Text = Captions(i)
                cmds(i).Visible = True
                ButtonResults(i) = Results(i)
            Else
                cmds(i).Visible = False
                ButtonResults(i) = DialogResult.None
            End If
        Next
        ' Die Schaltflächen sind rechts angedockt: die zuletzt angedockte steht links, also die
        ' erste Schaltfläche zuletzt nach vorn holen.
        For i As Integer = cmds.Length - 1 To 0 Step -1
            cmds(i).SendToBack()
        Next
    End Sub

    Private Sub setImage(ByVal BoxImage As DialogImages)
        Dim ico As Icon = Nothing
        Select Case BoxImage
            Case DialogImages.Info : ico = SystemIcons.Information
            Case DialogImages.Warning : ico = SystemIcons.Warning
            Case DialogImages.Error : ico = SystemIcons.Error
            Case DialogImages.Question : ico = SystemIcons.Question
        End Select
        ' A hidden image also takes no width in sizeToMessage.
        If IsNothing(ico) Then
            picImage.Image = Nothing
            picImage.Visible = False
        Else
            picImage.Image = ico.ToBitmap
            picImage.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Grows the dialog with the text: width 360 to 700 pixels, height as the wrapped text needs.
    ''' </summary>
    Private Sub sizeToMessage(ByVal msg As String)
        Dim imgW As Integer = If(picImage.Visible, picImage.Width, 0)
        ' With an image 32 px wide the text may wrap at 628 px; a line measured 200 px wide then
        ' gives max(360, min(700, 272)) = 360 px client width.
        Dim maxTextW As Integer = 700 - imgW - 40
        Dim sz As Size = TextRenderer.MeasureText(msg, Me.Font, New Size(maxTextW, 0), TextFormatFlags.WordBreak)
        Dim w As Integer = Math.Max(360, Math.Min(700, sz.Width + imgW + 40))
        ' Height is at least 72 px plus the button panel, and the client height never exceeds 600
        ' px.
        Dim h As Integer = Math.Max(72, sz.Height + 40) + PanelButtons.Height
        Me.ClientSize = New Size(w, Math.Min(h, 600))
    End Sub

    Private Sub cmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd1.Click, cmd2.Click, cmd3.Click
        Try
            Dim i As Integer = 0
            ' The index comes from the sender, so all three buttons share this handler and cmd1
            ' keeps the default index 0.
            If sender Is cmd2 Then i = 1
            If sender Is cmd3 Then i = 2
            Me.DialogResult = ButtonResults(i)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub dlgMessage_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Escape gives the same result as closing the window, so both are answered alike.
                Me.DialogResult = EscapeResult
                Me.Close()
            ElseIf e.KeyCode = Keys.C AndAlso e.Control Then
                ' STRG+C kopiert den Hinweistext wie bei der Windows-Meldung
                Clipboard.SetText(Me.Text & vbCrLf & lblMessage.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dlgMessage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Schließen über das Fenstermenü ergibt das Ergebnis der Escape-Taste
        If Me.DialogResult = DialogResult.None OrElse (Me.DialogResult = DialogResult.Cancel AndAlso Array.IndexOf(ButtonResults, DialogResult.Cancel) < 0) Then
            Me.DialogResult = EscapeResult
        End If
    End Sub
End Class
