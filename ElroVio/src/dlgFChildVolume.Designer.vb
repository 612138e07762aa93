<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgFChildVolume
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
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("BN")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prev")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("popVorlagen")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("next")
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("UseAmount", "")
        Dim Netto1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Netto", "BN")
        Dim Brutto1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Brutto", "BN")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popBerechnung")
        Dim Brutto2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Brutto", "BN")
        Dim Netto2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Netto", "BN")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Berechnung")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgFChildVolume))
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popBerechnung")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("UseAmount", "")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("popVorlagen")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prev")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("next")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("add")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("select")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("add")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("select")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgFChildWeight_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.PanelGrid1 = New System.Windows.Forms.Panel
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._PanelGrid1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._PanelGrid1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._PanelGrid1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._PanelGrid1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.cfgUseDiv3 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.cfgFaktor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cmdCFG = New Infragistics.Win.Misc.UltraButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Bezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.MEinheit = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelPrice = New Infragistics.Win.Misc.UltraLabel
        Me.Brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LabelValue = New Infragistics.Win.Misc.UltraLabel
        Me.LabelME = New Infragistics.Win.Misc.UltraLabel
        Me.Anzahl = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.MWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.pStückNetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._ClientArea_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._ClientArea_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ClientArea_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ClientArea_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgFChildWeight_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgFChildWeight_Fill_Panel.SuspendLayout()
        Me.PanelGrid1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.cfgUseDiv3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cfgFaktor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.Bezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.MEinheit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Anzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pStückNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraFormManager1.FormStyleSettings.Style = CType(8, Infragistics.Win.UltraWinForm.UltraFormStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgFChildWeight_Fill_Panel
        '
        Me.dlgFChildWeight_Fill_Panel.ClientArea.Controls.Add(Me.PanelGrid1)
        Me.dlgFChildWeight_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanel1)
        Me.dlgFChildWeight_Fill_Panel.ClientArea.Controls.Add(Me.Panel2)
        Me.dlgFChildWeight_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.dlgFChildWeight_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanel2)
        Me.dlgFChildWeight_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgFChildWeight_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgFChildWeight_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgFChildWeight_Fill_Panel.Name = "dlgFChildWeight_Fill_Panel"
        Me.dlgFChildWeight_Fill_Panel.Size = New System.Drawing.Size(684, 489)
        Me.dlgFChildWeight_Fill_Panel.TabIndex = 0
        '
        'PanelGrid1
        '
        Me.PanelGrid1.Controls.Add(Me.UltraGrid1)
        Me.PanelGrid1.Controls.Add(Me._PanelGrid1_Toolbars_Dock_Area_Left)
        Me.PanelGrid1.Controls.Add(Me._PanelGrid1_Toolbars_Dock_Area_Right)
        Me.PanelGrid1.Controls.Add(Me._PanelGrid1_Toolbars_Dock_Area_Bottom)
        Me.PanelGrid1.Controls.Add(Me._PanelGrid1_Toolbars_Dock_Area_Top)
        Me.PanelGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrid1.Location = New System.Drawing.Point(0, 0)
        Me.PanelGrid1.Name = "PanelGrid1"
        Me.PanelGrid1.Size = New System.Drawing.Size(684, 284)
        Me.PanelGrid1.TabIndex = 5
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 29)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(684, 230)
        Me.UltraGrid1.TabIndex = 2
        Me.UltraGrid1.TabStop = False
        '
        '_PanelGrid1_Toolbars_Dock_Area_Left
        '
        Me._PanelGrid1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelGrid1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelGrid1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._PanelGrid1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelGrid1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 29)
        Me._PanelGrid1_Toolbars_Dock_Area_Left.Name = "_PanelGrid1_Toolbars_Dock_Area_Left"
        Me._PanelGrid1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 230)
        Me._PanelGrid1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.PanelGrid1
        OptionSet1.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = CType(8, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar2.DockedRow = 0
        StateButtonTool1.ToolbarDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle)
        Netto1.Checked = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, LabelTool3, StateButtonTool1, Netto1, Brutto1})
        UltraToolbar2.Text = "UltraToolbar1"
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool1, PopupControlContainerTool2})
        UltraToolbar1.Settings.PaddingBottom = 4
        UltraToolbar1.Settings.PaddingLeft = 5
        UltraToolbar1.Settings.PaddingRight = 10
        UltraToolbar1.Settings.PaddingTop = 4
        UltraToolbar1.Text = "UltraToolbar2"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2, UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingLeft = 5
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingRight = 5
        Brutto2.OptionSetKey = "BN"
        Brutto2.SharedPropsInternal.Caption = "Brutto"
        Brutto2.SharedPropsInternal.Category = "BN"
        Brutto2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Netto2.Checked = True
        Netto2.OptionSetKey = "BN"
        Netto2.SharedPropsInternal.Caption = "Netto"
        Netto2.SharedPropsInternal.Category = "BN"
        Netto2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        LabelTool2.SharedPropsInternal.Spring = True
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool4.SharedPropsInternal.Caption = "Berechnung"
        ButtonTool4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupControlContainerTool1.ControlName = "UltraPanel1"
        PopupControlContainerTool1.DropDownArrowStyle = CType(2, Infragistics.Win.UltraWinToolbars.DropDownArrowStyle)
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        PopupControlContainerTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        PopupControlContainerTool1.SharedPropsInternal.Caption = "Berechnung"
        PopupControlContainerTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        StateButtonTool2.SharedPropsInternal.Caption = "Anzahl übernehmen"
        StateButtonTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        StateButtonTool2.SharedPropsInternal.ToolTipText = "Als 1 Stück oder die Gesamtmenge in die Artikelposition übernehmen."
        StateButtonTool2.ToolbarDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle)
        ButtonTool5.SharedPropsInternal.Caption = "Vorlagen"
        ButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        ButtonTool6.SharedPropsInternal.Caption = "Eine Vorlage zuück"
        ButtonTool6.SharedPropsInternal.Category = "tmpl"
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        ButtonTool7.SharedPropsInternal.Caption = "Nächste Vorlage"
        ButtonTool7.SharedPropsInternal.Category = "tmpl"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Brutto2, Netto2, LabelTool2, ButtonTool4, PopupControlContainerTool1, StateButtonTool2, ButtonTool5, ButtonTool6, ButtonTool7})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_PanelGrid1_Toolbars_Dock_Area_Right
        '
        Me._PanelGrid1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelGrid1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelGrid1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelGrid1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelGrid1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(684, 29)
        Me._PanelGrid1_Toolbars_Dock_Area_Right.Name = "_PanelGrid1_Toolbars_Dock_Area_Right"
        Me._PanelGrid1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 230)
        Me._PanelGrid1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PanelGrid1_Toolbars_Dock_Area_Bottom
        '
        Me._PanelGrid1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelGrid1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelGrid1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PanelGrid1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelGrid1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 259)
        Me._PanelGrid1_Toolbars_Dock_Area_Bottom.Name = "_PanelGrid1_Toolbars_Dock_Area_Bottom"
        Me._PanelGrid1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(684, 25)
        Me._PanelGrid1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PanelGrid1_Toolbars_Dock_Area_Top
        '
        Me._PanelGrid1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelGrid1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PanelGrid1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._PanelGrid1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelGrid1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._PanelGrid1_Toolbars_Dock_Area_Top.Name = "_PanelGrid1_Toolbars_Dock_Area_Top"
        Me._PanelGrid1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(684, 29)
        Me._PanelGrid1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraPanel1
        '
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel1.Appearance = Appearance4
        Me.UltraPanel1.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.cfgUseDiv3)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.cfgFaktor)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.cmdCFG)
        Me.UltraPanel1.Location = New System.Drawing.Point(413, 6)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(253, 132)
        Me.UltraPanel1.TabIndex = 3
        '
        'cfgUseDiv3
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BackColor2 = System.Drawing.Color.Transparent
        Me.cfgUseDiv3.Appearance = Appearance5
        Me.cfgUseDiv3.AutoSize = True
        Me.cfgUseDiv3.BackColor = System.Drawing.Color.Transparent
        Me.cfgUseDiv3.BackColorInternal = System.Drawing.Color.Transparent
        Me.cfgUseDiv3.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.cfgUseDiv3.Location = New System.Drawing.Point(25, 18)
        Me.cfgUseDiv3.Name = "cfgUseDiv3"
        Me.cfgUseDiv3.Size = New System.Drawing.Size(158, 17)
        Me.cfgUseDiv3.TabIndex = 16
        Me.cfgUseDiv3.Text = "3-teilbares Maß verwenden"
        Me.cfgUseDiv3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance6
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(25, 55)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(75, 14)
        Me.UltraLabel2.TabIndex = 15
        Me.UltraLabel2.Text = "Faktor per m³:"
        '
        'cfgFaktor
        '
        Me.cfgFaktor.FormatString = ""
        Me.cfgFaktor.Location = New System.Drawing.Point(119, 51)
        Me.cfgFaktor.MaskInput = "-n,nnn,nnn.nn"
        Me.cfgFaktor.MinValue = 0.01
        Me.cfgFaktor.Name = "cfgFaktor"
        Me.cfgFaktor.NullText = "0"
        Me.cfgFaktor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.cfgFaktor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.cfgFaktor.Size = New System.Drawing.Size(104, 21)
        Me.cfgFaktor.TabIndex = 7
        Me.cfgFaktor.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.cfgFaktor.Tag = ""
        Me.cfgFaktor.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdCFG
        '
        Me.cmdCFG.AutoSize = True
        Me.cmdCFG.Location = New System.Drawing.Point(177, 92)
        Me.cmdCFG.Name = "cmdCFG"
        Me.cmdCFG.Padding = New System.Drawing.Size(15, 0)
        Me.cmdCFG.Size = New System.Drawing.Size(61, 24)
        Me.cmdCFG.TabIndex = 4
        Me.cmdCFG.Text = "OK"
        Me.cmdCFG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 284)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(684, 161)
        Me.Panel2.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Bezeichnung)
        Me.Panel4.Controls.Add(Me.UltraLabel6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(20, 15, 20, 25)
        Me.Panel4.Size = New System.Drawing.Size(425, 161)
        Me.Panel4.TabIndex = 16
        '
        'Bezeichnung
        '
        Me.Bezeichnung.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bezeichnung.Location = New System.Drawing.Point(20, 52)
        Me.Bezeichnung.Multiline = True
        Me.Bezeichnung.Name = "Bezeichnung"
        Me.Bezeichnung.Size = New System.Drawing.Size(385, 84)
        Me.Bezeichnung.TabIndex = 0
        '
        'UltraLabel6
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel6.Appearance = Appearance7
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(20, 22)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(73, 14)
        Me.UltraLabel6.TabIndex = 14
        Me.UltraLabel6.Text = "Bezeichnung:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UltraLabel3)
        Me.Panel3.Controls.Add(Me.MEinheit)
        Me.Panel3.Controls.Add(Me.LabelPrice)
        Me.Panel3.Controls.Add(Me.Brutto)
        Me.Panel3.Controls.Add(Me.Netto)
        Me.Panel3.Controls.Add(Me.LabelValue)
        Me.Panel3.Controls.Add(Me.LabelME)
        Me.Panel3.Controls.Add(Me.Anzahl)
        Me.Panel3.Controls.Add(Me.UltraLabel5)
        Me.Panel3.Controls.Add(Me.MWST)
        Me.Panel3.Controls.Add(Me.pStückNetto)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(425, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(259, 161)
        Me.Panel3.TabIndex = 15
        '
        'UltraLabel3
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance8
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(10, 46)
        Me.UltraLabel3.MinimumSize = New System.Drawing.Size(80, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(80, 14)
        Me.UltraLabel3.TabIndex = 17
        Me.UltraLabel3.Text = "ME:"
        '
        'MEinheit
        '
        Me.MEinheit.Location = New System.Drawing.Point(108, 42)
        Me.MEinheit.MaxLength = 5
        Me.MEinheit.Name = "MEinheit"
        Me.MEinheit.Nullable = False
        Me.MEinheit.Size = New System.Drawing.Size(104, 21)
        Me.MEinheit.TabIndex = 1
        '
        'LabelPrice
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.TextHAlignAsString = "Right"
        Me.LabelPrice.Appearance = Appearance11
        Me.LabelPrice.AutoSize = True
        Me.LabelPrice.Location = New System.Drawing.Point(10, 73)
        Me.LabelPrice.MinimumSize = New System.Drawing.Size(80, 0)
        Me.LabelPrice.Name = "LabelPrice"
        Me.LabelPrice.Size = New System.Drawing.Size(80, 14)
        Me.LabelPrice.TabIndex = 15
        Me.LabelPrice.Text = "Preis / KG:"
        Me.LabelPrice.WrapText = False
        '
        'Brutto
        '
        Me.Brutto.FormatString = ""
        Me.Brutto.Location = New System.Drawing.Point(108, 123)
        Me.Brutto.MaskInput = "-n,nnn,nnn.nn"
        Me.Brutto.Name = "Brutto"
        Me.Brutto.NullText = "0"
        Me.Brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Brutto.Size = New System.Drawing.Size(104, 21)
        Me.Brutto.TabIndex = 4
        Me.Brutto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.Brutto.Tag = ""
        Me.Brutto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Brutto.Visible = False
        '
        'Netto
        '
        Me.Netto.FormatString = ""
        Me.Netto.Location = New System.Drawing.Point(108, 123)
        Me.Netto.MaskInput = "-n,nnn,nnn.nn"
        Me.Netto.Name = "Netto"
        Me.Netto.NullText = "0"
        Me.Netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Netto.Size = New System.Drawing.Size(104, 21)
        Me.Netto.TabIndex = 8
        Me.Netto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.Netto.Tag = ""
        Me.Netto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelValue
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.TextHAlignAsString = "Right"
        Me.LabelValue.Appearance = Appearance10
        Me.LabelValue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelValue.Location = New System.Drawing.Point(27, 127)
        Me.LabelValue.Name = "LabelValue"
        Me.LabelValue.Size = New System.Drawing.Size(63, 14)
        Me.LabelValue.TabIndex = 11
        Me.LabelValue.Text = "Netto:"
        '
        'LabelME
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.TextHAlignAsString = "Right"
        Me.LabelME.Appearance = Appearance9
        Me.LabelME.AutoSize = True
        Me.LabelME.Location = New System.Drawing.Point(10, 19)
        Me.LabelME.MinimumSize = New System.Drawing.Size(80, 0)
        Me.LabelME.Name = "LabelME"
        Me.LabelME.Size = New System.Drawing.Size(80, 14)
        Me.LabelME.TabIndex = 9
        Me.LabelME.Text = "KG:"
        '
        'Anzahl
        '
        Appearance13.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.Anzahl.Appearance = Appearance13
        Me.Anzahl.Enabled = False
        Me.Anzahl.FormatString = ""
        Me.Anzahl.Location = New System.Drawing.Point(108, 15)
        Me.Anzahl.MaskInput = "-n,nnn,nnn.nn"
        Me.Anzahl.Name = "Anzahl"
        Me.Anzahl.NullText = "0"
        Me.Anzahl.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Anzahl.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Anzahl.Size = New System.Drawing.Size(104, 21)
        Me.Anzahl.TabIndex = 0
        Me.Anzahl.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.Anzahl.Tag = ""
        Me.Anzahl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance1
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(56, 100)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(39, 14)
        Me.UltraLabel5.TabIndex = 13
        Me.UltraLabel5.Text = "MwSt.:"
        '
        'MWST
        '
        Me.MWST.Location = New System.Drawing.Point(108, 96)
        Me.MWST.MaskInput = "nnn.nn %"
        Me.MWST.Name = "MWST"
        Me.MWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.MWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MWST.Size = New System.Drawing.Size(104, 21)
        Me.MWST.TabIndex = 3
        Me.MWST.TabStop = False
        '
        'pStückNetto
        '
        Me.pStückNetto.FormatString = ""
        Me.pStückNetto.Location = New System.Drawing.Point(108, 69)
        Me.pStückNetto.MaskInput = "-n,nnn,nnn.nn"
        Me.pStückNetto.Name = "pStückNetto"
        Me.pStückNetto.NullText = "0"
        Me.pStückNetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.pStückNetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.pStückNetto.Size = New System.Drawing.Size(104, 21)
        Me.pStückNetto.TabIndex = 2
        Me.pStückNetto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.pStückNetto.Tag = ""
        Me.pStückNetto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cmdOK)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 445)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 6, 10, 6)
        Me.Panel1.Size = New System.Drawing.Size(684, 44)
        Me.Panel1.TabIndex = 0
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(488, 11)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(85, 24)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(581, 11)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(85, 24)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Text = "Schliessen"
        Me.cmdClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel2
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.DimGray
        Me.UltraPanel2.Appearance = Appearance2
        Me.UltraPanel2.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraGrid2)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Left)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Right)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Bottom)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Top)
        Me.UltraPanel2.Location = New System.Drawing.Point(91, 83)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(500, 180)
        Me.UltraPanel2.TabIndex = 4
        Me.UltraPanel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraPanel2.Visible = False
        '
        'UltraGrid2
        '
        Me.UltraGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid2.Location = New System.Drawing.Point(0, 25)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(498, 153)
        Me.UltraGrid2.TabIndex = 4
        Me.UltraGrid2.TabStop = False
        '
        '_ClientArea_Toolbars_Dock_Area_Left
        '
        Me._ClientArea_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.White
        Me._ClientArea_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ClientArea_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._ClientArea_Toolbars_Dock_Area_Left.Name = "_ClientArea_Toolbars_Dock_Area_Left"
        Me._ClientArea_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 153)
        Me._ClientArea_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me.UltraPanel2.ClientArea
        Me.UltraToolbarsManager2.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager2.ShowFullMenusDelay = 500
        UltraToolbar4.DockedColumn = 0
        UltraToolbar4.DockedRow = 0
        UltraToolbar4.IsMainMenuBar = True
        UltraToolbar4.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23})
        UltraToolbar4.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar4.Text = "UltraToolbar1"
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar4})
        Me.UltraToolbarsManager2.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        ButtonTool24.SharedPropsInternal.Caption = "Neu"
        ButtonTool25.SharedPropsInternal.Caption = "Speichern"
        ButtonTool26.SharedPropsInternal.Caption = "Übernehmen"
        ButtonTool27.SharedPropsInternal.Caption = "Löschen"
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27})
        '
        '_ClientArea_Toolbars_Dock_Area_Right
        '
        Me._ClientArea_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.White
        Me._ClientArea_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ClientArea_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(498, 25)
        Me._ClientArea_Toolbars_Dock_Area_Right.Name = "_ClientArea_Toolbars_Dock_Area_Right"
        Me._ClientArea_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 153)
        Me._ClientArea_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_ClientArea_Toolbars_Dock_Area_Bottom
        '
        Me._ClientArea_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.White
        Me._ClientArea_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 178)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Name = "_ClientArea_Toolbars_Dock_Area_Bottom"
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(498, 0)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_ClientArea_Toolbars_Dock_Area_Top
        '
        Me._ClientArea_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.White
        Me._ClientArea_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ClientArea_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ClientArea_Toolbars_Dock_Area_Top.Name = "_ClientArea_Toolbars_Dock_Area_Top"
        Me._ClientArea_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(498, 25)
        Me._ClientArea_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_dlgFChildWeight_UltraFormManager_Dock_Area_Left
        '
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Left.Name = "_dlgFChildWeight_UltraFormManager_Dock_Area_Left"
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 489)
        '
        '_dlgFChildWeight_UltraFormManager_Dock_Area_Right
        '
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(692, 28)
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Right.Name = "_dlgFChildWeight_UltraFormManager_Dock_Area_Right"
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 489)
        '
        '_dlgFChildWeight_UltraFormManager_Dock_Area_Top
        '
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Top.Name = "_dlgFChildWeight_UltraFormManager_Dock_Area_Top"
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(700, 28)
        '
        '_dlgFChildWeight_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 517)
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Bottom.Name = "_dlgFChildWeight_UltraFormManager_Dock_Area_Bottom"
        Me._dlgFChildWeight_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(700, 8)
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.Panel1
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Far
        Me.UltraFlowLayoutManager1.HorizontalGap = 8
        Me.UltraFlowLayoutManager1.WrapItems = False
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.DropDownResizeHandleStyle = CType(3, Infragistics.Win.DropDownResizeHandleStyle)
        Me.UltraPopupControlContainer1.PopupControl = Me.UltraPanel2
        '
        'dlgFChildVolume
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 525)
        Me.Controls.Add(Me.dlgFChildWeight_Fill_Panel)
        Me.Controls.Add(Me._dlgFChildWeight_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgFChildWeight_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgFChildWeight_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgFChildWeight_UltraFormManager_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgFChildVolume"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Volumenberechnung"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgFChildWeight_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgFChildWeight_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgFChildWeight_Fill_Panel.ResumeLayout(False)
        Me.PanelGrid1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.cfgUseDiv3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cfgFaktor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.Bezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.MEinheit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Anzahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pStückNetto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgFChildWeight_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgFChildWeight_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgFChildWeight_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgFChildWeight_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgFChildWeight_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Bezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents pStückNetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents MWST As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Anzahl As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelValue As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelPrice As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents cmdCFG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cfgFaktor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents cfgUseDiv3 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MEinheit As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents PanelGrid1 As System.Windows.Forms.Panel
    Friend WithEvents _PanelGrid1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelGrid1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelGrid1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelGrid1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
