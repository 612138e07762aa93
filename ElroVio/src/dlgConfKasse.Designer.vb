<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfKasse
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfKasse))
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgConfKasse_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.TextControl2 = New TXTextControl.TextControl()
        Me.TextControl1 = New TXTextControl.TextControl()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Bestandscheck = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel54 = New Infragistics.Win.Misc.UltraLabel()
        Me.CheckMultiLine = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.checkMWST = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgConfKasse_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgConfKasse_Fill_Panel.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.Bestandscheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckMultiLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkMWST, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixed
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2007
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgConfKasse_Fill_Panel
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.dlgConfKasse_Fill_Panel.Appearance = Appearance1
        '
        'dlgConfKasse_Fill_Panel.ClientArea
        '
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.checkMWST)
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanel1)
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.TextControl2)
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.TextControl1)
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.Bestandscheck)
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel54)
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.CheckMultiLine)
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.cmdClose)
        Me.dlgConfKasse_Fill_Panel.ClientArea.Controls.Add(Me.cmdOK)
        Me.dlgConfKasse_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgConfKasse_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgConfKasse_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgConfKasse_Fill_Panel.Name = "dlgConfKasse_Fill_Panel"
        Me.dlgConfKasse_Fill_Panel.Size = New System.Drawing.Size(613, 482)
        Me.dlgConfKasse_Fill_Panel.TabIndex = 0
        Me.dlgConfKasse_Fill_Panel.UseAppStyling = False
        Me.dlgConfKasse_Fill_Panel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraPictureBox1)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(613, 47)
        Me.UltraPanel1.TabIndex = 172
        '
        'UltraPictureBox1
        '
        Appearance130.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.Appearance = Appearance130
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(513, 0)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Padding = New System.Drawing.Size(0, 5)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(100, 47)
        Me.UltraPictureBox1.TabIndex = 0
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TextControl2
        '
        Me.TextControl2.BackColor = System.Drawing.Color.White
        Me.TextControl2.EditMode = TXTextControl.EditMode.[ReadOnly]
        Me.TextControl2.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.0!)
        Me.TextControl2.Location = New System.Drawing.Point(73, 339)
        Me.TextControl2.Name = "TextControl2"
        Me.TextControl2.PageMargins.Bottom = 79
        Me.TextControl2.PageMargins.Left = 79
        Me.TextControl2.PageMargins.Right = 79
        Me.TextControl2.PageMargins.Top = 79
        Me.TextControl2.Size = New System.Drawing.Size(475, 66)
        Me.TextControl2.TabIndex = 171
        Me.TextControl2.Text = "Text"
        Me.TextControl2.TextBackColor = System.Drawing.Color.White
        Me.TextControl2.ViewMode = TXTextControl.ViewMode.NoSelection
        '
        'TextControl1
        '
        Me.TextControl1.BackColor = System.Drawing.Color.White
        Me.TextControl1.EditMode = TXTextControl.EditMode.[ReadOnly]
        Me.TextControl1.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.0!)
        Me.TextControl1.Location = New System.Drawing.Point(73, 159)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79
        Me.TextControl1.PageMargins.Left = 79
        Me.TextControl1.PageMargins.Right = 79
        Me.TextControl1.PageMargins.Top = 79
        Me.TextControl1.Size = New System.Drawing.Size(475, 81)
        Me.TextControl1.TabIndex = 170
        Me.TextControl1.Text = "Text"
        Me.TextControl1.TextBackColor = System.Drawing.Color.White
        Me.TextControl1.ViewMode = TXTextControl.ViewMode.NoSelection
        '
        'UltraLabel2
        '
        Appearance131.FontData.BoldAsString = "True"
        Me.UltraLabel2.Appearance = Appearance131
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(52, 250)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(77, 14)
        Me.UltraLabel2.TabIndex = 168
        Me.UltraLabel2.Text = "Dateneingabe"
        '
        'UltraLabel1
        '
        Appearance124.FontData.BoldAsString = "True"
        Me.UltraLabel1.Appearance = Appearance124
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(52, 70)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(124, 14)
        Me.UltraLabel1.TabIndex = 167
        Me.UltraLabel1.Text = "Bestandsüberwachung"
        '
        'Bestandscheck
        '
        Appearance2.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Bestandscheck.Appearance = Appearance2
        Me.Bestandscheck.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Bestandscheck.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = 0
        ValueListItem1.DisplayText = "Keine Bestandsprüfung durchführen"
        ValueListItem2.DataValue = 1
        ValueListItem2.DisplayText = "Bestandsprüfung - Buchung mit Rückfrage"
        ValueListItem3.DataValue = 2
        ValueListItem3.DisplayText = "Integrität erzwingen"
        Me.Bestandscheck.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.Bestandscheck.Location = New System.Drawing.Point(73, 128)
        Me.Bestandscheck.Name = "Bestandscheck"
        Me.Bestandscheck.Nullable = False
        Me.Bestandscheck.Size = New System.Drawing.Size(288, 19)
        Me.Bestandscheck.TabIndex = 164
        Me.Bestandscheck.Text = "Integrität erzwingen"
        Me.Bestandscheck.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel54
        '
        Me.UltraLabel54.AutoSize = True
        Me.UltraLabel54.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel54.Location = New System.Drawing.Point(73, 99)
        Me.UltraLabel54.Name = "UltraLabel54"
        Me.UltraLabel54.Size = New System.Drawing.Size(315, 14)
        Me.UltraLabel54.TabIndex = 165
        Me.UltraLabel54.Text = "Legen Sie fest, ob Sie eine Bestandsüberwachung wünschen:"
        '
        'CheckMultiLine
        '
        Appearance128.BackColor = System.Drawing.Color.Transparent
        Appearance128.BackColor2 = System.Drawing.Color.Transparent
        Appearance128.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.CheckMultiLine.Appearance = Appearance128
        Me.CheckMultiLine.AutoSize = True
        Me.CheckMultiLine.BackColor = System.Drawing.Color.Transparent
        Me.CheckMultiLine.BackColorInternal = System.Drawing.Color.Transparent
        Me.CheckMultiLine.Location = New System.Drawing.Point(73, 310)
        Me.CheckMultiLine.Name = "CheckMultiLine"
        Me.CheckMultiLine.Size = New System.Drawing.Size(155, 17)
        Me.CheckMultiLine.TabIndex = 2
        Me.CheckMultiLine.Text = "Mehrzeiliger Buchungstext"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(402, 443)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(89, 25)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "Abbrechen"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(497, 443)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(89, 25)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Übernehmen"
        '
        '_dlgConfKasse_UltraFormManager_Dock_Area_Left
        '
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.Name = "_dlgConfKasse_UltraFormManager_Dock_Area_Left"
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 482)
        '
        '_dlgConfKasse_UltraFormManager_Dock_Area_Right
        '
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(621, 28)
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.Name = "_dlgConfKasse_UltraFormManager_Dock_Area_Right"
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 482)
        '
        '_dlgConfKasse_UltraFormManager_Dock_Area_Top
        '
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.Name = "_dlgConfKasse_UltraFormManager_Dock_Area_Top"
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(629, 28)
        '
        '_dlgConfKasse_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 510)
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.Name = "_dlgConfKasse_UltraFormManager_Dock_Area_Bottom"
        Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(629, 8)
        '
        'checkMWST
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.BackColor2 = System.Drawing.Color.Transparent
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.checkMWST.Appearance = Appearance10
        Me.checkMWST.AutoSize = True
        Me.checkMWST.BackColor = System.Drawing.Color.Transparent
        Me.checkMWST.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkMWST.Location = New System.Drawing.Point(73, 279)
        Me.checkMWST.Name = "checkMWST"
        Me.checkMWST.Size = New System.Drawing.Size(82, 17)
        Me.checkMWST.TabIndex = 173
        Me.checkMWST.Text = "Steueranteil"
        '
        'dlgConfKasse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 518)
        Me.Controls.Add(Me.dlgConfKasse_Fill_Panel)
        Me.Controls.Add(Me._dlgConfKasse_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgConfKasse_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgConfKasse_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgConfKasse_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgConfKasse"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Einstellungen Kasse"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgConfKasse_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgConfKasse_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgConfKasse_Fill_Panel.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.Bestandscheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckMultiLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkMWST, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgConfKasse_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgConfKasse_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgConfKasse_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgConfKasse_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgConfKasse_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CheckMultiLine As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Bestandscheck As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel54 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents TextControl2 As TXTextControl.TextControl
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents checkMWST As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
