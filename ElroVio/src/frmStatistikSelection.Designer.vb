<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatistikSelection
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
        Me.lblStatistik = New Infragistics.Win.Misc.UltraLabel
        Me.ListStatistik = New System.Windows.Forms.ListBox
        Me.PanelBottom = New System.Windows.Forms.Panel
        Me.lblJahr = New Infragistics.Win.Misc.UltraLabel
        Me.numJahrVon = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.numJahrBis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cmdShow = New Infragistics.Win.Misc.UltraButton
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottom.SuspendLayout()
        CType(Me.numJahrVon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numJahrBis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblStatistik
        '
        Me.lblStatistik.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblStatistik.Location = New System.Drawing.Point(0, 0)
        Me.lblStatistik.Name = "lblStatistik"
        Me.lblStatistik.Padding = New System.Drawing.Size(6, 6)
        Me.lblStatistik.Size = New System.Drawing.Size(300, 26)
        Me.lblStatistik.TabIndex = 0
        Me.lblStatistik.Text = "Auswertung:"
        '
        'ListStatistik
        '
        Me.ListStatistik.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListStatistik.IntegralHeight = False
        Me.ListStatistik.Location = New System.Drawing.Point(0, 26)
        Me.ListStatistik.Name = "ListStatistik"
        Me.ListStatistik.Size = New System.Drawing.Size(300, 214)
        Me.ListStatistik.TabIndex = 1
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.lblJahr)
        Me.PanelBottom.Controls.Add(Me.numJahrVon)
        Me.PanelBottom.Controls.Add(Me.numJahrBis)
        Me.PanelBottom.Controls.Add(Me.cmdShow)
        Me.PanelBottom.Controls.Add(Me.cmdClose)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 240)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(300, 74)
        Me.PanelBottom.TabIndex = 2
        '
        'lblJahr
        '
        Me.lblJahr.Location = New System.Drawing.Point(6, 10)
        Me.lblJahr.Name = "lblJahr"
        Me.lblJahr.Size = New System.Drawing.Size(90, 18)
        Me.lblJahr.TabIndex = 0
        Me.lblJahr.Text = "Jahre von / bis:"
        '
        'numJahrVon
        '
        Me.numJahrVon.Location = New System.Drawing.Point(100, 7)
        Me.numJahrVon.MaskInput = "nnnn"
        Me.numJahrVon.Name = "numJahrVon"
        Me.numJahrVon.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.numJahrVon.Size = New System.Drawing.Size(90, 21)
        Me.numJahrVon.TabIndex = 1
        '
        'numJahrBis
        '
        Me.numJahrBis.Location = New System.Drawing.Point(200, 7)
        Me.numJahrBis.MaskInput = "nnnn"
        Me.numJahrBis.Name = "numJahrBis"
        Me.numJahrBis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.numJahrBis.Size = New System.Drawing.Size(90, 21)
        Me.numJahrBis.TabIndex = 2
        '
        'cmdShow
        '
        Me.cmdShow.Location = New System.Drawing.Point(104, 38)
        Me.cmdShow.Name = "cmdShow"
        Me.cmdShow.Size = New System.Drawing.Size(90, 28)
        Me.cmdShow.TabIndex = 3
        Me.cmdShow.Text = "Anzeigen"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(200, 38)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(90, 28)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Text = "Schliessen"
        '
        'frmStatistikSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 314)
        Me.Controls.Add(Me.ListStatistik)
        Me.Controls.Add(Me.lblStatistik)
        Me.Controls.Add(Me.PanelBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmStatistikSelection"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Statistik auswählen"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        CType(Me.numJahrVon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numJahrBis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents lblStatistik As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListStatistik As System.Windows.Forms.ListBox
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents lblJahr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents numJahrVon As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numJahrBis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdShow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
End Class
