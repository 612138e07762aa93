<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgGlasModell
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgGlasModell))
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Listenansicht", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Listenansicht", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.dlgGlasModell_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraListView1 = New Infragistics.Win.UltraWinListView.UltraListView
        Me.UGroupCMD = New Infragistics.Win.Misc.UltraGroupBox
        Me.LabelVal = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdCl = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me._dlgGlasModell_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._dlgGlasModell_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgGlasModell_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgGlasModell_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ImageGlasModelle = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.dlgGlasModell_Fill_Panel.SuspendLayout()
        CType(Me.UltraListView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UGroupCMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupCMD.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dlgGlasModell_Fill_Panel
        '
        Me.dlgGlasModell_Fill_Panel.BackColor = System.Drawing.Color.White
        Me.dlgGlasModell_Fill_Panel.Controls.Add(Me.UltraListView1)
        Me.dlgGlasModell_Fill_Panel.Controls.Add(Me.UGroupCMD)
        Me.dlgGlasModell_Fill_Panel.Controls.Add(Me.UltraGroupBox2)
        Me.dlgGlasModell_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgGlasModell_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgGlasModell_Fill_Panel.Location = New System.Drawing.Point(8, 29)
        Me.dlgGlasModell_Fill_Panel.Name = "dlgGlasModell_Fill_Panel"
        Me.dlgGlasModell_Fill_Panel.Size = New System.Drawing.Size(564, 383)
        Me.dlgGlasModell_Fill_Panel.TabIndex = 0
        '
        'UltraListView1
        '
        Me.UltraListView1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraListView1.ItemSettings.DefaultImage = CType(resources.GetObject("UltraListView1.ItemSettings.DefaultImage"), System.Drawing.Image)
        Me.UltraListView1.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Single
        Me.UltraListView1.Location = New System.Drawing.Point(0, 37)
        Me.UltraListView1.Name = "UltraListView1"
        Me.UltraListView1.Size = New System.Drawing.Size(564, 306)
        Me.UltraListView1.TabIndex = 211
        Me.UltraListView1.Text = "UltraListView1"
        Me.UltraListView1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraListView1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraListView1.ViewSettingsDetails.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraListView1.ViewSettingsIcons.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraListView1.ViewSettingsList.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraListView1.ViewSettingsThumbnails.ImageSize = New System.Drawing.Size(64, 64)
        '
        'UGroupCMD
        '
        Appearance41.BackColor = System.Drawing.Color.White
        Me.UGroupCMD.Appearance = Appearance41
        Me.UGroupCMD.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance44.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance44.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UGroupCMD.ContentAreaAppearance = Appearance44
        Me.UGroupCMD.ContentPadding.Bottom = 6
        Me.UGroupCMD.ContentPadding.Right = 3
        Me.UGroupCMD.ContentPadding.Top = 10
        Me.UGroupCMD.Controls.Add(Me.LabelVal)
        Me.UGroupCMD.Controls.Add(Me.UltraLabel1)
        Me.UGroupCMD.Controls.Add(Me.cmdCl)
        Me.UGroupCMD.Controls.Add(Me.cmdOK)
        Me.UGroupCMD.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UGroupCMD.Location = New System.Drawing.Point(0, 343)
        Me.UGroupCMD.Name = "UGroupCMD"
        Me.UGroupCMD.Size = New System.Drawing.Size(564, 40)
        Me.UGroupCMD.TabIndex = 209
        Me.UGroupCMD.Tag = ""
        Me.UGroupCMD.UseAppStyling = False
        '
        'LabelVal
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Appearance27.ForeColor = System.Drawing.Color.DimGray
        Appearance27.TextHAlignAsString = "Right"
        Me.LabelVal.Appearance = Appearance27
        Me.LabelVal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelVal.Location = New System.Drawing.Point(1, 10)
        Me.LabelVal.Name = "LabelVal"
        Me.LabelVal.Padding = New System.Drawing.Size(4, 4)
        Me.LabelVal.Size = New System.Drawing.Size(344, 23)
        Me.LabelVal.TabIndex = 1
        Me.LabelVal.UseAppStyling = False
        Me.LabelVal.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.LabelVal.WrapText = False
        '
        'UltraLabel1
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.ForeColor = System.Drawing.Color.DimGray
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance8
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel1.Location = New System.Drawing.Point(345, 10)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(39, 23)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UltraLabel1.WrapText = False
        '
        'cmdCl
        '
        Me.cmdCl.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdCl.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCl.Location = New System.Drawing.Point(384, 10)
        Me.cmdCl.Name = "cmdCl"
        Me.cmdCl.Size = New System.Drawing.Size(88, 23)
        Me.cmdCl.TabIndex = 1
        Me.cmdCl.Text = "Abbrechen"
        Me.cmdCl.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdCl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(472, 10)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(88, 23)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Appearance1.AlphaLevel = CType(168, Short)
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UltraGroupBox2.Appearance = Appearance1
        Me.UltraGroupBox2.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox2.ContentPadding.Bottom = 1
        Me.UltraGroupBox2.ContentPadding.Left = 2
        Me.UltraGroupBox2.ContentPadding.Right = 2
        Me.UltraGroupBox2.ContentPadding.Top = 12
        Me.UltraGroupBox2.Controls.Add(Me.UltraOptionSet1)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(564, 37)
        Me.UltraGroupBox2.TabIndex = 212
        UltraToolTipInfo9.ToolTipText = "Listenansicht"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraGroupBox2, UltraToolTipInfo9)
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'UltraOptionSet1
        '
        Me.UltraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionSet1.CheckedIndex = 1
        Me.UltraOptionSet1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraOptionSet1.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        ValueListItem4.DataValue = CType(0, Short)
        ValueListItem4.DisplayText = "Details"
        ValueListItem5.DataValue = CType(1, Short)
        ValueListItem5.DisplayText = "Symbole"
        ValueListItem6.DataValue = CType(2, Short)
        ValueListItem6.DisplayText = "Liste"
        ValueListItem7.DataValue = CType(3, Short)
        ValueListItem7.DisplayText = "Miniaturansicht"
        ValueListItem8.DataValue = CType(4, Short)
        ValueListItem8.DisplayText = "Kacheln"
        Me.UltraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
        Me.UltraOptionSet1.ItemSpacingHorizontal = 8
        Me.UltraOptionSet1.Location = New System.Drawing.Point(194, 12)
        Me.UltraOptionSet1.Name = "UltraOptionSet1"
        Me.UltraOptionSet1.Size = New System.Drawing.Size(367, 22)
        Me.UltraOptionSet1.TabIndex = 0
        Me.UltraOptionSet1.Text = "Symbole"
        UltraToolTipInfo1.ToolTipText = "Listenansicht"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraOptionSet1, UltraToolTipInfo1)
        Me.UltraOptionSet1.UseAppStyling = False
        Me.UltraOptionSet1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgGlasModell_Toolbars_Dock_Area_Left
        '
        Me._dlgGlasModell_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgGlasModell_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgGlasModell_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgGlasModell_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgGlasModell_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgGlasModell_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 29)
        Me._dlgGlasModell_Toolbars_Dock_Area_Left.Name = "_dlgGlasModell_Toolbars_Dock_Area_Left"
        Me._dlgGlasModell_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 383)
        Me._dlgGlasModell_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        '
        '_dlgGlasModell_Toolbars_Dock_Area_Right
        '
        Me._dlgGlasModell_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgGlasModell_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgGlasModell_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgGlasModell_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgGlasModell_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgGlasModell_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(572, 29)
        Me._dlgGlasModell_Toolbars_Dock_Area_Right.Name = "_dlgGlasModell_Toolbars_Dock_Area_Right"
        Me._dlgGlasModell_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 383)
        Me._dlgGlasModell_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgGlasModell_Toolbars_Dock_Area_Top
        '
        Me._dlgGlasModell_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgGlasModell_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgGlasModell_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgGlasModell_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgGlasModell_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgGlasModell_Toolbars_Dock_Area_Top.Name = "_dlgGlasModell_Toolbars_Dock_Area_Top"
        Me._dlgGlasModell_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(580, 29)
        Me._dlgGlasModell_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgGlasModell_Toolbars_Dock_Area_Bottom
        '
        Me._dlgGlasModell_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgGlasModell_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgGlasModell_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgGlasModell_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgGlasModell_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgGlasModell_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 412)
        Me._dlgGlasModell_Toolbars_Dock_Area_Bottom.Name = "_dlgGlasModell_Toolbars_Dock_Area_Bottom"
        Me._dlgGlasModell_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(580, 8)
        Me._dlgGlasModell_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ImageGlasModelle
        '
        Me.ImageGlasModelle.ImageStream = CType(resources.GetObject("ImageGlasModelle.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageGlasModelle.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageGlasModelle.Images.SetKeyName(0, "")
        Me.ImageGlasModelle.Images.SetKeyName(1, "")
        Me.ImageGlasModelle.Images.SetKeyName(2, "")
        Me.ImageGlasModelle.Images.SetKeyName(3, "")
        Me.ImageGlasModelle.Images.SetKeyName(4, "")
        Me.ImageGlasModelle.Images.SetKeyName(5, "")
        Me.ImageGlasModelle.Images.SetKeyName(6, "")
        Me.ImageGlasModelle.Images.SetKeyName(7, "")
        Me.ImageGlasModelle.Images.SetKeyName(8, "")
        Me.ImageGlasModelle.Images.SetKeyName(9, "")
        Me.ImageGlasModelle.Images.SetKeyName(10, "")
        Me.ImageGlasModelle.Images.SetKeyName(11, "")
        Me.ImageGlasModelle.Images.SetKeyName(12, "")
        Me.ImageGlasModelle.Images.SetKeyName(13, "")
        Me.ImageGlasModelle.Images.SetKeyName(14, "")
        Me.ImageGlasModelle.Images.SetKeyName(15, "")
        Me.ImageGlasModelle.Images.SetKeyName(16, "")
        Me.ImageGlasModelle.Images.SetKeyName(17, "")
        Me.ImageGlasModelle.Images.SetKeyName(18, "")
        Me.ImageGlasModelle.Images.SetKeyName(19, "")
        Me.ImageGlasModelle.Images.SetKeyName(20, "")
        Me.ImageGlasModelle.Images.SetKeyName(21, "")
        Me.ImageGlasModelle.Images.SetKeyName(22, "")
        Me.ImageGlasModelle.Images.SetKeyName(23, "")
        Me.ImageGlasModelle.Images.SetKeyName(24, "")
        Me.ImageGlasModelle.Images.SetKeyName(25, "")
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'dlgGlasModell
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 420)
        Me.Controls.Add(Me.dlgGlasModell_Fill_Panel)
        Me.Controls.Add(Me._dlgGlasModell_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgGlasModell_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgGlasModell_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._dlgGlasModell_Toolbars_Dock_Area_Top)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgGlasModell"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.dlgGlasModell_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraListView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UGroupCMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupCMD.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents dlgGlasModell_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _dlgGlasModell_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgGlasModell_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgGlasModell_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgGlasModell_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UGroupCMD As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdCl As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelVal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ImageGlasModelle As System.Windows.Forms.ImageList
    Friend WithEvents UltraListView1 As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
