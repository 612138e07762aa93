<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDatevCFG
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
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.lblBerater = New Infragistics.Win.Misc.UltraLabel
        Me.txBerater = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblMandant = New Infragistics.Win.Misc.UltraLabel
        Me.txMandant = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblSKLen = New Infragistics.Win.Misc.UltraLabel
        Me.numSKLen = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblHead = New Infragistics.Win.Misc.UltraLabel
        Me.txHead = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblHeadIN = New Infragistics.Win.Misc.UltraLabel
        Me.txHeadIN = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblDebTyp = New Infragistics.Win.Misc.UltraLabel
        Me.optDebTyp = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.lblDebStart = New Infragistics.Win.Misc.UltraLabel
        Me.numDebStart = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblDebFix = New Infragistics.Win.Misc.UltraLabel
        Me.numDebFix = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblCredTyp = New Infragistics.Win.Misc.UltraLabel
        Me.optCredTyp = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.lblCredStart = New Infragistics.Win.Misc.UltraLabel
        Me.numCredStart = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblCredFix = New Infragistics.Win.Misc.UltraLabel
        Me.numCredFix = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblKasse = New Infragistics.Win.Misc.UltraLabel
        Me.txKasse = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.checkCashBasis = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txBerater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txMandant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSKLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txHead, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txHeadIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optDebTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDebStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDebFix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCredTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCredStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCredFix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txKasse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblBerater
        '
        Me.lblBerater.Location = New System.Drawing.Point(12, 15)
        Me.lblBerater.Name = "lblBerater"
        Me.lblBerater.Size = New System.Drawing.Size(200, 18)
        Me.lblBerater.TabIndex = 0
        Me.lblBerater.Text = "Beraternummer:"
        '
        'txBerater
        '
        Me.txBerater.Location = New System.Drawing.Point(215, 12)
        Me.txBerater.Name = "txBerater"
        Me.txBerater.Size = New System.Drawing.Size(260, 21)
        Me.txBerater.TabIndex = 1
        '
        'lblMandant
        '
        Me.lblMandant.Location = New System.Drawing.Point(12, 44)
        Me.lblMandant.Name = "lblMandant"
        Me.lblMandant.Size = New System.Drawing.Size(200, 18)
        Me.lblMandant.TabIndex = 2
        Me.lblMandant.Text = "Mandantennummer:"
        '
        'txMandant
        '
        Me.txMandant.Location = New System.Drawing.Point(215, 41)
        Me.txMandant.Name = "txMandant"
        Me.txMandant.Size = New System.Drawing.Size(260, 21)
        Me.txMandant.TabIndex = 3
        '
        'lblSKLen
        '
        Me.lblSKLen.Location = New System.Drawing.Point(12, 73)
        Me.lblSKLen.Name = "lblSKLen"
        Me.lblSKLen.Size = New System.Drawing.Size(200, 18)
        Me.lblSKLen.TabIndex = 4
        Me.lblSKLen.Text = "Sachkontenlänge:"
        '
        'numSKLen
        '
        Me.numSKLen.MaskInput = "nnnnnnnnn"
        Me.numSKLen.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.numSKLen.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numSKLen.Location = New System.Drawing.Point(215, 70)
        Me.numSKLen.Name = "numSKLen"
        Me.numSKLen.Size = New System.Drawing.Size(260, 21)
        Me.numSKLen.TabIndex = 5
        '
        'lblHead
        '
        Me.lblHead.Location = New System.Drawing.Point(12, 102)
        Me.lblHead.Name = "lblHead"
        Me.lblHead.Size = New System.Drawing.Size(200, 18)
        Me.lblHead.TabIndex = 6
        Me.lblHead.Text = "Bezeichnung Ausgangsrechnungen:"
        '
        'txHead
        '
        Me.txHead.Location = New System.Drawing.Point(215, 99)
        Me.txHead.Name = "txHead"
        Me.txHead.Size = New System.Drawing.Size(260, 21)
        Me.txHead.TabIndex = 7
        '
        'lblHeadIN
        '
        Me.lblHeadIN.Location = New System.Drawing.Point(12, 131)
        Me.lblHeadIN.Name = "lblHeadIN"
        Me.lblHeadIN.Size = New System.Drawing.Size(200, 18)
        Me.lblHeadIN.TabIndex = 8
        Me.lblHeadIN.Text = "Bezeichnung Eingangsbelege:"
        '
        'txHeadIN
        '
        Me.txHeadIN.Location = New System.Drawing.Point(215, 128)
        Me.txHeadIN.Name = "txHeadIN"
        Me.txHeadIN.Size = New System.Drawing.Size(260, 21)
        Me.txHeadIN.TabIndex = 9
        '
        'lblDebTyp
        '
        Me.lblDebTyp.Location = New System.Drawing.Point(12, 160)
        Me.lblDebTyp.Name = "lblDebTyp"
        Me.lblDebTyp.Size = New System.Drawing.Size(200, 18)
        Me.lblDebTyp.TabIndex = 10
        Me.lblDebTyp.Text = "Debitorennummer:"
        '
        'optDebTyp
        '
        ValueListItem1.DataValue = 0
        ValueListItem1.DisplayText = "DATEV (Kundennummer + Startnummer)"
        ValueListItem2.DataValue = 1
        ValueListItem2.DisplayText = "Eingabe im Kontakt"
        ValueListItem3.DataValue = 2
        ValueListItem3.DisplayText = "festes Konto"
        Me.optDebTyp.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.optDebTyp.CheckedIndex = 0
        Me.optDebTyp.Location = New System.Drawing.Point(215, 157)
        Me.optDebTyp.Name = "optDebTyp"
        Me.optDebTyp.Size = New System.Drawing.Size(260, 60)
        Me.optDebTyp.TabIndex = 11
        '
        'lblDebStart
        '
        Me.lblDebStart.Location = New System.Drawing.Point(12, 228)
        Me.lblDebStart.Name = "lblDebStart"
        Me.lblDebStart.Size = New System.Drawing.Size(200, 18)
        Me.lblDebStart.TabIndex = 12
        Me.lblDebStart.Text = "Debitoren ab Nummer:"
        '
        'numDebStart
        '
        Me.numDebStart.MaskInput = "nnnnnnnnn"
        Me.numDebStart.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.numDebStart.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numDebStart.Location = New System.Drawing.Point(215, 225)
        Me.numDebStart.Name = "numDebStart"
        Me.numDebStart.Size = New System.Drawing.Size(260, 21)
        Me.numDebStart.TabIndex = 13
        '
        'lblDebFix
        '
        Me.lblDebFix.Location = New System.Drawing.Point(12, 257)
        Me.lblDebFix.Name = "lblDebFix"
        Me.lblDebFix.Size = New System.Drawing.Size(200, 18)
        Me.lblDebFix.TabIndex = 14
        Me.lblDebFix.Text = "festes Debitorenkonto:"
        '
        'numDebFix
        '
        Me.numDebFix.MaskInput = "nnnnnnnnn"
        Me.numDebFix.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.numDebFix.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numDebFix.Location = New System.Drawing.Point(215, 254)
        Me.numDebFix.Name = "numDebFix"
        Me.numDebFix.Size = New System.Drawing.Size(260, 21)
        Me.numDebFix.TabIndex = 15
        '
        'lblCredTyp
        '
        Me.lblCredTyp.Location = New System.Drawing.Point(12, 286)
        Me.lblCredTyp.Name = "lblCredTyp"
        Me.lblCredTyp.Size = New System.Drawing.Size(200, 18)
        Me.lblCredTyp.TabIndex = 16
        Me.lblCredTyp.Text = "Kreditorennummer:"
        '
        'optCredTyp
        '
        ValueListItem4.DataValue = 0
        ValueListItem4.DisplayText = "DATEV (Kundennummer + Startnummer)"
        ValueListItem5.DataValue = 1
        ValueListItem5.DisplayText = "Eingabe im Kontakt"
        ValueListItem6.DataValue = 2
        ValueListItem6.DisplayText = "festes Konto"
        Me.optCredTyp.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6})
        Me.optCredTyp.CheckedIndex = 0
        Me.optCredTyp.Location = New System.Drawing.Point(215, 283)
        Me.optCredTyp.Name = "optCredTyp"
        Me.optCredTyp.Size = New System.Drawing.Size(260, 60)
        Me.optCredTyp.TabIndex = 17
        '
        'lblCredStart
        '
        Me.lblCredStart.Location = New System.Drawing.Point(12, 354)
        Me.lblCredStart.Name = "lblCredStart"
        Me.lblCredStart.Size = New System.Drawing.Size(200, 18)
        Me.lblCredStart.TabIndex = 18
        Me.lblCredStart.Text = "Kreditoren ab Nummer:"
        '
        'numCredStart
        '
        Me.numCredStart.MaskInput = "nnnnnnnnn"
        Me.numCredStart.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.numCredStart.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numCredStart.Location = New System.Drawing.Point(215, 351)
        Me.numCredStart.Name = "numCredStart"
        Me.numCredStart.Size = New System.Drawing.Size(260, 21)
        Me.numCredStart.TabIndex = 19
        '
        'lblCredFix
        '
        Me.lblCredFix.Location = New System.Drawing.Point(12, 383)
        Me.lblCredFix.Name = "lblCredFix"
        Me.lblCredFix.Size = New System.Drawing.Size(200, 18)
        Me.lblCredFix.TabIndex = 20
        Me.lblCredFix.Text = "festes Kreditorenkonto:"
        '
        'numCredFix
        '
        Me.numCredFix.MaskInput = "nnnnnnnnn"
        Me.numCredFix.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.numCredFix.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numCredFix.Location = New System.Drawing.Point(215, 380)
        Me.numCredFix.Name = "numCredFix"
        Me.numCredFix.Size = New System.Drawing.Size(260, 21)
        Me.numCredFix.TabIndex = 21
        '
        'lblKasse
        '
        Me.lblKasse.Location = New System.Drawing.Point(12, 412)
        Me.lblKasse.Name = "lblKasse"
        Me.lblKasse.Size = New System.Drawing.Size(200, 18)
        Me.lblKasse.TabIndex = 22
        Me.lblKasse.Text = "Kassenkonto:"
        '
        'txKasse
        '
        Me.txKasse.Location = New System.Drawing.Point(215, 409)
        Me.txKasse.Name = "txKasse"
        Me.txKasse.Size = New System.Drawing.Size(260, 21)
        Me.txKasse.TabIndex = 23
        '
        'checkCashBasis
        '
        Me.checkCashBasis.Location = New System.Drawing.Point(215, 438)
        Me.checkCashBasis.Name = "checkCashBasis"
        Me.checkCashBasis.Size = New System.Drawing.Size(260, 21)
        Me.checkCashBasis.TabIndex = 24
        Me.checkCashBasis.Text = "Ist-Versteuerung (Zahlungseingänge melden)"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(289, 472)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(90, 28)
        Me.cmdOK.TabIndex = 25
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(385, 472)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(90, 28)
        Me.cmdCancel.TabIndex = 26
        Me.cmdCancel.Text = "Abbrechen"
        '
        'dlgDatevCFG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 512)
        Me.Controls.Add(Me.lblBerater)
        Me.Controls.Add(Me.txBerater)
        Me.Controls.Add(Me.lblMandant)
        Me.Controls.Add(Me.txMandant)
        Me.Controls.Add(Me.lblSKLen)
        Me.Controls.Add(Me.numSKLen)
        Me.Controls.Add(Me.lblHead)
        Me.Controls.Add(Me.txHead)
        Me.Controls.Add(Me.lblHeadIN)
        Me.Controls.Add(Me.txHeadIN)
        Me.Controls.Add(Me.lblDebTyp)
        Me.Controls.Add(Me.optDebTyp)
        Me.Controls.Add(Me.lblDebStart)
        Me.Controls.Add(Me.numDebStart)
        Me.Controls.Add(Me.lblDebFix)
        Me.Controls.Add(Me.numDebFix)
        Me.Controls.Add(Me.lblCredTyp)
        Me.Controls.Add(Me.optCredTyp)
        Me.Controls.Add(Me.lblCredStart)
        Me.Controls.Add(Me.numCredStart)
        Me.Controls.Add(Me.lblCredFix)
        Me.Controls.Add(Me.numCredFix)
        Me.Controls.Add(Me.lblKasse)
        Me.Controls.Add(Me.txKasse)
        Me.Controls.Add(Me.checkCashBasis)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgDatevCFG"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DATEV-Einstellungen"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txBerater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txMandant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSKLen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txHead, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txHeadIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optDebTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDebStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDebFix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCredTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCredStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCredFix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txKasse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents lblBerater As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txBerater As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblMandant As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txMandant As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblSKLen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents numSKLen As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblHead As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txHead As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblHeadIN As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txHeadIN As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblDebTyp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents optDebTyp As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents lblDebStart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents numDebStart As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblDebFix As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents numDebFix As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblCredTyp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents optCredTyp As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents lblCredStart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents numCredStart As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblCredFix As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents numCredFix As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKasse As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txKasse As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents checkCashBasis As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
End Class
