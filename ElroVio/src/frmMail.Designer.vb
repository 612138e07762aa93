<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMail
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
        Me.PanelCommands = New System.Windows.Forms.Panel
        Me.cmdSend = New Infragistics.Win.Misc.UltraButton
        Me.cmdSave = New Infragistics.Win.Misc.UltraButton
        Me.cmdAttach = New Infragistics.Win.Misc.UltraButton
        Me.cmdAdressBook = New Infragistics.Win.Misc.UltraButton
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.comboVorlage = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.PanelHead = New System.Windows.Forms.Panel
        Me.lblKonto = New Infragistics.Win.Misc.UltraLabel
        Me.comboKonto = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lblTo = New Infragistics.Win.Misc.UltraLabel
        Me.ListTo = New ElroVio.sdsMailToTemplate
        Me.lblCC = New Infragistics.Win.Misc.UltraLabel
        Me.ListCC = New ElroVio.sdsMailToTemplate
        Me.lblNewAdress = New Infragistics.Win.Misc.UltraLabel
        Me.txNewAdress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.optNewAdressCC = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblBetreff = New Infragistics.Win.Misc.UltraLabel
        Me.Betreff = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblAnlagen = New Infragistics.Win.Misc.UltraLabel
        Me.ListAnlagen = New System.Windows.Forms.ListBox
        Me.Body = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCommands.SuspendLayout()
        Me.PanelHead.SuspendLayout()
        CType(Me.comboKonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboVorlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txNewAdress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNewAdressCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Betreff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Body, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelCommands
        '
        Me.PanelCommands.Controls.Add(Me.cmdClose)
        Me.PanelCommands.Controls.Add(Me.comboVorlage)
        Me.PanelCommands.Controls.Add(Me.cmdAdressBook)
        Me.PanelCommands.Controls.Add(Me.cmdAttach)
        Me.PanelCommands.Controls.Add(Me.cmdSave)
        Me.PanelCommands.Controls.Add(Me.cmdSend)
        Me.PanelCommands.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCommands.Location = New System.Drawing.Point(0, 0)
        Me.PanelCommands.Name = "PanelCommands"
        Me.PanelCommands.Padding = New System.Windows.Forms.Padding(4)
        Me.PanelCommands.Size = New System.Drawing.Size(700, 38)
        Me.PanelCommands.TabIndex = 0
        '
        'cmdSend
        '
        Me.cmdSend.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdSend.Location = New System.Drawing.Point(4, 4)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(90, 30)
        Me.cmdSend.TabIndex = 0
        Me.cmdSend.Text = "Senden"
        Me.cmdSend.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdSave
        '
        Me.cmdSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdSave.Location = New System.Drawing.Point(94, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(90, 30)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "Speichern"
        Me.cmdSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdAttach
        '
        Me.cmdAttach.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdAttach.Location = New System.Drawing.Point(184, 4)
        Me.cmdAttach.Name = "cmdAttach"
        Me.cmdAttach.Size = New System.Drawing.Size(90, 30)
        Me.cmdAttach.TabIndex = 2
        Me.cmdAttach.Text = "Anlage ..."
        Me.cmdAttach.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdAdressBook
        '
        Me.cmdAdressBook.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdAdressBook.Location = New System.Drawing.Point(274, 4)
        Me.cmdAdressBook.Name = "cmdAdressBook"
        Me.cmdAdressBook.Size = New System.Drawing.Size(90, 30)
        Me.cmdAdressBook.TabIndex = 3
        Me.cmdAdressBook.Text = "Adressen ..."
        Me.cmdAdressBook.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(606, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(90, 30)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Text = "Schliessen"
        Me.cmdClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'comboVorlage
        '
        Me.comboVorlage.DisplayMember = "SVal"
        Me.comboVorlage.Dock = System.Windows.Forms.DockStyle.Right
        Me.comboVorlage.Name = "comboVorlage"
        Me.comboVorlage.NullText = "Textvorlage ..."
        Me.comboVorlage.Size = New System.Drawing.Size(180, 30)
        Me.comboVorlage.TabIndex = 5
        Me.comboVorlage.ValueMember = "id"
        '
        'PanelHead
        '
        Me.PanelHead.Controls.Add(Me.lblKonto)
        Me.PanelHead.Controls.Add(Me.comboKonto)
        Me.PanelHead.Controls.Add(Me.lblTo)
        Me.PanelHead.Controls.Add(Me.ListTo)
        Me.PanelHead.Controls.Add(Me.lblCC)
        Me.PanelHead.Controls.Add(Me.ListCC)
        Me.PanelHead.Controls.Add(Me.lblNewAdress)
        Me.PanelHead.Controls.Add(Me.txNewAdress)
        Me.PanelHead.Controls.Add(Me.optNewAdressCC)
        Me.PanelHead.Controls.Add(Me.lblBetreff)
        Me.PanelHead.Controls.Add(Me.Betreff)
        Me.PanelHead.Controls.Add(Me.lblAnlagen)
        Me.PanelHead.Controls.Add(Me.ListAnlagen)
        Me.PanelHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHead.Location = New System.Drawing.Point(0, 38)
        Me.PanelHead.Name = "PanelHead"
        Me.PanelHead.Size = New System.Drawing.Size(700, 262)
        Me.PanelHead.TabIndex = 1
        '
        'lblKonto
        '
        Me.lblKonto.Location = New System.Drawing.Point(8, 10)
        Me.lblKonto.Name = "lblKonto"
        Me.lblKonto.Size = New System.Drawing.Size(90, 18)
        Me.lblKonto.TabIndex = 0
        Me.lblKonto.Text = "Absender:"
        '
        'comboKonto
        '
        Me.comboKonto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboKonto.Location = New System.Drawing.Point(100, 7)
        Me.comboKonto.Name = "comboKonto"
        Me.comboKonto.Size = New System.Drawing.Size(590, 22)
        Me.comboKonto.TabIndex = 1
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(8, 40)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(90, 18)
        Me.lblTo.TabIndex = 2
        Me.lblTo.Text = "An:"
        '
        'ListTo
        '
        Me.ListTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListTo.BackColor = System.Drawing.Color.White
        Me.ListTo.Location = New System.Drawing.Point(100, 36)
        Me.ListTo.locked = False
        Me.ListTo.Name = "ListTo"
        Me.ListTo.Size = New System.Drawing.Size(590, 44)
        Me.ListTo.TabIndex = 3
        '
        'lblCC
        '
        Me.lblCC.Location = New System.Drawing.Point(8, 90)
        Me.lblCC.Name = "lblCC"
        Me.lblCC.Size = New System.Drawing.Size(90, 18)
        Me.lblCC.TabIndex = 4
        Me.lblCC.Text = "Kopie an:"
        '
        'ListCC
        '
        Me.ListCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListCC.BackColor = System.Drawing.Color.White
        Me.ListCC.Location = New System.Drawing.Point(100, 86)
        Me.ListCC.locked = False
        Me.ListCC.Name = "ListCC"
        Me.ListCC.Size = New System.Drawing.Size(590, 44)
        Me.ListCC.TabIndex = 5
        '
        'lblNewAdress
        '
        Me.lblNewAdress.Location = New System.Drawing.Point(8, 141)
        Me.lblNewAdress.Name = "lblNewAdress"
        Me.lblNewAdress.Size = New System.Drawing.Size(90, 18)
        Me.lblNewAdress.TabIndex = 6
        Me.lblNewAdress.Text = "Adresse:"
        '
        'txNewAdress
        '
        Me.txNewAdress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txNewAdress.Location = New System.Drawing.Point(100, 138)
        Me.txNewAdress.Name = "txNewAdress"
        Me.txNewAdress.NullText = "E-Mail-Adresse eingeben und mit ENTER übernehmen"
        Me.txNewAdress.Size = New System.Drawing.Size(480, 21)
        Me.txNewAdress.TabIndex = 7
        '
        'optNewAdressCC
        '
        Me.optNewAdressCC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.optNewAdressCC.Location = New System.Drawing.Point(590, 138)
        Me.optNewAdressCC.Name = "optNewAdressCC"
        Me.optNewAdressCC.Size = New System.Drawing.Size(100, 21)
        Me.optNewAdressCC.TabIndex = 8
        Me.optNewAdressCC.Text = "als Kopie"
        '
        'lblBetreff
        '
        Me.lblBetreff.Location = New System.Drawing.Point(8, 172)
        Me.lblBetreff.Name = "lblBetreff"
        Me.lblBetreff.Size = New System.Drawing.Size(90, 18)
        Me.lblBetreff.TabIndex = 9
        Me.lblBetreff.Text = "Betreff:"
        '
        'Betreff
        '
        Me.Betreff.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Betreff.Location = New System.Drawing.Point(100, 169)
        Me.Betreff.MaxLength = 255
        Me.Betreff.Name = "Betreff"
        Me.Betreff.Size = New System.Drawing.Size(590, 21)
        Me.Betreff.TabIndex = 10
        '
        'lblAnlagen
        '
        Me.lblAnlagen.Location = New System.Drawing.Point(8, 202)
        Me.lblAnlagen.Name = "lblAnlagen"
        Me.lblAnlagen.Size = New System.Drawing.Size(90, 18)
        Me.lblAnlagen.TabIndex = 11
        Me.lblAnlagen.Text = "Anlagen:"
        '
        'ListAnlagen
        '
        Me.ListAnlagen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListAnlagen.IntegralHeight = False
        Me.ListAnlagen.Location = New System.Drawing.Point(100, 199)
        Me.ListAnlagen.Name = "ListAnlagen"
        Me.ListAnlagen.Size = New System.Drawing.Size(590, 56)
        Me.ListAnlagen.TabIndex = 12
        '
        'Body
        '
        Me.Body.AcceptsReturn = True
        Me.Body.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Body.Location = New System.Drawing.Point(0, 300)
        Me.Body.Multiline = True
        Me.Body.Name = "Body"
        Me.Body.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Body.Size = New System.Drawing.Size(700, 300)
        Me.Body.TabIndex = 2
        '
        'frmMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 600)
        Me.Controls.Add(Me.Body)
        Me.Controls.Add(Me.PanelHead)
        Me.Controls.Add(Me.PanelCommands)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(560, 480)
        Me.Name = "frmMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "E-Mail"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCommands.ResumeLayout(False)
        Me.PanelHead.ResumeLayout(False)
        CType(Me.comboKonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboVorlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txNewAdress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNewAdressCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Betreff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Body, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents PanelCommands As System.Windows.Forms.Panel
    Friend WithEvents cmdSend As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdAttach As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdAdressBook As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents comboVorlage As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents PanelHead As System.Windows.Forms.Panel
    Friend WithEvents lblKonto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents comboKonto As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents lblTo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListTo As ElroVio.sdsMailToTemplate
    Friend WithEvents lblCC As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListCC As ElroVio.sdsMailToTemplate
    Friend WithEvents lblNewAdress As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txNewAdress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents optNewAdressCC As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblBetreff As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Betreff As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblAnlagen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListAnlagen As System.Windows.Forms.ListBox
    Friend WithEvents Body As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
