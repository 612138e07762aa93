<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsDateFormatPicker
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
        Me.LabelCaption = New Infragistics.Win.Misc.UltraLabel
        Me.ListFormats = New System.Windows.Forms.ListBox
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.checkAlignLeft = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        CType(Me.checkAlignLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelCaption
        '
        Me.LabelCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelCaption.Location = New System.Drawing.Point(0, 0)
        Me.LabelCaption.Name = "LabelCaption"
        Me.LabelCaption.Padding = New System.Drawing.Size(4, 4)
        Me.LabelCaption.Size = New System.Drawing.Size(300, 24)
        Me.LabelCaption.TabIndex = 0
        Me.LabelCaption.Text = "Datumsformat der Spalte:"
        '
        'ListFormats
        '
        Me.ListFormats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListFormats.IntegralHeight = False
        Me.ListFormats.Location = New System.Drawing.Point(0, 24)
        Me.ListFormats.Name = "ListFormats"
        Me.ListFormats.Size = New System.Drawing.Size(300, 146)
        Me.ListFormats.TabIndex = 1
        '
        'PanelBottom
        '
        Me.PanelBottom.BackColor = System.Drawing.Color.Transparent
        Me.PanelBottom.Controls.Add(Me.checkAlignLeft)
        Me.PanelBottom.Controls.Add(Me.cmdOK)
        Me.PanelBottom.Controls.Add(Me.cmdExit)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 170)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelBottom.Size = New System.Drawing.Size(300, 30)
        Me.PanelBottom.TabIndex = 2
        '
        'checkAlignLeft
        '
        Me.checkAlignLeft.BackColor = System.Drawing.Color.Transparent
        Me.checkAlignLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.checkAlignLeft.Location = New System.Drawing.Point(2, 2)
        Me.checkAlignLeft.Name = "checkAlignLeft"
        Me.checkAlignLeft.Size = New System.Drawing.Size(136, 26)
        Me.checkAlignLeft.TabIndex = 0
        Me.checkAlignLeft.Text = "linksbündig"
        '
        'cmdOK
        '
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(138, 2)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 26)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'cmdExit
        '
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Location = New System.Drawing.Point(218, 2)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(80, 26)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "Abbrechen"
        '
        'sdsDateFormatPicker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ListFormats)
        Me.Controls.Add(Me.LabelCaption)
        Me.Controls.Add(Me.PanelBottom)
        Me.Name = "sdsDateFormatPicker"
        Me.Size = New System.Drawing.Size(300, 200)
        CType(Me.checkAlignLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelCaption As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListFormats As System.Windows.Forms.ListBox
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents checkAlignLeft As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
End Class
