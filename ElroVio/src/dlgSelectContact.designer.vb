<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSelectContact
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
        Dim Option_Typ_TypeC1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("typeC")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim StateButtonTool_Typ_Firmen As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Firmen", "typeC")
        Dim StateButtonTool_Typ_Personen As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Personen", "typeC")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim cmdFirst As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim cmdLast As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim popSpalten As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popSpalten")
        Dim cmdOK As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OK")
        Dim cmdSelectAll As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menSelectAll")
        Dim cmdClose As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim cmdFirst1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cmdLast1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cmdOK1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OK")
        Dim cmdClose1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Firmen", "typeC")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Personen", "typeC")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim cmdSelectList As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SELECT")
        Dim popSpalten1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popSpalten")
        Dim cmdSelectAll1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menSelectAll")
        Dim cmdClose2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SELECT")
        Dim cmdSelectAP As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SELECTAP")
        Dim cmdPreferAP As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SELECTAP")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSelectContact))
        Me.dlgSelectContact_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGridColumnChooser1 = New Infragistics.Win.UltraWinGrid.UltraGridColumnChooser
        Me._dlgSelectContact_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._dlgSelectContact_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgSelectContact_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgSelectContact_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.dlgSelectContact_Fill_Panel.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGridColumnChooser1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dlgSelectContact_Fill_Panel
        '
        Me.dlgSelectContact_Fill_Panel.Controls.Add(Me.UltraGrid1)
        Me.dlgSelectContact_Fill_Panel.Controls.Add(Me.UltraGridColumnChooser1)
        Me.dlgSelectContact_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgSelectContact_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgSelectContact_Fill_Panel.Location = New System.Drawing.Point(8, 52)
        Me.dlgSelectContact_Fill_Panel.Name = "dlgSelectContact_Fill_Panel"
        Me.dlgSelectContact_Fill_Panel.Size = New System.Drawing.Size(728, 419)
        Me.dlgSelectContact_Fill_Panel.TabIndex = 0
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DisplayLayout.Override.TipStyleCell = Infragistics.Win.UltraWinGrid.TipStyle.Show
        Me.UltraGrid1.DisplayLayout.Override.TipStyleScroll = Infragistics.Win.UltraWinGrid.TipStyle.Show
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(728, 419)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGridColumnChooser1
        '
        Me.UltraGridColumnChooser1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGridColumnChooser1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGridColumnChooser1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGridColumnChooser1.DisplayLayout.MaxRowScrollRegions = 1
        Me.UltraGridColumnChooser1.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGridColumnChooser1.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGridColumnChooser1.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.UltraGridColumnChooser1.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.UltraGridColumnChooser1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGridColumnChooser1.DisplayLayout.Override.CellPadding = 2
        Me.UltraGridColumnChooser1.DisplayLayout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never
        Me.UltraGridColumnChooser1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
        Me.UltraGridColumnChooser1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGridColumnChooser1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.UltraGridColumnChooser1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGridColumnChooser1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGridColumnChooser1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGridColumnChooser1.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        Me.UltraGridColumnChooser1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGridColumnChooser1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGridColumnChooser1.Location = New System.Drawing.Point(35, 29)
        Me.UltraGridColumnChooser1.MultipleBandSupport = Infragistics.Win.UltraWinGrid.MultipleBandSupport.DisplayColumnsFromAllBands
        Me.UltraGridColumnChooser1.Name = "UltraGridColumnChooser1"
        Me.UltraGridColumnChooser1.Size = New System.Drawing.Size(140, 160)
        Me.UltraGridColumnChooser1.SourceGrid = Me.UltraGrid1
        Me.UltraGridColumnChooser1.StyleLibraryName = ""
        Me.UltraGridColumnChooser1.StyleSetName = ""
        Me.UltraGridColumnChooser1.SyncLookWithSourceGrid = False
        Me.UltraGridColumnChooser1.TabIndex = 1
        '
        '_dlgSelectContact_Toolbars_Dock_Area_Left
        '
        Me._dlgSelectContact_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSelectContact_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSelectContact_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgSelectContact_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSelectContact_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgSelectContact_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 52)
        Me._dlgSelectContact_Toolbars_Dock_Area_Left.Name = "_dlgSelectContact_Toolbars_Dock_Area_Left"
        Me._dlgSelectContact_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 419)
        Me._dlgSelectContact_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Option_Typ_TypeC1.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(Option_Typ_TypeC1)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        StateButtonTool_Typ_Firmen.Checked = True
        StateButtonTool_Typ_Firmen.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        StateButtonTool_Typ_Personen.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        LabelTool1.InstanceProps.IsFirstInGroup = True
        LabelTool1.InstanceProps.Spring = Infragistics.Win.DefaultableBoolean.[True]
        popSpalten.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool_Typ_Firmen, StateButtonTool_Typ_Personen, LabelTool1, cmdFirst, cmdLast, popSpalten, cmdOK, cmdSelectAll, cmdClose})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        cmdFirst1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        cmdFirst1.SharedPropsInternal.Caption = "Erste Zeile aktivieren"
        cmdFirst1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        cmdLast1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        cmdLast1.SharedPropsInternal.Caption = "Letzte Zeile aktivieren"
        cmdLast1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        cmdOK1.SharedPropsInternal.Caption = "Übernehmen"
        cmdClose1.SharedPropsInternal.Caption = "Schliessen"
        StateButtonTool5.Checked = True
        StateButtonTool5.OptionSetKey = "typeC"
        StateButtonTool5.SharedPropsInternal.Caption = "Firmen"
        StateButtonTool5.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        StateButtonTool6.OptionSetKey = "typeC"
        StateButtonTool6.SharedPropsInternal.Caption = "Personen"
        StateButtonTool6.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        cmdSelectList.SharedPropsInternal.Caption = "Komplette Liste"
        popSpalten1.ControlName = "UltraGridColumnChooser1"
        popSpalten1.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Standard
        popSpalten1.SharedPropsInternal.Caption = "Spalten"
        cmdSelectAll1.SharedPropsInternal.Caption = "Alle übernehmen"
        cmdSelectAll1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {cmdClose2, cmdSelectAP})
        cmdPreferAP.SharedPropsInternal.Caption = "Ansprechpartner bevorzugen"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {cmdFirst1, cmdLast1, cmdOK1, cmdClose1, StateButtonTool5, StateButtonTool6, LabelTool2, cmdSelectList, popSpalten1, cmdSelectAll1, cmdPreferAP})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgSelectContact_Toolbars_Dock_Area_Right
        '
        Me._dlgSelectContact_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSelectContact_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSelectContact_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgSelectContact_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSelectContact_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgSelectContact_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(736, 52)
        Me._dlgSelectContact_Toolbars_Dock_Area_Right.Name = "_dlgSelectContact_Toolbars_Dock_Area_Right"
        Me._dlgSelectContact_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 419)
        Me._dlgSelectContact_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgSelectContact_Toolbars_Dock_Area_Top
        '
        Me._dlgSelectContact_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSelectContact_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSelectContact_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgSelectContact_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSelectContact_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgSelectContact_Toolbars_Dock_Area_Top.Name = "_dlgSelectContact_Toolbars_Dock_Area_Top"
        Me._dlgSelectContact_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(744, 52)
        Me._dlgSelectContact_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgSelectContact_Toolbars_Dock_Area_Bottom
        '
        Me._dlgSelectContact_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSelectContact_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSelectContact_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgSelectContact_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSelectContact_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgSelectContact_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 471)
        Me._dlgSelectContact_Toolbars_Dock_Area_Bottom.Name = "_dlgSelectContact_Toolbars_Dock_Area_Bottom"
        Me._dlgSelectContact_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(744, 8)
        Me._dlgSelectContact_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'dlgSelectContact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 479)
        Me.Controls.Add(Me.dlgSelectContact_Fill_Panel)
        Me.Controls.Add(Me._dlgSelectContact_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgSelectContact_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgSelectContact_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._dlgSelectContact_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSelectContact"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adressen"
        Me.dlgSelectContact_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGridColumnChooser1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents dlgSelectContact_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _dlgSelectContact_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgSelectContact_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgSelectContact_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgSelectContact_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGridColumnChooser1 As Infragistics.Win.UltraWinGrid.UltraGridColumnChooser
End Class
