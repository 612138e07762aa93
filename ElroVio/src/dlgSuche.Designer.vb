<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSuche
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSuche))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.SText = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.SFeld = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.SNumeric = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblAnzahl = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.dlgSuche_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.LabelHead = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._dlgSuche_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgSuche_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgSuche_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgSuche_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.SText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.SFeld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.SNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgSuche_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.SText)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraPictureBox1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraButton1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.SFeld)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(649, 57)
        '
        'SText
        '
        Appearance1.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.SText.Appearance = Appearance1
        Me.SText.Location = New System.Drawing.Point(157, 20)
        Me.SText.MaxLength = 50
        Me.SText.Name = "SText"
        Me.SText.Size = New System.Drawing.Size(88, 21)
        Me.SText.TabIndex = 0
        Me.SText.Tag = "Text"
        Me.SText.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraButton2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(553, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(96, 57)
        Me.Panel1.TabIndex = 19
        '
        'UltraButton2
        '
        Me.UltraButton2.AutoSize = True
        Me.UltraButton2.Location = New System.Drawing.Point(3, 19)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Padding = New System.Drawing.Size(5, 0)
        Me.UltraButton2.Size = New System.Drawing.Size(82, 24)
        Me.UltraButton2.TabIndex = 0
        Me.UltraButton2.Text = " Schliessen"
        Me.UltraButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPictureBox1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.Appearance = Appearance2
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(50, 57)
        Me.UltraPictureBox1.TabIndex = 18
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton1
        '
        Me.UltraButton1.AutoSize = True
        Me.UltraButton1.Location = New System.Drawing.Point(474, 19)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Padding = New System.Drawing.Size(5, 0)
        Me.UltraButton1.Size = New System.Drawing.Size(63, 24)
        Me.UltraButton1.TabIndex = 2
        Me.UltraButton1.Text = "Suchen"
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(251, 25)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(24, 16)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.Text = "in"
        '
        'SFeld
        '
        Me.SFeld.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Me.SFeld.Location = New System.Drawing.Point(281, 22)
        Me.SFeld.Name = "SFeld"
        Me.SFeld.Nullable = False
        Me.SFeld.Size = New System.Drawing.Size(176, 21)
        Me.SFeld.TabIndex = 1
        Me.SFeld.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(65, 23)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(80, 16)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Suchen nach:"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.SNumeric)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(649, 57)
        '
        'SNumeric
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.SNumeric.Appearance = Appearance4
        Me.SNumeric.BackColor = System.Drawing.Color.White
        Me.SNumeric.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.SNumeric.FormatString = ""
        Me.SNumeric.Location = New System.Drawing.Point(157, 23)
        Me.SNumeric.Name = "SNumeric"
        Me.SNumeric.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.SNumeric.Size = New System.Drawing.Size(88, 19)
        Me.SNumeric.TabIndex = 0
        Me.SNumeric.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.SNumeric.Tag = "VK"
        Me.SNumeric.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblAnzahl
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblAnzahl.Appearance = Appearance5
        Me.lblAnzahl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAnzahl.Location = New System.Drawing.Point(0, 368)
        Me.lblAnzahl.Name = "lblAnzahl"
        Me.lblAnzahl.Padding = New System.Drawing.Size(6, 2)
        Me.lblAnzahl.Size = New System.Drawing.Size(649, 25)
        Me.lblAnzahl.TabIndex = 15
        Me.lblAnzahl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblAnzahl.WrapText = False
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 67)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(649, 301)
        Me.UltraGrid1.TabIndex = 2
        '
        'dlgSuche_Fill_Panel
        '
        Me.dlgSuche_Fill_Panel.Controls.Add(Me.UltraGrid1)
        Me.dlgSuche_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.dlgSuche_Fill_Panel.Controls.Add(Me.LabelHead)
        Me.dlgSuche_Fill_Panel.Controls.Add(Me.lblAnzahl)
        Me.dlgSuche_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgSuche_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgSuche_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgSuche_Fill_Panel.Name = "dlgSuche_Fill_Panel"
        Me.dlgSuche_Fill_Panel.Size = New System.Drawing.Size(649, 393)
        Me.dlgSuche_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl1.Appearance = Appearance6
        Me.UltraTabControl1.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 10)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.Panel1, Me.UltraPictureBox1, Me.UltraButton1, Me.UltraLabel2, Me.SFeld, Me.UltraLabel1})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(649, 57)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.Panel1)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraPictureBox1)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraButton1)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.SFeld)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(649, 57)
        '
        'LabelHead
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.FontData.SizeInPoints = 9.5!
        Me.LabelHead.Appearance = Appearance7
        Me.LabelHead.AutoSize = True
        Me.LabelHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHead.Location = New System.Drawing.Point(0, 0)
        Me.LabelHead.Name = "LabelHead"
        Me.LabelHead.Padding = New System.Drawing.Size(10, 5)
        Me.LabelHead.Size = New System.Drawing.Size(649, 10)
        Me.LabelHead.TabIndex = 16
        Me.LabelHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2007
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgSuche_UltraFormManager_Dock_Area_Left
        '
        Me._dlgSuche_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSuche_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSuche_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgSuche_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSuche_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgSuche_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgSuche_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgSuche_UltraFormManager_Dock_Area_Left.Name = "_dlgSuche_UltraFormManager_Dock_Area_Left"
        Me._dlgSuche_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 393)
        '
        '_dlgSuche_UltraFormManager_Dock_Area_Right
        '
        Me._dlgSuche_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSuche_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSuche_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgSuche_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSuche_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgSuche_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgSuche_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(657, 28)
        Me._dlgSuche_UltraFormManager_Dock_Area_Right.Name = "_dlgSuche_UltraFormManager_Dock_Area_Right"
        Me._dlgSuche_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 393)
        '
        '_dlgSuche_UltraFormManager_Dock_Area_Top
        '
        Me._dlgSuche_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSuche_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSuche_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgSuche_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSuche_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgSuche_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgSuche_UltraFormManager_Dock_Area_Top.Name = "_dlgSuche_UltraFormManager_Dock_Area_Top"
        Me._dlgSuche_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(665, 28)
        '
        '_dlgSuche_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgSuche_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSuche_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSuche_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgSuche_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSuche_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgSuche_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgSuche_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 421)
        Me._dlgSuche_UltraFormManager_Dock_Area_Bottom.Name = "_dlgSuche_UltraFormManager_Dock_Area_Bottom"
        Me._dlgSuche_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(665, 8)
        '
        'dlgSuche
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(665, 429)
        Me.Controls.Add(Me.dlgSuche_Fill_Panel)
        Me.Controls.Add(Me._dlgSuche_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgSuche_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgSuche_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgSuche_UltraFormManager_Dock_Area_Bottom)
        Me.MinimumSize = New System.Drawing.Size(250, 100)
        Me.Name = "dlgSuche"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.SText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.SFeld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.SNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgSuche_Fill_Panel.ResumeLayout(False)
        Me.dlgSuche_Fill_Panel.PerformLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.PerformLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SFeld As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents dlgSuche_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents SNumeric As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _dlgSuche_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgSuche_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgSuche_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgSuche_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents LabelHead As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblAnzahl As Infragistics.Win.Misc.UltraLabel
End Class
