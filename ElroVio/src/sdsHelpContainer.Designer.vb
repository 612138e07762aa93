<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsHelpContainer
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.PanelCommand = New System.Windows.Forms.Panel
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdPrev = New Infragistics.Win.Misc.UltraButton
        Me.cmdNext = New Infragistics.Win.Misc.UltraButton
        Me.LabelNavigator = New Infragistics.Win.Misc.UltraLabel
        Me.PanelImage = New System.Windows.Forms.Panel
        Me.picHelp = New System.Windows.Forms.PictureBox
        Me.PanelText = New System.Windows.Forms.Panel
        Me.LabelHelpText = New Infragistics.Win.Misc.UltraLabel
        Me.LabelSubTitle = New Infragistics.Win.Misc.UltraLabel
        Me.LabelHelpCaption = New Infragistics.Win.Misc.UltraLabel
        Me.PanelCommand.SuspendLayout()
        Me.PanelImage.SuspendLayout()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelText.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelCommand
        '
        Me.PanelCommand.Controls.Add(Me.LabelNavigator)
        Me.PanelCommand.Controls.Add(Me.cmdNext)
        Me.PanelCommand.Controls.Add(Me.cmdPrev)
        Me.PanelCommand.Controls.Add(Me.cmdExit)
        Me.PanelCommand.Controls.Add(Me.cmdClose)
        Me.PanelCommand.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelCommand.Location = New System.Drawing.Point(0, 268)
        Me.PanelCommand.Name = "PanelCommand"
        Me.PanelCommand.Padding = New System.Windows.Forms.Padding(3)
        Me.PanelCommand.Size = New System.Drawing.Size(400, 32)
        Me.PanelCommand.TabIndex = 2
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(307, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(90, 26)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "Schliessen"
        '
        'cmdExit
        '
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Location = New System.Drawing.Point(277, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(30, 26)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "X"
        Me.cmdExit.Visible = False
        '
        'cmdPrev
        '
        Me.cmdPrev.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdPrev.Location = New System.Drawing.Point(3, 3)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(30, 26)
        Me.cmdPrev.TabIndex = 2
        Me.cmdPrev.Text = "<"
        '
        'cmdNext
        '
        Me.cmdNext.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdNext.Location = New System.Drawing.Point(33, 3)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(30, 26)
        Me.cmdNext.TabIndex = 3
        Me.cmdNext.Text = ">"
        '
        'LabelNavigator
        '
        Me.LabelNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelNavigator.Location = New System.Drawing.Point(63, 3)
        Me.LabelNavigator.Name = "LabelNavigator"
        Me.LabelNavigator.Padding = New System.Drawing.Size(6, 5)
        Me.LabelNavigator.Size = New System.Drawing.Size(214, 26)
        Me.LabelNavigator.TabIndex = 4
        '
        'PanelImage
        '
        Me.PanelImage.BackColor = System.Drawing.Color.Transparent
        Me.PanelImage.Controls.Add(Me.picHelp)
        Me.PanelImage.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelImage.Location = New System.Drawing.Point(0, 0)
        Me.PanelImage.Name = "PanelImage"
        Me.PanelImage.Padding = New System.Windows.Forms.Padding(12, 12, 0, 0)
        Me.PanelImage.Size = New System.Drawing.Size(65, 268)
        Me.PanelImage.TabIndex = 0
        '
        'picHelp
        '
        Me.picHelp.Dock = System.Windows.Forms.DockStyle.Top
        Me.picHelp.Location = New System.Drawing.Point(12, 12)
        Me.picHelp.Name = "picHelp"
        Me.picHelp.Size = New System.Drawing.Size(53, 53)
        Me.picHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picHelp.TabIndex = 0
        Me.picHelp.TabStop = False
        '
        'PanelText
        '
        Me.PanelText.AutoScroll = True
        Me.PanelText.BackColor = System.Drawing.Color.Transparent
        Me.PanelText.Controls.Add(Me.LabelHelpText)
        Me.PanelText.Controls.Add(Me.LabelSubTitle)
        Me.PanelText.Controls.Add(Me.LabelHelpCaption)
        Me.PanelText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelText.Location = New System.Drawing.Point(65, 0)
        Me.PanelText.Name = "PanelText"
        Me.PanelText.Padding = New System.Windows.Forms.Padding(6, 12, 12, 6)
        Me.PanelText.Size = New System.Drawing.Size(335, 268)
        Me.PanelText.TabIndex = 1
        '
        'LabelHelpText
        '
        Me.LabelHelpText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelHelpText.Location = New System.Drawing.Point(6, 60)
        Me.LabelHelpText.Name = "LabelHelpText"
        Me.LabelHelpText.Size = New System.Drawing.Size(317, 202)
        Me.LabelHelpText.TabIndex = 2
        Me.LabelHelpText.WrapText = True
        '
        'LabelSubTitle
        '
        Me.LabelSubTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelSubTitle.Location = New System.Drawing.Point(6, 36)
        Me.LabelSubTitle.Name = "LabelSubTitle"
        Me.LabelSubTitle.Size = New System.Drawing.Size(317, 24)
        Me.LabelSubTitle.TabIndex = 1
        '
        'LabelHelpCaption
        '
        Me.LabelHelpCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHelpCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelHelpCaption.Location = New System.Drawing.Point(6, 12)
        Me.LabelHelpCaption.Name = "LabelHelpCaption"
        Me.LabelHelpCaption.Size = New System.Drawing.Size(317, 24)
        Me.LabelHelpCaption.TabIndex = 0
        '
        'sdsHelpContainer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.PanelText)
        Me.Controls.Add(Me.PanelImage)
        Me.Controls.Add(Me.PanelCommand)
        Me.Name = "sdsHelpContainer"
        Me.Size = New System.Drawing.Size(400, 300)
        Me.PanelCommand.ResumeLayout(False)
        Me.PanelImage.ResumeLayout(False)
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelText.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelCommand As System.Windows.Forms.Panel
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPrev As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelNavigator As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PanelImage As System.Windows.Forms.Panel
    Friend WithEvents picHelp As System.Windows.Forms.PictureBox
    Friend WithEvents PanelText As System.Windows.Forms.Panel
    Friend WithEvents LabelHelpText As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelSubTitle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelHelpCaption As Infragistics.Win.Misc.UltraLabel
End Class
