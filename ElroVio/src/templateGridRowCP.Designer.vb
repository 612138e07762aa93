Option Explicit On
Option Strict On

Partial Class templateGridRowCP
    Inherits Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate
    Friend WithEvents SdsProxyAnsprechpartner1 As sdsProxyAnsprechpartner

    Private Sub InitializeComponent()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SdsProxyAnsprechpartner1 = New ElroVio.sdsProxyAnsprechpartner()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SdsProxyAnsprechpartner1
        '
        Me.SdsProxyAnsprechpartner1.BackColor = System.Drawing.Color.Transparent
        Me.SdsProxyAnsprechpartner1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SdsProxyAnsprechpartner1.Location = New System.Drawing.Point(0, 0)
        Me.SdsProxyAnsprechpartner1.Name = "SdsProxyAnsprechpartner1"
        Me.SdsProxyAnsprechpartner1.PhoneVisible = True
        Me.SdsProxyAnsprechpartner1.Size = New System.Drawing.Size(530, 360)
        Me.SdsProxyAnsprechpartner1.TabIndex = 0
        '
        '_fastForm_Fill_Panel
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.Appearance = Appearance4
        Me.BackColor = System.Drawing.Color.Transparent
        DialogSettings.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "templateGridRowCP"
        Me.UseAppStyling = False
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
