<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgInput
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
        Me.lblBezeichnung = New Infragistics.Win.Misc.UltraLabel
        Me.Bezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Bezeichnung2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblBeschreibung = New Infragistics.Win.Misc.UltraLabel
        Me.Beschreibung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Betrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bezeichnung2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Beschreibung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Betrag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblBezeichnung
        '
        Me.lblBezeichnung.Location = New System.Drawing.Point(12, 14)
        Me.lblBezeichnung.Name = "lblBezeichnung"
        Me.lblBezeichnung.Size = New System.Drawing.Size(376, 18)
        Me.lblBezeichnung.TabIndex = 0
        Me.lblBezeichnung.Text = "Bezeichnung:"
        Me.lblBezeichnung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Bezeichnung
        '
        Me.Bezeichnung.Location = New System.Drawing.Point(12, 34)
        Me.Bezeichnung.MaxLength = 255
        Me.Bezeichnung.Name = "Bezeichnung"
        Me.Bezeichnung.Size = New System.Drawing.Size(376, 21)
        Me.Bezeichnung.TabIndex = 1
        Me.Bezeichnung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Bezeichnung2
        '
        Me.Bezeichnung2.Location = New System.Drawing.Point(12, 34)
        Me.Bezeichnung2.MaxLength = 255
        Me.Bezeichnung2.Name = "Bezeichnung2"
        Me.Bezeichnung2.Size = New System.Drawing.Size(376, 21)
        Me.Bezeichnung2.TabIndex = 2
        Me.Bezeichnung2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Bezeichnung2.Visible = False
        '
        'lblBeschreibung
        '
        Me.lblBeschreibung.Location = New System.Drawing.Point(12, 64)
        Me.lblBeschreibung.Name = "lblBeschreibung"
        Me.lblBeschreibung.Size = New System.Drawing.Size(376, 18)
        Me.lblBeschreibung.TabIndex = 3
        Me.lblBeschreibung.Text = "Beschreibung:"
        Me.lblBeschreibung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblBeschreibung.Visible = False
        '
        'Beschreibung
        '
        Me.Beschreibung.AcceptsReturn = True
        Me.Beschreibung.Location = New System.Drawing.Point(12, 84)
        Me.Beschreibung.Multiline = True
        Me.Beschreibung.Name = "Beschreibung"
        Me.Beschreibung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Beschreibung.Size = New System.Drawing.Size(376, 90)
        Me.Beschreibung.TabIndex = 4
        Me.Beschreibung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Beschreibung.Visible = False
        '
        'Betrag
        '
        Me.Betrag.Location = New System.Drawing.Point(12, 34)
        Me.Betrag.MaskInput = "-n,nnn,nnn.nn"
        Me.Betrag.Name = "Betrag"
        Me.Betrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Betrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Betrag.Size = New System.Drawing.Size(140, 21)
        Me.Betrag.TabIndex = 5
        Me.Betrag.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Betrag.Visible = False
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(202, 70)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(90, 28)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(298, 70)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(90, 28)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Abbrechen"
        Me.cmdCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 110)
        Me.Controls.Add(Me.lblBezeichnung)
        Me.Controls.Add(Me.Bezeichnung)
        Me.Controls.Add(Me.Bezeichnung2)
        Me.Controls.Add(Me.lblBeschreibung)
        Me.Controls.Add(Me.Beschreibung)
        Me.Controls.Add(Me.Betrag)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgInput"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Eingabe"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bezeichnung2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Beschreibung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Betrag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents lblBezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Bezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Bezeichnung2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblBeschreibung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Beschreibung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Betrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
End Class
