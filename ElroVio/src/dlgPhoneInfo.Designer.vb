<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPhoneInfo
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addPhone")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addPhone")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popPhone")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addPhone")
        Me.dlgPhoneInfo_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBoxCMD = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.dlgPhoneInfo_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgPhoneInfo_Fill_Panel.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBoxCMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxCMD.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dlgPhoneInfo_Fill_Panel
        '
        '
        'dlgPhoneInfo_Fill_Panel.ClientArea
        '
        Me.dlgPhoneInfo_Fill_Panel.ClientArea.Controls.Add(Me.UltraGrid1)
        Me.dlgPhoneInfo_Fill_Panel.ClientArea.Controls.Add(Me.UltraGroupBoxCMD)
        Me.dlgPhoneInfo_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgPhoneInfo_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgPhoneInfo_Fill_Panel.Location = New System.Drawing.Point(8, 53)
        Me.dlgPhoneInfo_Fill_Panel.Name = "dlgPhoneInfo_Fill_Panel"
        Me.dlgPhoneInfo_Fill_Panel.Size = New System.Drawing.Size(400, 384)
        Me.dlgPhoneInfo_Fill_Panel.TabIndex = 0
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(400, 342)
        Me.UltraGrid1.TabIndex = 1
        '
        'UltraGroupBoxCMD
        '
        Me.UltraGroupBoxCMD.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.UltraGroupBoxCMD.ContentAreaAppearance = Appearance1
        Me.UltraGroupBoxCMD.ContentPadding.Bottom = 8
        Me.UltraGroupBoxCMD.ContentPadding.Right = 5
        Me.UltraGroupBoxCMD.ContentPadding.Top = 10
        Me.UltraGroupBoxCMD.Controls.Add(Me.cmdCancel)
        Me.UltraGroupBoxCMD.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBoxCMD.Location = New System.Drawing.Point(0, 342)
        Me.UltraGroupBoxCMD.Name = "UltraGroupBoxCMD"
        Me.UltraGroupBoxCMD.Size = New System.Drawing.Size(400, 42)
        Me.UltraGroupBoxCMD.TabIndex = 8
        Me.UltraGroupBoxCMD.UseAppStyling = False
        '
        'cmdCancel
        '
        Me.cmdCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCancel.Location = New System.Drawing.Point(301, 10)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(93, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Schliessen"
        Me.cmdCancel.UseAppStyling = False
        Me.cmdCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgPhoneInfo_Toolbars_Dock_Area_Left
        '
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 53)
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Left.Name = "_dlgPhoneInfo_Toolbars_Dock_Area_Left"
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 384)
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgPhoneInfo_Toolbars_Dock_Area_Right
        '
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(408, 53)
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Right.Name = "_dlgPhoneInfo_Toolbars_Dock_Area_Right"
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 384)
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgPhoneInfo_Toolbars_Dock_Area_Top
        '
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Top.Name = "_dlgPhoneInfo_Toolbars_Dock_Area_Top"
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(416, 53)
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgPhoneInfo_Toolbars_Dock_Area_Bottom
        '
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 437)
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Bottom.Name = "_dlgPhoneInfo_Toolbars_Dock_Area_Bottom"
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(416, 8)
        Me._dlgPhoneInfo_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool3.SharedPropsInternal.Caption = "Hinzufügen"
        PopupMenuTool1.SharedPropsInternal.Caption = "Telefon / Internet"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, PopupMenuTool1})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgPhoneInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 445)
        Me.Controls.Add(Me.dlgPhoneInfo_Fill_Panel)
        Me.Controls.Add(Me._dlgPhoneInfo_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgPhoneInfo_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgPhoneInfo_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._dlgPhoneInfo_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgPhoneInfo"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Telefon und Internet"
        Me.dlgPhoneInfo_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgPhoneInfo_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBoxCMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxCMD.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents dlgPhoneInfo_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgPhoneInfo_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgPhoneInfo_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgPhoneInfo_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgPhoneInfo_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBoxCMD As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
End Class
