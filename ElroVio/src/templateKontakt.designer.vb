Partial Class templateKontakt
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Telefon- und Internetverbindungen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Neuen Kontak erfassen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("KNR", "")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popConditions")
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popDetails")
        Dim PopupControlContainerTool3 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popConditions")
        Dim PopupControlContainerTool4 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popDetails")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("KNR", "")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(templateKontakt))
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TemplatePhones1 = New ElroVio.templatePhones
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LabelSavePhone = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.Zusatz = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Firma = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.Titel = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Vorname = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Nachname = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Strasse = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.AnrID = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LabelOrt = New Infragistics.Win.Misc.UltraLabel
        Me.PLZ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Ort = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelStrasse = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPhones = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.cmdNew = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGroupBoxType = New Infragistics.Win.Misc.UltraGroupBox
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.LabelHead = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabelGeburtstag = New Infragistics.Win.Misc.UltraLabel
        Me.PF = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.Geburtstag = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.Land = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.KatA = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.KatB = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Bemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.USID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ZuAb = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.ZZID = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.MS = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.PG = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.Debitor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.Kreditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.kStatus = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupConditions = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGroupExit = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.panTemplate = New Infragistics.Win.Misc.UltraPanel
        Me.ClientArea_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me._ClientArea_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ClientArea_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ClientArea_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ClientArea_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraGroupCMD = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.Zusatz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.Titel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vorname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nachname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnrID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabPhones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPhones.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.UltraTabSharedControlsPage2.SuspendLayout()
        CType(Me.UltraGroupBoxType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxType.SuspendLayout()
        CType(Me.PF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Geburtstag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Land, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KatA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KatB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.USID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZuAb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZZID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Debitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kreditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupDetails.SuspendLayout()
        CType(Me.kStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupConditions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupConditions.SuspendLayout()
        CType(Me.UltraGroupExit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupExit.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panTemplate.ClientArea.SuspendLayout()
        Me.panTemplate.SuspendLayout()
        Me.ClientArea_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupCMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupCMD.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.TemplatePhones1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Padding = New System.Windows.Forms.Padding(4, 4, 12, 15)
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(213, 202)
        '
        'TemplatePhones1
        '
        Me.TemplatePhones1.CommandBarLayout = 1
        Me.TemplatePhones1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplatePhones1.EditorType = ElroVio.templatePhones.typPhoneEditor.DialogEditor
        Me.TemplatePhones1.Location = New System.Drawing.Point(4, 4)
        Me.TemplatePhones1.Name = "TemplatePhones1"
        Me.TemplatePhones1.PhoneListLayout = ElroVio.templatePhones.typPhoneLayout.NoticeFormattedAndIcon
        Me.TemplatePhones1.Size = New System.Drawing.Size(197, 183)
        Me.TemplatePhones1.TabIndex = 0
        Me.TemplatePhones1.TabStop = False
        UltraToolTipInfo2.ToolTipText = "Telefon- und Internetverbindungen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.TemplatePhones1, UltraToolTipInfo2)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.LabelSavePhone)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Padding = New System.Windows.Forms.Padding(8, 8, 8, 4)
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(213, 202)
        '
        'LabelSavePhone
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.LabelSavePhone.Appearance = Appearance3
        Me.LabelSavePhone.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.LabelSavePhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelSavePhone.Location = New System.Drawing.Point(8, 8)
        Me.LabelSavePhone.Name = "LabelSavePhone"
        Me.LabelSavePhone.Size = New System.Drawing.Size(197, 190)
        Me.LabelSavePhone.TabIndex = 6
        Me.LabelSavePhone.Text = "Daten speichern und Telefon- bzw. Internetverbindungen erfassen."
        Me.LabelSavePhone.UseAppStyling = False
        Me.LabelSavePhone.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel20)
        Me.UltraTabPageControl3.Controls.Add(Me.Zusatz)
        Me.UltraTabPageControl3.Controls.Add(Me.Firma)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(361, 228)
        '
        'UltraLabel5
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance4
        Me.UltraLabel5.Location = New System.Drawing.Point(3, 59)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel5.Size = New System.Drawing.Size(70, 21)
        Me.UltraLabel5.TabIndex = 10
        Me.UltraLabel5.Text = "Firma:"
        '
        'UltraLabel20
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance5
        Me.UltraLabel20.Location = New System.Drawing.Point(3, 87)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel20.Size = New System.Drawing.Size(70, 21)
        Me.UltraLabel20.TabIndex = 9
        Me.UltraLabel20.Text = "Zusatz:"
        '
        'Zusatz
        '
        Me.Zusatz.AcceptsReturn = True
        Me.Zusatz.Location = New System.Drawing.Point(80, 87)
        Me.Zusatz.Multiline = True
        Me.Zusatz.Name = "Zusatz"
        Me.Zusatz.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Zusatz.Size = New System.Drawing.Size(266, 48)
        Me.Zusatz.TabIndex = 2
        Me.Zusatz.Tag = "Text"
        '
        'Firma
        '
        Me.Firma.Location = New System.Drawing.Point(80, 59)
        Me.Firma.MaxLength = 255
        Me.Firma.Name = "Firma"
        Me.Firma.Size = New System.Drawing.Size(266, 21)
        Me.Firma.TabIndex = 1
        Me.Firma.Tag = "Text"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel16)
        Me.UltraTabPageControl4.Controls.Add(Me.Titel)
        Me.UltraTabPageControl4.Controls.Add(Me.Vorname)
        Me.UltraTabPageControl4.Controls.Add(Me.Nachname)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(361, 228)
        '
        'UltraLabel18
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance6
        Me.UltraLabel18.Location = New System.Drawing.Point(4, 87)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel18.Size = New System.Drawing.Size(70, 21)
        Me.UltraLabel18.TabIndex = 14
        Me.UltraLabel18.Text = "Vorname:"
        '
        'UltraLabel17
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance7
        Me.UltraLabel17.Location = New System.Drawing.Point(3, 59)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel17.Size = New System.Drawing.Size(70, 21)
        Me.UltraLabel17.TabIndex = 13
        Me.UltraLabel17.Text = "Nachname:"
        '
        'UltraLabel16
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Bottom"
        Me.UltraLabel16.Appearance = Appearance8
        Me.UltraLabel16.Location = New System.Drawing.Point(4, 10)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel16.Size = New System.Drawing.Size(70, 35)
        Me.UltraLabel16.TabIndex = 12
        Me.UltraLabel16.Text = "Anrede, Titel:"
        '
        'Titel
        '
        Me.Titel.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Appearance9.BorderColor = System.Drawing.Color.SteelBlue
        Me.Titel.Appearance = Appearance9
        Me.Titel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Titel.Location = New System.Drawing.Point(178, 25)
        Me.Titel.Name = "Titel"
        Me.Titel.Size = New System.Drawing.Size(168, 20)
        Me.Titel.TabIndex = 1
        Me.Titel.Tag = "Text"
        '
        'Vorname
        '
        Me.Vorname.Location = New System.Drawing.Point(80, 87)
        Me.Vorname.MaxLength = 255
        Me.Vorname.Name = "Vorname"
        Me.Vorname.Size = New System.Drawing.Size(266, 21)
        Me.Vorname.TabIndex = 3
        Me.Vorname.Tag = "Text"
        '
        'Nachname
        '
        Me.Nachname.Location = New System.Drawing.Point(80, 59)
        Me.Nachname.MaxLength = 255
        Me.Nachname.Name = "Nachname"
        Me.Nachname.Size = New System.Drawing.Size(266, 21)
        Me.Nachname.TabIndex = 2
        Me.Nachname.Tag = "Text"
        '
        'Strasse
        '
        Me.Strasse.Location = New System.Drawing.Point(80, 150)
        Me.Strasse.MaxLength = 255
        Me.Strasse.Name = "Strasse"
        Me.Strasse.Size = New System.Drawing.Size(266, 21)
        Me.Strasse.TabIndex = 4
        Me.Strasse.Tag = "Text"
        '
        'AnrID
        '
        Me.AnrID.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Appearance10.BorderColor = System.Drawing.Color.SteelBlue
        Me.AnrID.Appearance = Appearance10
        Me.AnrID.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.AnrID.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.AnrID.Location = New System.Drawing.Point(81, 25)
        Me.AnrID.Name = "AnrID"
        Me.AnrID.Size = New System.Drawing.Size(265, 20)
        Me.AnrID.TabIndex = 0
        Me.AnrID.Tag = "Val"
        '
        'LabelOrt
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.LabelOrt.Appearance = Appearance11
        Me.LabelOrt.Location = New System.Drawing.Point(3, 182)
        Me.LabelOrt.Name = "LabelOrt"
        Me.LabelOrt.Padding = New System.Drawing.Size(1, 0)
        Me.LabelOrt.Size = New System.Drawing.Size(70, 21)
        Me.LabelOrt.TabIndex = 12
        Me.LabelOrt.Text = "PLZ / Ort:"
        '
        'PLZ
        '
        Me.PLZ.Location = New System.Drawing.Point(80, 181)
        Me.PLZ.MaxLength = 50
        Me.PLZ.Name = "PLZ"
        Me.PLZ.Size = New System.Drawing.Size(79, 21)
        Me.PLZ.TabIndex = 5
        Me.PLZ.Tag = "Text"
        '
        'Ort
        '
        Me.Ort.Location = New System.Drawing.Point(165, 181)
        Me.Ort.MaxLength = 255
        Me.Ort.Name = "Ort"
        Me.Ort.Size = New System.Drawing.Size(181, 21)
        Me.Ort.TabIndex = 6
        Me.Ort.Tag = "Text"
        '
        'LabelStrasse
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.LabelStrasse.Appearance = Appearance12
        Me.LabelStrasse.Location = New System.Drawing.Point(3, 151)
        Me.LabelStrasse.Name = "LabelStrasse"
        Me.LabelStrasse.Padding = New System.Drawing.Size(1, 0)
        Me.LabelStrasse.Size = New System.Drawing.Size(70, 21)
        Me.LabelStrasse.TabIndex = 14
        Me.LabelStrasse.Text = "Strasse:"
        '
        'UltraTabPhones
        '
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Appearance13.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.DimGray
        Me.UltraTabPhones.ActiveTabAppearance = Appearance13
        Me.UltraTabPhones.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabPhones.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabPhones.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabPhones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabPhones.Location = New System.Drawing.Point(361, 36)
        Me.UltraTabPhones.MinTabWidth = 0
        Me.UltraTabPhones.Name = "UltraTabPhones"
        Me.UltraTabPhones.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabPhones.Size = New System.Drawing.Size(213, 202)
        Me.UltraTabPhones.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabPhones.TabIndex = 22
        Me.UltraTabPhones.TabPadding = New System.Drawing.Size(8, 1)
        UltraTab5.Key = "phones"
        UltraTab5.TabPage = Me.UltraTabPageControl6
        UltraTab5.Text = "Phones"
        UltraTab4.Key = "save"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "LabelSave"
        Me.UltraTabPhones.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab4})
        Me.UltraTabPhones.TabStop = False
        Me.UltraTabPhones.UseAppStyling = False
        Me.UltraTabPhones.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraTabPhones.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(213, 202)
        '
        'cmdNew
        '
        Me.cmdNew.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdNew.Dock = System.Windows.Forms.DockStyle.Right
        Appearance14.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.cmdNew.HotTrackAppearance = Appearance14
        Me.cmdNew.Location = New System.Drawing.Point(405, 3)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(83, 20)
        Me.cmdNew.TabIndex = 15
        Me.cmdNew.TabStop = False
        Me.cmdNew.Text = "Neu"
        UltraToolTipInfo1.ToolTipText = "Neuen Kontak erfassen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdNew, UltraToolTipInfo1)
        Me.cmdNew.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl2
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl2.Appearance = Appearance15
        Me.UltraTabControl2.BackColorInternal = System.Drawing.Color.White
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 10)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.AnrID, Me.Ort, Me.Strasse, Me.LabelStrasse, Me.LabelOrt, Me.PLZ})
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(361, 228)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl2.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Firma"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Person"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl2.TabStop = False
        Me.UltraTabControl2.UseAppStyling = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.AnrID)
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.Ort)
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.Strasse)
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.LabelStrasse)
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.LabelOrt)
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.PLZ)
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(361, 228)
        '
        'UltraGroupBoxType
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxType.Appearance = Appearance16
        Me.UltraGroupBoxType.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderLineSolid
        Appearance20.BackColor = System.Drawing.Color.Lavender
        Appearance20.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBoxType.ContentAreaAppearance = Appearance20
        Me.UltraGroupBoxType.ContentPadding.Bottom = 2
        Me.UltraGroupBoxType.ContentPadding.Right = 25
        Me.UltraGroupBoxType.ContentPadding.Top = 3
        Me.UltraGroupBoxType.Controls.Add(Me.LabelHead)
        Me.UltraGroupBoxType.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBoxType.Location = New System.Drawing.Point(0, 19)
        Me.UltraGroupBoxType.Name = "UltraGroupBoxType"
        Me.UltraGroupBoxType.Size = New System.Drawing.Size(574, 30)
        Me.UltraGroupBoxType.TabIndex = 1
        Me.UltraGroupBoxType.UseAppStyling = False
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "left_gray.ico")
        Me.ImageList2.Images.SetKeyName(1, "right_gray.ico")
        Me.ImageList2.Images.SetKeyName(2, "left_white.ico")
        Me.ImageList2.Images.SetKeyName(3, "right_white.ico")
        '
        'LabelHead
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.SizeInPoints = 10.0!
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        Me.LabelHead.Appearance = Appearance17
        Me.LabelHead.BackColorInternal = System.Drawing.Color.White
        Me.LabelHead.Dock = System.Windows.Forms.DockStyle.Right
        Appearance18.BackColor = System.Drawing.Color.GhostWhite
        Appearance18.BackColor2 = System.Drawing.Color.Lavender
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.LabelHead.HotTrackAppearance = Appearance18
        Me.LabelHead.Location = New System.Drawing.Point(465, 3)
        Me.LabelHead.Name = "LabelHead"
        Me.LabelHead.Padding = New System.Drawing.Size(14, 0)
        Me.LabelHead.Size = New System.Drawing.Size(83, 23)
        Me.LabelHead.TabIndex = 0
        Me.LabelHead.Text = "Firma"
        Me.LabelHead.UseAppStyling = False
        Me.LabelHead.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.LabelHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabelGeburtstag
        '
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.UltraLabelGeburtstag.Appearance = Appearance36
        Me.UltraLabelGeburtstag.Location = New System.Drawing.Point(208, 161)
        Me.UltraLabelGeburtstag.Name = "UltraLabelGeburtstag"
        Me.UltraLabelGeburtstag.Size = New System.Drawing.Size(83, 21)
        Me.UltraLabelGeburtstag.TabIndex = 34
        Me.UltraLabelGeburtstag.Text = "Geburtstag:"
        Me.UltraLabelGeburtstag.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabelGeburtstag.Visible = False
        '
        'PF
        '
        Me.PF.Location = New System.Drawing.Point(110, 15)
        Me.PF.MaxLength = 50
        Me.PF.Name = "PF"
        Me.PF.Size = New System.Drawing.Size(144, 21)
        Me.PF.TabIndex = 0
        Me.PF.Tag = "Text"
        '
        'UltraLabel2
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance23
        Me.UltraLabel2.Location = New System.Drawing.Point(21, 15)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(83, 21)
        Me.UltraLabel2.TabIndex = 16
        Me.UltraLabel2.Text = "Postfach:"
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Geburtstag
        '
        Appearance24.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Geburtstag.Appearance = Appearance24
        Me.Geburtstag.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance25.BackColor = System.Drawing.Color.Azure
        Appearance25.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance25.BorderColor = System.Drawing.Color.White
        Appearance25.ForeColor = System.Drawing.Color.DarkBlue
        Me.Geburtstag.ButtonAppearance = Appearance25
        Me.Geburtstag.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.Geburtstag.Location = New System.Drawing.Point(297, 161)
        Me.Geburtstag.Name = "Geburtstag"
        Me.Geburtstag.Size = New System.Drawing.Size(110, 19)
        Me.Geburtstag.TabIndex = 6
        Me.Geburtstag.Tag = "Val"
        Me.Geburtstag.Visible = False
        '
        'UltraLabel12
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance26
        Me.UltraLabel12.Location = New System.Drawing.Point(21, 105)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(83, 21)
        Me.UltraLabel12.TabIndex = 33
        Me.UltraLabel12.Text = "Kategorie:"
        Me.UltraLabel12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Land
        '
        Me.Land.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.Land.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.Land.Location = New System.Drawing.Point(110, 43)
        Me.Land.Name = "Land"
        Me.Land.Size = New System.Drawing.Size(297, 22)
        Me.Land.TabIndex = 1
        Me.Land.Tag = "Text"
        '
        'KatA
        '
        Me.KatA.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.KatA.Location = New System.Drawing.Point(110, 105)
        Me.KatA.Name = "KatA"
        Me.KatA.NullText = "- keine -"
        Me.KatA.Size = New System.Drawing.Size(297, 22)
        Me.KatA.TabIndex = 4
        Me.KatA.Tag = "Val"
        '
        'UltraLabel4
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance27
        Me.UltraLabel4.Location = New System.Drawing.Point(21, 43)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(83, 21)
        Me.UltraLabel4.TabIndex = 21
        Me.UltraLabel4.Text = "Land:"
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'KatB
        '
        Me.KatB.Location = New System.Drawing.Point(110, 133)
        Me.KatB.MaxLength = 255
        Me.KatB.Name = "KatB"
        Me.KatB.Size = New System.Drawing.Size(297, 21)
        Me.KatB.TabIndex = 5
        Me.KatB.Tag = "Text"
        '
        'Bemerkung
        '
        Me.Bemerkung.AcceptsReturn = True
        Appearance19.BorderColor = System.Drawing.Color.SteelBlue
        Me.Bemerkung.Appearance = Appearance19
        Me.Bemerkung.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Bemerkung.Location = New System.Drawing.Point(35, 189)
        Me.Bemerkung.Multiline = True
        Me.Bemerkung.Name = "Bemerkung"
        Me.Bemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Bemerkung.Size = New System.Drawing.Size(372, 51)
        Me.Bemerkung.TabIndex = 12
        Me.Bemerkung.Tag = "Text"
        '
        'UltraLabel21
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.TextVAlignAsString = "Bottom"
        Me.UltraLabel21.Appearance = Appearance22
        Me.UltraLabel21.Location = New System.Drawing.Point(35, 161)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel21.Size = New System.Drawing.Size(111, 21)
        Me.UltraLabel21.TabIndex = 22
        Me.UltraLabel21.Text = "Bemerkungen:"
        Me.UltraLabel21.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'USID
        '
        Me.USID.Location = New System.Drawing.Point(314, 21)
        Me.USID.MaxLength = 50
        Me.USID.Name = "USID"
        Me.USID.Size = New System.Drawing.Size(105, 21)
        Me.USID.TabIndex = 4
        Me.USID.Tag = "Text"
        '
        'ZuAb
        '
        Me.ZuAb.FormatString = ""
        Me.ZuAb.ImageTransparentColor = System.Drawing.Color.White
        Me.ZuAb.Location = New System.Drawing.Point(125, 21)
        Me.ZuAb.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.ZuAb.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.ZuAb.MaskInput = "-nnn.nn %"
        Me.ZuAb.MaxValue = 999
        Me.ZuAb.MinValue = -999
        Me.ZuAb.Name = "ZuAb"
        Me.ZuAb.NullText = "0"
        Me.ZuAb.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.ZuAb.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ZuAb.Size = New System.Drawing.Size(75, 21)
        Me.ZuAb.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.ZuAb.TabIndex = 0
        Me.ZuAb.Tag = "Val"
        Me.ZuAb.Value = 1.0R
        '
        'UltraLabel15
        '
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance28
        Me.UltraLabel15.Location = New System.Drawing.Point(210, 21)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(98, 21)
        Me.UltraLabel15.TabIndex = 20
        Me.UltraLabel15.Text = "UST- Ident Nr.:"
        Me.UltraLabel15.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance29
        Me.UltraLabel10.Location = New System.Drawing.Point(210, 49)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(98, 21)
        Me.UltraLabel10.TabIndex = 30
        Me.UltraLabel10.Text = "Debitor Nr.:"
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ZZID
        '
        Me.ZZID.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ZZID.Location = New System.Drawing.Point(125, 110)
        Me.ZZID.Name = "ZZID"
        Me.ZZID.Size = New System.Drawing.Size(294, 22)
        Me.ZZID.TabIndex = 2
        Me.ZZID.Tag = "Val"
        '
        'MS
        '
        Me.MS.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.MS.Location = New System.Drawing.Point(125, 138)
        Me.MS.Name = "MS"
        Me.MS.Size = New System.Drawing.Size(294, 22)
        Me.MS.TabIndex = 3
        Me.MS.Tag = "Val"
        '
        'PG
        '
        Me.PG.FormatString = ""
        Me.PG.ImageTransparentColor = System.Drawing.Color.White
        Me.PG.Location = New System.Drawing.Point(125, 49)
        Me.PG.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.PG.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.PG.MaxValue = 1000
        Me.PG.MinValue = 0
        Me.PG.Name = "PG"
        Me.PG.NullText = "1"
        Me.PG.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.PG.Size = New System.Drawing.Size(75, 21)
        Me.PG.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.PG.TabIndex = 1
        Me.PG.Value = 1
        '
        'UltraLabel8
        '
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Appearance30.TextHAlignAsString = "Right"
        Me.UltraLabel8.Appearance = Appearance30
        Me.UltraLabel8.Location = New System.Drawing.Point(6, 111)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(114, 21)
        Me.UltraLabel8.TabIndex = 13
        Me.UltraLabel8.Text = "Zahlungsziel:"
        Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Debitor
        '
        Me.Debitor.Location = New System.Drawing.Point(314, 49)
        Me.Debitor.MinValue = 0
        Me.Debitor.Name = "Debitor"
        Me.Debitor.Nullable = True
        Me.Debitor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Debitor.Size = New System.Drawing.Size(105, 21)
        Me.Debitor.TabIndex = 5
        '
        'UltraLabel6
        '
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Appearance31.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance31
        Me.UltraLabel6.Location = New System.Drawing.Point(6, 140)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(114, 21)
        Me.UltraLabel6.TabIndex = 11
        Me.UltraLabel6.Text = "Mahnverfahren:"
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel9
        '
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance32
        Me.UltraLabel9.Location = New System.Drawing.Point(5, 49)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(114, 21)
        Me.UltraLabel9.TabIndex = 29
        Me.UltraLabel9.Text = "Preisgruppe:"
        Me.UltraLabel9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance33
        Me.UltraLabel7.Location = New System.Drawing.Point(6, 22)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(114, 21)
        Me.UltraLabel7.TabIndex = 27
        Me.UltraLabel7.Text = "Rabatt / Zuschlag:"
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel13
        '
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance34
        Me.UltraLabel13.Location = New System.Drawing.Point(210, 77)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(99, 21)
        Me.UltraLabel13.TabIndex = 26
        Me.UltraLabel13.Text = "Kreditor Nr.:"
        Me.UltraLabel13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Kreditor
        '
        Me.Kreditor.Location = New System.Drawing.Point(314, 77)
        Me.Kreditor.MinValue = 0
        Me.Kreditor.Name = "Kreditor"
        Me.Kreditor.Nullable = True
        Me.Kreditor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Kreditor.Size = New System.Drawing.Size(105, 21)
        Me.Kreditor.TabIndex = 6
        '
        'cmdOK
        '
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.cmdOK.HotTrackAppearance = Appearance1
        Me.cmdOK.Location = New System.Drawing.Point(488, 3)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(83, 20)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(547, 116)
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.BalloonTip
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "geriffelt_TOnline1.ico")
        '
        'cmdExit
        '
        Appearance2.BackColor = System.Drawing.Color.DarkRed
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.cmdExit.Appearance = Appearance2
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Appearance37.BackColor = System.Drawing.Color.IndianRed
        Me.cmdExit.HotTrackAppearance = Appearance37
        Me.cmdExit.Location = New System.Drawing.Point(550, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(23, 18)
        Me.cmdExit.TabIndex = 17
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "x"
        Me.cmdExit.UseAppStyling = False
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(442, 100)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(442, 100)
        '
        'UltraGroupDetails
        '
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupDetails.Appearance = Appearance38
        Me.UltraGroupDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.UltraGroupDetails.Controls.Add(Me.kStatus)
        Me.UltraGroupDetails.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupDetails.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupDetails.Controls.Add(Me.UltraLabel21)
        Me.UltraGroupDetails.Controls.Add(Me.UltraLabelGeburtstag)
        Me.UltraGroupDetails.Controls.Add(Me.Bemerkung)
        Me.UltraGroupDetails.Controls.Add(Me.PF)
        Me.UltraGroupDetails.Controls.Add(Me.KatB)
        Me.UltraGroupDetails.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupDetails.Controls.Add(Me.Geburtstag)
        Me.UltraGroupDetails.Controls.Add(Me.KatA)
        Me.UltraGroupDetails.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupDetails.Controls.Add(Me.Land)
        Me.UltraGroupDetails.Location = New System.Drawing.Point(55, 61)
        Me.UltraGroupDetails.Name = "UltraGroupDetails"
        Me.UltraGroupDetails.Size = New System.Drawing.Size(433, 256)
        Me.UltraGroupDetails.TabIndex = 36
        Me.UltraGroupDetails.UseAppStyling = False
        Me.UltraGroupDetails.Visible = False
        '
        'kStatus
        '
        Me.kStatus.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.kStatus.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.InsideBorder
        Me.kStatus.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.kStatus.Location = New System.Drawing.Point(110, 74)
        Me.kStatus.Name = "kStatus"
        Me.kStatus.NullText = "- Standard -"
        Me.kStatus.Size = New System.Drawing.Size(297, 22)
        Me.kStatus.TabIndex = 36
        Me.kStatus.Tag = "Val"
        '
        'UltraLabel3
        '
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Appearance35.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance35
        Me.UltraLabel3.Location = New System.Drawing.Point(21, 74)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(83, 21)
        Me.UltraLabel3.TabIndex = 35
        Me.UltraLabel3.Text = "Status:"
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupConditions
        '
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupConditions.Appearance = Appearance39
        Me.UltraGroupConditions.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.UltraGroupConditions.Controls.Add(Me.ZuAb)
        Me.UltraGroupConditions.Controls.Add(Me.Kreditor)
        Me.UltraGroupConditions.Controls.Add(Me.USID)
        Me.UltraGroupConditions.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupConditions.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupConditions.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupConditions.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupConditions.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupConditions.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupConditions.Controls.Add(Me.ZZID)
        Me.UltraGroupConditions.Controls.Add(Me.Debitor)
        Me.UltraGroupConditions.Controls.Add(Me.MS)
        Me.UltraGroupConditions.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupConditions.Controls.Add(Me.PG)
        Me.UltraGroupConditions.Location = New System.Drawing.Point(174, 57)
        Me.UltraGroupConditions.Name = "UltraGroupConditions"
        Me.UltraGroupConditions.Size = New System.Drawing.Size(435, 199)
        Me.UltraGroupConditions.TabIndex = 32
        Me.UltraGroupConditions.UseAppStyling = False
        Me.UltraGroupConditions.Visible = False
        '
        'UltraGroupExit
        '
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupExit.Appearance = Appearance40
        Me.UltraGroupExit.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.UltraGroupExit.Controls.Add(Me.cmdExit)
        Me.UltraGroupExit.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupExit.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupExit.Name = "UltraGroupExit"
        Me.UltraGroupExit.Size = New System.Drawing.Size(574, 19)
        Me.UltraGroupExit.TabIndex = 38
        Me.UltraGroupExit.UseAppStyling = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.panTemplate.ClientArea
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        StateButtonTool1.Checked = True
        StateButtonTool1.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool1, PopupControlContainerTool1, PopupControlContainerTool2})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.PaddingLeft = 8
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        PopupControlContainerTool3.ControlName = "UltraGroupConditions"
        PopupControlContainerTool3.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Standard
        PopupControlContainerTool3.SharedPropsInternal.AllowMultipleInstances = False
        PopupControlContainerTool3.SharedPropsInternal.Caption = "Konditionen"
        PopupControlContainerTool4.ControlName = "UltraGroupDetails"
        PopupControlContainerTool4.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Standard
        PopupControlContainerTool4.SharedPropsInternal.Caption = "Details"
        StateButtonTool2.Checked = True
        StateButtonTool2.SharedPropsInternal.Caption = "Kundenliste"
        StateButtonTool2.SharedPropsInternal.ToolTipText = "Kontakt in der Auswahl ""Kundenlsite"" anzeigen."
        StateButtonTool2.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupControlContainerTool3, PopupControlContainerTool4, StateButtonTool2})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panTemplate
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Me.panTemplate.Appearance = Appearance41
        '
        'panTemplate.ClientArea
        '
        Me.panTemplate.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel)
        Me.panTemplate.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Left)
        Me.panTemplate.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Right)
        Me.panTemplate.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Bottom)
        Me.panTemplate.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Top)
        Me.panTemplate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panTemplate.Location = New System.Drawing.Point(0, 49)
        Me.panTemplate.Name = "panTemplate"
        Me.panTemplate.Size = New System.Drawing.Size(574, 263)
        Me.panTemplate.TabIndex = 39
        Me.panTemplate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ClientArea_Fill_Panel
        '
        Me.ClientArea_Fill_Panel.BackColor = System.Drawing.Color.Transparent
        Me.ClientArea_Fill_Panel.Controls.Add(Me.UltraTabPhones)
        Me.ClientArea_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.ClientArea_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.ClientArea_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.ClientArea_Fill_Panel.Name = "ClientArea_Fill_Panel"
        Me.ClientArea_Fill_Panel.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.ClientArea_Fill_Panel.Size = New System.Drawing.Size(574, 238)
        Me.ClientArea_Fill_Panel.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.Image = resources.GetObject("Appearance21.Image")
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance21
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(20, 20)
        Me.UltraLabel1.Location = New System.Drawing.Point(361, 10)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(8, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(213, 26)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "   Telefon und Internet"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_ClientArea_Toolbars_Dock_Area_Left
        '
        Me._ClientArea_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Transparent
        Me._ClientArea_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ClientArea_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._ClientArea_Toolbars_Dock_Area_Left.Name = "_ClientArea_Toolbars_Dock_Area_Left"
        Me._ClientArea_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 238)
        Me._ClientArea_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Right
        '
        Me._ClientArea_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Transparent
        Me._ClientArea_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ClientArea_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(574, 25)
        Me._ClientArea_Toolbars_Dock_Area_Right.Name = "_ClientArea_Toolbars_Dock_Area_Right"
        Me._ClientArea_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 238)
        Me._ClientArea_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Bottom
        '
        Me._ClientArea_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Transparent
        Me._ClientArea_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 263)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Name = "_ClientArea_Toolbars_Dock_Area_Bottom"
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(574, 0)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ClientArea_Toolbars_Dock_Area_Top
        '
        Me._ClientArea_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Transparent
        Me._ClientArea_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ClientArea_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ClientArea_Toolbars_Dock_Area_Top.Name = "_ClientArea_Toolbars_Dock_Area_Top"
        Me._ClientArea_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(574, 25)
        Me._ClientArea_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraGroupCMD
        '
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupCMD.Appearance = Appearance42
        Me.UltraGroupCMD.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.UltraGroupCMD.ContentPadding.Bottom = 1
        Me.UltraGroupCMD.ContentPadding.Right = 2
        Me.UltraGroupCMD.ContentPadding.Top = 3
        Me.UltraGroupCMD.Controls.Add(Me.cmdNew)
        Me.UltraGroupCMD.Controls.Add(Me.cmdOK)
        Me.UltraGroupCMD.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupCMD.Location = New System.Drawing.Point(0, 312)
        Me.UltraGroupCMD.Name = "UltraGroupCMD"
        Me.UltraGroupCMD.Size = New System.Drawing.Size(574, 25)
        Me.UltraGroupCMD.TabIndex = 40
        Me.UltraGroupCMD.UseAppStyling = False
        '
        'templateKontakt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.panTemplate)
        Me.Controls.Add(Me.UltraGroupCMD)
        Me.Controls.Add(Me.UltraGroupConditions)
        Me.Controls.Add(Me.UltraGroupBoxType)
        Me.Controls.Add(Me.UltraGroupExit)
        Me.Controls.Add(Me.UltraGroupDetails)
        Me.Name = "templateKontakt"
        Me.Size = New System.Drawing.Size(574, 337)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.Zusatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.Titel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vorname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nachname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Strasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnrID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabPhones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPhones.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.UltraTabSharedControlsPage2.ResumeLayout(False)
        Me.UltraTabSharedControlsPage2.PerformLayout()
        CType(Me.UltraGroupBoxType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxType.ResumeLayout(False)
        CType(Me.PF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Geburtstag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Land, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KatA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KatB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.USID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZuAb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZZID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Debitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kreditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupDetails.ResumeLayout(False)
        Me.UltraGroupDetails.PerformLayout()
        CType(Me.kStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupConditions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupConditions.ResumeLayout(False)
        Me.UltraGroupConditions.PerformLayout()
        CType(Me.UltraGroupExit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupExit.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panTemplate.ClientArea.ResumeLayout(False)
        Me.panTemplate.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupCMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupCMD.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
