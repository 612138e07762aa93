''' <summary>
''' Confirmation dialog for carrying a bill's positions forward. The constructor puts the number FID
''' into the label text and shows PanelRates only when a rates text is given. OK sets DialogResult
''' to OK and closes, Cancel just closes, and each handler reports exceptions through sdsMessage.
''' </summary>
Public Class dlgCloneARF

    Public Sub New(ByVal FID As Long, ByVal RatesString As String)
        MyBase.New()
        Me.InitializeComponent()
        Try
            Me.LabelARF.Text = "Alle Positionen aus Rechnung Nr. " & FID.ToString & " fortschreiben in eine neue"
            ' A Nothing or empty RatesString leaves PanelRates at its designer visibility and
            ' LabelRates unchanged.
            If Not String.IsNullOrEmpty(RatesString) Then
                Me.LabelRates.Text = RatesString
                Me.PanelRates.Visible = True
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' Set before Close so a ShowDialog caller reads OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            ' Without an explicit DialogResult, a form shown modally returns Cancel to its
            ' ShowDialog caller.
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub dlgCloneARF_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Refresh()
    End Sub
End Class
