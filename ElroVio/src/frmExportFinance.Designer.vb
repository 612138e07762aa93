<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportFinance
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
        Me.lblVon = New Infragistics.Win.Misc.UltraLabel
        Me.dtVon = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblBis = New Infragistics.Win.Misc.UltraLabel
        Me.dtBis = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.checkPayments = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdLoad = New Infragistics.Win.Misc.UltraButton
        Me.cmdSettings = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.lblSumme = New Infragistics.Win.Misc.UltraLabel
        Me.cmdExport = New Infragistics.Win.Misc.UltraButton
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelHead.SuspendLayout()
        CType(Me.dtVon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelHead.Controls.Add(Me.lblVon)
        Me.PanelHead.Controls.Add(Me.dtVon)
        Me.PanelHead.Controls.Add(Me.lblBis)
        Me.PanelHead.Controls.Add(Me.dtBis)
        Me.PanelHead.Controls.Add(Me.checkPayments)
        Me.PanelHead.Controls.Add(Me.cmdLoad)
        Me.PanelHead.Controls.Add(Me.cmdSettings)
        Me.PanelHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHead.Location = New System.Drawing.Point(0, 0)
        Me.PanelHead.Name = "PanelHead"
        Me.PanelHead.Size = New System.Drawing.Size(800, 44)
        Me.PanelHead.TabIndex = 0
        '
        'lblVon
        '
        Me.lblVon.Location = New System.Drawing.Point(10, 14)
        Me.lblVon.Name = "lblVon"
        Me.lblVon.Size = New System.Drawing.Size(70, 18)
        Me.lblVon.TabIndex = 0
        Me.lblVon.Text = "Zeitraum von:"
        '
        'dtVon
        '
        Me.dtVon.Location = New System.Drawing.Point(84, 11)
        Me.dtVon.Name = "dtVon"
        Me.dtVon.Size = New System.Drawing.Size(100, 21)
        Me.dtVon.TabIndex = 1
        '
        'lblBis
        '
        Me.lblBis.Location = New System.Drawing.Point(194, 14)
        Me.lblBis.Name = "lblBis"
        Me.lblBis.Size = New System.Drawing.Size(24, 18)
        Me.lblBis.TabIndex = 2
        Me.lblBis.Text = "bis:"
        '
        'dtBis
        '
        Me.dtBis.Location = New System.Drawing.Point(222, 11)
        Me.dtBis.Name = "dtBis"
        Me.dtBis.Size = New System.Drawing.Size(100, 21)
        Me.dtBis.TabIndex = 3
        '
        'checkPayments
        '
        Me.checkPayments.Checked = True
        Me.checkPayments.Location = New System.Drawing.Point(336, 11)
        Me.checkPayments.Name = "checkPayments"
        Me.checkPayments.Size = New System.Drawing.Size(200, 21)
        Me.checkPayments.TabIndex = 4
        Me.checkPayments.Text = "Skonti, Abzüge und Ausbuchungen"
        '
        'cmdLoad
        '
        Me.cmdLoad.Location = New System.Drawing.Point(546, 8)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.Size = New System.Drawing.Size(110, 28)
        Me.cmdLoad.TabIndex = 5
        Me.cmdLoad.Text = "Buchungen laden"
        '
        'cmdSettings
        '
        Me.cmdSettings.Location = New System.Drawing.Point(662, 8)
        Me.cmdSettings.Name = "cmdSettings"
        Me.cmdSettings.Size = New System.Drawing.Size(110, 28)
        Me.cmdSettings.TabIndex = 6
        Me.cmdSettings.Text = "DATEV-Einstellungen"
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 44)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(800, 416)
        Me.UltraGrid1.TabIndex = 1
        Me.UltraGrid1.Text = "Buchungen"
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.lblSumme)
        Me.PanelBottom.Controls.Add(Me.cmdExport)
        Me.PanelBottom.Controls.Add(Me.cmdClose)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 460)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelBottom.Size = New System.Drawing.Size(800, 40)
        Me.PanelBottom.TabIndex = 2
        '
        'lblSumme
        '
        Me.lblSumme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSumme.Location = New System.Drawing.Point(6, 6)
        Me.lblSumme.Name = "lblSumme"
        Me.lblSumme.Padding = New System.Drawing.Size(4, 6)
        Me.lblSumme.Size = New System.Drawing.Size(568, 28)
        Me.lblSumme.TabIndex = 0
        '
        'cmdExport
        '
        Me.cmdExport.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExport.Location = New System.Drawing.Point(574, 6)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(130, 28)
        Me.cmdExport.TabIndex = 1
        Me.cmdExport.Text = "DATEV-Datei erstellen"
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(704, 6)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(90, 28)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Schliessen"
        '
        'frmExportFinance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.UltraGrid1)
        Me.Controls.Add(Me.PanelHead)
        Me.Controls.Add(Me.PanelBottom)
        Me.Name = "frmExportFinance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Finanzdaten-Export (DATEV)"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelHead.ResumeLayout(False)
        CType(Me.dtVon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents PanelHead As System.Windows.Forms.Panel
    Friend WithEvents lblVon As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dtVon As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblBis As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dtBis As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents checkPayments As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdLoad As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdSettings As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents lblSumme As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdExport As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
End Class
