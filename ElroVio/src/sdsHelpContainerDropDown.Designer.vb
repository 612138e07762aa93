<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsHelpContainerDropDown
    Inherits System.Windows.Forms.UserControl

#Region " Vom Komponenten-Designer generierter Code "

    'UserControl-Objekt überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Komponenten-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Komponenten-Designer erforderlich.
    'Sie kann mit dem Komponenten-Designer modifiziert werden. Die Verwendung des
    'Code-Editors ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sdsHelpContainerDropDown))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Labelhead")
        Dim PopupGalleryTool2 As Infragistics.Win.UltraWinToolbars.PopupGalleryTool = New Infragistics.Win.UltraWinToolbars.PopupGalleryTool("Inhalt")
        Dim PopupGalleryTool3 As Infragistics.Win.UltraWinToolbars.PopupGalleryTool = New Infragistics.Win.UltraWinToolbars.PopupGalleryTool("Inhalt")
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Labelhead")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LabelHelpCaption = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdPrev = New Infragistics.Win.Misc.UltraButton()
        Me.cmdNext = New Infragistics.Win.Misc.UltraButton()
        Me.LabelHelpText = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelSubTitle = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraDropDownButton1 = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraPanelHelp = New Infragistics.Win.Misc.UltraPanel()
        Me.ClientArea_Fill_Panel = New System.Windows.Forms.Panel()
        Me._ClientArea_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._ClientArea_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.UltraPanelHelp.ClientArea.SuspendLayout()
        Me.UltraPanelHelp.SuspendLayout()
        Me.ClientArea_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance2
        Me.UltraGroupBox1.ContentPadding.Bottom = 1
        Me.UltraGroupBox1.ContentPadding.Left = 1
        Me.UltraGroupBox1.ContentPadding.Right = 5
        Me.UltraGroupBox1.ContentPadding.Top = 9
        Me.UltraGroupBox1.Controls.Add(Me.LabelHelpCaption)
        Me.UltraGroupBox1.Controls.Add(Me.cmdPrev)
        Me.UltraGroupBox1.Controls.Add(Me.cmdNext)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(353, 35)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'LabelHelpCaption
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.LabelHelpCaption.Appearance = Appearance3
        Me.LabelHelpCaption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelHelpCaption.Location = New System.Drawing.Point(2, 9)
        Me.LabelHelpCaption.Name = "LabelHelpCaption"
        Me.LabelHelpCaption.Padding = New System.Drawing.Size(7, 0)
        Me.LabelHelpCaption.Size = New System.Drawing.Size(299, 24)
        Me.LabelHelpCaption.TabIndex = 3
        Me.LabelHelpCaption.Text = "Helptitle"
        Me.LabelHelpCaption.UseAppStyling = False
        Me.LabelHelpCaption.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdPrev
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdPrev.Appearance = Appearance4
        Me.cmdPrev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdPrev.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdPrev.Location = New System.Drawing.Point(301, 9)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.ShowOutline = False
        Me.cmdPrev.Size = New System.Drawing.Size(23, 24)
        Me.cmdPrev.TabIndex = 1
        Me.cmdPrev.UseAppStyling = False
        Me.cmdPrev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdNext
        '
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdNext.Appearance = Appearance5
        Me.cmdNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdNext.Location = New System.Drawing.Point(324, 9)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.ShowOutline = False
        Me.cmdNext.Size = New System.Drawing.Size(23, 24)
        Me.cmdNext.TabIndex = 0
        Me.cmdNext.UseAppStyling = False
        Me.cmdNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelHelpText
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.LabelHelpText.Appearance = Appearance7
        Me.LabelHelpText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelHelpText.Location = New System.Drawing.Point(0, 61)
        Me.LabelHelpText.Name = "LabelHelpText"
        Me.LabelHelpText.Padding = New System.Drawing.Size(15, 10)
        Me.LabelHelpText.Size = New System.Drawing.Size(353, 156)
        Me.LabelHelpText.TabIndex = 2
        Me.LabelHelpText.Text = "Helptext"
        Me.LabelHelpText.UseAppStyling = False
        Me.LabelHelpText.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelSubTitle
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.ForeColor = System.Drawing.Color.DimGray
        Appearance8.TextVAlignAsString = "Middle"
        Me.LabelSubTitle.Appearance = Appearance8
        Me.LabelSubTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelSubTitle.Location = New System.Drawing.Point(0, 35)
        Me.LabelSubTitle.Name = "LabelSubTitle"
        Me.LabelSubTitle.Padding = New System.Drawing.Size(15, 0)
        Me.LabelSubTitle.Size = New System.Drawing.Size(353, 26)
        Me.LabelSubTitle.TabIndex = 1
        Me.LabelSubTitle.Text = "Subtitle"
        Me.LabelSubTitle.UseAppStyling = False
        Me.LabelSubTitle.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraDropDownButton1
        '
        Me.UltraDropDownButton1.AcceptsFocus = False
        Appearance16.ForegroundAlpha = Infragistics.Win.Alpha.Transparent
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.UltraDropDownButton1.Appearance = Appearance16
        Me.UltraDropDownButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraDropDownButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraDropDownButton1.ImageSize = New System.Drawing.Size(14, 14)
        Me.UltraDropDownButton1.Location = New System.Drawing.Point(0, 0)
        Me.UltraDropDownButton1.Name = "UltraDropDownButton1"
        Me.UltraDropDownButton1.PopupItemKey = "UltraGroupBox1"
        Me.UltraDropDownButton1.PopupItemProvider = Me.UltraPopupControlContainer1
        Me.UltraDropDownButton1.Size = New System.Drawing.Size(31, 23)
        Me.UltraDropDownButton1.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.UltraDropDownButton1.TabIndex = 1
        Me.UltraDropDownButton1.TabStop = False
        Me.UltraDropDownButton1.UseAppStyling = False
        Me.UltraDropDownButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.PopupControl = Me.UltraPanelHelp
        Me.UltraPopupControlContainer1.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        '
        'UltraPanelHelp
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelHelp.Appearance = Appearance6
        Me.UltraPanelHelp.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanelHelp.ClientArea
        '
        Me.UltraPanelHelp.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel)
        Me.UltraPanelHelp.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Left)
        Me.UltraPanelHelp.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Right)
        Me.UltraPanelHelp.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Top)
        Me.UltraPanelHelp.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Bottom)
        Me.UltraPanelHelp.Location = New System.Drawing.Point(135, 30)
        Me.UltraPanelHelp.Name = "UltraPanelHelp"
        Me.UltraPanelHelp.Size = New System.Drawing.Size(355, 240)
        Me.UltraPanelHelp.TabIndex = 7
        Me.UltraPanelHelp.UseAppStyling = False
        Me.UltraPanelHelp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraPanelHelp.Visible = False
        '
        'ClientArea_Fill_Panel
        '
        Me.ClientArea_Fill_Panel.Controls.Add(Me.LabelHelpText)
        Me.ClientArea_Fill_Panel.Controls.Add(Me.LabelSubTitle)
        Me.ClientArea_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.ClientArea_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel.Location = New System.Drawing.Point(0, 21)
        Me.ClientArea_Fill_Panel.Name = "ClientArea_Fill_Panel"
        Me.ClientArea_Fill_Panel.Size = New System.Drawing.Size(353, 217)
        Me.ClientArea_Fill_Panel.TabIndex = 0
        '
        '_ClientArea_Toolbars_Dock_Area_Left
        '
        Me._ClientArea_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.White
        Me._ClientArea_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ClientArea_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 21)
        Me._ClientArea_Toolbars_Dock_Area_Left.Name = "_ClientArea_Toolbars_Dock_Area_Left"
        Me._ClientArea_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 217)
        Me._ClientArea_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.UltraPanelHelp.ClientArea
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool2, PopupGalleryTool2})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupGalleryTool3.SharedPropsInternal.Caption = "Inhalt"
        Appearance9.TextHAlignAsString = "Center"
        LabelTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        LabelTool3.SharedPropsInternal.Caption = "Hilfethemen"
        LabelTool3.SharedPropsInternal.Spring = True
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupGalleryTool3, LabelTool3})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_ClientArea_Toolbars_Dock_Area_Right
        '
        Me._ClientArea_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.White
        Me._ClientArea_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ClientArea_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(353, 21)
        Me._ClientArea_Toolbars_Dock_Area_Right.Name = "_ClientArea_Toolbars_Dock_Area_Right"
        Me._ClientArea_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 217)
        Me._ClientArea_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Top
        '
        Me._ClientArea_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.White
        Me._ClientArea_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ClientArea_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ClientArea_Toolbars_Dock_Area_Top.Name = "_ClientArea_Toolbars_Dock_Area_Top"
        Me._ClientArea_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(353, 21)
        Me._ClientArea_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Bottom
        '
        Me._ClientArea_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.White
        Me._ClientArea_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 238)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Name = "_ClientArea_Toolbars_Dock_Area_Bottom"
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(353, 0)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraPanel1
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraDropDownButton1)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(31, 23)
        Me.UltraPanel1.TabIndex = 2
        Me.UltraPanel1.TabStop = False
        Me.UltraPanel1.UseAppStyling = False
        Me.UltraPanel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'sdsHelpContainerDropDown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.UltraPanelHelp)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Name = "sdsHelpContainerDropDown"
        Me.Size = New System.Drawing.Size(31, 23)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraPanelHelp.ClientArea.ResumeLayout(False)
        Me.UltraPanelHelp.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraDropDownButton1 As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents LabelHelpText As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelSubTitle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanelHelp As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ClientArea_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents cmdNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPrev As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelHelpCaption As Infragistics.Win.Misc.UltraLabel

#End Region

End Class
