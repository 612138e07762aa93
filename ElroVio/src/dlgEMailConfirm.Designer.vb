<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgEMailConfirm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.dlgEMailConfirm_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelSubject = New Infragistics.Win.Misc.UltraLabel
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.LabelRecepient = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSend = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.comboMailKonto = New Infragistics.Win.UltraWinGrid.UltraCombo
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgEMailConfirm_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgEMailConfirm_Fill_Panel.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboMailKonto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.ThinBorder
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2003
        '
        '_dlgEMailArchiving_UltraFormManager_Dock_Area_Top
        '
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.Name = "_dlgEMailArchiving_UltraFormManager_Dock_Area_Top"
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(452, 28)
        '
        '_dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 238)
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.Name = "_dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom"
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(452, 8)
        '
        '_dlgEMailArchiving_UltraFormManager_Dock_Area_Left
        '
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.Name = "_dlgEMailArchiving_UltraFormManager_Dock_Area_Left"
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 210)
        '
        '_dlgEMailArchiving_UltraFormManager_Dock_Area_Right
        '
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(444, 28)
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.Name = "_dlgEMailArchiving_UltraFormManager_Dock_Area_Right"
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 210)
        '
        'dlgEMailConfirm_Fill_Panel
        '
        '
        'dlgEMailConfirm_Fill_Panel.ClientArea
        '
        Me.dlgEMailConfirm_Fill_Panel.ClientArea.Controls.Add(Me.TableLayoutPanel1)
        Me.dlgEMailConfirm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgEMailConfirm_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgEMailConfirm_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgEMailConfirm_Fill_Panel.Name = "dlgEMailConfirm_Fill_Panel"
        Me.dlgEMailConfirm_Fill_Panel.Size = New System.Drawing.Size(436, 210)
        Me.dlgEMailConfirm_Fill_Panel.TabIndex = 8
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraTextEditor1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelSubject, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdExit, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelRecepient, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdSend, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.comboMailKonto, 1, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(20, 20, 20, 8)
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(436, 210)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'UltraTextEditor1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.UltraTextEditor1, 4)
        Me.UltraTextEditor1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTextEditor1.Location = New System.Drawing.Point(85, 77)
        Me.UltraTextEditor1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.UltraTextEditor1.MaxLength = 100
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(328, 21)
        Me.UltraTextEditor1.TabIndex = 3
        '
        'LabelSubject
        '
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.LabelSubject.Appearance = Appearance2
        Me.LabelSubject.AutoSize = True
        Me.LabelSubject.Location = New System.Drawing.Point(85, 55)
        Me.LabelSubject.Name = "LabelSubject"
        Me.LabelSubject.Size = New System.Drawing.Size(40, 14)
        Me.LabelSubject.TabIndex = 26
        Me.LabelSubject.Text = "Betrifft:"
        '
        'cmdExit
        '
        Me.cmdExit.AutoSize = True
        Me.cmdExit.Location = New System.Drawing.Point(333, 175)
        Me.cmdExit.MinimumSize = New System.Drawing.Size(80, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(80, 24)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Abbrechen"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(39, 55)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(40, 14)
        Me.UltraLabel2.TabIndex = 24
        Me.UltraLabel2.Text = "Betrifft:"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(58, 23)
        Me.UltraLabel1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(21, 14)
        Me.UltraLabel1.TabIndex = 23
        Me.UltraLabel1.Text = "An:"
        '
        'LabelRecepient
        '
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.LabelRecepient.Appearance = Appearance9
        Me.LabelRecepient.AutoSize = True
        Me.LabelRecepient.Location = New System.Drawing.Point(85, 23)
        Me.LabelRecepient.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.LabelRecepient.Name = "LabelRecepient"
        Me.LabelRecepient.Size = New System.Drawing.Size(21, 14)
        Me.LabelRecepient.TabIndex = 19
        Me.LabelRecepient.Text = "An:"
        Me.LabelRecepient.WrapText = False
        '
        'cmdSend
        '
        Me.cmdSend.AutoSize = True
        Me.cmdSend.Location = New System.Drawing.Point(247, 175)
        Me.cmdSend.MinimumSize = New System.Drawing.Size(80, 0)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(80, 24)
        Me.cmdSend.TabIndex = 0
        Me.cmdSend.Text = "Senden"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel3.Appearance = Appearance10
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(23, 134)
        Me.UltraLabel3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(56, 14)
        Me.UltraLabel3.TabIndex = 29
        Me.UltraLabel3.Text = "Absender:"
        '
        'comboMailKonto
        '
        Me.comboMailKonto.AllowNull = Infragistics.Win.DefaultableBoolean.[False]
        Me.TableLayoutPanel1.SetColumnSpan(Me.comboMailKonto, 3)
        Me.comboMailKonto.Dock = System.Windows.Forms.DockStyle.Top
        Me.comboMailKonto.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.comboMailKonto.DropDownWidth = 325
        Me.comboMailKonto.Location = New System.Drawing.Point(85, 130)
        Me.comboMailKonto.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.comboMailKonto.Name = "comboMailKonto"
        Me.comboMailKonto.Size = New System.Drawing.Size(242, 22)
        Me.comboMailKonto.TabIndex = 2
        '
        'dlgEMailConfirm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(452, 246)
        Me.Controls.Add(Me.dlgEMailConfirm_Fill_Panel)
        Me.Controls.Add(Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgEMailConfirm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lesebestätigung"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgEMailConfirm_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgEMailConfirm_Fill_Panel.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboMailKonto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgEMailConfirm_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgEMailArchiving_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgEMailArchiving_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgEMailArchiving_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelRecepient As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdSend As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelSubject As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents comboMailKonto As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
