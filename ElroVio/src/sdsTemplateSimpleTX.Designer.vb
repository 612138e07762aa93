<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsTemplateSimpleTX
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
        Me.PanelFormatting = New System.Windows.Forms.Panel
        Me.cmdTextType = New Infragistics.Win.Misc.UltraButton
        Me.cmdUnderline = New Infragistics.Win.Misc.UltraButton
        Me.cmdItalic = New Infragistics.Win.Misc.UltraButton
        Me.cmdBold = New Infragistics.Win.Misc.UltraButton
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdOKClose = New Infragistics.Win.Misc.UltraButton
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.TextControl1 = New TXTextControl.TextControl
        Me.PanelFormatting.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelFormatting
        '
        Me.PanelFormatting.Controls.Add(Me.cmdTextType)
        Me.PanelFormatting.Controls.Add(Me.cmdUnderline)
        Me.PanelFormatting.Controls.Add(Me.cmdItalic)
        Me.PanelFormatting.Controls.Add(Me.cmdBold)
        Me.PanelFormatting.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFormatting.Location = New System.Drawing.Point(0, 0)
        Me.PanelFormatting.Name = "PanelFormatting"
        Me.PanelFormatting.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelFormatting.Size = New System.Drawing.Size(380, 28)
        Me.PanelFormatting.TabIndex = 0
        '
        'cmdBold
        '
        Me.cmdBold.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdBold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdBold.Location = New System.Drawing.Point(2, 2)
        Me.cmdBold.Name = "cmdBold"
        Me.cmdBold.Size = New System.Drawing.Size(26, 24)
        Me.cmdBold.TabIndex = 0
        Me.cmdBold.TabStop = False
        Me.cmdBold.Text = "F"
        '
        'cmdItalic
        '
        Me.cmdItalic.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdItalic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic)
        Me.cmdItalic.Location = New System.Drawing.Point(28, 2)
        Me.cmdItalic.Name = "cmdItalic"
        Me.cmdItalic.Size = New System.Drawing.Size(26, 24)
        Me.cmdItalic.TabIndex = 1
        Me.cmdItalic.TabStop = False
        Me.cmdItalic.Text = "K"
        '
        'cmdUnderline
        '
        Me.cmdUnderline.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdUnderline.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline)
        Me.cmdUnderline.Location = New System.Drawing.Point(54, 2)
        Me.cmdUnderline.Name = "cmdUnderline"
        Me.cmdUnderline.Size = New System.Drawing.Size(26, 24)
        Me.cmdUnderline.TabIndex = 2
        Me.cmdUnderline.TabStop = False
        Me.cmdUnderline.Text = "U"
        '
        'cmdTextType
        '
        Me.cmdTextType.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdTextType.Location = New System.Drawing.Point(258, 2)
        Me.cmdTextType.Name = "cmdTextType"
        Me.cmdTextType.Size = New System.Drawing.Size(120, 24)
        Me.cmdTextType.TabIndex = 3
        Me.cmdTextType.TabStop = False
        Me.cmdTextType.Text = "formatierter Text"
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.cmdOK)
        Me.PanelBottom.Controls.Add(Me.cmdOKClose)
        Me.PanelBottom.Controls.Add(Me.cmdClose)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 155)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelBottom.Size = New System.Drawing.Size(380, 30)
        Me.PanelBottom.TabIndex = 2
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(298, 2)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(80, 26)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Schliessen"
        '
        'cmdOKClose
        '
        Me.cmdOKClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOKClose.Location = New System.Drawing.Point(218, 2)
        Me.cmdOKClose.Name = "cmdOKClose"
        Me.cmdOKClose.Size = New System.Drawing.Size(80, 26)
        Me.cmdOKClose.TabIndex = 1
        Me.cmdOKClose.Text = "OK"
        '
        'cmdOK
        '
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(138, 2)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 26)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Übernehmen"
        '
        'TextControl1
        '
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl1.Location = New System.Drawing.Point(0, 28)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.Size = New System.Drawing.Size(380, 127)
        Me.TextControl1.TabIndex = 1
        '
        'sdsTemplateSimpleTX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TextControl1)
        Me.Controls.Add(Me.PanelBottom)
        Me.Controls.Add(Me.PanelFormatting)
        Me.Name = "sdsTemplateSimpleTX"
        Me.Size = New System.Drawing.Size(380, 185)
        Me.PanelFormatting.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelFormatting As System.Windows.Forms.Panel
    Friend WithEvents cmdBold As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdItalic As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdUnderline As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTextType As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOKClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TextControl1 As TXTextControl.TextControl
End Class
