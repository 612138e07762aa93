''' <summary>
''' Dialog form that applies the design to its SdsArtikelVKS1 control and closes itself when that
''' control raises CloseButton_Clicked.
''' </summary>
Public Class dlgArtikelVKS

    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Try
            ' Runs after InitializeComponent, which creates the control; any error is shown as a
            ' message, so construction still completes.
            SdsArtikelVKS1.setDesign()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub SdsArtikelVKS1_CloseButton_Clicked() Handles SdsArtikelVKS1.CloseButton_Clicked
        Try
            Me.Close()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
