' Shows the phone-number proxy control in an UltraWinGrid row edit template at a fixed size. The
' proxy is filled from the template's current row on each row change, and its EndEdit event closes
' the template. All exceptions end in an sdsMessage call.
Option Explicit On
Option Strict On

Public Class templateGridRowPhones

    Sub New()
        MyBase.New()

        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call.
            Me.Controls.Add(Me.SdsProxyPhones1)
            ' Fixed at 365 by 195 here, since no other method in this class resizes the form.
            Me.Size = New System.Drawing.Size(365, 195)

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    Public Sub setDesign()
        Try
            Me.SdsProxyPhones1.setDesign()

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub
    Private Sub SdsProxyPhones1_EndEdit() Handles SdsProxyPhones1.EndEdit
        Try
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub
    Private Sub templateGridRowPhones_RowChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEditTemplateRowChangedEventArgs) Handles Me.RowChanged
        Try
            ' Filling happens only for a bound row.
            If Not IsNothing(Me.Row) Then
                Me.SdsProxyPhones1.readFromGridRow(Me.Row)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try


    End Sub
End Class
