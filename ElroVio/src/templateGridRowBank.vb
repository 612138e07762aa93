' Hosts a proxy control inside an UltraWinGrid row edit template. Whenever the template's row
' changes, the proxy is filled from that row, and when the proxy raises EndEdit the template
' closes itself. Errors in every step are shown through sdsMessage instead of being thrown on.
Option Explicit On
Option Strict On

Public Class templateGridRowBank

    Sub New()
        MyBase.New()
        Try

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call.
            Me.Controls.Add(Me.SdsProxyBank1)
        Catch ex As Exception
            ' Construction still finishes after a failure here, so the form may open without its
            ' proxy added.
            sdsMessage(ex.Message)
        End Try
        
    End Sub

    ''' <summary>
    ''' Lets callers restyle the proxy after construction.
    ''' </summary>
    Public Sub setDesign()
        Try
            Me.SdsProxyBank1.setDesign()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
        
    End Sub
    Private Sub SdsProxyBank1_EndEdit() Handles SdsProxyBank1.EndEdit
        Try
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
        
    End Sub
    Private Sub templateGridRowPhones_RowChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEditTemplateRowChangedEventArgs) Handles Me.RowChanged
        Try
            ' The proxy is filled only when a row is bound; otherwise it keeps what it last
            ' showed.
            If Not IsNothing(Me.Row) Then
                Me.SdsProxyBank1.readFromGridRow(Me.Row)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
        

    End Sub
End Class
