' Hosts the contact-person proxy control in an UltraWinGrid row edit template. InitilaizeTemplate
' must run before use: it prepares the proxy, decides whether phone fields show and sizes the form
' to match. The proxy is then filled from each newly selected row, and its EndEdit event closes
' the template. Failures are reported through sdsMessage and not rethrown.
Option Explicit On
Option Strict On

Public Class templateGridRowCP

    Sub New()
        MyBase.New()

        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call.
            Me.Controls.Add(Me.SdsProxyAnsprechpartner1)

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
        

    End Sub

    ''' <summary>
    ''' With setSize left True, showPhones True sizes the form to 530 by 360 and False to 530 by
    ''' 240, which leaves 120 pixels less height when the phone fields are hidden. Passing setSize
    ''' False keeps whatever size the form already has.
    ''' </summary>
    Public Sub InitilaizeTemplate(ByVal showPhones As Boolean, Optional ByVal setSize As Boolean = True)
        Try
            With Me.SdsProxyAnsprechpartner1
                .InitializeProxy()
                .PhoneVisible = showPhones
            End With

            If setSize Then
                If showPhones Then
                    Me.Size = New System.Drawing.Size(530, 360)
                Else
                    Me.Size = New System.Drawing.Size(530, 240)
                End If
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Closing on EndEdit hands control back to the grid once editing in the proxy ends.
    ''' </summary>
    Private Sub SdsProxyBank1_EndEdit() Handles SdsProxyAnsprechpartner1.EndEdit
        Try
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub
    Private Sub templateGridRowPhones_RowChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEditTemplateRowChangedEventArgs) Handles Me.RowChanged
        Try
            ' Skips filling when no row is bound, so the proxy is never given Nothing.
            If Not IsNothing(Me.Row) Then
                Me.SdsProxyAnsprechpartner1.readFromGridRow(Me.Row)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try


    End Sub

End Class
