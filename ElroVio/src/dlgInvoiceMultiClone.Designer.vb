<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgInvoiceMultiClone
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
        Me.lblInfo = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.PanelOptions = New System.Windows.Forms.Panel
        Me.lblObjekt = New Infragistics.Win.Misc.UltraLabel
        Me.txObjekt = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.checkChapters = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.cmdRemove = New Infragistics.Win.Misc.UltraButton
        Me.cmdCreate = New Infragistics.Win.Misc.UltraButton
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOptions.SuspendLayout()
        CType(Me.txObjekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkChapters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblInfo
        '
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Padding = New System.Drawing.Size(8, 8)
        Me.lblInfo.Size = New System.Drawing.Size(560, 48)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Doppelklicken Sie in der Liste der Angebote bzw. Aufträge auf weitere Belege desselben Kunden, um sie in die Sammelrechnung aufzunehmen."
        Me.lblInfo.WrapText = True
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 48)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(560, 220)
        Me.UltraGrid1.TabIndex = 1
        Me.UltraGrid1.Text = "Belege der Sammelrechnung"
        '
        'PanelOptions
        '
        Me.PanelOptions.Controls.Add(Me.lblObjekt)
        Me.PanelOptions.Controls.Add(Me.txObjekt)
        Me.PanelOptions.Controls.Add(Me.checkChapters)
        Me.PanelOptions.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOptions.Location = New System.Drawing.Point(0, 268)
        Me.PanelOptions.Name = "PanelOptions"
        Me.PanelOptions.Size = New System.Drawing.Size(560, 62)
        Me.PanelOptions.TabIndex = 2
        '
        'lblObjekt
        '
        Me.lblObjekt.Location = New System.Drawing.Point(8, 10)
        Me.lblObjekt.Name = "lblObjekt"
        Me.lblObjekt.Size = New System.Drawing.Size(80, 18)
        Me.lblObjekt.TabIndex = 0
        Me.lblObjekt.Text = "Objekt:"
        '
        'txObjekt
        '
        Me.txObjekt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txObjekt.Location = New System.Drawing.Point(90, 7)
        Me.txObjekt.MaxLength = 255
        Me.txObjekt.Name = "txObjekt"
        Me.txObjekt.Size = New System.Drawing.Size(460, 21)
        Me.txObjekt.TabIndex = 1
        '
        'checkChapters
        '
        Me.checkChapters.Checked = True
        Me.checkChapters.Location = New System.Drawing.Point(90, 34)
        Me.checkChapters.Name = "checkChapters"
        Me.checkChapters.Size = New System.Drawing.Size(380, 22)
        Me.checkChapters.TabIndex = 2
        Me.checkChapters.Text = "jeden Beleg als eigene Position (Kapitel) übernehmen"
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.cmdRemove)
        Me.PanelBottom.Controls.Add(Me.cmdCreate)
        Me.PanelBottom.Controls.Add(Me.cmdClose)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 330)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelBottom.Size = New System.Drawing.Size(560, 40)
        Me.PanelBottom.TabIndex = 3
        '
        'cmdRemove
        '
        Me.cmdRemove.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdRemove.Location = New System.Drawing.Point(6, 6)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(110, 28)
        Me.cmdRemove.TabIndex = 0
        Me.cmdRemove.Text = "Beleg entfernen"
        '
        'cmdCreate
        '
        Me.cmdCreate.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCreate.Location = New System.Drawing.Point(324, 6)
        Me.cmdCreate.Name = "cmdCreate"
        Me.cmdCreate.Size = New System.Drawing.Size(140, 28)
        Me.cmdCreate.TabIndex = 1
        Me.cmdCreate.Text = "Rechnung erstellen"
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(464, 6)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(90, 28)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Schliessen"
        '
        'dlgInvoiceMultiClone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 370)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.PanelOptions)
        Me.Controls.Add(Me.PanelBottom)
        Me.MinimizeBox = False
        Me.Name = "dlgInvoiceMultiClone"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sammelrechnung erstellen"
        Me.TopMost = True
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOptions.ResumeLayout(False)
        CType(Me.txObjekt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkChapters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents lblInfo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents PanelOptions As System.Windows.Forms.Panel
    Friend WithEvents lblObjekt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txObjekt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents checkChapters As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents cmdRemove As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCreate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
End Class
