Partial Class dlgSDSREG
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSDSREG))
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup13 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup14 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup17 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup15 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup16 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup18 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance40Show As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraExplorerBarContainerControl4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraExplorerBarContainerControl8 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraExplorerBarContainerControl5 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraExplorerBarContainerControl6 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraExplorerBarContainerControl7 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CompanyAdditional = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.SecondName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.checkCompany = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.FirtsName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.CheckInfo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdNext = New Infragistics.Win.Misc.UltraButton
        Me.UltraOptionFTP = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdBack1 = New Infragistics.Win.Misc.UltraButton
        Me.panInfoRegOnce = New System.Windows.Forms.Panel
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdCustomerInput = New Infragistics.Win.Misc.UltraButton
        Me.UltraOptionOperation = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LabelConnect = New Infragistics.Win.Misc.UltraLabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LabelHead = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdBack2 = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.panPhone = New System.Windows.Forms.Panel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.Phone = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Mail = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.LabelInstruction = New Infragistics.Win.Misc.UltraLabel
        Me.LabelPWD = New Infragistics.Win.Misc.UltraLabel
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.Street = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PWD = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PLZ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.Town = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.panLcName = New System.Windows.Forms.Panel
        Me.lcName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraOptionLcFile = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.cmdBack3 = New Infragistics.Win.Misc.UltraButton
        Me.cmdLcFile = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.LabelErgebnis = New Infragistics.Win.Misc.UltraLabel
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._dlgConnection_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgConnection_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgConnection_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgConnection_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.dlgSDSREG_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraExplorerBarContainerControl3.SuspendLayout()
        Me.UltraExplorerBarContainerControl2.SuspendLayout()
        Me.UltraExplorerBarContainerControl4.SuspendLayout()
        Me.UltraExplorerBarContainerControl8.SuspendLayout()
        Me.UltraExplorerBarContainerControl5.SuspendLayout()
        Me.UltraExplorerBarContainerControl6.SuspendLayout()
        Me.UltraExplorerBarContainerControl7.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.CompanyAdditional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.FirtsName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBar1.SuspendLayout()
        CType(Me.CheckInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panInfoRegOnce.SuspendLayout()
        CType(Me.UltraOptionOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.panPhone.SuspendLayout()
        CType(Me.Phone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Street, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.PWD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Town, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panLcName.SuspendLayout()
        CType(Me.lcName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionLcFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgSDSREG_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgSDSREG_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.UltraTabSharedControlsPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl3
        '
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.UltraLabel16)
        Me.UltraExplorerBarContainerControl3.Location = New System.Drawing.Point(3, 24)
        Me.UltraExplorerBarContainerControl3.Name = "UltraExplorerBarContainerControl3"
        Me.UltraExplorerBarContainerControl3.Size = New System.Drawing.Size(539, 125)
        Me.UltraExplorerBarContainerControl3.TabIndex = 2
        '
        'UltraLabel16
        '
        Appearance55.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel16.Appearance = Appearance55
        Me.UltraLabel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel16.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Padding = New System.Drawing.Size(5, 8)
        Me.UltraLabel16.Size = New System.Drawing.Size(539, 125)
        Me.UltraLabel16.TabIndex = 1
        Me.UltraLabel16.Text = resources.GetString("UltraLabel16.Text")
        Me.UltraLabel16.UseAppStyling = False
        Me.UltraLabel16.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBarContainerControl2
        '
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.UltraLabel15)
        Me.UltraExplorerBarContainerControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
        Me.UltraExplorerBarContainerControl2.Size = New System.Drawing.Size(512, 170)
        Me.UltraExplorerBarContainerControl2.TabIndex = 1
        Me.UltraExplorerBarContainerControl2.Visible = False
        '
        'UltraLabel15
        '
        Appearance53.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel15.Appearance = Appearance53
        Me.UltraLabel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel15.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Padding = New System.Drawing.Size(5, 8)
        Me.UltraLabel15.Size = New System.Drawing.Size(512, 170)
        Me.UltraLabel15.TabIndex = 1
        Me.UltraLabel15.Text = resources.GetString("UltraLabel15.Text")
        Me.UltraLabel15.UseAppStyling = False
        Me.UltraLabel15.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBarContainerControl4
        '
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.UltraLabel17)
        Me.UltraExplorerBarContainerControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl4.Name = "UltraExplorerBarContainerControl4"
        Me.UltraExplorerBarContainerControl4.Size = New System.Drawing.Size(512, 85)
        Me.UltraExplorerBarContainerControl4.TabIndex = 3
        Me.UltraExplorerBarContainerControl4.Visible = False
        '
        'UltraLabel17
        '
        Appearance41.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel17.Appearance = Appearance41
        Me.UltraLabel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel17.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Padding = New System.Drawing.Size(5, 8)
        Me.UltraLabel17.Size = New System.Drawing.Size(512, 85)
        Me.UltraLabel17.TabIndex = 2
        Me.UltraLabel17.Text = resources.GetString("UltraLabel17.Text")
        Me.UltraLabel17.UseAppStyling = False
        Me.UltraLabel17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBarContainerControl8
        '
        Me.UltraExplorerBarContainerControl8.Controls.Add(Me.UltraLabel22)
        Me.UltraExplorerBarContainerControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl8.Name = "UltraExplorerBarContainerControl8"
        Me.UltraExplorerBarContainerControl8.Size = New System.Drawing.Size(529, 55)
        Me.UltraExplorerBarContainerControl8.TabIndex = 7
        Me.UltraExplorerBarContainerControl8.Visible = False
        '
        'UltraLabel22
        '
        Appearance33.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel22.Appearance = Appearance33
        Me.UltraLabel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel22.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Padding = New System.Drawing.Size(5, 8)
        Me.UltraLabel22.Size = New System.Drawing.Size(529, 55)
        Me.UltraLabel22.TabIndex = 4
        Me.UltraLabel22.Text = "Alle Daten sind verschlüsselt! Ferner verpflichten wir uns, Ihre Kundendaten nich" & _
            "t an unberechtigte Dritte weiter zu geben."
        Me.UltraLabel22.UseAppStyling = False
        Me.UltraLabel22.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBarContainerControl5
        '
        Me.UltraExplorerBarContainerControl5.Controls.Add(Me.UltraLabel18)
        Me.UltraExplorerBarContainerControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl5.Name = "UltraExplorerBarContainerControl5"
        Me.UltraExplorerBarContainerControl5.Size = New System.Drawing.Size(529, 60)
        Me.UltraExplorerBarContainerControl5.TabIndex = 4
        Me.UltraExplorerBarContainerControl5.Visible = False
        '
        'UltraLabel18
        '
        Appearance27.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel18.Appearance = Appearance27
        Me.UltraLabel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel18.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Padding = New System.Drawing.Size(5, 8)
        Me.UltraLabel18.Size = New System.Drawing.Size(529, 60)
        Me.UltraLabel18.TabIndex = 3
        Me.UltraLabel18.Text = resources.GetString("UltraLabel18.Text")
        Me.UltraLabel18.UseAppStyling = False
        Me.UltraLabel18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBarContainerControl6
        '
        Me.UltraExplorerBarContainerControl6.Controls.Add(Me.UltraLabel19)
        Me.UltraExplorerBarContainerControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl6.Name = "UltraExplorerBarContainerControl6"
        Me.UltraExplorerBarContainerControl6.Size = New System.Drawing.Size(512, 145)
        Me.UltraExplorerBarContainerControl6.TabIndex = 5
        Me.UltraExplorerBarContainerControl6.Visible = False
        '
        'UltraLabel19
        '
        Appearance36.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel19.Appearance = Appearance36
        Me.UltraLabel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel19.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Padding = New System.Drawing.Size(5, 8)
        Me.UltraLabel19.Size = New System.Drawing.Size(512, 145)
        Me.UltraLabel19.TabIndex = 4
        Me.UltraLabel19.Text = resources.GetString("UltraLabel19.Text")
        Me.UltraLabel19.UseAppStyling = False
        Me.UltraLabel19.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBarContainerControl7
        '
        Me.UltraExplorerBarContainerControl7.Controls.Add(Me.UltraLabel20)
        Me.UltraExplorerBarContainerControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl7.Name = "UltraExplorerBarContainerControl7"
        Me.UltraExplorerBarContainerControl7.Size = New System.Drawing.Size(529, 55)
        Me.UltraExplorerBarContainerControl7.TabIndex = 6
        Me.UltraExplorerBarContainerControl7.Visible = False
        '
        'UltraLabel20
        '
        Appearance59.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel20.Appearance = Appearance59
        Me.UltraLabel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel20.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Padding = New System.Drawing.Size(5, 8)
        Me.UltraLabel20.Size = New System.Drawing.Size(529, 55)
        Me.UltraLabel20.TabIndex = 5
        Me.UltraLabel20.Text = "Die Programmaktivierung ist im 12-monatigen Rhythmus jeweils zu erneuern. Wurde D" & _
            "atenaustausch über das Internet eingestellt, erfolgt die Verlängerung automatisc" & _
            "h!"
        Me.UltraLabel20.UseAppStyling = False
        Me.UltraLabel20.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CompanyAdditional)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.SecondName)
        Me.UltraTabPageControl1.Controls.Add(Me.checkCompany)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(430, 97)
        '
        'CompanyAdditional
        '
        Me.CompanyAdditional.Location = New System.Drawing.Point(126, 54)
        Me.CompanyAdditional.Multiline = True
        Me.CompanyAdditional.Name = "CompanyAdditional"
        Me.CompanyAdditional.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.CompanyAdditional.Size = New System.Drawing.Size(290, 40)
        Me.CompanyAdditional.TabIndex = 19
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(61, 57)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(41, 14)
        Me.UltraLabel3.TabIndex = 18
        Me.UltraLabel3.Text = "Zusatz:"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(66, 31)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(36, 14)
        Me.UltraLabel1.TabIndex = 16
        Me.UltraLabel1.Text = "Firma:"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SecondName
        '
        Me.SecondName.Location = New System.Drawing.Point(126, 27)
        Me.SecondName.Name = "SecondName"
        Me.SecondName.Size = New System.Drawing.Size(290, 21)
        Me.SecondName.TabIndex = 17
        '
        'checkCompany
        '
        Appearance57.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.checkCompany.Appearance = Appearance57
        Me.checkCompany.BackColor = System.Drawing.Color.Transparent
        Me.checkCompany.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkCompany.Checked = True
        Me.checkCompany.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkCompany.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.checkCompany.Location = New System.Drawing.Point(18, 3)
        Me.checkCompany.Name = "checkCompany"
        Me.checkCompany.Size = New System.Drawing.Size(84, 20)
        Me.checkCompany.TabIndex = 17
        Me.checkCompany.TabStop = False
        Me.checkCompany.Text = "Firma"
        Me.checkCompany.UseAppStyling = False
        Me.checkCompany.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.FirtsName)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(430, 97)
        '
        'FirtsName
        '
        Me.FirtsName.Location = New System.Drawing.Point(126, 54)
        Me.FirtsName.Name = "FirtsName"
        Me.FirtsName.Size = New System.Drawing.Size(289, 21)
        Me.FirtsName.TabIndex = 19
        '
        'UltraLabel5
        '
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(51, 58)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(53, 14)
        Me.UltraLabel5.TabIndex = 18
        Me.UltraLabel5.Text = "Vorname:"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(40, 16)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(62, 14)
        Me.UltraLabel4.TabIndex = 16
        Me.UltraLabel4.Text = "Nachname:"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraExplorerBar1)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel21)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl3.Controls.Add(Me.CheckInfo)
        Me.UltraTabPageControl3.Controls.Add(Me.cmdNext)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraOptionFTP)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(589, 554)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.UltraLabel11)
        Me.Panel4.Controls.Add(Me.UltraLabel32)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(589, 43)
        Me.Panel4.TabIndex = 39
        '
        'UltraLabel11
        '
        Appearance54.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance54.FontData.SizeInPoints = 11.0!
        Appearance54.TextHAlignAsString = "Right"
        Appearance54.TextVAlignAsString = "Bottom"
        Me.UltraLabel11.Appearance = Appearance54
        Me.UltraLabel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel11.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Padding = New System.Drawing.Size(10, 8)
        Me.UltraLabel11.Size = New System.Drawing.Size(549, 43)
        Me.UltraLabel11.TabIndex = 17
        Me.UltraLabel11.Text = "Aktivierungsassistent"
        Me.UltraLabel11.UseAppStyling = False
        Me.UltraLabel11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel32
        '
        Appearance28.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance28.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance28.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel32.Appearance = Appearance28
        Me.UltraLabel32.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel32.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel32.Location = New System.Drawing.Point(549, 0)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(40, 43)
        Me.UltraLabel32.TabIndex = 36
        Me.UltraLabel32.UseAppStyling = False
        Me.UltraLabel32.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBar1
        '
        Appearance45.BackColor = System.Drawing.Color.White
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Me.UltraExplorerBar1.Appearance = Appearance45
        Me.UltraExplorerBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl2)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl3)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl4)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl5)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl6)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl7)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl8)
        UltraExplorerBarGroup13.Container = Me.UltraExplorerBarContainerControl3
        UltraExplorerBarGroup13.Settings.ContainerHeight = 125
        UltraExplorerBarGroup13.Text = "Datenaustausch über das Internet – empfohlen!"
        UltraExplorerBarGroup12.Container = Me.UltraExplorerBarContainerControl2
        UltraExplorerBarGroup12.Expanded = False
        UltraExplorerBarGroup12.Settings.ContainerHeight = 170
        UltraExplorerBarGroup12.Text = "Programmaktivierung mit Ihren persönlichen Kundendaten"
        UltraExplorerBarGroup14.Container = Me.UltraExplorerBarContainerControl4
        UltraExplorerBarGroup14.Expanded = False
        UltraExplorerBarGroup14.Settings.ContainerHeight = 85
        UltraExplorerBarGroup14.Text = "Registrierung der Kundendaten:"
        UltraExplorerBarGroup17.Container = Me.UltraExplorerBarContainerControl8
        UltraExplorerBarGroup17.Expanded = False
        UltraExplorerBarGroup17.Settings.ContainerHeight = 55
        UltraExplorerBarGroup17.Text = "Vertraulich und sicher"
        UltraExplorerBarGroup15.Container = Me.UltraExplorerBarContainerControl5
        UltraExplorerBarGroup15.Expanded = False
        UltraExplorerBarGroup15.Settings.ContainerHeight = 60
        UltraExplorerBarGroup15.Text = "Variante1: Programmaktivierung über das Internet"
        UltraExplorerBarGroup16.Container = Me.UltraExplorerBarContainerControl6
        UltraExplorerBarGroup16.Expanded = False
        UltraExplorerBarGroup16.Settings.ContainerHeight = 145
        UltraExplorerBarGroup16.Text = "Variante 2: Programmaktivierung mit Freigabedateien"
        UltraExplorerBarGroup18.Container = Me.UltraExplorerBarContainerControl7
        UltraExplorerBarGroup18.Expanded = False
        UltraExplorerBarGroup18.Settings.ContainerHeight = 55
        UltraExplorerBarGroup18.Text = "Miet- und Leasinglizenzen"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup13, UltraExplorerBarGroup12, UltraExplorerBarGroup14, UltraExplorerBarGroup17, UltraExplorerBarGroup15, UltraExplorerBarGroup16, UltraExplorerBarGroup18})
        Appearance58.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.ForeColor = System.Drawing.Color.DimGray
        Me.UltraExplorerBar1.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance58
        Me.UltraExplorerBar1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(26, 159)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Appearance52.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        UltraScrollBarLook1.Appearance = Appearance52
        UltraScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.UltraExplorerBar1.ScrollBarLook = UltraScrollBarLook1
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(545, 303)
        Me.UltraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Toolbox
        Me.UltraExplorerBar1.TabIndex = 24
        Me.UltraExplorerBar1.UseAppStyling = False
        Me.UltraExplorerBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2003
        '
        'UltraLabel21
        '
        Appearance40.FontData.SizeInPoints = 9.5!
        Me.UltraLabel21.Appearance = Appearance40
        Me.UltraLabel21.AutoSize = True
        Me.UltraLabel21.Location = New System.Drawing.Point(340, 132)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(221, 16)
        Me.UltraLabel21.TabIndex = 25
        Me.UltraLabel21.Text = "Wichtige Hinweise und Bedingungen:"
        Me.UltraLabel21.UseAppStyling = False
        Me.UltraLabel21.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel21.Visible = False
        '
        'UltraLabel13
        '
        Appearance44.FontData.BoldAsString = "True"
        Me.UltraLabel13.Appearance = Appearance44
        Me.UltraLabel13.AutoSize = True
        Me.UltraLabel13.Location = New System.Drawing.Point(42, 49)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(101, 14)
        Me.UltraLabel13.TabIndex = 23
        Me.UltraLabel13.Text = "Daten übermitteln:"
        Me.UltraLabel13.UseAppStyling = False
        Me.UltraLabel13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CheckInfo
        '
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.CheckInfo.Appearance = Appearance2
        Me.CheckInfo.BackColor = System.Drawing.Color.Transparent
        Me.CheckInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.CheckInfo.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.CheckInfo.Location = New System.Drawing.Point(327, 475)
        Me.CheckInfo.Name = "CheckInfo"
        Me.CheckInfo.Size = New System.Drawing.Size(199, 20)
        Me.CheckInfo.TabIndex = 10
        Me.CheckInfo.Text = "Hinweise gelesen und akzeptiert."
        Me.CheckInfo.UseAppStyling = False
        Me.CheckInfo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdNext
        '
        Me.cmdNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdNext.Enabled = False
        Me.cmdNext.Location = New System.Drawing.Point(381, 511)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(87, 23)
        Me.cmdNext.TabIndex = 0
        Me.cmdNext.Text = "Weiter"
        Me.cmdNext.UseAppStyling = False
        Me.cmdNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraOptionFTP
        '
        Appearance47.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance47.FontData.SizeInPoints = 11.0!
        Me.UltraOptionFTP.Appearance = Appearance47
        Me.UltraOptionFTP.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionFTP.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionFTP.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionFTP.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010RadioButtonGlyphInfo
        ValueListItem7.DataValue = CType(0, Short)
        ValueListItem7.DisplayText = "Internet (empfohlen!)"
        ValueListItem2.DataValue = CType(1, Short)
        ValueListItem2.DisplayText = "Aktivierungs- und Freigabedatei"
        Me.UltraOptionFTP.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem2})
        Me.UltraOptionFTP.ItemSpacingVertical = 5
        Me.UltraOptionFTP.Location = New System.Drawing.Point(76, 73)
        Me.UltraOptionFTP.Name = "UltraOptionFTP"
        Me.UltraOptionFTP.Size = New System.Drawing.Size(260, 51)
        Me.UltraOptionFTP.TabIndex = 1
        Me.UltraOptionFTP.TabStop = False
        Me.UltraOptionFTP.UseAppStyling = False
        Me.UltraOptionFTP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl7.Controls.Add(Me.cmdBack1)
        Me.UltraTabPageControl7.Controls.Add(Me.panInfoRegOnce)
        Me.UltraTabPageControl7.Controls.Add(Me.cmdCustomerInput)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraOptionOperation)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(589, 554)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.UltraLabel26)
        Me.Panel1.Controls.Add(Me.UltraLabel24)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(589, 43)
        Me.Panel1.TabIndex = 38
        '
        'UltraLabel26
        '
        Appearance1.FontData.SizeInPoints = 11.0!
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Bottom"
        Me.UltraLabel26.Appearance = Appearance1
        Me.UltraLabel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel26.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Padding = New System.Drawing.Size(10, 8)
        Me.UltraLabel26.Size = New System.Drawing.Size(549, 43)
        Me.UltraLabel26.TabIndex = 32
        Me.UltraLabel26.Text = "Internetaktivierung"
        Me.UltraLabel26.UseAppStyling = False
        Me.UltraLabel26.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel24
        '
        Appearance22.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance22.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel24.Appearance = Appearance22
        Me.UltraLabel24.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel24.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel24.Location = New System.Drawing.Point(549, 0)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(40, 43)
        Me.UltraLabel24.TabIndex = 36
        Me.UltraLabel24.UseAppStyling = False
        Me.UltraLabel24.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdBack1
        '
        Me.cmdBack1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdBack1.Location = New System.Drawing.Point(40, 511)
        Me.cmdBack1.Name = "cmdBack1"
        Me.cmdBack1.Size = New System.Drawing.Size(87, 23)
        Me.cmdBack1.TabIndex = 37
        Me.cmdBack1.Text = "Zurück"
        Me.cmdBack1.UseAppStyling = False
        Me.cmdBack1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panInfoRegOnce
        '
        Me.panInfoRegOnce.BackColor = System.Drawing.Color.Transparent
        Me.panInfoRegOnce.Controls.Add(Me.UltraLabel29)
        Me.panInfoRegOnce.Controls.Add(Me.UltraLabel28)
        Me.panInfoRegOnce.Controls.Add(Me.UltraLabel27)
        Me.panInfoRegOnce.Location = New System.Drawing.Point(106, 194)
        Me.panInfoRegOnce.Name = "panInfoRegOnce"
        Me.panInfoRegOnce.Size = New System.Drawing.Size(446, 191)
        Me.panInfoRegOnce.TabIndex = 36
        '
        'UltraLabel29
        '
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel29.Appearance = Appearance9
        Me.UltraLabel29.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel29.Location = New System.Drawing.Point(237, 12)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(32, 36)
        Me.UltraLabel29.TabIndex = 36
        Me.UltraLabel29.UseAppStyling = False
        Me.UltraLabel29.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel28
        '
        Appearance29.FontData.BoldAsString = "True"
        Me.UltraLabel28.Appearance = Appearance29
        Me.UltraLabel28.AutoSize = True
        Me.UltraLabel28.Location = New System.Drawing.Point(10, 21)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(198, 14)
        Me.UltraLabel28.TabIndex = 35
        Me.UltraLabel28.Text = "Kundendaten nur einmal registrieren!"
        Me.UltraLabel28.UseAppStyling = False
        Me.UltraLabel28.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel27
        '
        Me.UltraLabel27.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel27.Location = New System.Drawing.Point(10, 54)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(379, 122)
        Me.UltraLabel27.TabIndex = 34
        Me.UltraLabel27.Text = resources.GetString("UltraLabel27.Text")
        Me.UltraLabel27.UseAppStyling = False
        Me.UltraLabel27.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdCustomerInput
        '
        Me.cmdCustomerInput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdCustomerInput.Location = New System.Drawing.Point(381, 511)
        Me.cmdCustomerInput.Name = "cmdCustomerInput"
        Me.cmdCustomerInput.Size = New System.Drawing.Size(87, 23)
        Me.cmdCustomerInput.TabIndex = 0
        Me.cmdCustomerInput.Text = "Weiter"
        Me.cmdCustomerInput.UseAppStyling = False
        Me.cmdCustomerInput.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraOptionOperation
        '
        Appearance46.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance46.FontData.SizeInPoints = 11.0!
        Me.UltraOptionOperation.Appearance = Appearance46
        Me.UltraOptionOperation.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionOperation.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionOperation.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionOperation.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010RadioButtonGlyphInfo
        ValueListItem11.DataValue = CType(0, Short)
        ValueListItem11.DisplayText = "Erstanmeldung: Kundendaten erstmalig registrieren"
        ValueListItem3.DataValue = CType(1, Short)
        ValueListItem3.DisplayText = "Kundendaten ändern"
        ValueListItem10.DataValue = CType(2, Short)
        ValueListItem10.DisplayText = "Programm freischalten oder Lizenzdaten aktualisieren"
        Me.UltraOptionOperation.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem11, ValueListItem3, ValueListItem10})
        Me.UltraOptionOperation.ItemSpacingVertical = 5
        Me.UltraOptionOperation.Location = New System.Drawing.Point(69, 72)
        Me.UltraOptionOperation.Name = "UltraOptionOperation"
        Me.UltraOptionOperation.Size = New System.Drawing.Size(414, 83)
        Me.UltraOptionOperation.TabIndex = 0
        Me.UltraOptionOperation.TabStop = False
        Me.UltraOptionOperation.UseAppStyling = False
        Me.UltraOptionOperation.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.LabelConnect)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl4.Controls.Add(Me.cmdBack2)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl4.Controls.Add(Me.panPhone)
        Me.UltraTabPageControl4.Controls.Add(Me.LabelInstruction)
        Me.UltraTabPageControl4.Controls.Add(Me.LabelPWD)
        Me.UltraTabPageControl4.Controls.Add(Me.cmdOK)
        Me.UltraTabPageControl4.Controls.Add(Me.Street)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraTabControl1)
        Me.UltraTabPageControl4.Controls.Add(Me.PWD)
        Me.UltraTabPageControl4.Controls.Add(Me.PLZ)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl4.Controls.Add(Me.Town)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraPictureBox2)
        Me.UltraTabPageControl4.Controls.Add(Me.cmdClose)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(589, 554)
        '
        'LabelConnect
        '
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.RoyalBlue
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Me.LabelConnect.Appearance = Appearance35
        Me.LabelConnect.AutoSize = True
        Me.LabelConnect.ImageSize = New System.Drawing.Size(24, 24)
        Me.LabelConnect.Location = New System.Drawing.Point(202, 467)
        Me.LabelConnect.Name = "LabelConnect"
        Me.LabelConnect.Size = New System.Drawing.Size(88, 24)
        Me.LabelConnect.TabIndex = 40
        Me.LabelConnect.Text = "Verbindung"
        Me.LabelConnect.UseAppStyling = False
        Me.LabelConnect.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelConnect.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.LabelHead)
        Me.Panel3.Controls.Add(Me.UltraLabel31)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(589, 43)
        Me.Panel3.TabIndex = 39
        '
        'LabelHead
        '
        Appearance34.FontData.SizeInPoints = 11.0!
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Bottom"
        Me.LabelHead.Appearance = Appearance34
        Me.LabelHead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelHead.Location = New System.Drawing.Point(0, 0)
        Me.LabelHead.Name = "LabelHead"
        Me.LabelHead.Padding = New System.Drawing.Size(10, 8)
        Me.LabelHead.Size = New System.Drawing.Size(549, 43)
        Me.LabelHead.TabIndex = 31
        Me.LabelHead.Text = "Internetaktivierung"
        Me.LabelHead.UseAppStyling = False
        Me.LabelHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel31
        '
        Appearance56.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance56.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        Appearance56.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance56.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel31.Appearance = Appearance56
        Me.UltraLabel31.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel31.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel31.Location = New System.Drawing.Point(549, 0)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(40, 43)
        Me.UltraLabel31.TabIndex = 36
        Me.UltraLabel31.UseAppStyling = False
        Me.UltraLabel31.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdBack2
        '
        Me.cmdBack2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdBack2.Location = New System.Drawing.Point(40, 511)
        Me.cmdBack2.Name = "cmdBack2"
        Me.cmdBack2.Size = New System.Drawing.Size(87, 23)
        Me.cmdBack2.TabIndex = 35
        Me.cmdBack2.Text = "Zurück"
        Me.cmdBack2.UseAppStyling = False
        Me.cmdBack2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel14
        '
        Me.UltraLabel14.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel14.Location = New System.Drawing.Point(191, 162)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(315, 36)
        Me.UltraLabel14.TabIndex = 33
        Me.UltraLabel14.Text = "Achten Sie auf die genaue Schreibweise, insbesondere bei Eingabe von Leerzeichen!" & _
            ""
        Me.UltraLabel14.UseAppStyling = False
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance20.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel12.Appearance = Appearance20
        Me.UltraLabel12.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel12.Location = New System.Drawing.Point(153, 162)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(32, 36)
        Me.UltraLabel12.TabIndex = 32
        Me.UltraLabel12.UseAppStyling = False
        Me.UltraLabel12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panPhone
        '
        Me.panPhone.Controls.Add(Me.UltraLabel9)
        Me.panPhone.Controls.Add(Me.Phone)
        Me.panPhone.Controls.Add(Me.Mail)
        Me.panPhone.Controls.Add(Me.UltraLabel10)
        Me.panPhone.Location = New System.Drawing.Point(48, 362)
        Me.panPhone.Name = "panPhone"
        Me.panPhone.Size = New System.Drawing.Size(524, 58)
        Me.panPhone.TabIndex = 3
        '
        'UltraLabel9
        '
        Me.UltraLabel9.AutoSize = True
        Me.UltraLabel9.Location = New System.Drawing.Point(85, 7)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(45, 14)
        Me.UltraLabel9.TabIndex = 25
        Me.UltraLabel9.Text = "Telefon:"
        Me.UltraLabel9.UseAppStyling = False
        Me.UltraLabel9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Phone
        '
        Me.Phone.Location = New System.Drawing.Point(154, 3)
        Me.Phone.Name = "Phone"
        Me.Phone.Size = New System.Drawing.Size(289, 21)
        Me.Phone.TabIndex = 0
        '
        'Mail
        '
        Me.Mail.Location = New System.Drawing.Point(154, 30)
        Me.Mail.Name = "Mail"
        Me.Mail.Size = New System.Drawing.Size(289, 21)
        Me.Mail.TabIndex = 1
        '
        'UltraLabel10
        '
        Me.UltraLabel10.AutoSize = True
        Me.UltraLabel10.Location = New System.Drawing.Point(44, 34)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(86, 14)
        Me.UltraLabel10.TabIndex = 27
        Me.UltraLabel10.Text = "eMail (*optional)"
        Me.UltraLabel10.UseAppStyling = False
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelInstruction
        '
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.ForeColor = System.Drawing.Color.RoyalBlue
        Appearance37.TextVAlignAsString = "Bottom"
        Me.LabelInstruction.Appearance = Appearance37
        Me.LabelInstruction.ImageSize = New System.Drawing.Size(24, 24)
        Me.LabelInstruction.Location = New System.Drawing.Point(63, 72)
        Me.LabelInstruction.Name = "LabelInstruction"
        Me.LabelInstruction.Size = New System.Drawing.Size(369, 59)
        Me.LabelInstruction.TabIndex = 30
        Me.LabelInstruction.Text = "Instruction"
        Me.LabelInstruction.UseAppStyling = False
        Me.LabelInstruction.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelPWD
        '
        Me.LabelPWD.AutoSize = True
        Me.LabelPWD.Location = New System.Drawing.Point(372, 430)
        Me.LabelPWD.Name = "LabelPWD"
        Me.LabelPWD.Size = New System.Drawing.Size(122, 14)
        Me.LabelPWD.TabIndex = 28
        Me.LabelPWD.Text = "(mindestens 8 Zeichen)"
        Me.LabelPWD.UseAppStyling = False
        Me.LabelPWD.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdOK.Location = New System.Drawing.Point(356, 511)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(112, 23)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "Anmelden"
        Me.cmdOK.UseAppStyling = False
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Street
        '
        Me.Street.Location = New System.Drawing.Point(202, 308)
        Me.Street.Name = "Street"
        Me.Street.Size = New System.Drawing.Size(290, 21)
        Me.Street.TabIndex = 1
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(132, 312)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(46, 14)
        Me.UltraLabel2.TabIndex = 14
        Me.UltraLabel2.Text = "Strasse:"
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.Location = New System.Drawing.Point(124, 430)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(54, 14)
        Me.UltraLabel8.TabIndex = 23
        Me.UltraLabel8.Text = "Passwort:"
        Me.UltraLabel8.UseAppStyling = False
        Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl1
        '
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraTabControl1.Appearance = Appearance3
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Location = New System.Drawing.Point(76, 204)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.SecondName, Me.checkCompany})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(430, 97)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl1.TabIndex = 0
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "tab1"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab1})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.SecondName)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.checkCompany)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(430, 97)
        '
        'PWD
        '
        Me.PWD.Location = New System.Drawing.Point(202, 426)
        Me.PWD.Name = "PWD"
        Me.PWD.Size = New System.Drawing.Size(162, 21)
        Me.PWD.TabIndex = 4
        '
        'PLZ
        '
        Me.PLZ.Location = New System.Drawing.Point(202, 335)
        Me.PLZ.Name = "PLZ"
        Me.PLZ.Size = New System.Drawing.Size(74, 21)
        Me.PLZ.TabIndex = 2
        '
        'UltraLabel6
        '
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(128, 339)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(50, 14)
        Me.UltraLabel6.TabIndex = 19
        Me.UltraLabel6.Text = "PLZ, Ort:"
        Me.UltraLabel6.UseAppStyling = False
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Town
        '
        Me.Town.Location = New System.Drawing.Point(282, 335)
        Me.Town.Name = "Town"
        Me.Town.Size = New System.Drawing.Size(210, 21)
        Me.Town.TabIndex = 2
        '
        'UltraPictureBox2
        '
        Appearance40Show.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraPictureBox2.Appearance = Appearance40Show
        Me.UltraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox2.Image = CType(resources.GetObject("UltraPictureBox2.Image"), Object)
        Me.UltraPictureBox2.Location = New System.Drawing.Point(510, 49)
        Me.UltraPictureBox2.Name = "UltraPictureBox2"
        Me.UltraPictureBox2.Size = New System.Drawing.Size(47, 44)
        Me.UltraPictureBox2.TabIndex = 27
        Me.UltraPictureBox2.UseAppStyling = False
        Me.UltraPictureBox2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdClose
        '
        Me.cmdClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdClose.Location = New System.Drawing.Point(474, 511)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(87, 23)
        Me.cmdClose.TabIndex = 6
        Me.cmdClose.Text = "Abbrechen"
        Me.cmdClose.UseAppStyling = False
        Me.cmdClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl6.Controls.Add(Me.panLcName)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraOptionLcFile)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdBack3)
        Me.UltraTabPageControl6.Controls.Add(Me.cmdLcFile)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(589, 554)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.UltraLabel23)
        Me.Panel2.Controls.Add(Me.UltraLabel25)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(589, 43)
        Me.Panel2.TabIndex = 43
        '
        'UltraLabel23
        '
        Appearance39.FontData.SizeInPoints = 11.0!
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextVAlignAsString = "Bottom"
        Me.UltraLabel23.Appearance = Appearance39
        Me.UltraLabel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel23.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Padding = New System.Drawing.Size(10, 8)
        Me.UltraLabel23.Size = New System.Drawing.Size(549, 43)
        Me.UltraLabel23.TabIndex = 32
        Me.UltraLabel23.Text = "Aktivierung per Datei (Email oder Datenträger)"
        Me.UltraLabel23.UseAppStyling = False
        Me.UltraLabel23.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel25
        '
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel25.Appearance = Appearance10
        Me.UltraLabel25.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel25.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel25.Location = New System.Drawing.Point(549, 0)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(40, 43)
        Me.UltraLabel25.TabIndex = 36
        Me.UltraLabel25.UseAppStyling = False
        Me.UltraLabel25.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panLcName
        '
        Me.panLcName.BackColor = System.Drawing.Color.Transparent
        Me.panLcName.Controls.Add(Me.lcName)
        Me.panLcName.Controls.Add(Me.UltraLabel7)
        Me.panLcName.Controls.Add(Me.UltraLabel30)
        Me.panLcName.Location = New System.Drawing.Point(80, 211)
        Me.panLcName.Name = "panLcName"
        Me.panLcName.Size = New System.Drawing.Size(444, 138)
        Me.panLcName.TabIndex = 0
        '
        'lcName
        '
        Me.lcName.Location = New System.Drawing.Point(19, 93)
        Me.lcName.Name = "lcName"
        Me.lcName.Size = New System.Drawing.Size(290, 21)
        Me.lcName.TabIndex = 0
        '
        'UltraLabel7
        '
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.Location = New System.Drawing.Point(19, 15)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(197, 14)
        Me.UltraLabel7.TabIndex = 38
        Me.UltraLabel7.Text = "Bezeichnung für die Aktivierungsdatei:"
        Me.UltraLabel7.UseAppStyling = False
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel30
        '
        Me.UltraLabel30.Location = New System.Drawing.Point(19, 35)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(369, 52)
        Me.UltraLabel30.TabIndex = 40
        Me.UltraLabel30.Text = "Bitte verwenden Sie  möglichst Ihren Kundennamen (Firmenbezeichnung oder persönli" & _
            "cher Name, mindestens 4 Zeichen). Die Dateiendung wird automatisch hinzugefügt."
        Me.UltraLabel30.UseAppStyling = False
        Me.UltraLabel30.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraOptionLcFile
        '
        Appearance23.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance23.FontData.SizeInPoints = 11.0!
        Me.UltraOptionLcFile.Appearance = Appearance23
        Me.UltraOptionLcFile.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionLcFile.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionLcFile.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionLcFile.CheckedIndex = 0
        Me.UltraOptionLcFile.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010RadioButtonGlyphInfo
        ValueListItem6.DataValue = CType(0, Short)
        ValueListItem6.DisplayText = "Aktivierungsdatei für diese Installation erstellen"
        ValueListItem1.DataValue = CType(1, Short)
        ValueListItem1.DisplayText = "Lizenzschlüssel einlesen"
        Me.UltraOptionLcFile.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem6, ValueListItem1})
        Me.UltraOptionLcFile.ItemSpacingVertical = 5
        Me.UltraOptionLcFile.Location = New System.Drawing.Point(62, 104)
        Me.UltraOptionLcFile.Name = "UltraOptionLcFile"
        Me.UltraOptionLcFile.Size = New System.Drawing.Size(368, 51)
        Me.UltraOptionLcFile.TabIndex = 41
        Me.UltraOptionLcFile.TabStop = False
        Me.UltraOptionLcFile.Text = "Aktivierungsdatei für diese Installation erstellen"
        Me.UltraOptionLcFile.UseAppStyling = False
        Me.UltraOptionLcFile.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdBack3
        '
        Me.cmdBack3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdBack3.Location = New System.Drawing.Point(40, 511)
        Me.cmdBack3.Name = "cmdBack3"
        Me.cmdBack3.Size = New System.Drawing.Size(87, 23)
        Me.cmdBack3.TabIndex = 37
        Me.cmdBack3.Text = "Zurück"
        Me.cmdBack3.UseAppStyling = False
        Me.cmdBack3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdLcFile
        '
        Me.cmdLcFile.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdLcFile.Location = New System.Drawing.Point(381, 511)
        Me.cmdLcFile.Name = "cmdLcFile"
        Me.cmdLcFile.Size = New System.Drawing.Size(87, 23)
        Me.cmdLcFile.TabIndex = 1
        Me.cmdLcFile.TabStop = False
        Me.cmdLcFile.Text = "Speichern"
        Me.cmdLcFile.UseAppStyling = False
        Me.cmdLcFile.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraPictureBox1)
        Me.UltraTabPageControl5.Controls.Add(Me.LabelErgebnis)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(589, 554)
        '
        'UltraPictureBox1
        '
        Appearance11.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraPictureBox1.Appearance = Appearance11
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(49, 95)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.UltraPictureBox1.TabIndex = 19
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelErgebnis
        '
        Appearance19.FontData.SizeInPoints = 11.0!
        Me.LabelErgebnis.Appearance = Appearance19
        Me.LabelErgebnis.Location = New System.Drawing.Point(117, 112)
        Me.LabelErgebnis.Name = "LabelErgebnis"
        Me.LabelErgebnis.Size = New System.Drawing.Size(392, 316)
        Me.LabelErgebnis.TabIndex = 18
        Me.LabelErgebnis.Text = "Ergebnis"
        Me.LabelErgebnis.UseAppStyling = False
        Me.LabelErgebnis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixed
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2007
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgConnection_UltraFormManager_Dock_Area_Top
        '
        Me._dlgConnection_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConnection_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgConnection_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgConnection_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConnection_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgConnection_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgConnection_UltraFormManager_Dock_Area_Top.Name = "_dlgConnection_UltraFormManager_Dock_Area_Top"
        Me._dlgConnection_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(605, 28)
        '
        '_dlgConnection_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgConnection_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConnection_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgConnection_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgConnection_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConnection_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgConnection_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgConnection_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 582)
        Me._dlgConnection_UltraFormManager_Dock_Area_Bottom.Name = "_dlgConnection_UltraFormManager_Dock_Area_Bottom"
        Me._dlgConnection_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(605, 8)
        '
        '_dlgConnection_UltraFormManager_Dock_Area_Left
        '
        Me._dlgConnection_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConnection_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgConnection_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgConnection_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConnection_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgConnection_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgConnection_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgConnection_UltraFormManager_Dock_Area_Left.Name = "_dlgConnection_UltraFormManager_Dock_Area_Left"
        Me._dlgConnection_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 554)
        '
        '_dlgConnection_UltraFormManager_Dock_Area_Right
        '
        Me._dlgConnection_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConnection_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgConnection_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgConnection_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConnection_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgConnection_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgConnection_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(597, 28)
        Me._dlgConnection_UltraFormManager_Dock_Area_Right.Name = "_dlgConnection_UltraFormManager_Dock_Area_Right"
        Me._dlgConnection_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 554)
        '
        'dlgSDSREG_Fill_Panel
        '
        '
        'dlgSDSREG_Fill_Panel.ClientArea
        '
        Me.dlgSDSREG_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl2)
        Me.dlgSDSREG_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgSDSREG_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgSDSREG_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgSDSREG_Fill_Panel.Name = "dlgSDSREG_Fill_Panel"
        Me.dlgSDSREG_Fill_Panel.Size = New System.Drawing.Size(589, 554)
        Me.dlgSDSREG_Fill_Panel.TabIndex = 8
        '
        'UltraTabControl2
        '
        Appearance14.BackColor = System.Drawing.Color.White
        Me.UltraTabControl2.Appearance = Appearance14
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.UltraPictureBox2, Me.cmdClose})
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(589, 554)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl2.TabIndex = 28
        UltraTab7.TabPage = Me.UltraTabPageControl3
        UltraTab7.Text = "tab1"
        UltraTab6.TabPage = Me.UltraTabPageControl7
        UltraTab6.Text = "tab5"
        UltraTab5.TabPage = Me.UltraTabPageControl4
        UltraTab5.Text = "tab2"
        UltraTab4.TabPage = Me.UltraTabPageControl6
        UltraTab4.Text = "tab4"
        UltraTab3.TabPage = Me.UltraTabPageControl5
        UltraTab3.Text = "tab3"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab6, UltraTab5, UltraTab4, UltraTab3})
        Me.UltraTabControl2.TabStop = False
        Me.UltraTabControl2.UseAppStyling = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.UltraPictureBox2)
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.cmdClose)
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(589, 554)
        '
        'dlgSDSREG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(605, 590)
        Me.Controls.Add(Me.dlgSDSREG_Fill_Panel)
        Me.Controls.Add(Me._dlgConnection_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgConnection_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgConnection_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgConnection_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSDSREG"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Service"
        Me.UltraExplorerBarContainerControl3.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl2.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl4.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl8.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl5.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl6.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl7.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.CompanyAdditional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkCompany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.FirtsName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBar1.ResumeLayout(False)
        CType(Me.CheckInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionFTP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.panInfoRegOnce.ResumeLayout(False)
        Me.panInfoRegOnce.PerformLayout()
        CType(Me.UltraOptionOperation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.panPhone.ResumeLayout(False)
        Me.panPhone.PerformLayout()
        CType(Me.Phone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Street, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.PerformLayout()
        CType(Me.PWD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Town, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.panLcName.ResumeLayout(False)
        Me.panLcName.PerformLayout()
        CType(Me.lcName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionLcFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgSDSREG_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgSDSREG_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.UltraTabSharedControlsPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
