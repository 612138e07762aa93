Option Explicit On
Option Strict On

Partial Class templateGridRowPhones
    Inherits Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate
    Friend WithEvents SdsProxyPhones1 As sdsProxyPhones

    Private Sub InitializeComponent()
        Me.SdsProxyPhones1 = New ElroVio.sdsProxyPhones()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SdsProxyPhones1
        '
        Me.SdsProxyPhones1.BackColor = System.Drawing.Color.Transparent
        Me.SdsProxyPhones1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SdsProxyPhones1.Location = New System.Drawing.Point(0, 0)
        Me.SdsProxyPhones1.Name = "SdsProxyPhones1"
        Me.SdsProxyPhones1.Size = New System.Drawing.Size(454, 236)
        Me.SdsProxyPhones1.TabIndex = 0
        '
        '_fastForm_Fill_Panel
        '
        DialogSettings.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Size = New System.Drawing.Size(275, 155)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
