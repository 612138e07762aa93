<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class templateMailPreview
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportATM")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menATM")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportATM")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportAllATM")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popTo")
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popCC")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportAllATM")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(templateMailPreview))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextControl1 = New TXTextControl.TextControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextControl2 = New TXTextControl.TextControl()
        Me.groupAnlagen = New Infragistics.Win.Misc.UltraGroupBox()
        Me.GridAnlagen = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.cmdExportATM = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.ToolbarsManagerPreview1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.HeaderGroupBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelFrom = New System.Windows.Forms.Label()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelTo = New System.Windows.Forms.Label()
        Me.LabelCCCaption = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelCC = New System.Windows.Forms.Label()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LabelBetreff = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelDatum = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.DropDownAnlagen = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me._templateMailPreview_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._templateMailPreview_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._templateMailPreview_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._templateMailPreview_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.ButtonBar1 = New TXTextControl.ButtonBar()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.groupAnlagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupAnlagen.SuspendLayout()
        CType(Me.GridAnlagen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolbarsManagerPreview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroupBox.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TextControl1)
        Me.UltraTabPageControl1.Controls.Add(Me.ButtonBar1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(586, 335)
        '
        'TextControl1
        '
        Me.TextControl1.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.EditMode = TXTextControl.EditMode.[ReadOnly]
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl1.Location = New System.Drawing.Point(5, 33)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79
        Me.TextControl1.PageMargins.Left = 79
        Me.TextControl1.PageMargins.Right = 79
        Me.TextControl1.PageMargins.Top = 79
        Me.TextControl1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextControl1.Size = New System.Drawing.Size(576, 297)
        Me.TextControl1.TabIndex = 5
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.WebBrowser1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(586, 335)
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(586, 335)
        Me.WebBrowser1.TabIndex = 8
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.TextControl2)
        Me.UltraTabPageControl2.Controls.Add(Me.groupAnlagen)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(586, 335)
        '
        'TextControl2
        '
        Me.TextControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextControl2.EditMode = TXTextControl.EditMode.[ReadOnly]
        Me.TextControl2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl2.Location = New System.Drawing.Point(0, 0)
        Me.TextControl2.Name = "TextControl2"
        Me.TextControl2.PageMargins.Bottom = 79
        Me.TextControl2.PageMargins.Left = 79
        Me.TextControl2.PageMargins.Right = 79
        Me.TextControl2.PageMargins.Top = 79
        Me.TextControl2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextControl2.Size = New System.Drawing.Size(586, 119)
        Me.TextControl2.TabIndex = 6
        '
        'groupAnlagen
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.groupAnlagen.Appearance = Appearance1
        Me.groupAnlagen.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Me.groupAnlagen.Controls.Add(Me.GridAnlagen)
        Me.groupAnlagen.Controls.Add(Me.cmdExportATM)
        Me.groupAnlagen.Location = New System.Drawing.Point(320, 140)
        Me.groupAnlagen.Name = "groupAnlagen"
        Me.groupAnlagen.Size = New System.Drawing.Size(200, 176)
        Me.groupAnlagen.TabIndex = 4
        Me.groupAnlagen.UseAppStyling = False
        Me.groupAnlagen.Visible = False
        '
        'GridAnlagen
        '
        Me.ToolbarsManagerPreview1.SetContextMenuUltra(Me.GridAnlagen, "menATM")
        Me.GridAnlagen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAnlagen.Location = New System.Drawing.Point(1, 0)
        Me.GridAnlagen.Name = "GridAnlagen"
        Me.GridAnlagen.Size = New System.Drawing.Size(198, 152)
        Me.GridAnlagen.TabIndex = 0
        Me.GridAnlagen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExportATM
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(218, Byte), Integer))
        Appearance2.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.cmdExportATM.Appearance = Appearance2
        Me.cmdExportATM.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdExportATM.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cmdExportATM.Location = New System.Drawing.Point(1, 152)
        Me.cmdExportATM.Name = "cmdExportATM"
        Me.cmdExportATM.PopupItemKey = "menATM"
        Me.cmdExportATM.PopupItemProvider = Me.ToolbarsManagerPreview1
        Me.cmdExportATM.ShowFocusRect = False
        Me.cmdExportATM.ShowOutline = False
        Me.cmdExportATM.Size = New System.Drawing.Size(198, 23)
        Me.cmdExportATM.TabIndex = 1
        Me.cmdExportATM.Text = "Anlage speichern unter..."
        Me.cmdExportATM.UseAppStyling = False
        Me.cmdExportATM.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ToolbarsManagerPreview1
        '
        Me.ToolbarsManagerPreview1.DesignerFlags = 1
        Me.ToolbarsManagerPreview1.DockWithinContainer = Me
        Me.ToolbarsManagerPreview1.ShowFullMenusDelay = 500
        ButtonTool12.SharedProps.Caption = "Anlage speichern unter..."
        PopupMenuTool1.SharedProps.Caption = "Anlage"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool15})
        PopupControlContainerTool1.SharedProps.Caption = "An"
        PopupControlContainerTool2.SharedProps.Caption = "CC"
        ButtonTool16.SharedProps.Caption = "Alle Anlagen speichern in Verzeichnis..."
        Me.ToolbarsManagerPreview1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, PopupMenuTool1, PopupControlContainerTool1, PopupControlContainerTool2, ButtonTool16})
        '
        'HeaderGroupBox
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.HeaderGroupBox.Appearance = Appearance6
        Me.HeaderGroupBox.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Me.HeaderGroupBox.ContentPadding.Bottom = 2
        Me.HeaderGroupBox.ContentPadding.Left = 2
        Me.HeaderGroupBox.ContentPadding.Right = 2
        Me.HeaderGroupBox.ContentPadding.Top = 2
        Me.HeaderGroupBox.Controls.Add(Me.UltraGroupBox5)
        Me.HeaderGroupBox.Controls.Add(Me.UltraGroupBox3)
        Me.HeaderGroupBox.Controls.Add(Me.UltraGroupBox2)
        Me.HeaderGroupBox.Controls.Add(Me.UltraPictureBox1)
        Me.HeaderGroupBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderGroupBox.Location = New System.Drawing.Point(0, 0)
        Me.HeaderGroupBox.Name = "HeaderGroupBox"
        Me.HeaderGroupBox.Size = New System.Drawing.Size(586, 56)
        Me.HeaderGroupBox.TabIndex = 0
        Me.HeaderGroupBox.UseAppStyling = False
        '
        'UltraGroupBox5
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.UltraGroupBox5.Appearance = Appearance10
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Me.UltraGroupBox5.ContentPadding.Bottom = 2
        Me.UltraGroupBox5.ContentPadding.Top = 2
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox5.Controls.Add(Me.LabelFrom)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox5.Controls.Add(Me.LabelTo)
        Me.UltraGroupBox5.Controls.Add(Me.LabelCCCaption)
        Me.UltraGroupBox5.Controls.Add(Me.LabelCC)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox5.Location = New System.Drawing.Point(64, 2)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(457, 30)
        Me.UltraGroupBox5.TabIndex = 5
        Me.UltraGroupBox5.UseAppStyling = False
        '
        'UltraLabel7
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance5
        Me.UltraLabel7.Location = New System.Drawing.Point(3, 7)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel7.Size = New System.Drawing.Size(39, 21)
        Me.UltraLabel7.TabIndex = 2
        Me.UltraLabel7.Text = "Von:"
        Me.UltraLabel7.UseAppStyling = False
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.WrapText = False
        '
        'LabelFrom
        '
        Me.LabelFrom.AutoSize = True
        Me.LabelFrom.BackColor = System.Drawing.Color.Transparent
        Me.LabelFrom.Location = New System.Drawing.Point(44, 11)
        Me.LabelFrom.Name = "LabelFrom"
        Me.LabelFrom.Size = New System.Drawing.Size(26, 13)
        Me.LabelFrom.TabIndex = 5
        Me.LabelFrom.Text = "Von"
        '
        'UltraLabel5
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance8
        Me.UltraLabel5.Location = New System.Drawing.Point(72, 7)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel5.Size = New System.Drawing.Size(33, 21)
        Me.UltraLabel5.TabIndex = 2
        Me.UltraLabel5.Text = "An:"
        Me.UltraLabel5.UseAppStyling = False
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel5.WrapText = False
        '
        'LabelTo
        '
        Me.LabelTo.AutoSize = True
        Me.LabelTo.BackColor = System.Drawing.Color.Transparent
        Me.LabelTo.Location = New System.Drawing.Point(107, 11)
        Me.LabelTo.Name = "LabelTo"
        Me.LabelTo.Size = New System.Drawing.Size(20, 13)
        Me.LabelTo.TabIndex = 4
        Me.LabelTo.Text = "An"
        '
        'LabelCCCaption
        '
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance11.TextVAlignAsString = "Middle"
        Me.LabelCCCaption.Appearance = Appearance11
        Me.LabelCCCaption.Location = New System.Drawing.Point(129, 7)
        Me.LabelCCCaption.Name = "LabelCCCaption"
        Me.LabelCCCaption.Padding = New System.Drawing.Size(4, 0)
        Me.LabelCCCaption.Size = New System.Drawing.Size(33, 21)
        Me.LabelCCCaption.TabIndex = 2
        Me.LabelCCCaption.Text = "CC:"
        Me.LabelCCCaption.UseAppStyling = False
        Me.LabelCCCaption.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelCCCaption.WrapText = False
        '
        'LabelCC
        '
        Me.LabelCC.AutoSize = True
        Me.LabelCC.BackColor = System.Drawing.Color.Transparent
        Me.LabelCC.Location = New System.Drawing.Point(164, 11)
        Me.LabelCC.Name = "LabelCC"
        Me.LabelCC.Size = New System.Drawing.Size(34, 13)
        Me.LabelCC.TabIndex = 3
        Me.LabelCC.Text = "Kopie"
        '
        'UltraGroupBox3
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.UltraGroupBox3.Appearance = Appearance4
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Me.UltraGroupBox3.Controls.Add(Me.LabelBetreff)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox3.Controls.Add(Me.LabelDatum)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox3.Location = New System.Drawing.Point(64, 32)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(457, 21)
        Me.UltraGroupBox3.TabIndex = 3
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'LabelBetreff
        '
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance13.TextVAlignAsString = "Middle"
        Me.LabelBetreff.Appearance = Appearance13
        Me.LabelBetreff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelBetreff.Location = New System.Drawing.Point(56, 0)
        Me.LabelBetreff.Name = "LabelBetreff"
        Me.LabelBetreff.Padding = New System.Drawing.Size(4, 0)
        Me.LabelBetreff.Size = New System.Drawing.Size(167, 20)
        Me.LabelBetreff.TabIndex = 1
        Me.LabelBetreff.Text = "Betreff:"
        Me.LabelBetreff.UseAppStyling = False
        Me.LabelBetreff.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelBetreff.WrapText = False
        '
        'UltraLabel1
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Location = New System.Drawing.Point(1, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(55, 20)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Betreff:"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.WrapText = False
        '
        'LabelDatum
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance9.TextVAlignAsString = "Middle"
        Me.LabelDatum.Appearance = Appearance9
        Me.LabelDatum.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelDatum.Location = New System.Drawing.Point(223, 0)
        Me.LabelDatum.Name = "LabelDatum"
        Me.LabelDatum.Padding = New System.Drawing.Size(1, 0)
        Me.LabelDatum.Size = New System.Drawing.Size(233, 20)
        Me.LabelDatum.TabIndex = 2
        Me.LabelDatum.Text = "Datum"
        Me.LabelDatum.UseAppStyling = False
        Me.LabelDatum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelDatum.WrapText = False
        '
        'UltraGroupBox2
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.UltraGroupBox2.Appearance = Appearance7
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Me.UltraGroupBox2.ContentPadding.Left = 4
        Me.UltraGroupBox2.ContentPadding.Right = 2
        Me.UltraGroupBox2.Controls.Add(Me.DropDownAnlagen)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraGroupBox2.Location = New System.Drawing.Point(521, 2)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(62, 51)
        Me.UltraGroupBox2.TabIndex = 2
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'DropDownAnlagen
        '
        Appearance12.ForeColor = System.Drawing.Color.DimGray
        Appearance12.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.DropDownAnlagen.Appearance = Appearance12
        Me.DropDownAnlagen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.DropDownAnlagen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DropDownAnlagen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DropDownAnlagen.ImageSize = New System.Drawing.Size(24, 24)
        Me.DropDownAnlagen.Location = New System.Drawing.Point(5, 0)
        Me.DropDownAnlagen.Name = "DropDownAnlagen"
        Me.DropDownAnlagen.Padding = New System.Drawing.Size(1, 4)
        Me.DropDownAnlagen.PopupItemKey = "groupAnlagen"
        Me.DropDownAnlagen.PopupItemProvider = Me.UltraPopupControlContainer1
        Me.DropDownAnlagen.Size = New System.Drawing.Size(54, 50)
        Me.DropDownAnlagen.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.DropDownAnlagen.TabIndex = 2
        Me.DropDownAnlagen.TabStop = False
        Me.DropDownAnlagen.UseAppStyling = False
        Me.DropDownAnlagen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.DiagonalResize
        Me.UltraPopupControlContainer1.PopupControl = Me.groupAnlagen
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(3, 2)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(61, 51)
        Me.UltraPictureBox1.TabIndex = 6
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.BeveledWithShadow
        Me.UltraToolTipManager1.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraTabControl1
        '
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraTabControl1.Appearance = Appearance14
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 56)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(586, 335)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.UltraTabControl1.TabIndex = 2
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "tab3"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab3, UltraTab2})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(586, 335)
        '
        '_templateMailPreview_Toolbars_Dock_Area_Left
        '
        Me._templateMailPreview_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateMailPreview_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._templateMailPreview_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._templateMailPreview_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateMailPreview_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._templateMailPreview_Toolbars_Dock_Area_Left.Name = "_templateMailPreview_Toolbars_Dock_Area_Left"
        Me._templateMailPreview_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 391)
        Me._templateMailPreview_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ToolbarsManagerPreview1
        '
        '_templateMailPreview_Toolbars_Dock_Area_Right
        '
        Me._templateMailPreview_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateMailPreview_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._templateMailPreview_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._templateMailPreview_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateMailPreview_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(586, 0)
        Me._templateMailPreview_Toolbars_Dock_Area_Right.Name = "_templateMailPreview_Toolbars_Dock_Area_Right"
        Me._templateMailPreview_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 391)
        Me._templateMailPreview_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ToolbarsManagerPreview1
        '
        '_templateMailPreview_Toolbars_Dock_Area_Top
        '
        Me._templateMailPreview_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateMailPreview_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._templateMailPreview_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._templateMailPreview_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateMailPreview_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._templateMailPreview_Toolbars_Dock_Area_Top.Name = "_templateMailPreview_Toolbars_Dock_Area_Top"
        Me._templateMailPreview_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(586, 0)
        Me._templateMailPreview_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ToolbarsManagerPreview1
        '
        '_templateMailPreview_Toolbars_Dock_Area_Bottom
        '
        Me._templateMailPreview_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateMailPreview_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._templateMailPreview_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._templateMailPreview_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateMailPreview_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 391)
        Me._templateMailPreview_Toolbars_Dock_Area_Bottom.Name = "_templateMailPreview_Toolbars_Dock_Area_Bottom"
        Me._templateMailPreview_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(586, 0)
        Me._templateMailPreview_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ToolbarsManagerPreview1
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.UltraGroupBox5
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        Me.UltraFlowLayoutManager1.HorizontalGap = 2
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonOffsets = New Integer() {5, 0, 10, 0, 0, 10, 0, 0, 0, 10, 0, 10, 10, 10, 0, 0, 0, 0, 0, 0, 0, 0}
        Me.ButtonBar1.ButtonPositions = New TXTextControl.Button() {CType(1, TXTextControl.Button), CType(2, TXTextControl.Button), CType(11, TXTextControl.Button), CType(12, TXTextControl.Button), CType(13, TXTextControl.Button), CType(21, TXTextControl.Button), CType(22, TXTextControl.Button), CType(23, TXTextControl.Button), CType(24, TXTextControl.Button), CType(32, TXTextControl.Button), CType(33, TXTextControl.Button), CType(3, TXTextControl.Button), CType(31, TXTextControl.Button), CType(25, TXTextControl.Button), CType(26, TXTextControl.Button), CType(27, TXTextControl.Button), CType(28, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button)}
        Me.ButtonBar1.ButtonSeparators = New Boolean() {False, False, True, False, False, True, False, False, False, True, False, True, True, True, False, False, False, False, False, False, False, False}
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonBar1.Location = New System.Drawing.Point(5, 5)
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.Size = New System.Drawing.Size(576, 28)
        Me.ButtonBar1.TabIndex = 6
        Me.ButtonBar1.Text = "ButtonBar1"
        Me.ButtonBar1.Visible = False
        '
        'templateMailPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.HeaderGroupBox)
        Me.Controls.Add(Me._templateMailPreview_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._templateMailPreview_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._templateMailPreview_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._templateMailPreview_Toolbars_Dock_Area_Top)
        Me.Name = "templateMailPreview"
        Me.Size = New System.Drawing.Size(586, 391)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.groupAnlagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupAnlagen.ResumeLayout(False)
        CType(Me.GridAnlagen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolbarsManagerPreview1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroupBox.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HeaderGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelDatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelBetreff As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelCCCaption As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents DropDownAnlagen As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents GridAnlagen As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents _templateMailPreview_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ToolbarsManagerPreview1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _templateMailPreview_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _templateMailPreview_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _templateMailPreview_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents groupAnlagen As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LabelCC As System.Windows.Forms.Label
    Friend WithEvents LabelFrom As System.Windows.Forms.Label
    Friend WithEvents LabelTo As System.Windows.Forms.Label
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents TextControl2 As TXTextControl.TextControl
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents cmdExportATM As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ButtonBar1 As TXTextControl.ButtonBar

End Class
