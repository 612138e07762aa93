Partial Class dlgWizzard
	Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim AutoRepeatEditorButton1 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("minus")
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgWizzard))
		Dim AutoRepeatEditorButton2 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("plus")
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim AutoRepeatEditorButton3 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("minus")
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim AutoRepeatEditorButton4 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("plus")
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim AutoRepeatEditorButton5 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("minus")
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim AutoRepeatEditorButton6 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("plus")
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim AutoRepeatEditorButton7 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("minus")
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim AutoRepeatEditorButton8 As Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton = New Infragistics.Win.UltraWinEditors.AutoRepeatEditorButton("plus")
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim Appearance248 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
		Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.fldID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.strText = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
		Me.strName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
		Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.ID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.tblCols = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.tblRows = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.UltraNumHF = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.lblArtikelPreise = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
		Me.lblArtikelProdukt = New Infragistics.Win.Misc.UltraLabel()
		Me.lblArtikelPreisListe = New Infragistics.Win.Misc.UltraLabel()
		Me.VKProz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
		Me.Zins = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.lblMahnung = New Infragistics.Win.Misc.UltraLabel()
		Me.Geb = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
		Me.Anmerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
		Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.optKassenJournal = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
		Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
		Me.cmdMWST = New Infragistics.Win.Misc.UltraButton()
		Me.oldMWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.newMWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.workMWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
		Me.workVal = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.workProz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.workGesamt = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
		Me.workOptionNetto = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
		Me.WorkText = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
		Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
		Me.PhoneIntVorwahl = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
		Me.UltraComboMaskF = New Infragistics.Win.UltraWinGrid.UltraCombo()
		Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
		Me.PhoneUseMask = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.PhoneListOption = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
		Me.PhoneListUseComment = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.SelectSalesR = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
		Me.SelectSalesTo = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
		Me.SelectSalesAB = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.SelectSalesFrom = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
		Me.SelectSalesA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel()
		Me.lblInfo = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton()
		Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
		Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
		Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
		Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
		Me.dlgWizzard_Fill_Panel = New System.Windows.Forms.Panel()
		Me.UGroupCMD = New Infragistics.Win.Misc.UltraGroupBox()
		Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
		Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
		Me._dlgWizzard_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._dlgWizzard_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._dlgWizzard_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._dlgWizzard_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me.KassenJournalMWST = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.UltraTabPageControl1.SuspendLayout()
		CType(Me.fldID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.strText, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.strName, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl2.SuspendLayout()
		CType(Me.ID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tblCols, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.tblRows, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl3.SuspendLayout()
		CType(Me.UltraNumHF, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl4.SuspendLayout()
		CType(Me.VKProz, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl5.SuspendLayout()
		CType(Me.Zins, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Geb, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Anmerkung, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl6.SuspendLayout()
		CType(Me.optKassenJournal, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl8.SuspendLayout()
		CType(Me.oldMWST, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.newMWST, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl7.SuspendLayout()
		CType(Me.workMWST, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.workVal, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.workProz, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.workOptionNetto, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.WorkText, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl10.SuspendLayout()
		CType(Me.UltraComboMaskF, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PhoneUseMask, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl11.SuspendLayout()
		CType(Me.PhoneListOption, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PhoneListUseComment, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl12.SuspendLayout()
		CType(Me.SelectSalesR, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SelectSalesTo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SelectSalesAB, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SelectSalesFrom, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SelectSalesA, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabControl1.SuspendLayout()
		Me.UltraTabSharedControlsPage1.SuspendLayout()
		Me.dlgWizzard_Fill_Panel.SuspendLayout()
		CType(Me.UGroupCMD, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UGroupCMD.SuspendLayout()
		CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraGroupBox1.SuspendLayout()
		CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.KassenJournalMWST, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'UltraTabPageControl1
		'
		Me.UltraTabPageControl1.Controls.Add(Me.Label6)
		Me.UltraTabPageControl1.Controls.Add(Me.fldID)
		Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
		Me.UltraTabPageControl1.Controls.Add(Me.Label1)
		Me.UltraTabPageControl1.Controls.Add(Me.Label2)
		Me.UltraTabPageControl1.Controls.Add(Me.strText)
		Me.UltraTabPageControl1.Controls.Add(Me.strName)
		Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
		Me.UltraTabPageControl1.Size = New System.Drawing.Size(608, 300)
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.ForeColor = System.Drawing.Color.DimGray
		Me.Label6.Location = New System.Drawing.Point(65, 165)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(128, 24)
		Me.Label6.TabIndex = 17
		Me.Label6.Text = "ID-Nummer (optional):"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'fldID
		'
		Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
		AutoRepeatEditorButton1.Appearance = Appearance1
		AutoRepeatEditorButton1.Interval = 100
		AutoRepeatEditorButton1.Key = "minus"
		AutoRepeatEditorButton1.Text = ""
		Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
		AutoRepeatEditorButton2.Appearance = Appearance2
		AutoRepeatEditorButton2.Interval = 100
		AutoRepeatEditorButton2.Key = "plus"
		Me.fldID.ButtonsRight.Add(AutoRepeatEditorButton1)
		Me.fldID.ButtonsRight.Add(AutoRepeatEditorButton2)
		Me.fldID.FormatString = ""
		Me.fldID.ImageTransparentColor = System.Drawing.Color.White
		Me.fldID.Location = New System.Drawing.Point(201, 165)
		Me.fldID.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.fldID.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.fldID.MinValue = 0
		Me.fldID.Name = "fldID"
		Me.fldID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.fldID.Size = New System.Drawing.Size(128, 21)
		Me.fldID.TabIndex = 2
		'
		'UltraLabel1
		'
		Appearance52.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Appearance52.ForeColor = System.Drawing.Color.White
		Me.UltraLabel1.Appearance = Appearance52
		Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UltraLabel1.Location = New System.Drawing.Point(34, 28)
		Me.UltraLabel1.Name = "UltraLabel1"
		Me.UltraLabel1.Size = New System.Drawing.Size(200, 24)
		Me.UltraLabel1.TabIndex = 8
		Me.UltraLabel1.Text = "Textmarke einfügen"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.ForeColor = System.Drawing.Color.DimGray
		Me.Label1.Location = New System.Drawing.Point(65, 90)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(38, 13)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "Name:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.ForeColor = System.Drawing.Color.DimGray
		Me.Label2.Location = New System.Drawing.Point(73, 117)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(29, 13)
		Me.Label2.TabIndex = 4
		Me.Label2.Text = "Text:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'strText
		'
		Me.strText.Location = New System.Drawing.Point(129, 117)
		Me.strText.MaxLength = 255
		Me.strText.Name = "strText"
		Me.strText.Size = New System.Drawing.Size(200, 21)
		Me.strText.TabIndex = 1
		'
		'strName
		'
		Me.strName.Location = New System.Drawing.Point(129, 90)
		Me.strName.MaxLength = 255
		Me.strName.Name = "strName"
		Me.strName.Size = New System.Drawing.Size(200, 21)
		Me.strName.TabIndex = 0
		'
		'UltraTabPageControl2
		'
		Me.UltraTabPageControl2.Controls.Add(Me.Label3)
		Me.UltraTabPageControl2.Controls.Add(Me.ID)
		Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel2)
		Me.UltraTabPageControl2.Controls.Add(Me.Label4)
		Me.UltraTabPageControl2.Controls.Add(Me.tblCols)
		Me.UltraTabPageControl2.Controls.Add(Me.tblRows)
		Me.UltraTabPageControl2.Controls.Add(Me.Label5)
		Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
		Me.UltraTabPageControl2.Size = New System.Drawing.Size(608, 300)
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(148, 100)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(56, 13)
		Me.Label3.TabIndex = 13
		Me.Label3.Text = "Zeilen:"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'ID
		'
		Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
		AutoRepeatEditorButton3.Appearance = Appearance5
		AutoRepeatEditorButton3.Interval = 100
		AutoRepeatEditorButton3.Key = "minus"
		AutoRepeatEditorButton3.Text = ""
		Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
		AutoRepeatEditorButton4.Appearance = Appearance6
		AutoRepeatEditorButton4.Interval = 100
		AutoRepeatEditorButton4.Key = "plus"
		Me.ID.ButtonsRight.Add(AutoRepeatEditorButton3)
		Me.ID.ButtonsRight.Add(AutoRepeatEditorButton4)
		Me.ID.FormatString = ""
		Me.ID.ImageTransparentColor = System.Drawing.Color.White
		Me.ID.Location = New System.Drawing.Point(228, 168)
		Me.ID.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.ID.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.ID.MinValue = 11
		Me.ID.Name = "ID"
		Me.ID.Nullable = True
		Me.ID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.ID.Size = New System.Drawing.Size(128, 21)
		Me.ID.TabIndex = 5
		Me.ID.Value = Nothing
		'
		'UltraLabel2
		'
		Appearance42.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Appearance42.ForeColor = System.Drawing.Color.White
		Me.UltraLabel2.Appearance = Appearance42
		Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UltraLabel2.Location = New System.Drawing.Point(23, 28)
		Me.UltraLabel2.Name = "UltraLabel2"
		Me.UltraLabel2.Size = New System.Drawing.Size(200, 24)
		Me.UltraLabel2.TabIndex = 9
		Me.UltraLabel2.Text = "Tabelle einfügen"
		Me.UltraLabel2.UseAppStyling = False
		Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(148, 132)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(56, 13)
		Me.Label4.TabIndex = 14
		Me.Label4.Text = "Spalten:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'tblCols
		'
		Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
		AutoRepeatEditorButton5.Appearance = Appearance7
		AutoRepeatEditorButton5.Interval = 100
		AutoRepeatEditorButton5.Key = "minus"
		AutoRepeatEditorButton5.Text = ""
		Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
		AutoRepeatEditorButton6.Appearance = Appearance8
		AutoRepeatEditorButton6.Interval = 100
		AutoRepeatEditorButton6.Key = "plus"
		Me.tblCols.ButtonsRight.Add(AutoRepeatEditorButton5)
		Me.tblCols.ButtonsRight.Add(AutoRepeatEditorButton6)
		Me.tblCols.FormatString = ""
		Me.tblCols.ImageTransparentColor = System.Drawing.Color.White
		Me.tblCols.Location = New System.Drawing.Point(228, 128)
		Me.tblCols.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tblCols.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tblCols.MinValue = 1
		Me.tblCols.Name = "tblCols"
		Me.tblCols.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.tblCols.Size = New System.Drawing.Size(128, 21)
		Me.tblCols.TabIndex = 4
		Me.tblCols.Value = 1
		'
		'tblRows
		'
		Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
		AutoRepeatEditorButton7.Appearance = Appearance9
		AutoRepeatEditorButton7.Interval = 100
		AutoRepeatEditorButton7.Key = "minus"
		AutoRepeatEditorButton7.Text = ""
		Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
		AutoRepeatEditorButton8.Appearance = Appearance10
		AutoRepeatEditorButton8.Interval = 100
		AutoRepeatEditorButton8.Key = "plus"
		Me.tblRows.ButtonsRight.Add(AutoRepeatEditorButton7)
		Me.tblRows.ButtonsRight.Add(AutoRepeatEditorButton8)
		Me.tblRows.FormatString = ""
		Me.tblRows.ImageTransparentColor = System.Drawing.Color.White
		Me.tblRows.Location = New System.Drawing.Point(228, 96)
		Me.tblRows.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tblRows.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
		Me.tblRows.MinValue = 1
		Me.tblRows.Name = "tblRows"
		Me.tblRows.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.tblRows.Size = New System.Drawing.Size(128, 21)
		Me.tblRows.TabIndex = 3
		Me.tblRows.Value = 1
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(44, 168)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(160, 41)
		Me.Label5.TabIndex = 15
		Me.Label5.Text = "ID-Nummer (optional, Wert muss mindestens 11 betragen):"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'UltraTabPageControl3
		'
		Me.UltraTabPageControl3.Controls.Add(Me.Label7)
		Me.UltraTabPageControl3.Controls.Add(Me.UltraNumHF)
		Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel3)
		Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
		Me.UltraTabPageControl3.Size = New System.Drawing.Size(608, 300)
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.ForeColor = System.Drawing.Color.DimGray
		Me.Label7.Location = New System.Drawing.Point(60, 153)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(136, 24)
		Me.Label7.TabIndex = 13
		Me.Label7.Text = "Abstand zum Seitenrand"
		'
		'UltraNumHF
		'
		Me.UltraNumHF.AutoSize = False
		Me.UltraNumHF.Location = New System.Drawing.Point(219, 149)
		Me.UltraNumHF.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
		Me.UltraNumHF.MaskInput = "nnnnnnnnn mm"
		Me.UltraNumHF.MaxValue = 100
		Me.UltraNumHF.MinValue = 5
		Me.UltraNumHF.Name = "UltraNumHF"
		Me.UltraNumHF.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.UltraNumHF.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.UltraNumHF.Size = New System.Drawing.Size(115, 21)
		Me.UltraNumHF.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
		Me.UltraNumHF.TabIndex = 12
		Me.UltraNumHF.Value = 5
		'
		'UltraLabel3
		'
		Appearance48.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Appearance48.ForeColor = System.Drawing.Color.White
		Appearance48.TextHAlignAsString = "Left"
		Me.UltraLabel3.Appearance = Appearance48
		Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UltraLabel3.Location = New System.Drawing.Point(24, 23)
		Me.UltraLabel3.Name = "UltraLabel3"
		Me.UltraLabel3.Size = New System.Drawing.Size(280, 24)
		Me.UltraLabel3.TabIndex = 10
		Me.UltraLabel3.Text = "Kopf- und Fußzeilen"
		'
		'UltraTabPageControl4
		'
		Me.UltraTabPageControl4.Controls.Add(Me.lblArtikelPreise)
		Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel15)
		Me.UltraTabPageControl4.Controls.Add(Me.lblArtikelProdukt)
		Me.UltraTabPageControl4.Controls.Add(Me.lblArtikelPreisListe)
		Me.UltraTabPageControl4.Controls.Add(Me.VKProz)
		Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel4)
		Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
		Me.UltraTabPageControl4.Size = New System.Drawing.Size(608, 300)
		'
		'lblArtikelPreise
		'
		Appearance38.FontData.BoldAsString = "True"
		Appearance38.ForeColor = System.Drawing.Color.DimGray
		Me.lblArtikelPreise.Appearance = Appearance38
		Me.lblArtikelPreise.BackColorInternal = System.Drawing.Color.Transparent
		Me.lblArtikelPreise.Location = New System.Drawing.Point(76, 120)
		Me.lblArtikelPreise.Name = "lblArtikelPreise"
		Me.lblArtikelPreise.Size = New System.Drawing.Size(250, 48)
		Me.lblArtikelPreise.TabIndex = 41
		Me.lblArtikelPreise.Text = "Verkaufspreis für x Artikel ändern."
		'
		'UltraLabel15
		'
		Appearance39.ForeColor = System.Drawing.Color.DimGray
		Me.UltraLabel15.Appearance = Appearance39
		Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel15.Location = New System.Drawing.Point(131, 184)
		Me.UltraLabel15.Name = "UltraLabel15"
		Me.UltraLabel15.Size = New System.Drawing.Size(84, 16)
		Me.UltraLabel15.TabIndex = 42
		Me.UltraLabel15.Text = "Preisänderung:"
		'
		'lblArtikelProdukt
		'
		Appearance53.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Appearance53.ForeColor = System.Drawing.Color.White
		Appearance53.TextHAlignAsString = "Left"
		Appearance53.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.lblArtikelProdukt.Appearance = Appearance53
		Me.lblArtikelProdukt.Location = New System.Drawing.Point(33, 61)
		Me.lblArtikelProdukt.Name = "lblArtikelProdukt"
		Me.lblArtikelProdukt.Size = New System.Drawing.Size(280, 20)
		Me.lblArtikelProdukt.TabIndex = 174
		Me.lblArtikelProdukt.Text = "Produktgruppe"
		Me.lblArtikelProdukt.UseAppStyling = False
		Me.lblArtikelProdukt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.lblArtikelProdukt.WrapText = False
		'
		'lblArtikelPreisListe
		'
		Appearance54.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Appearance54.ForeColor = System.Drawing.Color.White
		Appearance54.TextHAlignAsString = "Left"
		Appearance54.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.lblArtikelPreisListe.Appearance = Appearance54
		Me.lblArtikelPreisListe.Location = New System.Drawing.Point(33, 43)
		Me.lblArtikelPreisListe.Name = "lblArtikelPreisListe"
		Me.lblArtikelPreisListe.Size = New System.Drawing.Size(280, 19)
		Me.lblArtikelPreisListe.TabIndex = 173
		Me.lblArtikelPreisListe.Text = "Preisliste"
		Me.lblArtikelPreisListe.UseAppStyling = False
		Me.lblArtikelPreisListe.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.lblArtikelPreisListe.WrapText = False
		'
		'VKProz
		'
		Appearance55.BorderColor = System.Drawing.Color.LightSteelBlue
		Me.VKProz.Appearance = Appearance55
		Me.VKProz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.VKProz.FormatString = ""
		Me.VKProz.Location = New System.Drawing.Point(234, 184)
		Me.VKProz.MaskInput = "-n,nnn,nnn.nn %"
		Me.VKProz.Name = "VKProz"
		Me.VKProz.NullText = "0"
		Me.VKProz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.VKProz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.VKProz.Size = New System.Drawing.Size(107, 19)
		Me.VKProz.TabIndex = 39
		Me.VKProz.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
		Me.VKProz.Tag = "VK"
		Me.VKProz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel4
		'
		Appearance41.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Appearance41.ForeColor = System.Drawing.Color.White
		Appearance41.TextHAlignAsString = "Left"
		Me.UltraLabel4.Appearance = Appearance41
		Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UltraLabel4.Location = New System.Drawing.Point(33, 14)
		Me.UltraLabel4.Name = "UltraLabel4"
		Me.UltraLabel4.Size = New System.Drawing.Size(280, 32)
		Me.UltraLabel4.TabIndex = 13
		Me.UltraLabel4.Text = "Preisänderung für Artikelgruppe:"
		Me.UltraLabel4.UseAppStyling = False
		Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraTabPageControl5
		'
		Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel5)
		Me.UltraTabPageControl5.Controls.Add(Me.Zins)
		Me.UltraTabPageControl5.Controls.Add(Me.lblMahnung)
		Me.UltraTabPageControl5.Controls.Add(Me.Geb)
		Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel7)
		Me.UltraTabPageControl5.Controls.Add(Me.Anmerkung)
		Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel6)
		Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
		Me.UltraTabPageControl5.Size = New System.Drawing.Size(608, 300)
		'
		'UltraLabel5
		'
		Appearance43.ForeColor = System.Drawing.Color.DimGray
		Appearance43.TextHAlignAsString = "Left"
		Me.UltraLabel5.Appearance = Appearance43
		Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel5.Location = New System.Drawing.Point(53, 90)
		Me.UltraLabel5.Name = "UltraLabel5"
		Me.UltraLabel5.Size = New System.Drawing.Size(72, 16)
		Me.UltraLabel5.TabIndex = 150
		Me.UltraLabel5.Text = "Zinsen:"
		Me.UltraLabel5.UseAppStyling = False
		Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'Zins
		'
		Appearance46.BorderColor = System.Drawing.Color.LightSteelBlue
		Me.Zins.Appearance = Appearance46
		Me.Zins.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.Zins.FormatString = "n"
		Me.Zins.Location = New System.Drawing.Point(131, 87)
		Me.Zins.MinValue = 0
		Me.Zins.Name = "Zins"
		Me.Zins.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.Zins.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.Zins.Size = New System.Drawing.Size(88, 19)
		Me.Zins.TabIndex = 153
		Me.Zins.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
		Me.Zins.Tag = ""
		Me.Zins.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'lblMahnung
		'
		Appearance67.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Appearance67.ForeColor = System.Drawing.Color.White
		Appearance67.TextHAlignAsString = "Left"
		Me.lblMahnung.Appearance = Appearance67
		Me.lblMahnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMahnung.Location = New System.Drawing.Point(24, 15)
		Me.lblMahnung.Name = "lblMahnung"
		Me.lblMahnung.Size = New System.Drawing.Size(280, 48)
		Me.lblMahnung.TabIndex = 12
		Me.lblMahnung.Text = "Symbole für den Beleg-Status:"
		'
		'Geb
		'
		Appearance44.BorderColor = System.Drawing.Color.LightSteelBlue
		Me.Geb.Appearance = Appearance44
		Me.Geb.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.Geb.FormatString = "n"
		Me.Geb.Location = New System.Drawing.Point(131, 111)
		Me.Geb.MinValue = 0
		Me.Geb.Name = "Geb"
		Me.Geb.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.Geb.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.Geb.Size = New System.Drawing.Size(88, 19)
		Me.Geb.TabIndex = 148
		Me.Geb.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
		Me.Geb.Tag = ""
		Me.Geb.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel7
		'
		Appearance68.ForeColor = System.Drawing.Color.DimGray
		Appearance68.TextHAlignAsString = "Left"
		Me.UltraLabel7.Appearance = Appearance68
		Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel7.Location = New System.Drawing.Point(53, 143)
		Me.UltraLabel7.Name = "UltraLabel7"
		Me.UltraLabel7.Size = New System.Drawing.Size(144, 16)
		Me.UltraLabel7.TabIndex = 152
		Me.UltraLabel7.Text = "Anmerkung zur Mahnung:"
		Me.UltraLabel7.UseAppStyling = False
		Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'Anmerkung
		'
		Me.Anmerkung.AcceptsReturn = True
		Appearance73.BorderColor = System.Drawing.Color.LightSteelBlue
		Me.Anmerkung.Appearance = Appearance73
		Me.Anmerkung.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.Anmerkung.Location = New System.Drawing.Point(53, 167)
		Me.Anmerkung.MaxLength = 255
		Me.Anmerkung.Multiline = True
		Me.Anmerkung.Name = "Anmerkung"
		Me.Anmerkung.Size = New System.Drawing.Size(336, 40)
		Me.Anmerkung.TabIndex = 149
		Me.Anmerkung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel6
		'
		Appearance72.ForeColor = System.Drawing.Color.DimGray
		Appearance72.TextHAlignAsString = "Left"
		Me.UltraLabel6.Appearance = Appearance72
		Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel6.Location = New System.Drawing.Point(53, 111)
		Me.UltraLabel6.Name = "UltraLabel6"
		Me.UltraLabel6.Size = New System.Drawing.Size(72, 16)
		Me.UltraLabel6.TabIndex = 151
		Me.UltraLabel6.Text = "Gebühr:"
		Me.UltraLabel6.UseAppStyling = False
		Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraTabPageControl6
		'
		Me.UltraTabPageControl6.Controls.Add(Me.KassenJournalMWST)
		Me.UltraTabPageControl6.Controls.Add(Me.optKassenJournal)
		Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel10)
		Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel12)
		Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel11)
		Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel8)
		Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel9)
		Me.UltraTabPageControl6.Controls.Add(Me.lblInfo)
		Me.UltraTabPageControl6.Location = New System.Drawing.Point(0, 0)
		Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
		Me.UltraTabPageControl6.Size = New System.Drawing.Size(608, 300)
		'
		'optKassenJournal
		'
		Me.optKassenJournal.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.optKassenJournal.CheckedIndex = 0
		Me.optKassenJournal.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010RadioButtonGlyphInfo
		ValueListItem1.DataValue = CType(1, Short)
		ValueListItem1.DisplayText = "1 Tabelle"
		ValueListItem2.DataValue = CType(2, Short)
		ValueListItem2.DisplayText = "2 Tabellen"
		Me.optKassenJournal.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
		Me.optKassenJournal.ItemSpacingVertical = 5
		Me.optKassenJournal.Location = New System.Drawing.Point(67, 100)
		Me.optKassenJournal.Name = "optKassenJournal"
		Me.optKassenJournal.Size = New System.Drawing.Size(85, 46)
		Me.optKassenJournal.TabIndex = 0
		Me.optKassenJournal.Text = "1 Tabelle"
		Me.optKassenJournal.UseAppStyling = False
		Me.optKassenJournal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel10
		'
		Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UltraLabel10.Location = New System.Drawing.Point(170, 100)
		Me.UltraLabel10.Name = "UltraLabel10"
		Me.UltraLabel10.Size = New System.Drawing.Size(144, 16)
		Me.UltraLabel10.TabIndex = 18
		Me.UltraLabel10.Text = "Eine Tabelle:"
		'
		'UltraLabel12
		'
		Appearance248.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Appearance248.ForeColor = System.Drawing.Color.DimGray
		Me.UltraLabel12.Appearance = Appearance248
		Me.UltraLabel12.AutoSize = True
		Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UltraLabel12.Location = New System.Drawing.Point(23, 15)
		Me.UltraLabel12.Name = "UltraLabel12"
		Me.UltraLabel12.Size = New System.Drawing.Size(110, 19)
		Me.UltraLabel12.TabIndex = 20
		Me.UltraLabel12.Text = "Kassenjournal:"
		'
		'UltraLabel11
		'
		Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UltraLabel11.Location = New System.Drawing.Point(170, 180)
		Me.UltraLabel11.Name = "UltraLabel11"
		Me.UltraLabel11.Size = New System.Drawing.Size(144, 16)
		Me.UltraLabel11.TabIndex = 19
		Me.UltraLabel11.Text = "Zwei Tabellen:"
		'
		'UltraLabel8
		'
		Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel8.Location = New System.Drawing.Point(170, 124)
		Me.UltraLabel8.Name = "UltraLabel8"
		Me.UltraLabel8.Size = New System.Drawing.Size(208, 48)
		Me.UltraLabel8.TabIndex = 15
		Me.UltraLabel8.Text = "Eine Tabelle erstellen, die Einnahmen und Ausgaben in separaten Spalten ausweist."
		'
		'UltraLabel9
		'
		Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel9.Location = New System.Drawing.Point(170, 204)
		Me.UltraLabel9.Name = "UltraLabel9"
		Me.UltraLabel9.Size = New System.Drawing.Size(208, 48)
		Me.UltraLabel9.TabIndex = 16
		Me.UltraLabel9.Text = "Einnahmen und Ausgaben in zwei separaten Tabellen auflisten."
		'
		'UltraTabPageControl8
		'
		Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel16)
		Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel17)
		Me.UltraTabPageControl8.Controls.Add(Me.cmdMWST)
		Me.UltraTabPageControl8.Controls.Add(Me.oldMWST)
		Me.UltraTabPageControl8.Controls.Add(Me.newMWST)
		Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel14)
		Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
		Me.UltraTabPageControl8.Size = New System.Drawing.Size(608, 300)
		'
		'UltraLabel16
		'
		Appearance103.FontData.BoldAsString = "True"
		Appearance103.ForeColor = System.Drawing.Color.DimGray
		Me.UltraLabel16.Appearance = Appearance103
		Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel16.Location = New System.Drawing.Point(56, 111)
		Me.UltraLabel16.Name = "UltraLabel16"
		Me.UltraLabel16.Padding = New System.Drawing.Size(1, 1)
		Me.UltraLabel16.Size = New System.Drawing.Size(152, 32)
		Me.UltraLabel16.TabIndex = 42
		Me.UltraLabel16.Text = "alle Artikel mit bisherigem MWST- Satz:"
		'
		'UltraLabel17
		'
		Appearance105.FontData.BoldAsString = "True"
		Appearance105.ForeColor = System.Drawing.Color.DimGray
		Me.UltraLabel17.Appearance = Appearance105
		Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel17.Location = New System.Drawing.Point(56, 161)
		Me.UltraLabel17.Name = "UltraLabel17"
		Me.UltraLabel17.Padding = New System.Drawing.Size(1, 1)
		Me.UltraLabel17.Size = New System.Drawing.Size(152, 40)
		Me.UltraLabel17.TabIndex = 45
		Me.UltraLabel17.Text = "ersetzen durch neuen MWST-Satz:"
		'
		'cmdMWST
		'
		Me.cmdMWST.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
		Appearance110.BackColor2 = System.Drawing.Color.Lime
		Appearance110.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Me.cmdMWST.HotTrackAppearance = Appearance110
		Me.cmdMWST.Location = New System.Drawing.Point(510, 269)
		Me.cmdMWST.Name = "cmdMWST"
		Me.cmdMWST.Size = New System.Drawing.Size(90, 26)
		Me.cmdMWST.TabIndex = 43
		Me.cmdMWST.Text = "OK"
		Me.cmdMWST.UseAppStyling = False
		Me.cmdMWST.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
		Me.cmdMWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'oldMWST
		'
		Appearance111.BorderColor = System.Drawing.Color.LightSteelBlue
		Me.oldMWST.Appearance = Appearance111
		Me.oldMWST.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.oldMWST.FormatString = ""
		Me.oldMWST.Location = New System.Drawing.Point(237, 124)
		Me.oldMWST.MaskInput = "nnn.nn"
		Me.oldMWST.Name = "oldMWST"
		Me.oldMWST.Nullable = True
		Me.oldMWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.oldMWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.oldMWST.Size = New System.Drawing.Size(72, 19)
		Me.oldMWST.TabIndex = 40
		Me.oldMWST.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
		Me.oldMWST.Tag = ""
		Me.oldMWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'newMWST
		'
		Appearance112.BorderColor = System.Drawing.Color.LightSteelBlue
		Me.newMWST.Appearance = Appearance112
		Me.newMWST.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.newMWST.FormatString = ""
		Me.newMWST.Location = New System.Drawing.Point(237, 172)
		Me.newMWST.MaskInput = "nnn.nn"
		Me.newMWST.Name = "newMWST"
		Me.newMWST.NullText = "0"
		Me.newMWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.newMWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.newMWST.Size = New System.Drawing.Size(72, 19)
		Me.newMWST.TabIndex = 44
		Me.newMWST.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
		Me.newMWST.Tag = "VK"
		Me.newMWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel14
		'
		Appearance107.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Appearance107.ForeColor = System.Drawing.Color.White
		Appearance107.TextHAlignAsString = "Left"
		Me.UltraLabel14.Appearance = Appearance107
		Me.UltraLabel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UltraLabel14.Location = New System.Drawing.Point(24, 24)
		Me.UltraLabel14.Name = "UltraLabel14"
		Me.UltraLabel14.Padding = New System.Drawing.Size(2, 0)
		Me.UltraLabel14.Size = New System.Drawing.Size(304, 32)
		Me.UltraLabel14.TabIndex = 41
		Me.UltraLabel14.Text = "Artikelverwaltung: MWST- Satz ersetzen:"
		'
		'UltraTabPageControl7
		'
		Me.UltraTabPageControl7.Controls.Add(Me.workMWST)
		Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel21)
		Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel20)
		Me.UltraTabPageControl7.Controls.Add(Me.workVal)
		Me.UltraTabPageControl7.Controls.Add(Me.workProz)
		Me.UltraTabPageControl7.Controls.Add(Me.workGesamt)
		Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel18)
		Me.UltraTabPageControl7.Controls.Add(Me.workOptionNetto)
		Me.UltraTabPageControl7.Controls.Add(Me.WorkText)
		Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel13)
		Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
		Me.UltraTabPageControl7.Size = New System.Drawing.Size(608, 300)
		'
		'workMWST
		'
		Me.workMWST.Location = New System.Drawing.Point(225, 209)
		Me.workMWST.MaskInput = "{LOC}-nn,nnn,nnn.nn %"
		Me.workMWST.MaxValue = 100
		Me.workMWST.MinValue = 0
		Me.workMWST.Name = "workMWST"
		Me.workMWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.workMWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.workMWST.Size = New System.Drawing.Size(97, 21)
		Me.workMWST.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
		Me.workMWST.TabIndex = 160
		'
		'UltraLabel21
		'
		Appearance113.ForeColor = System.Drawing.Color.DimGray
		Appearance113.TextHAlignAsString = "Right"
		Me.UltraLabel21.Appearance = Appearance113
		Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel21.Location = New System.Drawing.Point(71, 209)
		Me.UltraLabel21.Name = "UltraLabel21"
		Me.UltraLabel21.Size = New System.Drawing.Size(98, 35)
		Me.UltraLabel21.TabIndex = 159
		Me.UltraLabel21.Text = "MWST-Satz Arbeitszeitanteil:"
		Me.UltraLabel21.UseAppStyling = False
		Me.UltraLabel21.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel20
		'
		Appearance108.ForeColor = System.Drawing.Color.DimGray
		Appearance108.TextHAlignAsString = "Right"
		Me.UltraLabel20.Appearance = Appearance108
		Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel20.Location = New System.Drawing.Point(71, 186)
		Me.UltraLabel20.Name = "UltraLabel20"
		Me.UltraLabel20.Size = New System.Drawing.Size(98, 16)
		Me.UltraLabel20.TabIndex = 158
		Me.UltraLabel20.Text = "Arbeitszeitanteil:"
		Me.UltraLabel20.UseAppStyling = False
		Me.UltraLabel20.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'workVal
		'
		Me.workVal.ButtonsRight.Add(EditorButton1)
		Me.workVal.Location = New System.Drawing.Point(183, 182)
		Me.workVal.MaskInput = "{LOC}-nn,nnn,nnn.nn €"
		Me.workVal.Name = "workVal"
		Me.workVal.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.workVal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.workVal.Size = New System.Drawing.Size(139, 21)
		Me.workVal.TabIndex = 157
		'
		'workProz
		'
		Me.workProz.Location = New System.Drawing.Point(225, 155)
		Me.workProz.MaskInput = "{LOC}-nn,nnn,nnn.nn %"
		Me.workProz.Name = "workProz"
		Me.workProz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.workProz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.workProz.Size = New System.Drawing.Size(97, 21)
		Me.workProz.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
		Me.workProz.TabIndex = 156
		'
		'workGesamt
		'
		Appearance66.FontData.BoldAsString = "True"
		Appearance66.ForeColor = System.Drawing.Color.DimGray
		Appearance66.TextHAlignAsString = "Right"
		Me.workGesamt.Appearance = Appearance66
		Me.workGesamt.BackColorInternal = System.Drawing.Color.Transparent
		Me.workGesamt.Location = New System.Drawing.Point(183, 121)
		Me.workGesamt.Name = "workGesamt"
		Me.workGesamt.Size = New System.Drawing.Size(119, 16)
		Me.workGesamt.TabIndex = 155
		Me.workGesamt.Text = "0.000.000,00 €"
		Me.workGesamt.UseAppStyling = False
		Me.workGesamt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel18
		'
		Appearance49.ForeColor = System.Drawing.Color.DimGray
		Appearance49.TextHAlignAsString = "Right"
		Me.UltraLabel18.Appearance = Appearance49
		Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel18.Location = New System.Drawing.Point(71, 121)
		Me.UltraLabel18.Name = "UltraLabel18"
		Me.UltraLabel18.Size = New System.Drawing.Size(98, 16)
		Me.UltraLabel18.TabIndex = 154
		Me.UltraLabel18.Text = "Gesamtpreis:"
		Me.UltraLabel18.UseAppStyling = False
		Me.UltraLabel18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'workOptionNetto
		'
		Me.workOptionNetto.BackColor = System.Drawing.Color.Transparent
		Me.workOptionNetto.BackColorInternal = System.Drawing.Color.Transparent
		Me.workOptionNetto.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.workOptionNetto.CheckedIndex = 1
		Me.workOptionNetto.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
		ValueListItem3.DataValue = False
		ValueListItem3.DisplayText = "Brutto"
		ValueListItem4.DataValue = True
		ValueListItem4.DisplayText = "Netto"
		Me.workOptionNetto.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
		Me.workOptionNetto.ItemSpacingVertical = 4
		Me.workOptionNetto.Location = New System.Drawing.Point(374, 109)
		Me.workOptionNetto.Name = "workOptionNetto"
		Me.workOptionNetto.Size = New System.Drawing.Size(66, 38)
		Me.workOptionNetto.TabIndex = 153
		Me.workOptionNetto.Text = "Netto"
		Me.workOptionNetto.UseAppStyling = False
		Me.workOptionNetto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'WorkText
		'
		Me.WorkText.Location = New System.Drawing.Point(42, 45)
		Me.WorkText.Multiline = True
		Me.WorkText.Name = "WorkText"
		Me.WorkText.Size = New System.Drawing.Size(381, 50)
		Me.WorkText.TabIndex = 152
		'
		'UltraLabel13
		'
		Appearance47.ForeColor = System.Drawing.Color.DimGray
		Appearance47.TextHAlignAsString = "Left"
		Me.UltraLabel13.Appearance = Appearance47
		Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel13.Location = New System.Drawing.Point(42, 23)
		Me.UltraLabel13.Name = "UltraLabel13"
		Me.UltraLabel13.Size = New System.Drawing.Size(72, 16)
		Me.UltraLabel13.TabIndex = 151
		Me.UltraLabel13.Text = "Text:"
		Me.UltraLabel13.UseAppStyling = False
		Me.UltraLabel13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraTabPageControl10
		'
		Me.UltraTabPageControl10.Controls.Add(Me.UltraLabel19)
		Me.UltraTabPageControl10.Controls.Add(Me.PhoneIntVorwahl)
		Me.UltraTabPageControl10.Controls.Add(Me.UltraComboMaskF)
		Me.UltraTabPageControl10.Controls.Add(Me.UltraLabel23)
		Me.UltraTabPageControl10.Controls.Add(Me.PhoneUseMask)
		Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
		Me.UltraTabPageControl10.Size = New System.Drawing.Size(608, 300)
		'
		'UltraLabel19
		'
		Appearance124.ForeColor = System.Drawing.Color.DimGray
		Me.UltraLabel19.Appearance = Appearance124
		Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel19.Location = New System.Drawing.Point(75, 108)
		Me.UltraLabel19.Name = "UltraLabel19"
		Me.UltraLabel19.Size = New System.Drawing.Size(218, 16)
		Me.UltraLabel19.TabIndex = 162
		Me.UltraLabel19.Text = "Schema auswählen:"
		Me.UltraLabel19.UseAppStyling = False
		Me.UltraLabel19.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'PhoneIntVorwahl
		'
		Me.PhoneIntVorwahl.EditAs = CType(1, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
		Me.PhoneIntVorwahl.InputMask = "####"
		Me.PhoneIntVorwahl.Location = New System.Drawing.Point(308, 181)
		Me.PhoneIntVorwahl.Name = "PhoneIntVorwahl"
		Me.PhoneIntVorwahl.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.PhoneIntVorwahl.Size = New System.Drawing.Size(53, 20)
		Me.PhoneIntVorwahl.TabIndex = 161
		Me.PhoneIntVorwahl.Text = "0049"
		'
		'UltraComboMaskF
		'
		Me.UltraComboMaskF.AllowNull = Infragistics.Win.DefaultableBoolean.[False]
		Appearance114.BackColor = System.Drawing.SystemColors.Window
		Appearance114.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.UltraComboMaskF.DisplayLayout.Appearance = Appearance114
		Me.UltraComboMaskF.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.UltraComboMaskF.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance115.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance115.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance115.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance115.BorderColor = System.Drawing.SystemColors.Window
		Me.UltraComboMaskF.DisplayLayout.GroupByBox.Appearance = Appearance115
		Appearance117.ForeColor = System.Drawing.SystemColors.GrayText
		Me.UltraComboMaskF.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance117
		Me.UltraComboMaskF.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance118.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance118.BackColor2 = System.Drawing.SystemColors.Control
		Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance118.ForeColor = System.Drawing.SystemColors.GrayText
		Me.UltraComboMaskF.DisplayLayout.GroupByBox.PromptAppearance = Appearance118
		Me.UltraComboMaskF.DisplayLayout.MaxColScrollRegions = 1
		Me.UltraComboMaskF.DisplayLayout.MaxRowScrollRegions = 1
		Appearance120.BackColor = System.Drawing.SystemColors.Window
		Appearance120.ForeColor = System.Drawing.SystemColors.ControlText
		Me.UltraComboMaskF.DisplayLayout.Override.ActiveCellAppearance = Appearance120
		Appearance122.BackColor = System.Drawing.SystemColors.Highlight
		Appearance122.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.UltraComboMaskF.DisplayLayout.Override.ActiveRowAppearance = Appearance122
		Me.UltraComboMaskF.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.UltraComboMaskF.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance125.BackColor = System.Drawing.SystemColors.Window
		Me.UltraComboMaskF.DisplayLayout.Override.CardAreaAppearance = Appearance125
		Appearance126.BorderColor = System.Drawing.Color.Silver
		Appearance126.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.UltraComboMaskF.DisplayLayout.Override.CellAppearance = Appearance126
		Me.UltraComboMaskF.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.UltraComboMaskF.DisplayLayout.Override.CellPadding = 0
		Appearance129.BackColor = System.Drawing.SystemColors.Control
		Appearance129.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance129.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance129.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance129.BorderColor = System.Drawing.SystemColors.Window
		Me.UltraComboMaskF.DisplayLayout.Override.GroupByRowAppearance = Appearance129
		Appearance178.TextHAlignAsString = "Left"
		Me.UltraComboMaskF.DisplayLayout.Override.HeaderAppearance = Appearance178
		Me.UltraComboMaskF.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.UltraComboMaskF.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance183.BackColor = System.Drawing.SystemColors.Window
		Appearance183.BorderColor = System.Drawing.Color.Silver
		Me.UltraComboMaskF.DisplayLayout.Override.RowAppearance = Appearance183
		Me.UltraComboMaskF.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance184.BackColor = System.Drawing.SystemColors.ControlLight
		Me.UltraComboMaskF.DisplayLayout.Override.TemplateAddRowAppearance = Appearance184
		Me.UltraComboMaskF.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.UltraComboMaskF.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.UltraComboMaskF.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.UltraComboMaskF.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
		Me.UltraComboMaskF.DropDownWidth = 500
		Me.UltraComboMaskF.Location = New System.Drawing.Point(75, 130)
		Me.UltraComboMaskF.Name = "UltraComboMaskF"
		Me.UltraComboMaskF.Size = New System.Drawing.Size(286, 22)
		Me.UltraComboMaskF.TabIndex = 160
		'
		'UltraLabel23
		'
		Appearance121.ForeColor = System.Drawing.Color.DimGray
		Me.UltraLabel23.Appearance = Appearance121
		Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel23.Location = New System.Drawing.Point(75, 185)
		Me.UltraLabel23.Name = "UltraLabel23"
		Me.UltraLabel23.Size = New System.Drawing.Size(218, 16)
		Me.UltraLabel23.TabIndex = 159
		Me.UltraLabel23.Text = "Standardwert für internationale Vorwahl:"
		Me.UltraLabel23.UseAppStyling = False
		Me.UltraLabel23.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'PhoneUseMask
		'
		Me.PhoneUseMask.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
		Me.PhoneUseMask.Location = New System.Drawing.Point(45, 44)
		Me.PhoneUseMask.Name = "PhoneUseMask"
		Me.PhoneUseMask.Size = New System.Drawing.Size(174, 20)
		Me.PhoneUseMask.TabIndex = 156
		Me.PhoneUseMask.Text = "Eingabemaske verwenden"
		Me.PhoneUseMask.UseAppStyling = False
		Me.PhoneUseMask.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraTabPageControl11
		'
		Me.UltraTabPageControl11.Controls.Add(Me.PhoneListOption)
		Me.UltraTabPageControl11.Controls.Add(Me.PhoneListUseComment)
		Me.UltraTabPageControl11.Controls.Add(Me.UltraLabel22)
		Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
		Me.UltraTabPageControl11.Size = New System.Drawing.Size(608, 300)
		'
		'PhoneListOption
		'
		Me.PhoneListOption.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.PhoneListOption.CheckedIndex = 1
		Me.PhoneListOption.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
		ValueListItem5.DataValue = "All"
		ValueListItem5.DisplayText = "Alle"
		ValueListItem6.DataValue = "P"
		ValueListItem6.DisplayText = "Telefon"
		ValueListItem9.DataValue = "X"
		ValueListItem9.DisplayText = "FAX"
		ValueListItem10.DataValue = "F"
		ValueListItem10.DisplayText = "Telefon + FAX"
		ValueListItem7.DataValue = "M"
		ValueListItem7.DisplayText = "Telefon, FAX, E-Mail"
		Me.PhoneListOption.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6, ValueListItem9, ValueListItem10, ValueListItem7})
		Me.PhoneListOption.ItemSpacingVertical = 6
		Me.PhoneListOption.Location = New System.Drawing.Point(80, 75)
		Me.PhoneListOption.Name = "PhoneListOption"
		Me.PhoneListOption.Size = New System.Drawing.Size(237, 123)
		Me.PhoneListOption.TabIndex = 158
		Me.PhoneListOption.Text = "Telefon"
		Me.PhoneListOption.UseAppStyling = False
		Me.PhoneListOption.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'PhoneListUseComment
		'
		Me.PhoneListUseComment.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
		Me.PhoneListUseComment.Location = New System.Drawing.Point(54, 204)
		Me.PhoneListUseComment.Name = "PhoneListUseComment"
		Me.PhoneListUseComment.Size = New System.Drawing.Size(174, 20)
		Me.PhoneListUseComment.TabIndex = 157
		Me.PhoneListUseComment.Text = "Bemerkungsfeld anfügen."
		Me.PhoneListUseComment.UseAppStyling = False
		Me.PhoneListUseComment.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel22
		'
		Appearance173.FontData.BoldAsString = "True"
		Appearance173.ForeColor = System.Drawing.Color.DimGray
		Me.UltraLabel22.Appearance = Appearance173
		Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel22.Location = New System.Drawing.Point(40, 42)
		Me.UltraLabel22.Name = "UltraLabel22"
		Me.UltraLabel22.Padding = New System.Drawing.Size(1, 1)
		Me.UltraLabel22.Size = New System.Drawing.Size(188, 27)
		Me.UltraLabel22.TabIndex = 43
		Me.UltraLabel22.Text = "Inhalt der Telefonauflistung:"
		'
		'UltraTabPageControl12
		'
		Me.UltraTabPageControl12.Controls.Add(Me.SelectSalesR)
		Me.UltraTabPageControl12.Controls.Add(Me.UltraLabel27)
		Me.UltraTabPageControl12.Controls.Add(Me.UltraLabel26)
		Me.UltraTabPageControl12.Controls.Add(Me.UltraLabel25)
		Me.UltraTabPageControl12.Controls.Add(Me.SelectSalesTo)
		Me.UltraTabPageControl12.Controls.Add(Me.SelectSalesAB)
		Me.UltraTabPageControl12.Controls.Add(Me.SelectSalesFrom)
		Me.UltraTabPageControl12.Controls.Add(Me.SelectSalesA)
		Me.UltraTabPageControl12.Controls.Add(Me.UltraLabel24)
		Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
		Me.UltraTabPageControl12.Size = New System.Drawing.Size(608, 300)
		'
		'SelectSalesR
		'
		Appearance185.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Me.SelectSalesR.Appearance = Appearance185
		Me.SelectSalesR.BackColor = System.Drawing.Color.Transparent
		Me.SelectSalesR.BackColorInternal = System.Drawing.Color.Transparent
		Me.SelectSalesR.Checked = True
		Me.SelectSalesR.CheckState = System.Windows.Forms.CheckState.Checked
		Me.SelectSalesR.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
		Me.SelectSalesR.Location = New System.Drawing.Point(110, 118)
		Me.SelectSalesR.Name = "SelectSalesR"
		Me.SelectSalesR.Size = New System.Drawing.Size(174, 20)
		Me.SelectSalesR.TabIndex = 165
		Me.SelectSalesR.TabStop = False
		Me.SelectSalesR.Text = "Rechnung"
		Me.SelectSalesR.UseAppStyling = False
		Me.SelectSalesR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel27
		'
		Appearance180.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Appearance180.FontData.SizeInPoints = 11.0!
		Me.UltraLabel27.Appearance = Appearance180
		Me.UltraLabel27.AutoSize = True
		Me.UltraLabel27.Location = New System.Drawing.Point(54, 28)
		Me.UltraLabel27.Name = "UltraLabel27"
		Me.UltraLabel27.Size = New System.Drawing.Size(242, 19)
		Me.UltraLabel27.TabIndex = 164
		Me.UltraLabel27.Text = "Alle Kunden bzw. Interessenten mit"
		'
		'UltraLabel26
		'
		Appearance181.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Me.UltraLabel26.Appearance = Appearance181
		Me.UltraLabel26.AutoSize = True
		Me.UltraLabel26.Location = New System.Drawing.Point(228, 188)
		Me.UltraLabel26.Name = "UltraLabel26"
		Me.UltraLabel26.Size = New System.Drawing.Size(22, 14)
		Me.UltraLabel26.TabIndex = 163
		Me.UltraLabel26.Text = "bis:"
		'
		'UltraLabel25
		'
		Appearance182.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Me.UltraLabel25.Appearance = Appearance182
		Me.UltraLabel25.AutoSize = True
		Me.UltraLabel25.Location = New System.Drawing.Point(94, 188)
		Me.UltraLabel25.Name = "UltraLabel25"
		Me.UltraLabel25.Size = New System.Drawing.Size(26, 14)
		Me.UltraLabel25.TabIndex = 162
		Me.UltraLabel25.Text = "von:"
		'
		'SelectSalesTo
		'
		Me.SelectSalesTo.Location = New System.Drawing.Point(228, 208)
		Me.SelectSalesTo.Name = "SelectSalesTo"
		Me.SelectSalesTo.Size = New System.Drawing.Size(105, 21)
		Me.SelectSalesTo.TabIndex = 161
		'
		'SelectSalesAB
		'
		Appearance179.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Me.SelectSalesAB.Appearance = Appearance179
		Me.SelectSalesAB.BackColor = System.Drawing.Color.Transparent
		Me.SelectSalesAB.BackColorInternal = System.Drawing.Color.Transparent
		Me.SelectSalesAB.Checked = True
		Me.SelectSalesAB.CheckState = System.Windows.Forms.CheckState.Checked
		Me.SelectSalesAB.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
		Me.SelectSalesAB.Location = New System.Drawing.Point(110, 92)
		Me.SelectSalesAB.Name = "SelectSalesAB"
		Me.SelectSalesAB.Size = New System.Drawing.Size(174, 20)
		Me.SelectSalesAB.TabIndex = 160
		Me.SelectSalesAB.TabStop = False
		Me.SelectSalesAB.Text = "Auftragsbestätigung"
		Me.SelectSalesAB.UseAppStyling = False
		Me.SelectSalesAB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'SelectSalesFrom
		'
		Me.SelectSalesFrom.Location = New System.Drawing.Point(94, 208)
		Me.SelectSalesFrom.Name = "SelectSalesFrom"
		Me.SelectSalesFrom.Size = New System.Drawing.Size(105, 21)
		Me.SelectSalesFrom.TabIndex = 159
		'
		'SelectSalesA
		'
		Appearance64.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Me.SelectSalesA.Appearance = Appearance64
		Me.SelectSalesA.BackColor = System.Drawing.Color.Transparent
		Me.SelectSalesA.BackColorInternal = System.Drawing.Color.Transparent
		Me.SelectSalesA.Checked = True
		Me.SelectSalesA.CheckState = System.Windows.Forms.CheckState.Checked
		Me.SelectSalesA.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
		Me.SelectSalesA.Location = New System.Drawing.Point(110, 66)
		Me.SelectSalesA.Name = "SelectSalesA"
		Me.SelectSalesA.Size = New System.Drawing.Size(174, 20)
		Me.SelectSalesA.TabIndex = 158
		Me.SelectSalesA.TabStop = False
		Me.SelectSalesA.Text = "Angebot"
		Me.SelectSalesA.UseAppStyling = False
		Me.SelectSalesA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel24
		'
		Appearance62.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Me.UltraLabel24.Appearance = Appearance62
		Me.UltraLabel24.AutoSize = True
		Me.UltraLabel24.Location = New System.Drawing.Point(94, 168)
		Me.UltraLabel24.Name = "UltraLabel24"
		Me.UltraLabel24.Size = New System.Drawing.Size(64, 14)
		Me.UltraLabel24.TabIndex = 1
		Me.UltraLabel24.Text = "im Zeitraum"
		'
		'lblInfo
		'
		Appearance63.BackColor = System.Drawing.Color.Navy
		Appearance63.BackColor2 = System.Drawing.Color.MidnightBlue
		Appearance63.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
		Appearance63.FontData.BoldAsString = "False"
		Appearance63.ForeColor = System.Drawing.Color.White
		Me.lblInfo.Appearance = Appearance63
		Me.lblInfo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
		Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Right
		Me.lblInfo.Location = New System.Drawing.Point(444, 0)
		Me.lblInfo.Name = "lblInfo"
		Me.lblInfo.Padding = New System.Drawing.Size(12, 32)
		Me.lblInfo.Size = New System.Drawing.Size(164, 300)
		Me.lblInfo.TabIndex = 0
		Me.lblInfo.Text = "Info"
		Me.lblInfo.UseAppStyling = False
		Me.lblInfo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraTabPageControl9
		'
		Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
		Me.UltraTabPageControl9.Size = New System.Drawing.Size(616, 307)
		'
		'UltraButton2
		'
		Appearance56.BorderColor = System.Drawing.Color.Silver
		Me.UltraButton2.Appearance = Appearance56
		Me.UltraButton2.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
		Me.UltraButton2.Dock = System.Windows.Forms.DockStyle.Right
		Me.UltraButton2.Location = New System.Drawing.Point(511, 6)
		Me.UltraButton2.Name = "UltraButton2"
		Me.UltraButton2.Size = New System.Drawing.Size(90, 23)
		Me.UltraButton2.TabIndex = 2
		Me.UltraButton2.Text = "OK"
		Me.UltraButton2.UseAppStyling = False
		Me.UltraButton2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
		Me.UltraButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraProgressBar1
		'
		Appearance40.BackColor = System.Drawing.Color.WhiteSmoke
		Me.UltraProgressBar1.Appearance = Appearance40
		Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
		Appearance50.BackColor = System.Drawing.Color.MintCream
		Appearance50.BackColor2 = System.Drawing.Color.LimeGreen
		Appearance50.BackGradientStyle = CType(7, Infragistics.Win.GradientStyle)
		Me.UltraProgressBar1.FillAppearance = Appearance50
		Me.UltraProgressBar1.Location = New System.Drawing.Point(24, 14)
		Me.UltraProgressBar1.Name = "UltraProgressBar1"
		Me.UltraProgressBar1.Size = New System.Drawing.Size(184, 12)
		Me.UltraProgressBar1.Style = CType(1, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
		Me.UltraProgressBar1.TabIndex = 170
		Me.UltraProgressBar1.Text = "[Formatted]"
		Me.UltraProgressBar1.TextVisible = False
		Me.UltraProgressBar1.UseAppStyling = False
		Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.UltraProgressBar1.Visible = False
		'
		'UltraButton1
		'
		Appearance51.BorderColor = System.Drawing.Color.Silver
		Me.UltraButton1.Appearance = Appearance51
		Me.UltraButton1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
		Me.UltraButton1.Dock = System.Windows.Forms.DockStyle.Right
		Me.UltraButton1.Location = New System.Drawing.Point(421, 6)
		Me.UltraButton1.Name = "UltraButton1"
		Me.UltraButton1.Size = New System.Drawing.Size(90, 23)
		Me.UltraButton1.TabIndex = 3
		Me.UltraButton1.Text = "Schliessen"
		Me.UltraButton1.UseAppStyling = False
		Me.UltraButton1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
		Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraTabControl1
		'
		Appearance45.BackColor = System.Drawing.Color.White
		Me.UltraTabControl1.Appearance = Appearance45
		Me.UltraTabControl1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
		Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl7)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl10)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl11)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl12)
		Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.UltraTabControl1.Location = New System.Drawing.Point(1, 3)
		Me.UltraTabControl1.Name = "UltraTabControl1"
		Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.lblInfo})
		Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
		Me.UltraTabControl1.Size = New System.Drawing.Size(608, 300)
		Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
		Me.UltraTabControl1.TabIndex = 0
		UltraTab1.Key = "Platzhalter"
		UltraTab1.TabPage = Me.UltraTabPageControl1
		UltraTab1.Text = "Textmarke"
		UltraTab6.Key = "Tabelle"
		UltraTab6.TabPage = Me.UltraTabPageControl2
		UltraTab6.Text = "Tabelle erstellen"
		UltraTab7.Key = "HeaderFooter"
		UltraTab7.TabPage = Me.UltraTabPageControl3
		UltraTab7.Text = "Kopf- und Fußzeilen"
		UltraTab8.Key = "AP"
		UltraTab8.TabPage = Me.UltraTabPageControl4
		UltraTab8.Text = "Preisänderung"
		UltraTab9.Key = "Mahnung"
		UltraTab9.TabPage = Me.UltraTabPageControl5
		UltraTab9.Text = "Mahnung bearbeiten"
		UltraTab10.Key = "KJ"
		UltraTab10.TabPage = Me.UltraTabPageControl6
		UltraTab10.Text = "Kassenjournal"
		UltraTab5.Key = "MWST"
		UltraTab5.TabPage = Me.UltraTabPageControl8
		UltraTab5.Text = "MWST - Änderung"
		UltraTab3.Key = "Work"
		UltraTab3.TabPage = Me.UltraTabPageControl7
		UltraTab3.Text = "Arbeitszeitanteil kalkulieren"
		UltraTab4.Key = "phonemask"
		UltraTab4.TabPage = Me.UltraTabPageControl10
		UltraTab4.Text = "Einstellungen"
		UltraTab2.TabPage = Me.UltraTabPageControl11
		UltraTab2.Text = "tab1"
		UltraTab11.TabPage = Me.UltraTabPageControl12
		UltraTab11.Text = "Adressliste"
		Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab10, UltraTab5, UltraTab3, UltraTab4, UltraTab2, UltraTab11})
		Me.UltraTabControl1.UseAppStyling = False
		Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraTabSharedControlsPage1
		'
		Me.UltraTabSharedControlsPage1.Controls.Add(Me.lblInfo)
		Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
		Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(608, 300)
		'
		'dlgWizzard_Fill_Panel
		'
		Me.dlgWizzard_Fill_Panel.Controls.Add(Me.UGroupCMD)
		Me.dlgWizzard_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
		Me.dlgWizzard_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
		Me.dlgWizzard_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.dlgWizzard_Fill_Panel.Location = New System.Drawing.Point(8, 28)
		Me.dlgWizzard_Fill_Panel.Name = "dlgWizzard_Fill_Panel"
		Me.dlgWizzard_Fill_Panel.Size = New System.Drawing.Size(610, 304)
		Me.dlgWizzard_Fill_Panel.TabIndex = 0
		'
		'UGroupCMD
		'
		Appearance70.BackColor = System.Drawing.Color.White
		Me.UGroupCMD.Appearance = Appearance70
		Me.UGroupCMD.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
		Appearance71.BackColor = System.Drawing.Color.WhiteSmoke
		Appearance71.BackColor2 = System.Drawing.Color.Gainsboro
		Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Me.UGroupCMD.ContentAreaAppearance = Appearance71
		Me.UGroupCMD.ContentPadding.Bottom = 4
		Me.UGroupCMD.ContentPadding.Right = 8
		Me.UGroupCMD.ContentPadding.Top = 6
		Me.UGroupCMD.Controls.Add(Me.UltraButton1)
		Me.UGroupCMD.Controls.Add(Me.UltraButton2)
		Me.UGroupCMD.Controls.Add(Me.UltraProgressBar1)
		Me.UGroupCMD.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.UGroupCMD.Location = New System.Drawing.Point(0, 270)
		Me.UGroupCMD.Name = "UGroupCMD"
		Me.UGroupCMD.Size = New System.Drawing.Size(610, 34)
		Me.UGroupCMD.TabIndex = 2
		Me.UGroupCMD.Tag = ""
		Me.UGroupCMD.UseAppStyling = False
		'
		'UltraGroupBox1
		'
		Appearance57.BackColor = System.Drawing.Color.White
		Me.UltraGroupBox1.Appearance = Appearance57
		Me.UltraGroupBox1.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
		Me.UltraGroupBox1.ContentPadding.Top = 3
		Me.UltraGroupBox1.Controls.Add(Me.UltraTabControl1)
		Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
		Me.UltraGroupBox1.Name = "UltraGroupBox1"
		Me.UltraGroupBox1.Size = New System.Drawing.Size(610, 304)
		Me.UltraGroupBox1.TabIndex = 3
		Me.UltraGroupBox1.UseAppStyling = False
		'
		'UltraFormManager1
		'
		Me.UltraFormManager1.Form = Me
		Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
		Me.UltraFormManager1.FormStyleSettings.Style = CType(8, Infragistics.Win.UltraWinForm.UltraFormStyle)
		'
		'_dlgWizzard_UltraFormManager_Dock_Area_Left
		'
		Me._dlgWizzard_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._dlgWizzard_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._dlgWizzard_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
		Me._dlgWizzard_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._dlgWizzard_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
		Me._dlgWizzard_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
		Me._dlgWizzard_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
		Me._dlgWizzard_UltraFormManager_Dock_Area_Left.Name = "_dlgWizzard_UltraFormManager_Dock_Area_Left"
		Me._dlgWizzard_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 304)
		'
		'_dlgWizzard_UltraFormManager_Dock_Area_Right
		'
		Me._dlgWizzard_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._dlgWizzard_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._dlgWizzard_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
		Me._dlgWizzard_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._dlgWizzard_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
		Me._dlgWizzard_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
		Me._dlgWizzard_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(618, 28)
		Me._dlgWizzard_UltraFormManager_Dock_Area_Right.Name = "_dlgWizzard_UltraFormManager_Dock_Area_Right"
		Me._dlgWizzard_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 304)
		'
		'_dlgWizzard_UltraFormManager_Dock_Area_Top
		'
		Me._dlgWizzard_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._dlgWizzard_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._dlgWizzard_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
		Me._dlgWizzard_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._dlgWizzard_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
		Me._dlgWizzard_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
		Me._dlgWizzard_UltraFormManager_Dock_Area_Top.Name = "_dlgWizzard_UltraFormManager_Dock_Area_Top"
		Me._dlgWizzard_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(626, 28)
		'
		'_dlgWizzard_UltraFormManager_Dock_Area_Bottom
		'
		Me._dlgWizzard_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._dlgWizzard_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._dlgWizzard_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
		Me._dlgWizzard_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._dlgWizzard_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
		Me._dlgWizzard_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
		Me._dlgWizzard_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 332)
		Me._dlgWizzard_UltraFormManager_Dock_Area_Bottom.Name = "_dlgWizzard_UltraFormManager_Dock_Area_Bottom"
		Me._dlgWizzard_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(626, 8)
		'
		'KassenJournalMWST
		'
		Appearance58.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
		Me.KassenJournalMWST.Appearance = Appearance58
		Me.KassenJournalMWST.AutoSize = True
		Me.KassenJournalMWST.BackColor = System.Drawing.Color.Transparent
		Me.KassenJournalMWST.Checked = True
		Me.KassenJournalMWST.CheckState = System.Windows.Forms.CheckState.Checked
		Me.KassenJournalMWST.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
		Me.KassenJournalMWST.Location = New System.Drawing.Point(67, 63)
		Me.KassenJournalMWST.Name = "KassenJournalMWST"
		Me.KassenJournalMWST.Size = New System.Drawing.Size(138, 17)
		Me.KassenJournalMWST.TabIndex = 21
		Me.KassenJournalMWST.Text = "Steueranteil ausweisen"
		Me.KassenJournalMWST.UseAppStyling = False
		Me.KassenJournalMWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'dlgWizzard
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(626, 340)
		Me.Controls.Add(Me.dlgWizzard_Fill_Panel)
		Me.Controls.Add(Me._dlgWizzard_UltraFormManager_Dock_Area_Left)
		Me.Controls.Add(Me._dlgWizzard_UltraFormManager_Dock_Area_Right)
		Me.Controls.Add(Me._dlgWizzard_UltraFormManager_Dock_Area_Top)
		Me.Controls.Add(Me._dlgWizzard_UltraFormManager_Dock_Area_Bottom)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "dlgWizzard"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.UltraTabPageControl1.ResumeLayout(False)
		Me.UltraTabPageControl1.PerformLayout()
		CType(Me.fldID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.strText, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.strName, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl2.ResumeLayout(False)
		Me.UltraTabPageControl2.PerformLayout()
		CType(Me.ID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tblCols, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.tblRows, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl3.ResumeLayout(False)
		CType(Me.UltraNumHF, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl4.ResumeLayout(False)
		Me.UltraTabPageControl4.PerformLayout()
		CType(Me.VKProz, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl5.ResumeLayout(False)
		Me.UltraTabPageControl5.PerformLayout()
		CType(Me.Zins, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Geb, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Anmerkung, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl6.ResumeLayout(False)
		Me.UltraTabPageControl6.PerformLayout()
		CType(Me.optKassenJournal, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl8.ResumeLayout(False)
		Me.UltraTabPageControl8.PerformLayout()
		CType(Me.oldMWST, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.newMWST, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl7.ResumeLayout(False)
		Me.UltraTabPageControl7.PerformLayout()
		CType(Me.workMWST, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.workVal, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.workProz, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.workOptionNetto, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.WorkText, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl10.ResumeLayout(False)
		Me.UltraTabPageControl10.PerformLayout()
		CType(Me.UltraComboMaskF, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PhoneUseMask, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl11.ResumeLayout(False)
		CType(Me.PhoneListOption, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PhoneListUseComment, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl12.ResumeLayout(False)
		Me.UltraTabPageControl12.PerformLayout()
		CType(Me.SelectSalesR, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SelectSalesTo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SelectSalesAB, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SelectSalesFrom, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SelectSalesA, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabControl1.ResumeLayout(False)
		Me.UltraTabSharedControlsPage1.ResumeLayout(False)
		Me.dlgWizzard_Fill_Panel.ResumeLayout(False)
		CType(Me.UGroupCMD, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UGroupCMD.ResumeLayout(False)
		CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraGroupBox1.ResumeLayout(False)
		CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.KassenJournalMWST, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

#End Region
End Class
