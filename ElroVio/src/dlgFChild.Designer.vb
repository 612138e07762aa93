<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgFChild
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
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.lblAlt = New Infragistics.Win.Misc.UltraLabel
        Me.nAlt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblPreis = New Infragistics.Win.Misc.UltraLabel
        Me.nPreis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblDiff = New Infragistics.Win.Misc.UltraLabel
        Me.nDiff = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblProz = New Infragistics.Win.Misc.UltraLabel
        Me.nProz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.OptPreise = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nPreis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nProz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptPreise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblAlt
        '
        Me.lblAlt.Location = New System.Drawing.Point(12, 16)
        Me.lblAlt.Name = "lblAlt"
        Me.lblAlt.Size = New System.Drawing.Size(150, 18)
        Me.lblAlt.TabIndex = 0
        Me.lblAlt.Text = "bisheriger Preis:"
        '
        'nAlt
        '
        Me.nAlt.Location = New System.Drawing.Point(170, 13)
        Me.nAlt.MaskInput = "-n,nnn,nnn.nn"
        Me.nAlt.Name = "nAlt"
        Me.nAlt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nAlt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nAlt.ReadOnly = True
        Me.nAlt.Size = New System.Drawing.Size(130, 21)
        Me.nAlt.TabIndex = 1
        Me.nAlt.TabStop = False
        '
        'lblPreis
        '
        Me.lblPreis.Location = New System.Drawing.Point(12, 46)
        Me.lblPreis.Name = "lblPreis"
        Me.lblPreis.Size = New System.Drawing.Size(150, 18)
        Me.lblPreis.TabIndex = 2
        Me.lblPreis.Text = "neuer Preis:"
        '
        'nPreis
        '
        Me.nPreis.Location = New System.Drawing.Point(170, 43)
        Me.nPreis.MaskInput = "-n,nnn,nnn.nn"
        Me.nPreis.Name = "nPreis"
        Me.nPreis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nPreis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nPreis.Size = New System.Drawing.Size(130, 21)
        Me.nPreis.TabIndex = 3
        '
        'lblDiff
        '
        Me.lblDiff.Location = New System.Drawing.Point(12, 76)
        Me.lblDiff.Name = "lblDiff"
        Me.lblDiff.Size = New System.Drawing.Size(150, 18)
        Me.lblDiff.TabIndex = 4
        Me.lblDiff.Text = "Differenz:"
        '
        'nDiff
        '
        Me.nDiff.Location = New System.Drawing.Point(170, 73)
        Me.nDiff.MaskInput = "-n,nnn,nnn.nn"
        Me.nDiff.Name = "nDiff"
        Me.nDiff.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nDiff.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nDiff.Size = New System.Drawing.Size(130, 21)
        Me.nDiff.TabIndex = 5
        '
        'lblProz
        '
        Me.lblProz.Location = New System.Drawing.Point(12, 106)
        Me.lblProz.Name = "lblProz"
        Me.lblProz.Size = New System.Drawing.Size(150, 18)
        Me.lblProz.TabIndex = 6
        Me.lblProz.Text = "Änderung in Prozent:"
        '
        'nProz
        '
        Me.nProz.Location = New System.Drawing.Point(170, 103)
        Me.nProz.MaskInput = "-nnnn.nn %"
        Me.nProz.Name = "nProz"
        Me.nProz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nProz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nProz.Size = New System.Drawing.Size(130, 21)
        Me.nProz.TabIndex = 7
        '
        'OptPreise
        '
        ValueListItem1.DataValue = 0
        ValueListItem1.DisplayText = "Differenz als Zuschlag bzw. Rabatt eintragen"
        ValueListItem2.DataValue = 1
        ValueListItem2.DisplayText = "alle Preise anteilig anpassen"
        Me.OptPreise.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.OptPreise.CheckedIndex = 0
        Me.OptPreise.ItemSpacingVertical = 6
        Me.OptPreise.Location = New System.Drawing.Point(12, 138)
        Me.OptPreise.Name = "OptPreise"
        Me.OptPreise.Size = New System.Drawing.Size(300, 44)
        Me.OptPreise.TabIndex = 8
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(126, 194)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(90, 28)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(222, 194)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(90, 28)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "Abbrechen"
        '
        'dlgFChild
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 234)
        Me.Controls.Add(Me.lblAlt)
        Me.Controls.Add(Me.nAlt)
        Me.Controls.Add(Me.lblPreis)
        Me.Controls.Add(Me.nPreis)
        Me.Controls.Add(Me.lblDiff)
        Me.Controls.Add(Me.nDiff)
        Me.Controls.Add(Me.lblProz)
        Me.Controls.Add(Me.nProz)
        Me.Controls.Add(Me.OptPreise)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgFChild"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gesamtpreis ändern"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nAlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nPreis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nDiff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nProz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptPreise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents lblAlt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents nAlt As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblPreis As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents nPreis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblDiff As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents nDiff As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblProz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents nProz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents OptPreise As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
End Class
