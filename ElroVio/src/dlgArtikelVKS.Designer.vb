<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgArtikelVKS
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
        Me.dlgArtikelVKS_Fill_Panel = New System.Windows.Forms.Panel
        Me.SdsArtikelVKS1 = New ElroVio.sdsArtikelVKS
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.dlgArtikelVKS_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dlgArtikelVKS_Fill_Panel
        '
        Me.dlgArtikelVKS_Fill_Panel.BackColor = System.Drawing.Color.Transparent
        Me.dlgArtikelVKS_Fill_Panel.Controls.Add(Me.SdsArtikelVKS1)
        Me.dlgArtikelVKS_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgArtikelVKS_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgArtikelVKS_Fill_Panel.Location = New System.Drawing.Point(8, 29)
        Me.dlgArtikelVKS_Fill_Panel.Name = "dlgArtikelVKS_Fill_Panel"
        Me.dlgArtikelVKS_Fill_Panel.Size = New System.Drawing.Size(433, 432)
        Me.dlgArtikelVKS_Fill_Panel.TabIndex = 0
        '
        'SdsArtikelVKS1
        '
        Me.SdsArtikelVKS1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SdsArtikelVKS1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SdsArtikelVKS1.Location = New System.Drawing.Point(0, 0)
        Me.SdsArtikelVKS1.Name = "SdsArtikelVKS1"
        Me.SdsArtikelVKS1.Size = New System.Drawing.Size(433, 432)
        Me.SdsArtikelVKS1.TabIndex = 1
        '
        '_dlgArtikelVKS_Toolbars_Dock_Area_Right
        '
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(441, 29)
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Right.Name = "_dlgArtikelVKS_Toolbars_Dock_Area_Right"
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 432)
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgArtikelVKS_Toolbars_Dock_Area_Left
        '
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 29)
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Left.Name = "_dlgArtikelVKS_Toolbars_Dock_Area_Left"
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 432)
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgArtikelVKS_Toolbars_Dock_Area_Bottom
        '
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 461)
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Bottom.Name = "_dlgArtikelVKS_Toolbars_Dock_Area_Bottom"
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(449, 8)
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgArtikelVKS_Toolbars_Dock_Area_Top
        '
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Top.Name = "_dlgArtikelVKS_Toolbars_Dock_Area_Top"
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(449, 29)
        Me._dlgArtikelVKS_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'dlgArtikelVKS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(449, 469)
        Me.Controls.Add(Me.dlgArtikelVKS_Fill_Panel)
        Me.Controls.Add(Me._dlgArtikelVKS_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgArtikelVKS_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgArtikelVKS_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._dlgArtikelVKS_Toolbars_Dock_Area_Top)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgArtikelVKS"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preis-Staffel"
        Me.dlgArtikelVKS_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SdsArtikelVKS1 As ElroVio.sdsArtikelVKS
    Friend WithEvents dlgArtikelVKS_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _dlgArtikelVKS_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _dlgArtikelVKS_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgArtikelVKS_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgArtikelVKS_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
