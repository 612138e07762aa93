<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSystem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Lokalen Sicherungspfad auswählen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Einstellungen speichern", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSystem))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.lblInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.SdsHelpButton1 = New sdsHelpButton()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.checkDBCompCopy = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraProgressBar2 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.cmdCompExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdComp = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdUpdate = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GroupBoxMSBackupCFG = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.msBackupTime = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.msBackupIntervall = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.msBackupDIR = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ImgWarning = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.cmdGetMSDIR = New Infragistics.Win.Misc.UltraButton()
        Me.msBackupDBName = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdSaveMS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmdRecoveryMS = New Infragistics.Win.Misc.UltraButton()
        Me.cmdBackupMS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdCloseMS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.msBackupDate = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.SdsHelpBackupMSSQL = New sdsHelpButton()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdMsBackupCFG = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._dlgSystem_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgSystem_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgSystem_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgSystem_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.checkDBCompCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.GroupBoxMSBackupCFG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMSBackupCFG.SuspendLayout()
        CType(Me.msBackupIntervall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.msBackupDIR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraProgressBar1)
        Me.UltraTabPageControl1.Controls.Add(Me.lblInfo)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(497, 410)
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DarkSeaGreen
        Appearance1.BackColor2 = System.Drawing.Color.Silver
        Appearance1.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 16.0!
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Padding = New System.Drawing.Size(20, 0)
        Me.UltraLabel7.Size = New System.Drawing.Size(497, 70)
        Me.UltraLabel7.TabIndex = 10
        Me.UltraLabel7.Text = "Programm beenden ..."
        Me.UltraLabel7.UseAppStyling = False
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.TextHAlignAsString = "Left"
        Me.UltraLabel5.Appearance = Appearance2
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(70, 214)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(328, 64)
        Me.UltraLabel5.TabIndex = 9
        Me.UltraLabel5.Text = "Der Vorgang setzt voraus, dass sich alle übrigen Anwender bereits abgemeldet haben. Es wird nun versucht, die Wartung durchzuführen. Bitte habe Sie einen Augenblick Geduld."
        '
        'UltraLabel4
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.SizeInPoints = 14.0!
        Appearance3.ForeColor = System.Drawing.Color.DimGray
        Appearance3.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(70, 118)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(328, 30)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Text = "Datenbank - Wartung"
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.TextHAlignAsString = "Left"
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(70, 172)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(328, 36)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Text = "Die Datenbank - Wartung ist ein Routinevorgang, bei dem Leerstellen und Inkonsistenzen bereinigt werden."
        '
        'UltraProgressBar1
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.UltraProgressBar1.Appearance = Appearance5
        Me.UltraProgressBar1.BorderStyle = CType(9, Infragistics.Win.UIElementBorderStyle)
        Appearance6.BackColor = System.Drawing.Color.MintCream
        Appearance6.BackColor2 = System.Drawing.Color.LimeGreen
        Appearance6.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance6
        Me.UltraProgressBar1.Location = New System.Drawing.Point(70, 325)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(280, 16)
        Me.UltraProgressBar1.Style = CType(1, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.UltraProgressBar1.TabIndex = 5
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.TextVisible = False
        '
        'lblInfo
        '
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.TextHAlignAsString = "Left"
        Me.lblInfo.Appearance = Appearance7
        Me.lblInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblInfo.Location = New System.Drawing.Point(70, 301)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(328, 14)
        Me.lblInfo.TabIndex = 6
        Me.lblInfo.Text = "Datenbank prüfen ..."
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(497, 410)
        '
        'UltraGroupBox2
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Me.UltraGroupBox2.Appearance = Appearance8
        Me.UltraGroupBox2.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox2.Controls.Add(Me.SdsHelpButton1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Controls.Add(Me.checkDBCompCopy)
        Me.UltraGroupBox2.Controls.Add(Me.UltraProgressBar2)
        Me.UltraGroupBox2.Controls.Add(Me.cmdCompExit)
        Me.UltraGroupBox2.Controls.Add(Me.cmdComp)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 70)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(497, 340)
        Me.UltraGroupBox2.TabIndex = 2
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'SdsHelpButton1
        '
        Me.SdsHelpButton1.BackColor = System.Drawing.Color.Transparent
        Me.SdsHelpButton1.ExtendedHelpCaption = "InfoText"
        Me.SdsHelpButton1.ExtendedHelpCaptionImage = -1
        Me.SdsHelpButton1.HelpButtonCaption = "?"
        Me.SdsHelpButton1.HelpImage = 0
        Me.SdsHelpButton1.HelpInfo = "Hilfe und Informationen anzeigen"
        Me.SdsHelpButton1.HelpText = "InfoText"
        Me.SdsHelpButton1.HelpUseButton = False
        Me.SdsHelpButton1.HelpUseHotTracking = True
        Me.SdsHelpButton1.HelpUseSimple = True
        Me.SdsHelpButton1.Location = New System.Drawing.Point(442, 29)
        Me.SdsHelpButton1.Name = "SdsHelpButton1"
        Me.SdsHelpButton1.Padding = New System.Windows.Forms.Padding(1)
        Me.SdsHelpButton1.Size = New System.Drawing.Size(21, 21)
        Me.SdsHelpButton1.TabIndex = 17
        Me.SdsHelpButton1.useHelpClickAction = False
        '
        'UltraLabel1
        '
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance9.TextHAlignAsString = "Left"
        Me.UltraLabel1.Appearance = Appearance9
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(56, 51)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(328, 36)
        Me.UltraLabel1.TabIndex = 16
        Me.UltraLabel1.Text = "Die Datenbank - Wartung ist ein Routinevorgang zur Optimierung  der Datenbankgröße und -Leistung."
        '
        'checkDBCompCopy
        '
        Appearance11.ForeColor = System.Drawing.Color.DimGray
        Me.checkDBCompCopy.Appearance = Appearance11
        Me.checkDBCompCopy.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkDBCompCopy.Location = New System.Drawing.Point(84, 121)
        Me.checkDBCompCopy.Name = "checkDBCompCopy"
        Me.checkDBCompCopy.Size = New System.Drawing.Size(258, 20)
        Me.checkDBCompCopy.TabIndex = 15
        Me.checkDBCompCopy.TabStop = False
        Me.checkDBCompCopy.Text = "Sicherungskopie der Datenbank behalten."
        UltraToolTipInfo3.ToolTipTextFormatted = resources.GetString("UltraToolTipInfo3.ToolTipTextFormatted")
        Me.UltraToolTipManager1.SetUltraToolTip(Me.checkDBCompCopy, UltraToolTipInfo3)
        Me.checkDBCompCopy.UseAppStyling = False
        Me.checkDBCompCopy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraProgressBar2
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.UltraProgressBar2.Appearance = Appearance12
        Me.UltraProgressBar2.BorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.UltraProgressBar2.Location = New System.Drawing.Point(140, 181)
        Me.UltraProgressBar2.Name = "UltraProgressBar2"
        Me.UltraProgressBar2.Size = New System.Drawing.Size(231, 18)
        Me.UltraProgressBar2.Step = 1
        Me.UltraProgressBar2.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.UltraProgressBar2.TabIndex = 14
        Me.UltraProgressBar2.Text = "[Formatted]"
        UltraToolTipInfo4.ToolTipTextStyle = CType(2, Infragistics.Win.ToolTipTextStyle)
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraProgressBar2, UltraToolTipInfo4)
        Me.UltraProgressBar2.UseAppStyling = False
        Me.UltraProgressBar2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdCompExit
        '
        Me.cmdCompExit.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdCompExit.Location = New System.Drawing.Point(339, 270)
        Me.cmdCompExit.Name = "cmdCompExit"
        Me.cmdCompExit.Size = New System.Drawing.Size(124, 23)
        Me.cmdCompExit.TabIndex = 1
        Me.cmdCompExit.Text = "Später durchführen"
        Me.cmdCompExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdComp
        '
        Me.cmdComp.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdComp.Location = New System.Drawing.Point(209, 270)
        Me.cmdComp.Name = "cmdComp"
        Me.cmdComp.Size = New System.Drawing.Size(124, 23)
        Me.cmdComp.TabIndex = 0
        Me.cmdComp.Text = "Jetzt starten"
        Me.cmdComp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance13.BackColor = System.Drawing.Color.LightSlateGray
        Appearance13.BackColor2 = System.Drawing.Color.Lavender
        Appearance13.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.SizeInPoints = 16.0!
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance13
        Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel8.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Padding = New System.Drawing.Size(20, 0)
        Me.UltraLabel8.Size = New System.Drawing.Size(497, 70)
        Me.UltraLabel8.TabIndex = 3
        Me.UltraLabel8.Text = "Email-Datenbank komprimieren..."
        Me.UltraLabel8.UseAppStyling = False
        Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(497, 410)
        '
        'UltraLabel9
        '
        Appearance14.BackColor = System.Drawing.Color.DarkSeaGreen
        Appearance14.BackColor2 = System.Drawing.Color.Silver
        Appearance14.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.SizeInPoints = 16.0!
        Appearance14.ForeColor = System.Drawing.Color.White
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance14
        Me.UltraLabel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel9.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Padding = New System.Drawing.Size(20, 0)
        Me.UltraLabel9.Size = New System.Drawing.Size(497, 70)
        Me.UltraLabel9.TabIndex = 2
        Me.UltraLabel9.UseAppStyling = False
        Me.UltraLabel9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl3.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(497, 410)
        '
        'UltraLabel10
        '
        Appearance15.BackColor = System.Drawing.Color.DarkSeaGreen
        Appearance15.BackColor2 = System.Drawing.Color.Silver
        Appearance15.BackGradientStyle = CType(23, Infragistics.Win.GradientStyle)
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.SizeInPoints = 16.0!
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance15
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel10.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Padding = New System.Drawing.Size(20, 0)
        Me.UltraLabel10.Size = New System.Drawing.Size(497, 70)
        Me.UltraLabel10.TabIndex = 14
        Me.UltraLabel10.Text = "Update"
        Me.UltraLabel10.UseAppStyling = False
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel2.Controls.Add(Me.cmdUpdate)
        Me.Panel2.Controls.Add(Me.cmdExit1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 370)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(497, 40)
        Me.Panel2.TabIndex = 13
        '
        'cmdUpdate
        '
        Appearance16.BackColor = System.Drawing.Color.Black
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.ForeColor = System.Drawing.Color.White
        Me.cmdUpdate.Appearance = Appearance16
        Me.cmdUpdate.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdUpdate.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdUpdate.Location = New System.Drawing.Point(366, 8)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(115, 26)
        Me.cmdUpdate.TabIndex = 193
        Me.cmdUpdate.TabStop = False
        Me.cmdUpdate.Text = "Update ausführen"
        Me.cmdUpdate.UseAppStyling = False
        Me.cmdUpdate.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdUpdate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit1
        '
        Appearance17.BackColor = System.Drawing.Color.Black
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.ForeColor = System.Drawing.Color.White
        Me.cmdExit1.Appearance = Appearance17
        Me.cmdExit1.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdExit1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdExit1.Location = New System.Drawing.Point(245, 8)
        Me.cmdExit1.Name = "cmdExit1"
        Me.cmdExit1.Size = New System.Drawing.Size(115, 26)
        Me.cmdExit1.TabIndex = 192
        Me.cmdExit1.TabStop = False
        Me.cmdExit1.Text = "<<   Abbrechen"
        Me.cmdExit1.UseAppStyling = False
        Me.cmdExit1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdExit1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.GroupBoxMSBackupCFG)
        Me.UltraTabPageControl5.Controls.Add(Me.TableLayoutPanel2)
        Me.UltraTabPageControl5.Controls.Add(Me.TableLayoutPanel1)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(497, 410)
        '
        'GroupBoxMSBackupCFG
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxMSBackupCFG.Appearance = Appearance18
        Me.GroupBoxMSBackupCFG.BorderStyle = CType(13, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColor2 = System.Drawing.Color.Lavender
        Appearance19.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.GroupBoxMSBackupCFG.ContentAreaAppearance = Appearance19
        Me.GroupBoxMSBackupCFG.ContentPadding.Bottom = 5
        Me.GroupBoxMSBackupCFG.ContentPadding.Left = 20
        Me.GroupBoxMSBackupCFG.ContentPadding.Top = 20
        Me.GroupBoxMSBackupCFG.Controls.Add(Me.UltraLabel6)
        Me.GroupBoxMSBackupCFG.Controls.Add(Me.msBackupTime)
        Me.GroupBoxMSBackupCFG.Controls.Add(Me.msBackupIntervall)
        Me.GroupBoxMSBackupCFG.Location = New System.Drawing.Point(446, 330)
        Me.GroupBoxMSBackupCFG.Name = "GroupBoxMSBackupCFG"
        Me.GroupBoxMSBackupCFG.Size = New System.Drawing.Size(270, 140)
        Me.GroupBoxMSBackupCFG.TabIndex = 204
        Me.GroupBoxMSBackupCFG.UseAppStyling = False
        Me.GroupBoxMSBackupCFG.Visible = False
        '
        'UltraLabel6
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel6.Appearance = Appearance20
        Me.UltraLabel6.Location = New System.Drawing.Point(163, 73)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(52, 21)
        Me.UltraLabel6.TabIndex = 200
        Me.UltraLabel6.Text = "ab:"
        Me.UltraLabel6.UseAppStyling = False
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'msBackupTime
        '
        Me.msBackupTime.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.msBackupTime.EditAs = CType(1, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
        Me.msBackupTime.InputMask = "{LOC}hh:mm"
        Me.msBackupTime.Location = New System.Drawing.Point(163, 95)
        Me.msBackupTime.Name = "msBackupTime"
        Me.msBackupTime.Nullable = False
        Me.msBackupTime.PromptChar = " "c
        Me.msBackupTime.Size = New System.Drawing.Size(62, 20)
        Me.msBackupTime.SpinButtonDisplayStyle = CType(2, Infragistics.Win.SpinButtonDisplayStyle)
        Me.msBackupTime.TabIndex = 195
        Me.msBackupTime.Text = "17:00"
        Me.msBackupTime.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'msBackupIntervall
        '
        Me.msBackupIntervall.BackColor = System.Drawing.Color.Transparent
        Me.msBackupIntervall.BackColorInternal = System.Drawing.Color.Transparent
        Me.msBackupIntervall.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.msBackupIntervall.CheckedIndex = 1
        Me.msBackupIntervall.Dock = System.Windows.Forms.DockStyle.Left
        Me.msBackupIntervall.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Appearance21.FontData.ItalicAsString = "True"
        ValueListItem1.Appearance = Appearance21
        ValueListItem1.DataValue = CType(0, Short)
        ValueListItem1.DisplayText = "nicht erinnern"
        ValueListItem2.DataValue = CType(1, Short)
        ValueListItem2.DisplayText = "täglich"
        ValueListItem3.DataValue = CType(2, Short)
        ValueListItem3.DisplayText = "jeden 2. Tag"
        ValueListItem4.DataValue = CType(3, Short)
        ValueListItem4.DisplayText = "jeden 3. Tag"
        ValueListItem5.DataValue = CType(7, Short)
        ValueListItem5.DisplayText = "jeden 7. Tag"
        Me.msBackupIntervall.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5})
        Me.msBackupIntervall.ItemSpacingVertical = 5
        Me.msBackupIntervall.Location = New System.Drawing.Point(23, 20)
        Me.msBackupIntervall.Name = "msBackupIntervall"
        Me.msBackupIntervall.Size = New System.Drawing.Size(120, 112)
        Me.msBackupIntervall.TabIndex = 194
        Me.msBackupIntervall.Text = "täglich"
        Me.msBackupIntervall.UseAppStyling = False
        Me.msBackupIntervall.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.msBackupDIR, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdSaveMS, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdGetMSDIR, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.msBackupDBName, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel13, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 104)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(30, 25, 30, 20)
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(497, 200)
        Me.TableLayoutPanel2.TabIndex = 211
        '
        'msBackupDIR
        '
        Me.msBackupDIR.AutoSize = False
        Me.TableLayoutPanel2.SetColumnSpan(Me.msBackupDIR, 2)
        Me.msBackupDIR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.msBackupDIR.Location = New System.Drawing.Point(55, 58)
        Me.msBackupDIR.Margin = New System.Windows.Forms.Padding(3, 3, 3, 5)
        Me.msBackupDIR.Multiline = True
        Me.msBackupDIR.Name = "msBackupDIR"
        Me.msBackupDIR.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.msBackupDIR.Size = New System.Drawing.Size(409, 67)
        Me.msBackupDIR.TabIndex = 212
        Me.msBackupDIR.Tag = "Bemerkung"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.ImgWarning)
        Me.Panel1.Location = New System.Drawing.Point(33, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(16, 16)
        Me.Panel1.TabIndex = 212
        '
        'ImgWarning
        '
        Me.ImgWarning.BorderShadowColor = System.Drawing.Color.Empty
        Me.ImgWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImgWarning.Image = resources.GetObject("ImgWarning.Image")
        Me.ImgWarning.Location = New System.Drawing.Point(0, 0)
        Me.ImgWarning.Name = "ImgWarning"
        Me.ImgWarning.Size = New System.Drawing.Size(16, 16)
        Me.ImgWarning.TabIndex = 201
        Me.ImgWarning.UseAppStyling = False
        Me.ImgWarning.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ImgWarning.Visible = False
        '
        'cmdGetMSDIR
        '
        Me.cmdGetMSDIR.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdGetMSDIR.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdGetMSDIR.Location = New System.Drawing.Point(417, 28)
        Me.cmdGetMSDIR.Name = "cmdGetMSDIR"
        Me.cmdGetMSDIR.Padding = New System.Drawing.Size(8, 0)
        Me.cmdGetMSDIR.Size = New System.Drawing.Size(47, 24)
        Me.cmdGetMSDIR.TabIndex = 196
        Me.cmdGetMSDIR.TabStop = False
        Me.cmdGetMSDIR.Text = "..."
        UltraToolTipInfo2.ToolTipText = "Lokalen Sicherungspfad auswählen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdGetMSDIR, UltraToolTipInfo2)
        Me.cmdGetMSDIR.UseAppStyling = False
        Me.cmdGetMSDIR.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdGetMSDIR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'msBackupDBName
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.FontData.ItalicAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.DimGray
        Appearance22.TextVAlignAsString = "Bottom"
        Me.msBackupDBName.Appearance = Appearance22
        Me.msBackupDBName.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.msBackupDBName, 2)
        Me.msBackupDBName.Location = New System.Drawing.Point(55, 133)
        Me.msBackupDBName.Name = "msBackupDBName"
        Me.msBackupDBName.Size = New System.Drawing.Size(26, 14)
        Me.msBackupDBName.TabIndex = 2
        Me.msBackupDBName.Text = ".bak"
        Me.msBackupDBName.UseAppStyling = False
        Me.msBackupDBName.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.msBackupDBName.WrapText = False
        '
        'cmdSaveMS
        '
        Me.cmdSaveMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSaveMS.AutoSize = True
        Me.cmdSaveMS.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdSaveMS.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.TableLayoutPanel2.SetColumnSpan(Me.cmdSaveMS, 2)
        Me.cmdSaveMS.Location = New System.Drawing.Point(323, 153)
        Me.cmdSaveMS.Name = "cmdSaveMS"
        Me.cmdSaveMS.Padding = New System.Drawing.Size(3, 0)
        Me.cmdSaveMS.Size = New System.Drawing.Size(141, 24)
        Me.cmdSaveMS.TabIndex = 209
        Me.cmdSaveMS.TabStop = False
        Me.cmdSaveMS.Text = "Einstellungen speichern"
        UltraToolTipInfo1.ToolTipText = "Einstellungen speichern"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdSaveMS, UltraToolTipInfo1)
        Me.cmdSaveMS.UseAppStyling = False
        Me.cmdSaveMS.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdSaveMS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel13
        '
        Me.UltraLabel13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.FontData.BoldAsString = "True"
        Me.UltraLabel13.Appearance = Appearance23
        Me.UltraLabel13.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.UltraLabel13, 2)
        Me.UltraLabel13.Location = New System.Drawing.Point(33, 28)
        Me.UltraLabel13.Margin = New System.Windows.Forms.Padding(3, 3, 3, 12)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(69, 14)
        Me.UltraLabel13.TabIndex = 206
        Me.UltraLabel13.Text = "Verzeichnis:"
        Me.UltraLabel13.UseAppStyling = False
        Me.UltraLabel13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmdRecoveryMS, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdBackupMS, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdCloseMS, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 304)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(497, 106)
        Me.TableLayoutPanel1.TabIndex = 210
        '
        'cmdRecoveryMS
        '
        Me.cmdRecoveryMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackColor = System.Drawing.Color.Maroon
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.ForeColor = System.Drawing.Color.White
        Me.cmdRecoveryMS.Appearance = Appearance24
        Me.cmdRecoveryMS.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdRecoveryMS.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance25.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance25.ForeColor = System.Drawing.Color.Black
        Me.cmdRecoveryMS.HotTrackAppearance = Appearance25
        Me.cmdRecoveryMS.Location = New System.Drawing.Point(68, 53)
        Me.cmdRecoveryMS.Name = "cmdRecoveryMS"
        Me.cmdRecoveryMS.Size = New System.Drawing.Size(116, 26)
        Me.cmdRecoveryMS.TabIndex = 197
        Me.cmdRecoveryMS.TabStop = False
        Me.cmdRecoveryMS.Text = "Wiederherstellen"
        Me.cmdRecoveryMS.UseAppStyling = False
        Me.cmdRecoveryMS.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdRecoveryMS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdBackupMS
        '
        Appearance26.BackColor = System.Drawing.Color.Black
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Appearance26.ForeColor = System.Drawing.Color.White
        Me.cmdBackupMS.Appearance = Appearance26
        Me.cmdBackupMS.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdBackupMS.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance27.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance27.ForeColor = System.Drawing.Color.Black
        Me.cmdBackupMS.HotTrackAppearance = Appearance27
        Me.cmdBackupMS.Location = New System.Drawing.Point(312, 53)
        Me.cmdBackupMS.Name = "cmdBackupMS"
        Me.cmdBackupMS.Size = New System.Drawing.Size(116, 26)
        Me.cmdBackupMS.TabIndex = 0
        Me.cmdBackupMS.TabStop = False
        Me.cmdBackupMS.Text = "Sichern"
        Me.cmdBackupMS.UseAppStyling = False
        Me.cmdBackupMS.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdBackupMS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance28
        Me.UltraLabel3.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.UltraLabel3, 3)
        Me.UltraLabel3.Location = New System.Drawing.Point(71, 3)
        Me.UltraLabel3.Margin = New System.Windows.Forms.Padding(50, 3, 50, 20)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(354, 27)
        Me.UltraLabel3.TabIndex = 203
        Me.UltraLabel3.Text = "Netzwerkbetrieb: bitte achten Sie unbedingt darauf, dass während der Sicherung oder Rücksicherung keine Daten geändert werden!"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdCloseMS
        '
        Appearance29.BackColor = System.Drawing.Color.Black
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Appearance29.ForeColor = System.Drawing.Color.White
        Me.cmdCloseMS.Appearance = Appearance29
        Me.cmdCloseMS.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdCloseMS.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Appearance30.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance30.ForeColor = System.Drawing.Color.Black
        Me.cmdCloseMS.HotTrackAppearance = Appearance30
        Me.cmdCloseMS.Location = New System.Drawing.Point(190, 53)
        Me.cmdCloseMS.Name = "cmdCloseMS"
        Me.cmdCloseMS.Size = New System.Drawing.Size(116, 26)
        Me.cmdCloseMS.TabIndex = 1
        Me.cmdCloseMS.TabStop = False
        Me.cmdCloseMS.Text = "Abbrechen"
        Me.cmdCloseMS.UseAppStyling = False
        Me.cmdCloseMS.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdCloseMS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox5
        '
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox5.Appearance = Appearance31
        Me.UltraGroupBox5.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance32.BackColor = System.Drawing.Color.Lavender
        Appearance32.BackColor2 = System.Drawing.Color.LightGray
        Appearance32.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox5.ContentAreaAppearance = Appearance32
        Me.UltraGroupBox5.ContentPadding.Bottom = 1
        Me.UltraGroupBox5.ContentPadding.Left = 25
        Me.UltraGroupBox5.ContentPadding.Right = 4
        Me.UltraGroupBox5.ContentPadding.Top = 1
        Me.UltraGroupBox5.Controls.Add(Me.msBackupDate)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox5.Location = New System.Drawing.Point(0, 77)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(497, 27)
        Me.UltraGroupBox5.TabIndex = 205
        Me.UltraGroupBox5.UseAppStyling = False
        '
        'msBackupDate
        '
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Appearance33.TextVAlignAsString = "Middle"
        Me.msBackupDate.Appearance = Appearance33
        Me.msBackupDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.msBackupDate.Location = New System.Drawing.Point(26, 1)
        Me.msBackupDate.Name = "msBackupDate"
        Me.msBackupDate.Size = New System.Drawing.Size(466, 23)
        Me.msBackupDate.TabIndex = 199
        Me.msBackupDate.Text = "Letzte Sicherung:"
        Me.msBackupDate.UseAppStyling = False
        Me.msBackupDate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox4
        '
        Appearance34.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance34.BackColor2 = System.Drawing.Color.Lavender
        Appearance34.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance34.BorderColor = System.Drawing.Color.LightSlateGray
        Me.UltraGroupBox4.Appearance = Appearance34
        Me.UltraGroupBox4.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox4.Controls.Add(Me.SdsHelpBackupMSSQL)
        Me.UltraGroupBox4.Controls.Add(Me.UltraPictureBox1)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox4.Controls.Add(Me.cmdMsBackupCFG)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(497, 77)
        Me.UltraGroupBox4.TabIndex = 196
        Me.UltraGroupBox4.UseAppStyling = False
        '
        'SdsHelpBackupMSSQL
        '
        Me.SdsHelpBackupMSSQL.BackColor = System.Drawing.Color.Transparent
        Me.SdsHelpBackupMSSQL.ExtendedHelpCaption = "Datensicherung"
        Me.SdsHelpBackupMSSQL.ExtendedHelpCaptionImage = 0
        Me.SdsHelpBackupMSSQL.HelpButtonCaption = "?"
        Me.SdsHelpBackupMSSQL.HelpImage = 0
        Me.SdsHelpBackupMSSQL.HelpInfo = "Hilfe und Informationen anzeigen"
        Me.SdsHelpBackupMSSQL.HelpText = "InfoText"
        Me.SdsHelpBackupMSSQL.HelpUseButton = False
        Me.SdsHelpBackupMSSQL.HelpUseHotTracking = True
        Me.SdsHelpBackupMSSQL.HelpUseSimple = False
        Me.SdsHelpBackupMSSQL.Location = New System.Drawing.Point(468, 6)
        Me.SdsHelpBackupMSSQL.Name = "SdsHelpBackupMSSQL"
        Me.SdsHelpBackupMSSQL.Padding = New System.Windows.Forms.Padding(1)
        Me.SdsHelpBackupMSSQL.Size = New System.Drawing.Size(25, 25)
        Me.SdsHelpBackupMSSQL.TabIndex = 205
        Me.SdsHelpBackupMSSQL.useHelpClickAction = False
        '
        'UltraPictureBox1
        '
        Appearance35.AlphaLevel = CType(120, Short)
        Me.UltraPictureBox1.Appearance = Appearance35
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = resources.GetObject("UltraPictureBox1.Image")
        Me.UltraPictureBox1.Location = New System.Drawing.Point(23, 11)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.UltraPictureBox1.TabIndex = 202
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.FontData.SizeInPoints = 14.0!
        Appearance36.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel12.Appearance = Appearance36
        Me.UltraLabel12.Location = New System.Drawing.Point(79, 12)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(192, 23)
        Me.UltraLabel12.TabIndex = 201
        Me.UltraLabel12.Text = "Datenbanksicherung"
        Me.UltraLabel12.UseAppStyling = False
        Me.UltraLabel12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdMsBackupCFG
        '
        Me.cmdMsBackupCFG.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdMsBackupCFG.Location = New System.Drawing.Point(340, 50)
        Me.cmdMsBackupCFG.Name = "cmdMsBackupCFG"
        Me.cmdMsBackupCFG.PopupItemKey = "Panel3"
        Me.cmdMsBackupCFG.PopupItemProvider = Me.UltraPopupControlContainer1
        Me.cmdMsBackupCFG.Size = New System.Drawing.Size(139, 23)
        Me.cmdMsBackupCFG.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.cmdMsBackupCFG.TabIndex = 0
        Me.cmdMsBackupCFG.TabStop = False
        Me.cmdMsBackupCFG.Text = "Automatisch erinnern"
        Me.cmdMsBackupCFG.UseAppStyling = False
        Me.cmdMsBackupCFG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.PopupControl = Me.GroupBoxMSBackupCFG
        '
        'UltraLabel11
        '
        Appearance37.BackColor = System.Drawing.Color.Transparent
        Appearance37.FontData.SizeInPoints = 12.0!
        Appearance37.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel11.Appearance = Appearance37
        Me.UltraLabel11.Location = New System.Drawing.Point(99, 38)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(149, 23)
        Me.UltraLabel11.TabIndex = 200
        Me.UltraLabel11.Text = "MS SQL Server"
        Me.UltraLabel11.UseAppStyling = False
        Me.UltraLabel11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl1
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance10.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance10.ImageBackground = CType(resources.GetObject("Appearance10.ImageBackground"), System.Drawing.Image)
        Me.UltraTabControl1.Appearance = Appearance10
        Me.UltraTabControl1.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 28)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(497, 410)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 2
        UltraTab1.Key = "syscomp"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab4.Key = "dbcomp"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "tab4"
        UltraTab2.Key = "info"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        UltraTab3.Key = "update"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "tab3"
        UltraTab5.Key = "msbackup"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "tab5"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab4, UltraTab2, UltraTab3, UltraTab5})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(497, 410)
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.AutoPopDelay = 0
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = CType(3, Infragistics.Win.ToolTipDisplayStyle)
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgSystem_UltraFormManager_Dock_Area_Left
        '
        Me._dlgSystem_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSystem_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSystem_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgSystem_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSystem_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgSystem_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgSystem_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgSystem_UltraFormManager_Dock_Area_Left.Name = "_dlgSystem_UltraFormManager_Dock_Area_Left"
        Me._dlgSystem_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 410)
        '
        '_dlgSystem_UltraFormManager_Dock_Area_Right
        '
        Me._dlgSystem_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSystem_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSystem_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgSystem_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSystem_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgSystem_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgSystem_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(505, 28)
        Me._dlgSystem_UltraFormManager_Dock_Area_Right.Name = "_dlgSystem_UltraFormManager_Dock_Area_Right"
        Me._dlgSystem_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 410)
        '
        '_dlgSystem_UltraFormManager_Dock_Area_Top
        '
        Me._dlgSystem_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSystem_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSystem_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgSystem_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSystem_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgSystem_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgSystem_UltraFormManager_Dock_Area_Top.Name = "_dlgSystem_UltraFormManager_Dock_Area_Top"
        Me._dlgSystem_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(513, 28)
        '
        '_dlgSystem_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgSystem_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSystem_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSystem_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgSystem_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSystem_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgSystem_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgSystem_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 438)
        Me._dlgSystem_UltraFormManager_Dock_Area_Bottom.Name = "_dlgSystem_UltraFormManager_Dock_Area_Bottom"
        Me._dlgSystem_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(513, 8)
        '
        'dlgSystem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(513, 446)
        Me.ControlBox = False
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me._dlgSystem_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgSystem_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgSystem_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgSystem_UltraFormManager_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "dlgSystem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.checkDBCompCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.GroupBoxMSBackupCFG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxMSBackupCFG.ResumeLayout(False)
        Me.GroupBoxMSBackupCFG.PerformLayout()
        CType(Me.msBackupIntervall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.msBackupDIR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblInfo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdExit1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdCompExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdComp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraProgressBar2 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents checkDBCompCopy As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents SdsHelpButton1 As sdsHelpButton
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdCloseMS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdBackupMS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents msBackupIntervall As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents msBackupTime As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents cmdRecoveryMS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdGetMSDIR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdMsBackupCFG As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents msBackupDate As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ImgWarning As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents msBackupDBName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBoxMSBackupCFG As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SdsHelpBackupMSSQL As sdsHelpButton
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _dlgSystem_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _dlgSystem_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgSystem_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgSystem_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents cmdSaveMS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents msBackupDIR As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdUpdate As Infragistics.Win.Misc.UltraButton
End Class
