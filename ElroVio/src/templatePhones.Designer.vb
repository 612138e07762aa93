<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class templatePhones
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        PopupMenuTool1 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popAdd")
        ButtonTool1 = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        ButtonTool2 = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        ButtonTool3 = New Infragistics.Win.UltraWinToolbars.ButtonTool("phone")
        ButtonTool4 = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobil")
        ButtonTool5 = New Infragistics.Win.UltraWinToolbars.ButtonTool("fax")
        ButtonTool6 = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        ButtonTool7 = New Infragistics.Win.UltraWinToolbars.ButtonTool("home")
        PopupMenuTool2 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popAddPhone")
        ButtonTool8 = New Infragistics.Win.UltraWinToolbars.ButtonTool("phone")
        ButtonTool9 = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobil")
        ButtonTool10 = New Infragistics.Win.UltraWinToolbars.ButtonTool("fax")
        ButtonTool11 = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        ButtonTool12 = New Infragistics.Win.UltraWinToolbars.ButtonTool("home")
        PopupControlContainerTool1 = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popPhoneProxy")
        ButtonTool13 = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Appearance23 = New Infragistics.Win.Appearance
        ButtonTool14 = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Appearance22 = New Infragistics.Win.Appearance
        PopupMenuTool3 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popMainMenu")
        ButtonTool15 = New Infragistics.Win.UltraWinToolbars.ButtonTool("phone")
        ButtonTool16 = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobil")
        ButtonTool17 = New Infragistics.Win.UltraWinToolbars.ButtonTool("fax")
        ButtonTool18 = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        ButtonTool19 = New Infragistics.Win.UltraWinToolbars.ButtonTool("home")
        ButtonTool20 = New Infragistics.Win.UltraWinToolbars.ButtonTool("clip")
        ButtonTool21 = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        ButtonTool22 = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        ButtonTool23 = New Infragistics.Win.UltraWinToolbars.ButtonTool("clip")
        PopupMenuTool4 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popAdd")
        Appearance21 = New Infragistics.Win.Appearance
        ButtonTool24 = New Infragistics.Win.UltraWinToolbars.ButtonTool("phone")
        ButtonTool25 = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobil")
        ButtonTool26 = New Infragistics.Win.UltraWinToolbars.ButtonTool("fax")
        ButtonTool27 = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        ButtonTool28 = New Infragistics.Win.UltraWinToolbars.ButtonTool("home")
        Appearance10 = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Telefon- und Internetverbindungen hinzufügen", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance11 = New Infragistics.Win.Appearance
        UltraToolTipInfo2 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Zeile bearbeiten", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance12 = New Infragistics.Win.Appearance
        resources = New System.ComponentModel.ComponentResourceManager(GetType(templatePhones))
        UltraToolTipInfo3 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Zeile löschen", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance13 = New Infragistics.Win.Appearance
        Appearance14 = New Infragistics.Win.Appearance
        Appearance15 = New Infragistics.Win.Appearance
        Me.GridPhones = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._templatePhones_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._templatePhones_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._templatePhones_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._templatePhones_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.cmdNew = New Infragistics.Win.Misc.UltraDropDownButton
        Me.cmdEdit = New Infragistics.Win.Misc.UltraButton
        Me.cmdDelete = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBoxSmallMenu = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraDropDownButtonPhone = New Infragistics.Win.Misc.UltraDropDownButton
        Me.UltraGroupCMD = New Infragistics.Win.Misc.UltraGroupBox
        CType(Me.GridPhones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBoxSmallMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxSmallMenu.SuspendLayout()
        CType(Me.UltraGroupCMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupCMD.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridPhones
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.GridPhones, "popMainMenu")
        Me.GridPhones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPhones.Location = New System.Drawing.Point(0, 44)
        Me.GridPhones.Name = "GridPhones"
        Me.GridPhones.Size = New System.Drawing.Size(265, 123)
        Me.GridPhones.TabIndex = 14
        '
        '_templatePhones_Toolbars_Dock_Area_Left
        '
        Me._templatePhones_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templatePhones_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._templatePhones_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._templatePhones_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templatePhones_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._templatePhones_Toolbars_Dock_Area_Left.Name = "_templatePhones_Toolbars_Dock_Area_Left"
        Me._templatePhones_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 140)
        Me._templatePhones_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        Me._templatePhones_Toolbars_Dock_Area_Left.UseAppStyling = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Hidden]
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        ButtonTool3.SharedPropsInternal.Caption = "Festnetz"
        ButtonTool3.SharedPropsInternal.Category = "add"
        ButtonTool3.SharedPropsInternal.Tag = CType(0, Short)
        ButtonTool4.SharedPropsInternal.Caption = "Mobil"
        ButtonTool4.SharedPropsInternal.Category = "add"
        ButtonTool4.SharedPropsInternal.Tag = CType(1, Short)
        ButtonTool5.SharedPropsInternal.Caption = "Fax"
        ButtonTool5.SharedPropsInternal.Category = "add"
        ButtonTool5.SharedPropsInternal.Tag = CType(2, Short)
        ButtonTool6.SharedPropsInternal.Caption = "E-Mail"
        ButtonTool6.SharedPropsInternal.Category = "add"
        ButtonTool6.SharedPropsInternal.Tag = CType(3, Short)
        ButtonTool7.SharedPropsInternal.Caption = "Homepage"
        ButtonTool7.SharedPropsInternal.Category = "add"
        ButtonTool7.SharedPropsInternal.Tag = CType(4, Short)
        PopupMenuTool2.SharedPropsInternal.Caption = "popAddPhone"
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12})
        PopupControlContainerTool1.SharedPropsInternal.Caption = "Verbindung"
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool13.SharedPropsInternal.Caption = "Löschen"
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ButtonTool14.SharedPropsInternal.Caption = "Ändern"
        PopupMenuTool3.SharedPropsInternal.Caption = "Bearbeiten"
        ButtonTool15.InstanceProps.Caption = "Festnetz neu"
        ButtonTool16.InstanceProps.Caption = "Mobil neu"
        ButtonTool17.InstanceProps.Caption = "Fax neu"
        ButtonTool18.InstanceProps.Caption = "E-Mail- Anschrift neu"
        ButtonTool19.InstanceProps.Caption = "Homepage neu"
        ButtonTool20.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22})
        ButtonTool23.SharedPropsInternal.Caption = "In die Zwischenablage kopieren"
        ButtonTool23.SharedPropsInternal.ToolTipText = "Nummer in die Zwischnablage kopieren."
        PopupMenuTool4.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        PopupMenuTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        PopupMenuTool4.SharedPropsInternal.Caption = "Neu"
        PopupMenuTool4.SharedPropsInternal.Category = "add"
        PopupMenuTool4.SharedPropsInternal.Tag = CType(0, Short)
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, PopupMenuTool2, PopupControlContainerTool1, ButtonTool13, ButtonTool14, PopupMenuTool3, ButtonTool23, PopupMenuTool4})
        Me.UltraToolbarsManager1.UseAppStyling = False
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_templatePhones_Toolbars_Dock_Area_Right
        '
        Me._templatePhones_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templatePhones_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._templatePhones_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._templatePhones_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templatePhones_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(307, 27)
        Me._templatePhones_Toolbars_Dock_Area_Right.Name = "_templatePhones_Toolbars_Dock_Area_Right"
        Me._templatePhones_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 140)
        Me._templatePhones_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        Me._templatePhones_Toolbars_Dock_Area_Right.UseAppStyling = False
        '
        '_templatePhones_Toolbars_Dock_Area_Top
        '
        Me._templatePhones_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templatePhones_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._templatePhones_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._templatePhones_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templatePhones_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._templatePhones_Toolbars_Dock_Area_Top.Name = "_templatePhones_Toolbars_Dock_Area_Top"
        Me._templatePhones_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(307, 27)
        Me._templatePhones_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        Me._templatePhones_Toolbars_Dock_Area_Top.UseAppStyling = False
        '
        '_templatePhones_Toolbars_Dock_Area_Bottom
        '
        Me._templatePhones_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templatePhones_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._templatePhones_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._templatePhones_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templatePhones_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 167)
        Me._templatePhones_Toolbars_Dock_Area_Bottom.Name = "_templatePhones_Toolbars_Dock_Area_Bottom"
        Me._templatePhones_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(307, 0)
        Me._templatePhones_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        Me._templatePhones_Toolbars_Dock_Area_Bottom.UseAppStyling = False
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'cmdNew
        '
        Me.cmdNew.AcceptsFocus = False
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Me.cmdNew.Appearance = Appearance10
        Me.cmdNew.Location = New System.Drawing.Point(5, 0)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.PopupItemKey = "popAddPhone"
        Me.cmdNew.PopupItemProvider = Me.UltraToolbarsManager1
        Me.cmdNew.Size = New System.Drawing.Size(35, 23)
        Me.cmdNew.TabIndex = 5
        Me.cmdNew.TabStop = False
        UltraToolTipInfo1.ToolTipText = "Telefon- und Internetverbindungen hinzufügen"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdNew, UltraToolTipInfo1)
        Me.cmdNew.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdEdit
        '
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.cmdEdit.Appearance = Appearance11
        Me.cmdEdit.ImageSize = New System.Drawing.Size(14, 9)
        Me.cmdEdit.Location = New System.Drawing.Point(5, 29)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(23, 23)
        Me.cmdEdit.TabIndex = 6
        UltraToolTipInfo2.ToolTipText = "Zeile bearbeiten"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdEdit, UltraToolTipInfo2)
        Me.cmdEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdDelete
        '
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Me.cmdDelete.Appearance = Appearance12
        Me.cmdDelete.Location = New System.Drawing.Point(5, 58)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(23, 23)
        Me.cmdDelete.TabIndex = 7
        UltraToolTipInfo3.ToolTipText = "Zeile löschen"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdDelete, UltraToolTipInfo3)
        Me.cmdDelete.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBoxSmallMenu
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxSmallMenu.Appearance = Appearance13
        Me.UltraGroupBoxSmallMenu.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoft
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance14.BackColor2 = System.Drawing.Color.Lavender
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBoxSmallMenu.ContentAreaAppearance = Appearance14
        Me.UltraGroupBoxSmallMenu.ContentPadding.Left = 1
        Me.UltraGroupBoxSmallMenu.ContentPadding.Right = 1
        Me.UltraGroupBoxSmallMenu.Controls.Add(Me.UltraDropDownButtonPhone)
        Me.UltraGroupBoxSmallMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBoxSmallMenu.Location = New System.Drawing.Point(0, 27)
        Me.UltraGroupBoxSmallMenu.Name = "UltraGroupBoxSmallMenu"
        Me.UltraGroupBoxSmallMenu.Size = New System.Drawing.Size(265, 17)
        Me.UltraGroupBoxSmallMenu.TabIndex = 19
        Me.UltraGroupBoxSmallMenu.UseAppStyling = False
        Me.UltraGroupBoxSmallMenu.Visible = False
        '
        'UltraDropDownButtonPhone
        '
        Me.UltraDropDownButtonPhone.AcceptsFocus = False
        Me.UltraDropDownButtonPhone.AutoSize = True
        Me.UltraDropDownButtonPhone.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.UltraDropDownButtonPhone.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraDropDownButtonPhone.Location = New System.Drawing.Point(246, 0)
        Me.UltraDropDownButtonPhone.Name = "UltraDropDownButtonPhone"
        Me.UltraDropDownButtonPhone.PopupItemKey = "popMainMenu"
        Me.UltraDropDownButtonPhone.PopupItemProvider = Me.UltraToolbarsManager1
        Me.UltraDropDownButtonPhone.Size = New System.Drawing.Size(17, 4)
        Me.UltraDropDownButtonPhone.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.UltraDropDownButtonPhone.TabIndex = 5
        Me.UltraDropDownButtonPhone.TabStop = False
        Me.UltraDropDownButtonPhone.UseAppStyling = False
        Me.UltraDropDownButtonPhone.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupCMD
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupCMD.Appearance = Appearance15
        Me.UltraGroupCMD.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoft
        Me.UltraGroupCMD.ContentPadding.Left = 1
        Me.UltraGroupCMD.ContentPadding.Right = 1
        Me.UltraGroupCMD.Controls.Add(Me.cmdDelete)
        Me.UltraGroupCMD.Controls.Add(Me.cmdEdit)
        Me.UltraGroupCMD.Controls.Add(Me.cmdNew)
        Me.UltraGroupCMD.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraGroupCMD.Location = New System.Drawing.Point(265, 27)
        Me.UltraGroupCMD.Name = "UltraGroupCMD"
        Me.UltraGroupCMD.Size = New System.Drawing.Size(42, 140)
        Me.UltraGroupCMD.TabIndex = 24
        Me.UltraGroupCMD.UseAppStyling = False
        Me.UltraGroupCMD.Visible = False
        '
        'templatePhones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridPhones)
        Me.Controls.Add(Me.UltraGroupBoxSmallMenu)
        Me.Controls.Add(Me.UltraGroupCMD)
        Me.Controls.Add(Me._templatePhones_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._templatePhones_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._templatePhones_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._templatePhones_Toolbars_Dock_Area_Top)
        Me.Name = "templatePhones"
        Me.Size = New System.Drawing.Size(307, 167)
        CType(Me.GridPhones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBoxSmallMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxSmallMenu.ResumeLayout(False)
        Me.UltraGroupBoxSmallMenu.PerformLayout()
        CType(Me.UltraGroupCMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupCMD.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridPhones As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _templatePhones_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _templatePhones_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _templatePhones_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _templatePhones_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraGroupBoxSmallMenu As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraDropDownButtonPhone As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents UltraGroupCMD As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdNew As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents cmdDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdEdit As Infragistics.Win.Misc.UltraButton

End Class
