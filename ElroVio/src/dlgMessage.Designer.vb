<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgMessage
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.PanelButtons = New System.Windows.Forms.Panel
        Me.cmd1 = New Infragistics.Win.Misc.UltraButton
        Me.cmd2 = New Infragistics.Win.Misc.UltraButton
        Me.cmd3 = New Infragistics.Win.Misc.UltraButton
        Me.picImage = New System.Windows.Forms.PictureBox
        Me.lblMessage = New Infragistics.Win.Misc.UltraLabel
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButtons.SuspendLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelButtons
        '
        Me.PanelButtons.Controls.Add(Me.cmd1)
        Me.PanelButtons.Controls.Add(Me.cmd2)
        Me.PanelButtons.Controls.Add(Me.cmd3)
        Me.PanelButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelButtons.Location = New System.Drawing.Point(0, 112)
        Me.PanelButtons.Name = "PanelButtons"
        Me.PanelButtons.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelButtons.Size = New System.Drawing.Size(414, 40)
        Me.PanelButtons.TabIndex = 1
        '
        'cmd1
        '
        Me.cmd1.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmd1.Location = New System.Drawing.Point(138, 6)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(90, 28)
        Me.cmd1.TabIndex = 0
        Me.cmd1.Text = "OK"
        Me.cmd1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmd2
        '
        Me.cmd2.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmd2.Location = New System.Drawing.Point(228, 6)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(90, 28)
        Me.cmd2.TabIndex = 1
        Me.cmd2.Text = "Abbrechen"
        Me.cmd2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmd3
        '
        Me.cmd3.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmd3.Location = New System.Drawing.Point(318, 6)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(90, 28)
        Me.cmd3.TabIndex = 2
        Me.cmd3.Text = "Ignorieren"
        Me.cmd3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'picImage
        '
        Me.picImage.Dock = System.Windows.Forms.DockStyle.Left
        Me.picImage.Location = New System.Drawing.Point(0, 0)
        Me.picImage.Name = "picImage"
        Me.picImage.Padding = New System.Windows.Forms.Padding(14, 16, 6, 6)
        Me.picImage.Size = New System.Drawing.Size(58, 112)
        Me.picImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.picImage.TabIndex = 2
        Me.picImage.TabStop = False
        '
        'lblMessage
        '
        Me.lblMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMessage.Location = New System.Drawing.Point(58, 0)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Padding = New System.Drawing.Size(8, 16)
        Me.lblMessage.Size = New System.Drawing.Size(356, 112)
        Me.lblMessage.TabIndex = 0
        Me.lblMessage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblMessage.WrapText = True
        '
        'dlgMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(414, 152)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.picImage)
        Me.Controls.Add(Me.PanelButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgMessage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hinweis"
        Me.TopMost = True
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButtons.ResumeLayout(False)
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents PanelButtons As System.Windows.Forms.Panel
    Friend WithEvents cmd1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmd2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmd3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents lblMessage As Infragistics.Win.Misc.UltraLabel
End Class
