Option Explicit On
Option Strict On

Partial Class templateGridRowBank
    Inherits Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate
    Friend WithEvents SdsProxyBank1 As sdsProxyBank

    Private Sub InitializeComponent()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SdsProxyBank1 = New ElroVio.sdsProxyBank
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SdsProxyBank1
        '
        Me.SdsProxyBank1.BackColor = System.Drawing.Color.Transparent
        Me.SdsProxyBank1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SdsProxyBank1.Location = New System.Drawing.Point(0, 0)
        Me.SdsProxyBank1.Name = "SdsProxyBank1"
        Me.SdsProxyBank1.Size = New System.Drawing.Size(400, 200)
        Me.SdsProxyBank1.TabIndex = 0
        '
        '_fastForm_Fill_Panel
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.Appearance = Appearance3
        Me.BackColor = System.Drawing.Color.Transparent
        DialogSettings.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(400, 200)
        Me.UseAppStyling = False
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
