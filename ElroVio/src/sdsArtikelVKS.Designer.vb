<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsArtikelVKS
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim stbNewState As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("new", "")
        Dim NewToolbutton1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim NewToolbutton2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim NewToolbutton3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim NewToolbutton4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim NewToolbutton5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelArtikel")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sdsArtikelVKS))
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popVKS")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("new", "")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("save")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelArtikel")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("new", "")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGridVKS = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.LabelAnzahl = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraGridVKS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGridVKS
        '
        Me.UltraGridVKS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGridVKS.Location = New System.Drawing.Point(0, 0)
        Me.UltraGridVKS.Name = "UltraGridVKS"
        Me.UltraGridVKS.Size = New System.Drawing.Size(373, 335)
        Me.UltraGridVKS.TabIndex = 1
        '
        'LabelAnzahl
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BorderColor = System.Drawing.Color.LightGray
        Appearance1.ForeColor = System.Drawing.Color.DimGray
        Appearance1.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1.TextVAlignAsString = "Middle"
        Me.LabelAnzahl.Appearance = Appearance1
        Me.LabelAnzahl.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LabelAnzahl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelAnzahl.Location = New System.Drawing.Point(0, 335)
        Me.LabelAnzahl.Name = "LabelAnzahl"
        Me.LabelAnzahl.Padding = New System.Drawing.Size(8, 0)
        Me.LabelAnzahl.Size = New System.Drawing.Size(373, 21)
        Me.LabelAnzahl.TabIndex = 3
        Me.LabelAnzahl.Text = "Anzahl"
        Me.LabelAnzahl.UseAppStyling = False
        Me.LabelAnzahl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.UltraGridVKS)
        Me.MainPanel.Controls.Add(Me.LabelAnzahl)
        Me.MainPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 51)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(373, 356)
        Me.MainPanel.TabIndex = 0
        '
        '_sdsArtikelVKS_Toolbars_Dock_Area_Left
        '
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 51)
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Left.Name = "_sdsArtikelVKS_Toolbars_Dock_Area_Left"
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 356)
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 1
        stbNewState.Checked = True
        NewToolbutton5.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {stbNewState, NewToolbutton1, NewToolbutton2, NewToolbutton3, NewToolbutton4, NewToolbutton5})
        UltraToolbar1.Text = "UltraToolbar1"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.IsMainMenuBar = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool1})
        UltraToolbar2.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar2.Settings.PaddingTop = 5
        UltraToolbar2.Text = "UltraToolbar2"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool1.SharedPropsInternal.Caption = "Erste Zeile"
        ButtonTool1.SharedPropsInternal.ToolTipText = "Zur ersten Zeile wechseln."
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool2.SharedPropsInternal.Caption = "Letzte zeile"
        ButtonTool2.SharedPropsInternal.ToolTipText = "Zur letzten Zeile wechseln."
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool3.SharedPropsInternal.Caption = "Speichern"
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool4.SharedPropsInternal.Caption = "Löschen"
        ButtonTool5.SharedPropsInternal.Caption = "Schliessen"
        ButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool1.SharedPropsInternal.Caption = "Staffelpreis"
        StateButtonTool1.Checked = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool1, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        LabelTool2.SharedPropsInternal.Caption = "Artikel"
        LabelTool2.SharedPropsInternal.Spring = True
        StateButtonTool2.Checked = True
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        StateButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        StateButtonTool2.SharedPropsInternal.Caption = "Neu"
        StateButtonTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool2.SharedPropsInternal.ToolTipText = "Eingabezeile für neue Datensätze ein-ausblenden."
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, PopupMenuTool1, LabelTool2, StateButtonTool2})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_sdsArtikelVKS_Toolbars_Dock_Area_Right
        '
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(373, 51)
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Right.Name = "_sdsArtikelVKS_Toolbars_Dock_Area_Right"
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 356)
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_sdsArtikelVKS_Toolbars_Dock_Area_Top
        '
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Top.Name = "_sdsArtikelVKS_Toolbars_Dock_Area_Top"
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(373, 51)
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_sdsArtikelVKS_Toolbars_Dock_Area_Bottom
        '
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 407)
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Bottom.Name = "_sdsArtikelVKS_Toolbars_Dock_Area_Bottom"
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(373, 0)
        Me._sdsArtikelVKS_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'sdsArtikelVKS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._sdsArtikelVKS_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._sdsArtikelVKS_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._sdsArtikelVKS_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._sdsArtikelVKS_Toolbars_Dock_Area_Top)
        Me.Name = "sdsArtikelVKS"
        Me.Size = New System.Drawing.Size(373, 407)
        CType(Me.UltraGridVKS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGridVKS As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents LabelAnzahl As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents _sdsArtikelVKS_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _sdsArtikelVKS_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _sdsArtikelVKS_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _sdsArtikelVKS_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
