<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgProjekt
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim menCustomer As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menCustomer")
        Dim menContactsCustomer As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menContacts")
        Dim popCostCenter As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popCostCenter")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("add")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("find")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menContacts")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("add")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("find")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("remove")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("phone")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delAP")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delAP")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menCustomer")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("find")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("add")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("phone")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("remove")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("phone")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popCostCenter")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("CostUseID", "")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("CostUseID", "")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgProjekt))
        Me.Projektadresse = New Infragistics.Win.Misc.UltraLabel
        Me.von = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.Plan = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.bis = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.Netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.dlgProjekt_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraExpandableGroupBox4 = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel4 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.UltraSplitter5 = New Infragistics.Win.Misc.UltraSplitter
        Me.UltraExpandableGroupBox3 = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.GroupBoxPanelContacts = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.GridVZ = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.LabelSave = New Infragistics.Win.Misc.UltraLabel
        Me.UltraSplitter4 = New Infragistics.Win.Misc.UltraSplitter
        Me.UltraExpandableGroupBoxCustomer = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel2 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.UltraSplitter3 = New Infragistics.Win.Misc.UltraSplitter
        Me.UltraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.Beschreibung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraGroupBoxCMD = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.KLPID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton
        Me.KLID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.nCost = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Projekt = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBoxHead = New Infragistics.Win.Misc.UltraGroupBox
        Me.LabelID = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.erstellt = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.Status = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me._dlgProjekt_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._dlgProjekt_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgProjekt_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgProjekt_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        CType(Me.von, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Netto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgProjekt_Fill_Panel.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.UltraExpandableGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExpandableGroupBox4.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel4.SuspendLayout()
        CType(Me.UltraExpandableGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExpandableGroupBox3.SuspendLayout()
        Me.GroupBoxPanelContacts.SuspendLayout()
        CType(Me.GridVZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraExpandableGroupBoxCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExpandableGroupBoxCustomer.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel2.SuspendLayout()
        CType(Me.UltraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExpandableGroupBox1.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.Beschreibung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBoxCMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxCMD.SuspendLayout()
        CType(Me.KLPID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KLID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.nCost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Projekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBoxHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxHead.SuspendLayout()
        CType(Me.erstellt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Projektadresse
        '
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.Projektadresse.Appearance = Appearance26
        Me.Projektadresse.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Projektadresse, "menCustomer")
        Me.Projektadresse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Projektadresse.Location = New System.Drawing.Point(8, 8)
        Me.Projektadresse.Name = "Projektadresse"
        Me.Projektadresse.Padding = New System.Drawing.Size(4, 4)
        Me.Projektadresse.Size = New System.Drawing.Size(622, 67)
        Me.Projektadresse.TabIndex = 77
        Me.Projektadresse.UseAppStyling = False
        Me.Projektadresse.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'von
        '
        Me.von.Location = New System.Drawing.Point(133, 27)
        Me.von.Name = "von"
        Me.von.Nullable = False
        Me.von.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.von.Size = New System.Drawing.Size(112, 21)
        Me.von.TabIndex = 3
        Me.von.Tag = ""
        Me.von.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance27
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(272, 31)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(101, 19)
        Me.UltraLabel5.TabIndex = 59
        Me.UltraLabel5.Text = "Brutto-Umsatz:"
        '
        'UltraLabel10
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.UltraLabel10.Appearance = Appearance28
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Location = New System.Drawing.Point(272, 58)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(101, 19)
        Me.UltraLabel10.TabIndex = 61
        Me.UltraLabel10.Text = "Netto-Umsatz"
        '
        'UltraLabel11
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance29
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Location = New System.Drawing.Point(17, 31)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(101, 19)
        Me.UltraLabel11.TabIndex = 62
        Me.UltraLabel11.Text = "Beginn:"
        '
        'UltraLabel12
        '
        Appearance35.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance35
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Location = New System.Drawing.Point(17, 58)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(101, 19)
        Me.UltraLabel12.TabIndex = 63
        Me.UltraLabel12.Text = "Ende:"
        '
        'Plan
        '
        Appearance30.BackColor = System.Drawing.Color.White
        Appearance30.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Plan.Appearance = Appearance30
        Me.Plan.BackColor = System.Drawing.Color.White
        Appearance31.BackColor = System.Drawing.Color.Bisque
        Appearance31.BackColor2 = System.Drawing.Color.SaddleBrown
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.ForeColor = System.Drawing.Color.White
        Me.Plan.ButtonAppearance = Appearance31
        Me.Plan.FormatString = ""
        Me.Plan.Location = New System.Drawing.Point(388, 27)
        Me.Plan.MaskInput = "-n,nnn,nnn.nn"
        Me.Plan.Name = "Plan"
        Me.Plan.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Plan.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Plan.Size = New System.Drawing.Size(112, 21)
        Me.Plan.TabIndex = 5
        Me.Plan.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Plan.Tag = "2"
        Me.Plan.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bis
        '
        Me.bis.Location = New System.Drawing.Point(133, 54)
        Me.bis.Name = "bis"
        Me.bis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.bis.Size = New System.Drawing.Size(112, 21)
        Me.bis.TabIndex = 4
        Me.bis.Tag = ""
        Me.bis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.bis.Value = Nothing
        '
        'Netto
        '
        Appearance32.BackColor = System.Drawing.Color.White
        Appearance32.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Netto.Appearance = Appearance32
        Me.Netto.BackColor = System.Drawing.Color.White
        Appearance36.BackColor = System.Drawing.Color.Bisque
        Appearance36.BackColor2 = System.Drawing.Color.SaddleBrown
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.ForeColor = System.Drawing.Color.White
        Me.Netto.ButtonAppearance = Appearance36
        Me.Netto.FormatString = ""
        Me.Netto.Location = New System.Drawing.Point(388, 54)
        Me.Netto.MaskInput = "-n,nnn,nnn.nn"
        Me.Netto.Name = "Netto"
        Me.Netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Netto.Size = New System.Drawing.Size(112, 21)
        Me.Netto.TabIndex = 6
        Me.Netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Netto.Tag = "2"
        Me.Netto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgProjekt_Fill_Panel
        '
        Me.dlgProjekt_Fill_Panel.BackColor = System.Drawing.Color.White
        Me.dlgProjekt_Fill_Panel.Controls.Add(Me.UltraPanel1)
        Me.dlgProjekt_Fill_Panel.Controls.Add(Me.UltraGroupBoxCMD)
        Me.dlgProjekt_Fill_Panel.Controls.Add(Me.Panel2)
        Me.dlgProjekt_Fill_Panel.Controls.Add(Me.Panel1)
        Me.dlgProjekt_Fill_Panel.Controls.Add(Me.UltraGroupBoxHead)
        Me.dlgProjekt_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgProjekt_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgProjekt_Fill_Panel.Location = New System.Drawing.Point(8, 81)
        Me.dlgProjekt_Fill_Panel.Name = "dlgProjekt_Fill_Panel"
        Me.dlgProjekt_Fill_Panel.Size = New System.Drawing.Size(664, 501)
        Me.dlgProjekt_Fill_Panel.TabIndex = 0
        '
        'UltraPanel1
        '
        Me.UltraPanel1.AutoScroll = True
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraExpandableGroupBox4)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraSplitter5)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraExpandableGroupBox3)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraSplitter4)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraExpandableGroupBoxCustomer)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraSplitter3)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraExpandableGroupBox1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label3)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label2)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Label1)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 120)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(664, 339)
        Me.UltraPanel1.TabIndex = 85
        Me.UltraPanel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExpandableGroupBox4
        '
        Appearance34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraExpandableGroupBox4.ContentAreaAppearance = Appearance34
        Me.UltraExpandableGroupBox4.Controls.Add(Me.UltraExpandableGroupBoxPanel4)
        Me.UltraExpandableGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraExpandableGroupBox4.Expanded = False
        Me.UltraExpandableGroupBox4.ExpandedSize = New System.Drawing.Size(644, 113)
        Me.UltraExpandableGroupBox4.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Me.UltraExpandableGroupBox4.Location = New System.Drawing.Point(10, 260)
        Me.UltraExpandableGroupBox4.Name = "UltraExpandableGroupBox4"
        Me.UltraExpandableGroupBox4.Size = New System.Drawing.Size(644, 21)
        Me.UltraExpandableGroupBox4.TabIndex = 89
        Me.UltraExpandableGroupBox4.Text = "Plandaten"
        Me.UltraExpandableGroupBox4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExpandableGroupBoxPanel4
        '
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.UltraLabel5)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.von)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.UltraLabel10)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.bis)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.Plan)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.UltraLabel12)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.Netto)
        Me.UltraExpandableGroupBoxPanel4.Controls.Add(Me.UltraLabel11)
        Me.UltraExpandableGroupBoxPanel4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExpandableGroupBoxPanel4.Name = "UltraExpandableGroupBoxPanel4"
        Me.UltraExpandableGroupBoxPanel4.Padding = New System.Windows.Forms.Padding(8)
        Me.UltraExpandableGroupBoxPanel4.Size = New System.Drawing.Size(625, 91)
        Me.UltraExpandableGroupBoxPanel4.TabIndex = 0
        Me.UltraExpandableGroupBoxPanel4.Visible = False
        '
        'UltraSplitter5
        '
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraSplitter5.Appearance = Appearance9
        Me.UltraSplitter5.BackColor = System.Drawing.Color.Transparent
        Me.UltraSplitter5.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraSplitter5.CollapseUIType = Infragistics.Win.Misc.CollapseUIType.None
        Me.UltraSplitter5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraSplitter5.Location = New System.Drawing.Point(10, 252)
        Me.UltraSplitter5.Name = "UltraSplitter5"
        Me.UltraSplitter5.RestoreExtent = 102
        Me.UltraSplitter5.Size = New System.Drawing.Size(644, 8)
        Me.UltraSplitter5.TabIndex = 91
        Me.UltraSplitter5.UseAppStyling = False
        Me.UltraSplitter5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExpandableGroupBox3
        '
        Me.UltraExpandableGroupBox3.Controls.Add(Me.GroupBoxPanelContacts)
        Me.UltraExpandableGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraExpandableGroupBox3.Expanded = False
        Me.UltraExpandableGroupBox3.ExpandedSize = New System.Drawing.Size(644, 135)
        Me.UltraExpandableGroupBox3.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Me.UltraExpandableGroupBox3.Location = New System.Drawing.Point(10, 231)
        Me.UltraExpandableGroupBox3.Name = "UltraExpandableGroupBox3"
        Me.UltraExpandableGroupBox3.Size = New System.Drawing.Size(644, 21)
        Me.UltraExpandableGroupBox3.TabIndex = 87
        Me.UltraExpandableGroupBox3.Text = "Weitere Projektbeteiligte"
        Me.UltraExpandableGroupBox3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GroupBoxPanelContacts
        '
        Me.GroupBoxPanelContacts.Controls.Add(Me.GridVZ)
        Me.GroupBoxPanelContacts.Controls.Add(Me.LabelSave)
        Me.GroupBoxPanelContacts.Location = New System.Drawing.Point(-10000, -10000)
        Me.GroupBoxPanelContacts.Name = "GroupBoxPanelContacts"
        Me.GroupBoxPanelContacts.Padding = New System.Windows.Forms.Padding(8)
        Me.GroupBoxPanelContacts.Size = New System.Drawing.Size(625, 105)
        Me.GroupBoxPanelContacts.TabIndex = 0
        Me.GroupBoxPanelContacts.Visible = False
        '
        'GridVZ
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.GridVZ, "menContacts")
        Me.GridVZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridVZ.Location = New System.Drawing.Point(8, 8)
        Me.GridVZ.Name = "GridVZ"
        Me.GridVZ.Size = New System.Drawing.Size(609, 89)
        Me.GridVZ.TabIndex = 1
        Me.GridVZ.Visible = False
        '
        'LabelSave
        '
        Appearance37.BackColor = System.Drawing.Color.White
        Appearance37.FontData.SizeInPoints = 10.5!
        Appearance37.ForeColor = System.Drawing.Color.DimGray
        Appearance37.TextHAlignAsString = "Center"
        Appearance37.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance37.TextVAlignAsString = "Middle"
        Me.LabelSave.Appearance = Appearance37
        Me.LabelSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelSave.Location = New System.Drawing.Point(8, 8)
        Me.LabelSave.Name = "LabelSave"
        Me.LabelSave.Size = New System.Drawing.Size(609, 89)
        Me.LabelSave.TabIndex = 0
        Me.LabelSave.Text = "Der neue Datensatz muss zuerst gespeichert werden. Klicken Sie hier, um die Angab" & _
            "en jetzt zu speichern."
        Me.LabelSave.UseAppStyling = False
        Me.LabelSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraSplitter4
        '
        Appearance8.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraSplitter4.Appearance = Appearance8
        Me.UltraSplitter4.BackColor = System.Drawing.Color.Transparent
        Me.UltraSplitter4.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraSplitter4.CollapseUIType = Infragistics.Win.Misc.CollapseUIType.None
        Me.UltraSplitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraSplitter4.Location = New System.Drawing.Point(10, 223)
        Me.UltraSplitter4.Name = "UltraSplitter4"
        Me.UltraSplitter4.RestoreExtent = 102
        Me.UltraSplitter4.Size = New System.Drawing.Size(644, 8)
        Me.UltraSplitter4.TabIndex = 90
        Me.UltraSplitter4.UseAppStyling = False
        Me.UltraSplitter4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExpandableGroupBoxCustomer
        '
        Me.UltraExpandableGroupBoxCustomer.Controls.Add(Me.UltraExpandableGroupBoxPanel2)
        Me.UltraExpandableGroupBoxCustomer.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraExpandableGroupBoxCustomer.ExpandedSize = New System.Drawing.Size(644, 105)
        Me.UltraExpandableGroupBoxCustomer.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Me.UltraExpandableGroupBoxCustomer.Location = New System.Drawing.Point(10, 118)
        Me.UltraExpandableGroupBoxCustomer.Name = "UltraExpandableGroupBoxCustomer"
        Me.UltraExpandableGroupBoxCustomer.Size = New System.Drawing.Size(644, 105)
        Me.UltraExpandableGroupBoxCustomer.TabIndex = 85
        Me.UltraExpandableGroupBoxCustomer.Text = "Rechnungsadresse / Kunde"
        Me.UltraExpandableGroupBoxCustomer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExpandableGroupBoxPanel2
        '
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.Projektadresse)
        Me.UltraExpandableGroupBoxPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel2.Location = New System.Drawing.Point(3, 19)
        Me.UltraExpandableGroupBoxPanel2.Name = "UltraExpandableGroupBoxPanel2"
        Me.UltraExpandableGroupBoxPanel2.Padding = New System.Windows.Forms.Padding(8)
        Me.UltraExpandableGroupBoxPanel2.Size = New System.Drawing.Size(638, 83)
        Me.UltraExpandableGroupBoxPanel2.TabIndex = 0
        '
        'UltraSplitter3
        '
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraSplitter3.Appearance = Appearance7
        Me.UltraSplitter3.BackColor = System.Drawing.Color.Transparent
        Me.UltraSplitter3.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraSplitter3.CollapseUIType = Infragistics.Win.Misc.CollapseUIType.None
        Me.UltraSplitter3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraSplitter3.Location = New System.Drawing.Point(10, 110)
        Me.UltraSplitter3.Name = "UltraSplitter3"
        Me.UltraSplitter3.RestoreExtent = 102
        Me.UltraSplitter3.Size = New System.Drawing.Size(644, 8)
        Me.UltraSplitter3.TabIndex = 89
        Me.UltraSplitter3.UseAppStyling = False
        Me.UltraSplitter3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExpandableGroupBox1
        '
        Me.UltraExpandableGroupBox1.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.UltraExpandableGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraExpandableGroupBox1.ExpandedSize = New System.Drawing.Size(644, 102)
        Me.UltraExpandableGroupBox1.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Me.UltraExpandableGroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.UltraExpandableGroupBox1.Name = "UltraExpandableGroupBox1"
        Me.UltraExpandableGroupBox1.Size = New System.Drawing.Size(644, 102)
        Me.UltraExpandableGroupBox1.TabIndex = 82
        Me.UltraExpandableGroupBox1.Text = "Beschreibung"
        Me.UltraExpandableGroupBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Beschreibung)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 19)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Padding = New System.Windows.Forms.Padding(8)
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(638, 80)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        '
        'Beschreibung
        '
        Me.Beschreibung.AcceptsReturn = True
        Me.Beschreibung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Beschreibung.Location = New System.Drawing.Point(8, 8)
        Me.Beschreibung.Multiline = True
        Me.Beschreibung.Name = "Beschreibung"
        Me.Beschreibung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Beschreibung.Size = New System.Drawing.Size(622, 64)
        Me.Beschreibung.TabIndex = 1
        Me.Beschreibung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Location = New System.Drawing.Point(654, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 331)
        Me.Label3.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(0, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 331)
        Me.Label2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(664, 8)
        Me.Label1.TabIndex = 0
        '
        'UltraGroupBoxCMD
        '
        Me.UltraGroupBoxCMD.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2003
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.UltraGroupBoxCMD.ContentAreaAppearance = Appearance23
        Me.UltraGroupBoxCMD.ContentPadding.Bottom = 8
        Me.UltraGroupBoxCMD.ContentPadding.Right = 5
        Me.UltraGroupBoxCMD.ContentPadding.Top = 10
        Me.UltraGroupBoxCMD.Controls.Add(Me.cmdOK)
        Me.UltraGroupBoxCMD.Controls.Add(Me.KLPID)
        Me.UltraGroupBoxCMD.Controls.Add(Me.cmdCancel)
        Me.UltraGroupBoxCMD.Controls.Add(Me.KLID)
        Me.UltraGroupBoxCMD.Controls.Add(Me.ID)
        Me.UltraGroupBoxCMD.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBoxCMD.Location = New System.Drawing.Point(0, 459)
        Me.UltraGroupBoxCMD.Name = "UltraGroupBoxCMD"
        Me.UltraGroupBoxCMD.Size = New System.Drawing.Size(664, 42)
        Me.UltraGroupBoxCMD.TabIndex = 7
        Me.UltraGroupBoxCMD.UseAppStyling = False
        '
        'cmdOK
        '
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(472, 10)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(93, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'KLPID
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.KLPID.Appearance = Appearance4
        Me.KLPID.BackColor = System.Drawing.Color.Transparent
        Me.KLPID.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        Appearance5.BackColor = System.Drawing.Color.Bisque
        Appearance5.BackColor2 = System.Drawing.Color.SaddleBrown
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.KLPID.ButtonAppearance = Appearance5
        Me.KLPID.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.KLPID.FormatString = ""
        Me.KLPID.Location = New System.Drawing.Point(222, 13)
        Me.KLPID.Name = "KLPID"
        Me.KLPID.Nullable = True
        Me.KLPID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.KLPID.ReadOnly = True
        Me.KLPID.Size = New System.Drawing.Size(72, 19)
        Me.KLPID.TabIndex = 73
        Me.KLPID.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.KLPID.TabStop = False
        Me.KLPID.Tag = "2"
        Me.KLPID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.KLPID.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCancel.Location = New System.Drawing.Point(565, 10)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(93, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Abbrechen"
        Me.cmdCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'KLID
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.KLID.Appearance = Appearance3
        Me.KLID.BackColor = System.Drawing.Color.Transparent
        Me.KLID.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        Appearance18.BackColor = System.Drawing.Color.Bisque
        Appearance18.BackColor2 = System.Drawing.Color.SaddleBrown
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.White
        Me.KLID.ButtonAppearance = Appearance18
        Me.KLID.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.KLID.FormatString = ""
        Me.KLID.Location = New System.Drawing.Point(144, 13)
        Me.KLID.Name = "KLID"
        Me.KLID.Nullable = True
        Me.KLID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.KLID.ReadOnly = True
        Me.KLID.Size = New System.Drawing.Size(72, 19)
        Me.KLID.TabIndex = 68
        Me.KLID.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.KLID.TabStop = False
        Me.KLID.Tag = "2"
        Me.KLID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.KLID.Visible = False
        '
        'ID
        '
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ID.Appearance = Appearance14
        Me.ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ID.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ID.FormatString = ""
        Me.ID.Location = New System.Drawing.Point(30, 15)
        Me.ID.Name = "ID"
        Me.ID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ID.ReadOnly = True
        Me.ID.Size = New System.Drawing.Size(96, 17)
        Me.ID.TabIndex = 51
        Me.ID.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.ID.TabStop = False
        Me.ID.Tag = "2"
        Me.ID.UseAppStyling = False
        Me.ID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ID.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.nCost)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 85)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(20, 0, 60, 0)
        Me.Panel2.Size = New System.Drawing.Size(664, 35)
        Me.Panel2.TabIndex = 93
        '
        'nCost
        '
        Me.nCost.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.nCost.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.VerticalResize
        Me.nCost.DropDownWidth = 250
        Me.nCost.Location = New System.Drawing.Point(108, 6)
        Me.nCost.MaxLength = 8
        Me.nCost.Name = "nCost"
        Me.nCost.Size = New System.Drawing.Size(127, 22)
        Me.nCost.TabIndex = 77
        '
        'UltraLabel2
        '
        Appearance21.TextHAlignAsString = "Center"
        Me.UltraLabel2.Appearance = Appearance21
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(29, 6)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(79, 14)
        Me.UltraLabel2.TabIndex = 73
        Me.UltraLabel2.Text = "Kostenstelle:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Projekt)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(20, 15, 60, 15)
        Me.Panel1.Size = New System.Drawing.Size(664, 50)
        Me.Panel1.TabIndex = 81
        '
        'Projekt
        '
        Me.Projekt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Projekt.Location = New System.Drawing.Point(108, 15)
        Me.Projekt.MaxLength = 255
        Me.Projekt.Name = "Projekt"
        Me.Projekt.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Projekt.Size = New System.Drawing.Size(496, 21)
        Me.Projekt.TabIndex = 0
        Me.Projekt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel3.Location = New System.Drawing.Point(20, 15)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(88, 20)
        Me.UltraLabel3.TabIndex = 73
        Me.UltraLabel3.Text = "Projekt:"
        '
        'UltraGroupBoxHead
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxHead.Appearance = Appearance16
        Me.UltraGroupBoxHead.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Heading
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.UltraGroupBoxHead.ContentAreaAppearance = Appearance17
        Me.UltraGroupBoxHead.Controls.Add(Me.LabelID)
        Me.UltraGroupBoxHead.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBoxHead.Controls.Add(Me.erstellt)
        Me.UltraGroupBoxHead.Controls.Add(Me.Status)
        Me.UltraGroupBoxHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBoxHead.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBoxHead.Name = "UltraGroupBoxHead"
        Me.UltraGroupBoxHead.Size = New System.Drawing.Size(664, 35)
        Me.UltraGroupBoxHead.TabIndex = 72
        Me.UltraGroupBoxHead.UseAppStyling = False
        '
        'LabelID
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.LabelID.Appearance = Appearance19
        Me.LabelID.AutoSize = True
        Me.LabelID.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID.Location = New System.Drawing.Point(401, 10)
        Me.LabelID.Name = "LabelID"
        Me.LabelID.Size = New System.Drawing.Size(23, 14)
        Me.LabelID.TabIndex = 72
        Me.LabelID.Text = "neu"
        Me.LabelID.UseAppStyling = False
        Me.LabelID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance20
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(434, 10)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(42, 14)
        Me.UltraLabel1.TabIndex = 70
        Me.UltraLabel1.Text = "Erstellt:"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'erstellt
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Me.erstellt.Appearance = Appearance22
        Me.erstellt.BackColor = System.Drawing.Color.Transparent
        Me.erstellt.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.erstellt.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.erstellt.Location = New System.Drawing.Point(486, 9)
        Me.erstellt.Name = "erstellt"
        Me.erstellt.Nullable = False
        Me.erstellt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.erstellt.ReadOnly = True
        Me.erstellt.Size = New System.Drawing.Size(91, 17)
        Me.erstellt.TabIndex = 50
        Me.erstellt.TabStop = False
        Me.erstellt.Tag = ""
        Me.erstellt.UseAppStyling = False
        Me.erstellt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Status
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Me.Status.Appearance = Appearance25
        Me.Status.AutoSize = True
        Me.Status.BackColor = System.Drawing.Color.Transparent
        Me.Status.BackColorInternal = System.Drawing.Color.Transparent
        Me.Status.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.Status.Location = New System.Drawing.Point(587, 9)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(58, 17)
        Me.Status.TabIndex = 75
        Me.Status.TabStop = False
        Me.Status.Text = "erledigt"
        Me.Status.UseAppStyling = False
        Me.Status.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgProjekt_Toolbars_Dock_Area_Left
        '
        Me._dlgProjekt_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgProjekt_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgProjekt_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgProjekt_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgProjekt_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgProjekt_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 81)
        Me._dlgProjekt_Toolbars_Dock_Area_Left.Name = "_dlgProjekt_Toolbars_Dock_Area_Left"
        Me._dlgProjekt_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 501)
        Me._dlgProjekt_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {menCustomer, menContactsCustomer, popCostCenter})
        UltraToolbar1.Settings.PaddingLeft = 8
        UltraToolbar1.Settings.PaddingTop = 5
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        ButtonTool4.SharedPropsInternal.Caption = "Neuer Kontakt"
        ButtonTool6.SharedPropsInternal.Caption = "Kontakt auswählen"
        ButtonTool7.SharedPropsInternal.Caption = "Projektadresse zurücksetzen"
        PopupMenuTool1.SharedPropsInternal.Caption = "Projektbeteiligte"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool5})
        ButtonTool8.SharedPropsInternal.Caption = "Ansprechpartner entfernen"
        PopupMenuTool2.SharedPropsInternal.Caption = "Kunde"
        PopupMenuTool2.SharedPropsInternal.ToolTipText = "Projektadresse / Kunde"
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool9, ButtonTool10, ButtonTool12, ButtonTool13})
        ButtonTool14.SharedPropsInternal.Caption = "Entfernen"
        ButtonTool15.SharedPropsInternal.Caption = "Telefon und Internet"
        PopupMenuTool3.SharedPropsInternal.Caption = "Kostenstelle"
        StateButtonTool1.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.OnlyMarks
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool1})
        StateButtonTool2.SharedPropsInternal.Caption = "Projektnummer als Kostenstelle verwenden"
        StateButtonTool2.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.OnlyMarks
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool6, ButtonTool7, PopupMenuTool1, ButtonTool8, PopupMenuTool2, ButtonTool14, ButtonTool15, PopupMenuTool3, StateButtonTool2})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgProjekt_Toolbars_Dock_Area_Right
        '
        Me._dlgProjekt_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgProjekt_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgProjekt_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgProjekt_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgProjekt_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgProjekt_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(672, 81)
        Me._dlgProjekt_Toolbars_Dock_Area_Right.Name = "_dlgProjekt_Toolbars_Dock_Area_Right"
        Me._dlgProjekt_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 501)
        Me._dlgProjekt_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgProjekt_Toolbars_Dock_Area_Top
        '
        Me._dlgProjekt_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgProjekt_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgProjekt_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgProjekt_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgProjekt_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgProjekt_Toolbars_Dock_Area_Top.Name = "_dlgProjekt_Toolbars_Dock_Area_Top"
        Me._dlgProjekt_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(680, 81)
        Me._dlgProjekt_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgProjekt_Toolbars_Dock_Area_Bottom
        '
        Me._dlgProjekt_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgProjekt_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgProjekt_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgProjekt_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgProjekt_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgProjekt_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 582)
        Me._dlgProjekt_Toolbars_Dock_Area_Bottom.Name = "_dlgProjekt_Toolbars_Dock_Area_Bottom"
        Me._dlgProjekt_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(680, 8)
        Me._dlgProjekt_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.UltraGroupBoxHead
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Far
        Me.UltraFlowLayoutManager1.HorizontalGap = 10
        Me.UltraFlowLayoutManager1.Margins.Left = 8
        Me.UltraFlowLayoutManager1.Margins.Right = 8
        Me.UltraFlowLayoutManager1.Margins.Top = 4
        Me.UltraFlowLayoutManager1.WrapItems = False
        '
        'dlgProjekt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 590)
        Me.Controls.Add(Me.dlgProjekt_Fill_Panel)
        Me.Controls.Add(Me._dlgProjekt_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgProjekt_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgProjekt_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._dlgProjekt_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgProjekt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Projekt"
        CType(Me.von, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Netto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgProjekt_Fill_Panel.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.UltraExpandableGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExpandableGroupBox4.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel4.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel4.PerformLayout()
        CType(Me.UltraExpandableGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExpandableGroupBox3.ResumeLayout(False)
        Me.GroupBoxPanelContacts.ResumeLayout(False)
        CType(Me.GridVZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraExpandableGroupBoxCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExpandableGroupBoxCustomer.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel2.ResumeLayout(False)
        CType(Me.UltraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExpandableGroupBox1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        CType(Me.Beschreibung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBoxCMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxCMD.ResumeLayout(False)
        Me.UltraGroupBoxCMD.PerformLayout()
        CType(Me.KLPID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KLID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.nCost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Projekt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBoxHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxHead.ResumeLayout(False)
        Me.UltraGroupBoxHead.PerformLayout()
        CType(Me.erstellt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents dlgProjekt_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _dlgProjekt_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgProjekt_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgProjekt_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgProjekt_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Projekt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Beschreibung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents bis As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents von As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Plan As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents KLID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGroupBoxCMD As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBoxHead As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Status As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Projektadresse As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelID As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents KLPID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents UltraExpandableGroupBoxCustomer As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel2 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents UltraExpandableGroupBox4 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel4 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents UltraExpandableGroupBox3 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents GroupBoxPanelContacts As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraSplitter5 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents UltraSplitter4 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents UltraSplitter3 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents LabelSave As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GridVZ As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents erstellt As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents nCost As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
