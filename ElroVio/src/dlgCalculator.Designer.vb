<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCalculator
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _dlgCalculator_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgCalculator_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgCalculator_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgCalculator_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SdsCalculator1 As ElroVio.sdsCalculator

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("res")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menMain")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("res")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgCalculator))
        Me._dlgCalculator_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._dlgCalculator_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgCalculator_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgCalculator_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.SdsCalculator1 = New ElroVio.sdsCalculator
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_dlgCalculator_Toolbars_Dock_Area_Left
        '
        Me._dlgCalculator_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgCalculator_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgCalculator_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgCalculator_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgCalculator_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgCalculator_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._dlgCalculator_Toolbars_Dock_Area_Left.Name = "_dlgCalculator_Toolbars_Dock_Area_Left"
        Me._dlgCalculator_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 347)
        Me._dlgCalculator_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        Me._dlgCalculator_Toolbars_Dock_Area_Left.UseAppStyling = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool1.SharedPropsInternal.Caption = "Standardgröße"
        PopupMenuTool1.SharedPropsInternal.Caption = "Hauptmenü"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, PopupMenuTool1})
        Me.UltraToolbarsManager1.UseAppStyling = False
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgCalculator_Toolbars_Dock_Area_Right
        '
        Me._dlgCalculator_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgCalculator_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgCalculator_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgCalculator_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgCalculator_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgCalculator_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(392, 25)
        Me._dlgCalculator_Toolbars_Dock_Area_Right.Name = "_dlgCalculator_Toolbars_Dock_Area_Right"
        Me._dlgCalculator_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 347)
        Me._dlgCalculator_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        Me._dlgCalculator_Toolbars_Dock_Area_Right.UseAppStyling = False
        '
        '_dlgCalculator_Toolbars_Dock_Area_Top
        '
        Me._dlgCalculator_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgCalculator_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgCalculator_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgCalculator_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgCalculator_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgCalculator_Toolbars_Dock_Area_Top.Name = "_dlgCalculator_Toolbars_Dock_Area_Top"
        Me._dlgCalculator_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(400, 25)
        Me._dlgCalculator_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        Me._dlgCalculator_Toolbars_Dock_Area_Top.UseAppStyling = False
        '
        '_dlgCalculator_Toolbars_Dock_Area_Bottom
        '
        Me._dlgCalculator_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgCalculator_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgCalculator_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgCalculator_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgCalculator_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgCalculator_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 372)
        Me._dlgCalculator_Toolbars_Dock_Area_Bottom.Name = "_dlgCalculator_Toolbars_Dock_Area_Bottom"
        Me._dlgCalculator_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(400, 8)
        Me._dlgCalculator_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        Me._dlgCalculator_Toolbars_Dock_Area_Bottom.UseAppStyling = False
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 25)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(384, 5)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SdsCalculator1
        '
        Me.SdsCalculator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SdsCalculator1.CalculatorStyle = 0
        Me.SdsCalculator1.CloseButtonVisible = True
        Me.SdsCalculator1.CommandBarVisible = True
        Me.SdsCalculator1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SdsCalculator1.DruckProtokollVisible = True
        Me.SdsCalculator1.Location = New System.Drawing.Point(8, 30)
        Me.SdsCalculator1.Name = "SdsCalculator1"
        Me.SdsCalculator1.SaveButtonVisible = True
        Me.SdsCalculator1.Size = New System.Drawing.Size(384, 342)
        Me.SdsCalculator1.TabIndex = 0
        '
        'dlgCalculator
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(400, 380)
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me, "menMain")
        Me.Controls.Add(Me.SdsCalculator1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me._dlgCalculator_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgCalculator_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgCalculator_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._dlgCalculator_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "dlgCalculator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rechner"
        Me.TopMost = True
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
