<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgEditP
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
        Me.PanelHead = New System.Windows.Forms.Panel
        Me.lblBezeichnung = New Infragistics.Win.Misc.UltraLabel
        Me.Bezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TemplateTextControl1 = New ElroVio.templateTextControl
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelHead.SuspendLayout()
        CType(Me.Bezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelHead
        '
        Me.PanelHead.Controls.Add(Me.lblBezeichnung)
        Me.PanelHead.Controls.Add(Me.Bezeichnung)
        Me.PanelHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHead.Location = New System.Drawing.Point(0, 0)
        Me.PanelHead.Name = "PanelHead"
        Me.PanelHead.Size = New System.Drawing.Size(680, 40)
        Me.PanelHead.TabIndex = 0
        '
        'lblBezeichnung
        '
        Me.lblBezeichnung.Location = New System.Drawing.Point(8, 12)
        Me.lblBezeichnung.Name = "lblBezeichnung"
        Me.lblBezeichnung.Size = New System.Drawing.Size(90, 18)
        Me.lblBezeichnung.TabIndex = 0
        Me.lblBezeichnung.Text = "Bezeichnung:"
        '
        'Bezeichnung
        '
        Me.Bezeichnung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bezeichnung.Location = New System.Drawing.Point(100, 9)
        Me.Bezeichnung.MaxLength = 255
        Me.Bezeichnung.Name = "Bezeichnung"
        Me.Bezeichnung.Size = New System.Drawing.Size(572, 21)
        Me.Bezeichnung.TabIndex = 1
        '
        'TemplateTextControl1
        '
        Me.TemplateTextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplateTextControl1.Location = New System.Drawing.Point(0, 40)
        Me.TemplateTextControl1.Name = "TemplateTextControl1"
        Me.TemplateTextControl1.Size = New System.Drawing.Size(680, 380)
        Me.TemplateTextControl1.TabIndex = 1
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.cmdOK)
        Me.PanelBottom.Controls.Add(Me.cmdCancel)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 420)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelBottom.Size = New System.Drawing.Size(680, 40)
        Me.PanelBottom.TabIndex = 2
        '
        'cmdOK
        '
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(494, 6)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(90, 28)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCancel.Location = New System.Drawing.Point(584, 6)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(90, 28)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Abbrechen"
        '
        'dlgEditP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 460)
        Me.Controls.Add(Me.TemplateTextControl1)
        Me.Controls.Add(Me.PanelBottom)
        Me.Controls.Add(Me.PanelHead)
        Me.MinimizeBox = False
        Me.Name = "dlgEditP"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Position bearbeiten"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHead.ResumeLayout(False)
        CType(Me.Bezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents PanelHead As System.Windows.Forms.Panel
    Friend WithEvents lblBezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Bezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TemplateTextControl1 As ElroVio.templateTextControl
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
End Class
