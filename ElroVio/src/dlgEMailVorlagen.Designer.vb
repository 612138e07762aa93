<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgEMailVorlagen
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
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.PanelDetail = New System.Windows.Forms.Panel
        Me.lblDetail = New Infragistics.Win.Misc.UltraLabel
        Me.txDetail = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.cmdNew = New Infragistics.Win.Misc.UltraButton
        Me.cmdDelete = New Infragistics.Win.Misc.UltraButton
        Me.cmdSave = New Infragistics.Win.Misc.UltraButton
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDetail.SuspendLayout()
        CType(Me.txDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(700, 250)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "Textvorlagen"
        '
        'PanelDetail
        '
        Me.PanelDetail.Controls.Add(Me.txDetail)
        Me.PanelDetail.Controls.Add(Me.lblDetail)
        Me.PanelDetail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelDetail.Location = New System.Drawing.Point(0, 250)
        Me.PanelDetail.Name = "PanelDetail"
        Me.PanelDetail.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelDetail.Size = New System.Drawing.Size(700, 160)
        Me.PanelDetail.TabIndex = 1
        '
        'lblDetail
        '
        Me.lblDetail.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDetail.Location = New System.Drawing.Point(6, 6)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Padding = New System.Drawing.Size(0, 4)
        Me.lblDetail.Size = New System.Drawing.Size(90, 28)
        Me.lblDetail.TabIndex = 0
        Me.lblDetail.Text = "Text:"
        '
        'txDetail
        '
        Me.txDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txDetail.AcceptsReturn = True
        Me.txDetail.Location = New System.Drawing.Point(96, 6)
        Me.txDetail.Multiline = True
        Me.txDetail.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txDetail.Name = "txDetail"
        Me.txDetail.Size = New System.Drawing.Size(598, 148)
        Me.txDetail.TabIndex = 1
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.cmdDelete)
        Me.PanelBottom.Controls.Add(Me.cmdNew)
        Me.PanelBottom.Controls.Add(Me.cmdSave)
        Me.PanelBottom.Controls.Add(Me.cmdClose)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 290)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelBottom.Size = New System.Drawing.Size(700, 40)
        Me.PanelBottom.TabIndex = 2
        '
        'cmdNew
        '
        Me.cmdNew.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdNew.Location = New System.Drawing.Point(6, 6)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(90, 28)
        Me.cmdNew.TabIndex = 0
        Me.cmdNew.Text = "Neu"
        '
        'cmdDelete
        '
        Me.cmdDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdDelete.Location = New System.Drawing.Point(96, 6)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(90, 28)
        Me.cmdDelete.TabIndex = 1
        Me.cmdDelete.Text = "Löschen"
        '
        'cmdSave
        '
        Me.cmdSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdSave.Location = New System.Drawing.Point(514, 6)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(90, 28)
        Me.cmdSave.TabIndex = 2
        Me.cmdSave.Text = "Speichern"
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(604, 6)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(90, 28)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "Schliessen"
        '
        'dlgEMailVorlagen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 450)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.PanelDetail)
        Me.Controls.Add(Me.PanelBottom)
        Me.MinimizeBox = False
        Me.Name = "dlgEMailVorlagen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "E-Mail Textvorlagen"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDetail.ResumeLayout(False)
        CType(Me.txDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents PanelDetail As System.Windows.Forms.Panel
    Friend WithEvents lblDetail As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txDetail As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents cmdNew As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
End Class
