Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinDock

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsProxyPhones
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
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sdsProxyPhones))
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("men")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("close")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("phone")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobile")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("fax")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("internet")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popPhone")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("phone")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobile")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("fax")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("internet")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("nextPhone")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("phone")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobile")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("fax")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("internet")
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Speichern und Schliessen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Speichern und nächste Verbindung erfassen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Abbrechen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Nummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.NummerMask = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Internet = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TypV = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me._templatePhones_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdNext = New Infragistics.Win.Misc.UltraButton()
        Me._templatePhones_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._templatePhones_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._templatePhones_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBoxBack = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Bezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraGroupBoxTypV = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LabelHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdType2 = New Infragistics.Win.Misc.UltraButton()
        Me.cmdType1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LabelHelp = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelClose = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Nummer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.Internet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.TypV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBoxBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxBack.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Bezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraGroupBoxTypV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxTypV.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Nummer)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Padding = New System.Windows.Forms.Padding(0, 15, 0, 15)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(274, 40)
        '
        'Nummer
        '
        Appearance9.Image = "dropdown_dimgray.ico"
        EditorButton1.Appearance = Appearance9
        Me.Nummer.ButtonsRight.Add(EditorButton1)
        Me.Nummer.Dock = System.Windows.Forms.DockStyle.Top
        Me.Nummer.ImageList = Me.ImageList1
        Me.Nummer.Location = New System.Drawing.Point(0, 15)
        Me.Nummer.MaxLength = 50
        Me.Nummer.Name = "Nummer"
        Me.Nummer.Size = New System.Drawing.Size(274, 21)
        Me.Nummer.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "dropdown_dimgray.ico")
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.NummerMask)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Padding = New System.Windows.Forms.Padding(0, 15, 0, 15)
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(274, 40)
        '
        'NummerMask
        '
        Appearance10.Image = "dropdown_dimgray.ico"
        EditorButton4.Appearance = Appearance10
        EditorButton4.Key = "men"
        EditorButton4.Width = 19
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        EditorButton5.Appearance = Appearance17
        EditorButton5.Key = "close"
        EditorButton5.Text = "x"
        EditorButton5.Width = 19
        Me.NummerMask.ButtonsRight.Add(EditorButton4)
        Me.NummerMask.ButtonsRight.Add(EditorButton5)
        Me.NummerMask.Dock = System.Windows.Forms.DockStyle.Top
        Me.NummerMask.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.[String]
        Me.NummerMask.ImageList = Me.ImageList1
        Me.NummerMask.Location = New System.Drawing.Point(0, 15)
        Me.NummerMask.Name = "NummerMask"
        Me.NummerMask.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NummerMask.SelectAllBehavior = Infragistics.Win.UltraWinMaskedEdit.MaskSelectAllBehavior.SelectEnteredCharacters
        Me.NummerMask.Size = New System.Drawing.Size(274, 20)
        Me.NummerMask.TabIndex = 11
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Internet)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Padding = New System.Windows.Forms.Padding(0, 15, 0, 15)
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(274, 40)
        '
        'Internet
        '
        Appearance1.Image = "dropdown_dimgray.ico"
        EditorButton6.Appearance = Appearance1
        Me.Internet.ButtonsRight.Add(EditorButton6)
        Me.Internet.Dock = System.Windows.Forms.DockStyle.Top
        Me.Internet.ImageList = Me.ImageList1
        Me.Internet.Location = New System.Drawing.Point(0, 15)
        Me.Internet.MaxLength = 50
        Me.Internet.Name = "Internet"
        Me.Internet.Size = New System.Drawing.Size(274, 21)
        Me.Internet.TabIndex = 7
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.TypV)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(274, 40)
        '
        'TypV
        '
        Me.TypV.Location = New System.Drawing.Point(42, 13)
        Me.TypV.Name = "TypV"
        Me.TypV.Size = New System.Drawing.Size(100, 21)
        Me.TypV.TabIndex = 0
        '
        '_templatePhones_Toolbars_Dock_Area_Left
        '
        Me._templatePhones_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templatePhones_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Transparent
        Me._templatePhones_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._templatePhones_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templatePhones_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._templatePhones_Toolbars_Dock_Area_Left.Name = "_templatePhones_Toolbars_Dock_Area_Left"
        Me._templatePhones_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 195)
        Me._templatePhones_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.MenuSettings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        ButtonTool1.SharedPropsInternal.Caption = "Festnetz (F)"
        ButtonTool1.SharedPropsInternal.Category = "phones"
        ButtonTool1.SharedPropsInternal.Tag = CType(0, Short)
        ButtonTool2.SharedPropsInternal.Caption = "Mobil-Telefon (M)"
        ButtonTool2.SharedPropsInternal.Category = "phones"
        ButtonTool2.SharedPropsInternal.Tag = CType(1, Short)
        ButtonTool3.SharedPropsInternal.Caption = "Fax (X)"
        ButtonTool3.SharedPropsInternal.Category = "phones"
        ButtonTool3.SharedPropsInternal.Tag = CType(2, Short)
        ButtonTool4.SharedPropsInternal.Caption = "E-Mail Adresse (E)"
        ButtonTool4.SharedPropsInternal.Category = "phones"
        ButtonTool4.SharedPropsInternal.Tag = CType(3, Short)
        ButtonTool5.SharedPropsInternal.Caption = "Internet-Adresse (W)"
        ButtonTool5.SharedPropsInternal.Category = "phones"
        ButtonTool5.SharedPropsInternal.Tag = CType(4, Short)
        PopupMenuTool1.SharedPropsInternal.Caption = "Verbindung"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
        PopupMenuTool2.SharedPropsInternal.Caption = "Nächste Verbindung"
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, PopupMenuTool1, PopupMenuTool2})
        '
        'cmdOK
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.cmdOK, "popPhone")
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(197, 6)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 20)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        UltraToolTipInfo1.ToolTipText = "Speichern und Schliessen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdOK, UltraToolTipInfo1)
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdNext
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.cmdNext, "nextPhone")
        Me.cmdNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdNext.Location = New System.Drawing.Point(277, 6)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(75, 20)
        Me.cmdNext.TabIndex = 7
        Me.cmdNext.Text = "Nächste"
        UltraToolTipInfo2.ToolTipText = "Speichern und nächste Verbindung erfassen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdNext, UltraToolTipInfo2)
        Me.cmdNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_templatePhones_Toolbars_Dock_Area_Right
        '
        Me._templatePhones_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templatePhones_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Transparent
        Me._templatePhones_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._templatePhones_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templatePhones_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(365, 0)
        Me._templatePhones_Toolbars_Dock_Area_Right.Name = "_templatePhones_Toolbars_Dock_Area_Right"
        Me._templatePhones_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 195)
        Me._templatePhones_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_templatePhones_Toolbars_Dock_Area_Top
        '
        Me._templatePhones_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templatePhones_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Transparent
        Me._templatePhones_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._templatePhones_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templatePhones_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._templatePhones_Toolbars_Dock_Area_Top.Name = "_templatePhones_Toolbars_Dock_Area_Top"
        Me._templatePhones_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(365, 0)
        Me._templatePhones_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_templatePhones_Toolbars_Dock_Area_Bottom
        '
        Me._templatePhones_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templatePhones_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Transparent
        Me._templatePhones_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._templatePhones_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templatePhones_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 195)
        Me._templatePhones_Toolbars_Dock_Area_Bottom.Name = "_templatePhones_Toolbars_Dock_Area_Bottom"
        Me._templatePhones_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(365, 0)
        Me._templatePhones_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.AutoPopDelay = 50000
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.BalloonTip
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(117, 6)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 20)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.TabStop = False
        Me.cmdClose.Text = "Abbrechen"
        UltraToolTipInfo3.ToolTipText = "Abbrechen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdClose, UltraToolTipInfo3)
        Me.cmdClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBoxBack
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxBack.Appearance = Appearance2
        Me.UltraGroupBoxBack.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBoxBack.ContentAreaAppearance = Appearance3
        Me.UltraGroupBoxBack.ContentPadding.Bottom = 2
        Me.UltraGroupBoxBack.ContentPadding.Top = 3
        Me.UltraGroupBoxBack.Controls.Add(Me.UltraGroupBox3)
        Me.UltraGroupBoxBack.Controls.Add(Me.UltraGroupBoxTypV)
        Me.UltraGroupBoxBack.Controls.Add(Me.UltraGroupBox1)
        Me.UltraGroupBoxBack.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBoxBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBoxBack.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBoxBack.Name = "UltraGroupBoxBack"
        Me.UltraGroupBoxBack.Size = New System.Drawing.Size(365, 195)
        Me.UltraGroupBoxBack.TabIndex = 7
        Me.UltraGroupBoxBack.UseAppStyling = False
        '
        'UltraGroupBox3
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.Appearance = Appearance4
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance5
        Me.UltraGroupBox3.ContentPadding.Left = 5
        Me.UltraGroupBox3.ContentPadding.Right = 20
        Me.UltraGroupBox3.ContentPadding.Top = 5
        Me.UltraGroupBox3.Controls.Add(Me.Panel1)
        Me.UltraGroupBox3.Controls.Add(Me.UltraTabControl1)
        Me.UltraGroupBox3.Controls.Add(Me.UltraPictureBox1)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox3.Location = New System.Drawing.Point(3, 46)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(359, 114)
        Me.UltraGroupBox3.TabIndex = 0
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Bezeichnung)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(64, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(274, 68)
        Me.Panel1.TabIndex = 1
        '
        'Bezeichnung
        '
        Me.Bezeichnung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bezeichnung.Location = New System.Drawing.Point(0, 19)
        Me.Bezeichnung.MaxLength = 255
        Me.Bezeichnung.Multiline = True
        Me.Bezeichnung.Name = "Bezeichnung"
        Me.Bezeichnung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Bezeichnung.Size = New System.Drawing.Size(274, 49)
        Me.Bezeichnung.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance8.ForeColor = System.Drawing.Color.DimGray
        Appearance8.TextVAlignAsString = "Bottom"
        Me.UltraLabel2.Appearance = Appearance8
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(0, 2)
        Me.UltraLabel2.Size = New System.Drawing.Size(274, 19)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "Anmerkungen:"
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl1.Location = New System.Drawing.Point(64, 5)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(274, 40)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.Key = "Nummer"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab4.Key = "NummerMask"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "tab4"
        UltraTab3.Key = "Internet"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "tab3"
        UltraTab2.Key = "Hidden"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab4, UltraTab3, UltraTab2})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(274, 40)
        '
        'UltraPictureBox1
        '
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraPictureBox1.Appearance = Appearance6
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(6, 5)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Padding = New System.Drawing.Size(15, 12)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(58, 108)
        Me.UltraPictureBox1.TabIndex = 11
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBoxTypV
        '
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.BackColor2 = System.Drawing.Color.Lavender
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBoxTypV.Appearance = Appearance11
        Me.UltraGroupBoxTypV.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBoxTypV.Controls.Add(Me.LabelHelp)
        Me.UltraGroupBoxTypV.Controls.Add(Me.UltraGroupBox4)
        Me.UltraGroupBoxTypV.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBoxTypV.Location = New System.Drawing.Point(3, 22)
        Me.UltraGroupBoxTypV.Name = "UltraGroupBoxTypV"
        Me.UltraGroupBoxTypV.Size = New System.Drawing.Size(359, 24)
        Me.UltraGroupBoxTypV.TabIndex = 11
        Me.UltraGroupBoxTypV.UseAppStyling = False
        '
        'UltraGroupBox4
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox4.Appearance = Appearance13
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
        Me.UltraGroupBox4.Controls.Add(Me.LabelHeader)
        Me.UltraGroupBox4.Controls.Add(Me.cmdType2)
        Me.UltraGroupBox4.Controls.Add(Me.cmdType1)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(100, 4)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(158, 21)
        Me.UltraGroupBox4.TabIndex = 4
        Me.UltraGroupBox4.UseAppStyling = False
        '
        'LabelHeader
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.DimGray
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextVAlignAsString = "Middle"
        Me.LabelHeader.Appearance = Appearance14
        Me.LabelHeader.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelHeader.Location = New System.Drawing.Point(20, 0)
        Me.LabelHeader.Name = "LabelHeader"
        Me.LabelHeader.Size = New System.Drawing.Size(118, 20)
        Me.LabelHeader.TabIndex = 2
        Me.LabelHeader.Text = "Festnetz"
        Me.LabelHeader.UseAppStyling = False
        Me.LabelHeader.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdType2
        '
        Appearance12.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance12.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdType2.Appearance = Appearance12
        Me.cmdType2.BackColorInternal = System.Drawing.SystemColors.Control
        Me.cmdType2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.cmdType2.Dock = System.Windows.Forms.DockStyle.Right
        Appearance15.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance15.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.cmdType2.HotTrackAppearance = Appearance15
        Me.cmdType2.ImageSize = New System.Drawing.Size(12, 12)
        Me.cmdType2.Location = New System.Drawing.Point(138, 0)
        Me.cmdType2.Name = "cmdType2"
        Me.cmdType2.Size = New System.Drawing.Size(19, 20)
        Me.cmdType2.TabIndex = 19
        Me.cmdType2.TabStop = False
        Me.cmdType2.UseAppStyling = False
        Me.cmdType2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdType1
        '
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdType1.Appearance = Appearance7
        Me.cmdType1.BackColorInternal = System.Drawing.SystemColors.Control
        Me.cmdType1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.cmdType1.Dock = System.Windows.Forms.DockStyle.Left
        Appearance16.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance16.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.cmdType1.HotTrackAppearance = Appearance16
        Me.cmdType1.ImageSize = New System.Drawing.Size(12, 12)
        Me.cmdType1.Location = New System.Drawing.Point(1, 0)
        Me.cmdType1.Name = "cmdType1"
        Me.cmdType1.Size = New System.Drawing.Size(19, 20)
        Me.cmdType1.TabIndex = 18
        Me.cmdType1.TabStop = False
        Me.cmdType1.UseAppStyling = False
        Me.cmdType1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox1
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance18
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance19
        Me.UltraGroupBox1.ContentPadding.Right = 2
        Me.UltraGroupBox1.ContentPadding.Top = 1
        Me.UltraGroupBox1.Controls.Add(Me.LabelClose)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(359, 19)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'LabelHelp
        '
        Appearance20.BackColor = System.Drawing.Color.Goldenrod
        Appearance20.BackColor2 = System.Drawing.Color.Cornsilk
        Appearance20.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical70Percent
        Appearance20.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.SizeInPoints = 7.5!
        Appearance20.ForeColor = System.Drawing.Color.DimGray
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.LabelHelp.Appearance = Appearance20
        Me.LabelHelp.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.LabelHelp.Dock = System.Windows.Forms.DockStyle.Right
        Appearance21.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance21.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance21.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance21.ForeColor = System.Drawing.Color.White
        Me.LabelHelp.HotTrackAppearance = Appearance21
        Me.LabelHelp.ImageSize = New System.Drawing.Size(14, 14)
        Me.LabelHelp.Location = New System.Drawing.Point(340, 0)
        Me.LabelHelp.Name = "LabelHelp"
        Me.LabelHelp.Size = New System.Drawing.Size(18, 23)
        Me.LabelHelp.TabIndex = 3
        Me.LabelHelp.Text = "?"
        Me.LabelHelp.UseAppStyling = False
        Me.LabelHelp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.LabelHelp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelClose
        '
        Appearance22.BackColor = System.Drawing.Color.Goldenrod
        Appearance22.BackColor2 = System.Drawing.Color.Cornsilk
        Appearance22.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical70Percent
        Appearance22.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance22.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.SizeInPoints = 7.5!
        Appearance22.ForeColor = System.Drawing.Color.DimGray
        Appearance22.TextHAlignAsString = "Center"
        Appearance22.TextVAlignAsString = "Middle"
        Me.LabelClose.Appearance = Appearance22
        Me.LabelClose.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.LabelClose.Dock = System.Windows.Forms.DockStyle.Right
        Appearance23.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance23.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance23.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance23.ForeColor = System.Drawing.Color.White
        Me.LabelClose.HotTrackAppearance = Appearance23
        Me.LabelClose.Location = New System.Drawing.Point(338, 1)
        Me.LabelClose.Name = "LabelClose"
        Me.LabelClose.Size = New System.Drawing.Size(18, 17)
        Me.LabelClose.TabIndex = 1
        Me.LabelClose.Text = "X"
        Me.LabelClose.UseAppStyling = False
        Me.LabelClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.LabelClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance24
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance25
        Me.UltraGroupBox2.ContentPadding.Bottom = 3
        Me.UltraGroupBox2.ContentPadding.Left = 2
        Me.UltraGroupBox2.ContentPadding.Right = 6
        Me.UltraGroupBox2.ContentPadding.Top = 6
        Me.UltraGroupBox2.Controls.Add(Me.cmdClose)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox2.Controls.Add(Me.cmdOK)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Controls.Add(Me.cmdNext)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 160)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(359, 30)
        Me.UltraGroupBox2.TabIndex = 2
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel3.Location = New System.Drawing.Point(192, 6)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(5, 20)
        Me.UltraLabel3.TabIndex = 8
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel1.Location = New System.Drawing.Point(272, 6)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(5, 20)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.UltraGroupBoxTypV
        Me.UltraFlowLayoutManager1.VerticalGap = 4
        '
        'sdsProxyPhones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.UltraGroupBoxBack)
        Me.Controls.Add(Me._templatePhones_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._templatePhones_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._templatePhones_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._templatePhones_Toolbars_Dock_Area_Top)
        Me.Name = "sdsProxyPhones"
        Me.Size = New System.Drawing.Size(365, 195)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.Nummer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.Internet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.TypV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBoxBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxBack.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Bezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraGroupBoxTypV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxTypV.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LabelHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelClose As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBoxBack As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _templatePhones_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _templatePhones_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _templatePhones_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _templatePhones_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents LabelHelp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Bezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Nummer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Internet As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TypV As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NummerMask As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdType2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdType1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents UltraGroupBoxTypV As Infragistics.Win.Misc.UltraGroupBox

End Class
