<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMailPreview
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PDF")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMailPreview))
        Me.frmMailPreview_Fill_Panel = New System.Windows.Forms.Panel
        Me._frmMailPreview_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMailPreview_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMailPreview_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMailPreview_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.TemplateMailPreview1 = New ElroVio.templateMailPreview
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.frmMailPreview_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmMailPreview_Fill_Panel
        '
        Me.frmMailPreview_Fill_Panel.Controls.Add(Me.TemplateMailPreview1)
        Me.frmMailPreview_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmMailPreview_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmMailPreview_Fill_Panel.Location = New System.Drawing.Point(8, 62)
        Me.frmMailPreview_Fill_Panel.Name = "frmMailPreview_Fill_Panel"
        Me.frmMailPreview_Fill_Panel.Size = New System.Drawing.Size(774, 495)
        Me.frmMailPreview_Fill_Panel.TabIndex = 0
        '
        '_frmMailPreview_Toolbars_Dock_Area_Left
        '
        Me._frmMailPreview_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMailPreview_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMailPreview_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmMailPreview_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMailPreview_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmMailPreview_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 62)
        Me._frmMailPreview_Toolbars_Dock_Area_Left.Name = "_frmMailPreview_Toolbars_Dock_Area_Left"
        Me._frmMailPreview_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 495)
        Me._frmMailPreview_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMailPreview_Toolbars_Dock_Area_Right
        '
        Me._frmMailPreview_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMailPreview_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMailPreview_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmMailPreview_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMailPreview_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmMailPreview_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(782, 62)
        Me._frmMailPreview_Toolbars_Dock_Area_Right.Name = "_frmMailPreview_Toolbars_Dock_Area_Right"
        Me._frmMailPreview_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 495)
        Me._frmMailPreview_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMailPreview_Toolbars_Dock_Area_Top
        '
        Me._frmMailPreview_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMailPreview_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMailPreview_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmMailPreview_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMailPreview_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmMailPreview_Toolbars_Dock_Area_Top.Name = "_frmMailPreview_Toolbars_Dock_Area_Top"
        Me._frmMailPreview_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(790, 62)
        Me._frmMailPreview_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMailPreview_Toolbars_Dock_Area_Bottom
        '
        Me._frmMailPreview_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMailPreview_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMailPreview_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmMailPreview_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMailPreview_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmMailPreview_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 557)
        Me._frmMailPreview_Toolbars_Dock_Area_Bottom.Name = "_frmMailPreview_Toolbars_Dock_Area_Bottom"
        Me._frmMailPreview_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(790, 8)
        Me._frmMailPreview_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'TemplateMailPreview1
        '
        Me.TemplateMailPreview1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TemplateMailPreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplateMailPreview1.Location = New System.Drawing.Point(0, 0)
        Me.TemplateMailPreview1.Name = "TemplateMailPreview1"
        Me.TemplateMailPreview1.Size = New System.Drawing.Size(774, 495)
        Me.TemplateMailPreview1.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.PaddingBottom = 4
        UltraToolbar1.Settings.PaddingLeft = 5
        UltraToolbar1.Settings.PaddingTop = 4
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool1.SharedPropsInternal.Caption = "Schliessen"
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        ButtonTool2.SharedPropsInternal.Caption = "Drucken"
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool3.SharedPropsInternal.Caption = "PDF"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmMailPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 565)
        Me.Controls.Add(Me.frmMailPreview_Fill_Panel)
        Me.Controls.Add(Me._frmMailPreview_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmMailPreview_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmMailPreview_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmMailPreview_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMailPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "E-Mail Nachricht"
        Me.frmMailPreview_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TemplateMailPreview1 As ElroVio.templateMailPreview
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents frmMailPreview_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frmMailPreview_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMailPreview_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMailPreview_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMailPreview_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
