Imports SDSLC

Public Class dlgHelpSmall

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary> HelpBox mit Titel </summary>
    ''' <remarks>
    ''' HeadText    : Titel Nachricht
    ''' BoxWidth    : Breite des Dialogs optional, Standard = Dialogbreite
    ''' BoxHeight   : Höhe des Dialogs optional, Standard = Dialoghöhe
    ''' showTaskBar : anzeigen in Taskleiste, Standard = false
    ''' </remarks>   
    Public Sub New(ByVal HeadText As String, Optional ByVal BoxWidth As Integer = 500, Optional ByVal BoxHeight As Integer = 400, Optional ByVal HelpImgae As Integer = 1, Optional ByVal showTaskBar As Boolean = False)
        ' This must run first. Otherwise SdsHelpContainer1 does not exist yet, and the designer
        ' values would overwrite the settings below.
        Me.InitializeComponent()
        Try
            Me.ShowInTaskbar = showTaskBar
            ' The icon is shown only when the window appears in the taskbar.
            Me.ShowIcon = showTaskBar
            Me.Text = HeadText
            Me.Size = New Size(BoxWidth, BoxHeight)
            ' Only values above 1 replace the designer's style of 1, so 1, 0 and negative values
            ' keep style 1.
            If HelpImgae > 1 Then
                Me.SdsHelpContainer1.HelpImageStyle = HelpImgae
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub SdsHelpContainer1_CloseHelpClicked() Handles SdsHelpContainer1.CloseHelpClicked
        Try
            ' This runs from the panel's close button, which is the only close path set up here.
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
