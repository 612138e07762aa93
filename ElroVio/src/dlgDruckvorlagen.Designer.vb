<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDruckvorlagen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDruckvorlagen))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optM2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.optM1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chNr = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdBack = New Infragistics.Win.Misc.UltraButton()
        Me.lblHead = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optBH4 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.optBH3 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.optBH2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.optBH1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.formatPreisT = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.optPreisN = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.optPreisB = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chPreis = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chSP = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chMSatz = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.typZuAb = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.chHead = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chLeer2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.chZwiSumme = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chLeer1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.typGesamtpreis = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.formatPreisG = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.optM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chNr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.optBH4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBH3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optBH1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.formatPreisT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPreisN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPreisB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chPreis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chSP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chMSatz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.typZuAb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chHead, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chLeer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chZwiSumme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chLeer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.typGesamtpreis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.formatPreisG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl1.Controls.Add(Me.GroupBox1)
        Me.UltraTabPageControl1.Controls.Add(Me.chNr)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(594, 388)
        '
        'UltraLabel9
        '
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(216, 80)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(240, 24)
        Me.UltraLabel9.TabIndex = 17
        Me.UltraLabel9.Text = "Welche Spalten sollen angezeigt werden:"
        Me.UltraLabel9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.optM2)
        Me.GroupBox1.Controls.Add(Me.optM1)
        Me.GroupBox1.Location = New System.Drawing.Point(216, 160)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(312, 112)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Menge"
        '
        'optM2
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.optM2.Appearance = Appearance1
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.optM2.CheckedAppearance = Appearance2
        Appearance3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.optM2.HotTrackingAppearance = Appearance3
        Me.optM2.Location = New System.Drawing.Point(32, 56)
        Me.optM2.Name = "optM2"
        Me.optM2.Size = New System.Drawing.Size(264, 24)
        Me.optM2.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.optM2.TabIndex = 7
        Me.optM2.Text = "Menge und Mengeneinheit in einer Spalte"
        Me.optM2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optM1
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.optM1.Appearance = Appearance4
        Me.optM1.Checked = True
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.optM1.CheckedAppearance = Appearance5
        Me.optM1.CheckState = System.Windows.Forms.CheckState.Checked
        Appearance6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.optM1.HotTrackingAppearance = Appearance6
        Me.optM1.Location = New System.Drawing.Point(32, 32)
        Me.optM1.Name = "optM1"
        Me.optM1.Size = New System.Drawing.Size(264, 24)
        Me.optM1.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.optM1.TabIndex = 6
        Me.optM1.Text = "Menge und Mengeneinheit separat"
        Me.optM1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chNr
        '
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.chNr.Appearance = Appearance7
        Me.chNr.BackColor = System.Drawing.Color.Transparent
        Me.chNr.BackColorInternal = System.Drawing.Color.Transparent
        Me.chNr.Checked = True
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.chNr.CheckedAppearance = Appearance8
        Me.chNr.CheckState = System.Windows.Forms.CheckState.Checked
        Appearance9.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chNr.HotTrackingAppearance = Appearance9
        Me.chNr.Location = New System.Drawing.Point(224, 120)
        Me.chNr.Name = "chNr"
        Me.chNr.Size = New System.Drawing.Size(200, 24)
        Me.chNr.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.chNr.TabIndex = 3
        Me.chNr.Text = "Positions - Nummer"
        Me.chNr.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(464, 344)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(104, 24)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "Weiter >"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdBack
        '
        Me.cmdBack.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cmdBack.Location = New System.Drawing.Point(352, 344)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(104, 24)
        Me.cmdBack.TabIndex = 3
        Me.cmdBack.Text = "Abbrechen"
        Me.cmdBack.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblHead
        '
        Appearance50.FontData.BoldAsString = "True"
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblHead.Appearance = Appearance50
        Me.lblHead.BackColorInternal = System.Drawing.Color.White
        Me.lblHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHead.Location = New System.Drawing.Point(0, 0)
        Me.lblHead.Name = "lblHead"
        Me.lblHead.Padding = New System.Drawing.Size(32, 0)
        Me.lblHead.Size = New System.Drawing.Size(594, 48)
        Me.lblHead.TabIndex = 0
        Me.lblHead.Text = "Optionen für die Tabelle"
        Me.lblHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl2.Controls.Add(Me.GroupBox2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(594, 388)
        '
        'UltraLabel8
        '
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(216, 80)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(240, 24)
        Me.UltraLabel8.TabIndex = 18
        Me.UltraLabel8.Text = "Welche Spalten sollen angezeigt werden:"
        Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.optBH4)
        Me.GroupBox2.Controls.Add(Me.optBH3)
        Me.GroupBox2.Controls.Add(Me.optBH2)
        Me.GroupBox2.Controls.Add(Me.optBH1)
        Me.GroupBox2.Location = New System.Drawing.Point(208, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(312, 152)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Artikelbezeichnung"
        '
        'optBH4
        '
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Me.optBH4.Appearance = Appearance10
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.optBH4.CheckedAppearance = Appearance11
        Appearance12.ForeColor = System.Drawing.Color.RoyalBlue
        Me.optBH4.HotTrackingAppearance = Appearance12
        Me.optBH4.Location = New System.Drawing.Point(16, 104)
        Me.optBH4.Name = "optBH4"
        Me.optBH4.Size = New System.Drawing.Size(264, 24)
        Me.optBH4.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.optBH4.TabIndex = 10
        Me.optBH4.Text = "ohne Breite, Höhe"
        Me.optBH4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optBH3
        '
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Me.optBH3.Appearance = Appearance13
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Me.optBH3.CheckedAppearance = Appearance14
        Appearance15.ForeColor = System.Drawing.Color.RoyalBlue
        Me.optBH3.HotTrackingAppearance = Appearance15
        Me.optBH3.Location = New System.Drawing.Point(16, 80)
        Me.optBH3.Name = "optBH3"
        Me.optBH3.Size = New System.Drawing.Size(264, 24)
        Me.optBH3.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.optBH3.TabIndex = 9
        Me.optBH3.Text = "Breite, Höhe und Artikel zusammenfassen"
        Me.optBH3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optBH2
        '
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Me.optBH2.Appearance = Appearance16
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Me.optBH2.CheckedAppearance = Appearance17
        Appearance18.ForeColor = System.Drawing.Color.RoyalBlue
        Me.optBH2.HotTrackingAppearance = Appearance18
        Me.optBH2.Location = New System.Drawing.Point(16, 56)
        Me.optBH2.Name = "optBH2"
        Me.optBH2.Size = New System.Drawing.Size(200, 24)
        Me.optBH2.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.optBH2.TabIndex = 8
        Me.optBH2.Text = "Breite und Höhe zusammenfassen"
        Me.optBH2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optBH1
        '
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Me.optBH1.Appearance = Appearance19
        Me.optBH1.Checked = True
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Me.optBH1.CheckedAppearance = Appearance20
        Me.optBH1.CheckState = System.Windows.Forms.CheckState.Checked
        Appearance21.ForeColor = System.Drawing.Color.RoyalBlue
        Me.optBH1.HotTrackingAppearance = Appearance21
        Me.optBH1.Location = New System.Drawing.Point(16, 32)
        Me.optBH1.Name = "optBH1"
        Me.optBH1.Size = New System.Drawing.Size(280, 24)
        Me.optBH1.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.optBH1.TabIndex = 7
        Me.optBH1.Text = "Breite, Höhe und Artikel in separaten Spalten"
        Me.optBH1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.formatPreisT)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl3.Controls.Add(Me.optPreisN)
        Me.UltraTabPageControl3.Controls.Add(Me.optPreisB)
        Me.UltraTabPageControl3.Controls.Add(Me.chPreis)
        Me.UltraTabPageControl3.Controls.Add(Me.chSP)
        Me.UltraTabPageControl3.Controls.Add(Me.chMSatz)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraPictureBox1)
        Me.UltraTabPageControl3.Controls.Add(Me.cmdOK)
        Me.UltraTabPageControl3.Controls.Add(Me.cmdBack)
        Me.UltraTabPageControl3.Controls.Add(Me.lblHead)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(594, 388)
        '
        'formatPreisT
        '
        ValueListItem1.DataValue = "##,##0.00 €"
        ValueListItem1.DisplayText = "1.000,00 €"
        ValueListItem2.DataValue = "##,##0.00 EUR"
        ValueListItem2.DisplayText = "1.000,00 EUR"
        ValueListItem3.DataValue = "##,##0.00"
        ValueListItem3.DisplayText = "1.000,00"
        Me.formatPreisT.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.formatPreisT.Location = New System.Drawing.Point(264, 296)
        Me.formatPreisT.Name = "formatPreisT"
        Me.formatPreisT.Size = New System.Drawing.Size(128, 21)
        Me.formatPreisT.TabIndex = 19
        Me.formatPreisT.Text = "1.000,00 €"
        Me.formatPreisT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(216, 80)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(240, 24)
        Me.UltraLabel10.TabIndex = 18
        Me.UltraLabel10.Text = "Welche Spalten sollen angezeigt werden:"
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(248, 272)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(136, 24)
        Me.UltraLabel1.TabIndex = 15
        Me.UltraLabel1.Text = "Format der Preisangaben:"
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optPreisN
        '
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Me.optPreisN.Appearance = Appearance22
        Me.optPreisN.Checked = True
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Me.optPreisN.CheckedAppearance = Appearance23
        Me.optPreisN.CheckState = System.Windows.Forms.CheckState.Checked
        Appearance24.ForeColor = System.Drawing.Color.RoyalBlue
        Me.optPreisN.HotTrackingAppearance = Appearance24
        Me.optPreisN.Location = New System.Drawing.Point(256, 224)
        Me.optPreisN.Name = "optPreisN"
        Me.optPreisN.Size = New System.Drawing.Size(264, 24)
        Me.optPreisN.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.optPreisN.TabIndex = 14
        Me.optPreisN.Text = "Netto"
        Me.optPreisN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optPreisB
        '
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Me.optPreisB.Appearance = Appearance25
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Me.optPreisB.CheckedAppearance = Appearance26
        Appearance27.ForeColor = System.Drawing.Color.RoyalBlue
        Me.optPreisB.HotTrackingAppearance = Appearance27
        Me.optPreisB.Location = New System.Drawing.Point(256, 200)
        Me.optPreisB.Name = "optPreisB"
        Me.optPreisB.Size = New System.Drawing.Size(264, 24)
        Me.optPreisB.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.optPreisB.TabIndex = 13
        Me.optPreisB.Text = "Brutto"
        Me.optPreisB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chPreis
        '
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Me.chPreis.Appearance = Appearance28
        Me.chPreis.BackColor = System.Drawing.Color.Transparent
        Me.chPreis.BackColorInternal = System.Drawing.Color.Transparent
        Me.chPreis.Checked = True
        Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Me.chPreis.CheckedAppearance = Appearance29
        Me.chPreis.CheckState = System.Windows.Forms.CheckState.Checked
        Appearance30.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chPreis.HotTrackingAppearance = Appearance30
        Me.chPreis.Location = New System.Drawing.Point(232, 168)
        Me.chPreis.Name = "chPreis"
        Me.chPreis.Size = New System.Drawing.Size(200, 24)
        Me.chPreis.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.chPreis.TabIndex = 12
        Me.chPreis.Text = "Gesamtpreis der Positions - Zeile"
        Me.chPreis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chSP
        '
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Me.chSP.Appearance = Appearance31
        Me.chSP.BackColor = System.Drawing.Color.Transparent
        Me.chSP.BackColorInternal = System.Drawing.Color.Transparent
        Me.chSP.Checked = True
        Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        Me.chSP.CheckedAppearance = Appearance32
        Me.chSP.CheckState = System.Windows.Forms.CheckState.Checked
        Appearance33.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chSP.HotTrackingAppearance = Appearance33
        Me.chSP.Location = New System.Drawing.Point(232, 144)
        Me.chSP.Name = "chSP"
        Me.chSP.Size = New System.Drawing.Size(200, 24)
        Me.chSP.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.chSP.TabIndex = 11
        Me.chSP.Text = "Einzelpreis / Stückpreis"
        Me.chSP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chMSatz
        '
        Appearance34.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        Me.chMSatz.Appearance = Appearance34
        Me.chMSatz.BackColor = System.Drawing.Color.Transparent
        Me.chMSatz.BackColorInternal = System.Drawing.Color.Transparent
        Me.chMSatz.Checked = True
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Me.chMSatz.CheckedAppearance = Appearance35
        Me.chMSatz.CheckState = System.Windows.Forms.CheckState.Checked
        Appearance36.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chMSatz.HotTrackingAppearance = Appearance36
        Me.chMSatz.Location = New System.Drawing.Point(232, 120)
        Me.chMSatz.Name = "chMSatz"
        Me.chMSatz.Size = New System.Drawing.Size(200, 24)
        Me.chMSatz.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.chMSatz.TabIndex = 10
        Me.chMSatz.Text = "MWST - Satz"
        Me.chMSatz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.typZuAb)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl4.Controls.Add(Me.chHead)
        Me.UltraTabPageControl4.Controls.Add(Me.chLeer2)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl4.Controls.Add(Me.chZwiSumme)
        Me.UltraTabPageControl4.Controls.Add(Me.chLeer1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(594, 388)
        '
        'typZuAb
        '
        Me.typZuAb.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        ValueListItem4.DataValue = CType(0, Short)
        ValueListItem4.DisplayText = "Artikel + Zu- Abschläge"
        ValueListItem5.DataValue = CType(1, Short)
        ValueListItem5.DisplayText = "Zu- Abschläge ohne Einzelpreis"
        ValueListItem6.DataValue = CType(2, Short)
        ValueListItem6.DisplayText = "ohne Zu- Abschläge"
        ValueListItem7.DataValue = CType(3, Short)
        ValueListItem7.DisplayText = "Text der Zu- Abschläge in Artikelposition intergriert"
        Me.typZuAb.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7})
        Me.typZuAb.Location = New System.Drawing.Point(224, 216)
        Me.typZuAb.Name = "typZuAb"
        Me.typZuAb.Size = New System.Drawing.Size(304, 21)
        Me.typZuAb.TabIndex = 24
        Me.typZuAb.Text = "Artikel + Zu- Abschläge"
        Me.typZuAb.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel13
        '
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(216, 184)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(248, 20)
        Me.UltraLabel13.TabIndex = 23
        Me.UltraLabel13.Text = "Aufbau der Zeilen:"
        Me.UltraLabel13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Location = New System.Drawing.Point(200, 112)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(304, 20)
        Me.UltraLabel7.TabIndex = 22
        Me.UltraLabel7.Text = "Sie können die Reihenfolge per Drag and Drop verändern."
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid1
        '
        Appearance37.BackColor = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance37
        Me.UltraGrid1.Location = New System.Drawing.Point(200, 136)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(376, 32)
        Me.UltraGrid1.TabIndex = 21
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chHead
        '
        Appearance38.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        Me.chHead.Appearance = Appearance38
        Me.chHead.BackColor = System.Drawing.Color.Transparent
        Me.chHead.BackColorInternal = System.Drawing.Color.Transparent
        Me.chHead.Checked = True
        Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        Me.chHead.CheckedAppearance = Appearance39
        Me.chHead.CheckState = System.Windows.Forms.CheckState.Checked
        Appearance40.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chHead.HotTrackingAppearance = Appearance40
        Me.chHead.Location = New System.Drawing.Point(224, 320)
        Me.chHead.Name = "chHead"
        Me.chHead.Size = New System.Drawing.Size(80, 24)
        Me.chHead.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.chHead.TabIndex = 20
        Me.chHead.Text = "Überschrift beim Seitenwechsel wiederholen"
        Me.chHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.chHead.Visible = False
        '
        'chLeer2
        '
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Me.chLeer2.Appearance = Appearance41
        Me.chLeer2.BackColor = System.Drawing.Color.Transparent
        Me.chLeer2.BackColorInternal = System.Drawing.Color.Transparent
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        Me.chLeer2.CheckedAppearance = Appearance42
        Appearance43.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chLeer2.HotTrackingAppearance = Appearance43
        Me.chLeer2.Location = New System.Drawing.Point(224, 296)
        Me.chLeer2.Name = "chLeer2"
        Me.chLeer2.Size = New System.Drawing.Size(320, 24)
        Me.chLeer2.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.chLeer2.TabIndex = 19
        Me.chLeer2.Text = "Leerzeile zwischen Artikelpositionen und Zwischensumme"
        Me.chLeer2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(216, 80)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(248, 20)
        Me.UltraLabel2.TabIndex = 18
        Me.UltraLabel2.Text = "Reihenfolge der Spalten:"
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chZwiSumme
        '
        Appearance44.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        Me.chZwiSumme.Appearance = Appearance44
        Me.chZwiSumme.BackColor = System.Drawing.Color.Transparent
        Me.chZwiSumme.BackColorInternal = System.Drawing.Color.Transparent
        Me.chZwiSumme.Checked = True
        Appearance45.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        Me.chZwiSumme.CheckedAppearance = Appearance45
        Me.chZwiSumme.CheckState = System.Windows.Forms.CheckState.Checked
        Appearance46.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chZwiSumme.HotTrackingAppearance = Appearance46
        Me.chZwiSumme.Location = New System.Drawing.Point(224, 248)
        Me.chZwiSumme.Name = "chZwiSumme"
        Me.chZwiSumme.Size = New System.Drawing.Size(200, 24)
        Me.chZwiSumme.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.chZwiSumme.TabIndex = 17
        Me.chZwiSumme.Text = "Zwischensumme"
        Me.chZwiSumme.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chLeer1
        '
        Appearance47.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        Me.chLeer1.Appearance = Appearance47
        Me.chLeer1.BackColor = System.Drawing.Color.Transparent
        Me.chLeer1.BackColorInternal = System.Drawing.Color.Transparent
        Appearance48.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        Me.chLeer1.CheckedAppearance = Appearance48
        Appearance49.ForeColor = System.Drawing.Color.RoyalBlue
        Me.chLeer1.HotTrackingAppearance = Appearance49
        Me.chLeer1.Location = New System.Drawing.Point(224, 272)
        Me.chLeer1.Name = "chLeer1"
        Me.chLeer1.Size = New System.Drawing.Size(294, 24)
        Me.chLeer1.Style = Infragistics.Win.EditCheckStyle.Custom
        Me.chLeer1.TabIndex = 16
        Me.chLeer1.Text = "Leerzeile zwischen Überschrift und Artikelpositionen"
        Me.chLeer1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl5.Controls.Add(Me.typGesamtpreis)
        Me.UltraTabPageControl5.Controls.Add(Me.formatPreisG)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(594, 388)
        '
        'UltraLabel12
        '
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Location = New System.Drawing.Point(232, 144)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(120, 18)
        Me.UltraLabel12.TabIndex = 23
        Me.UltraLabel12.Text = "Anzeige und Aufbau:"
        Me.UltraLabel12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'typGesamtpreis
        '
        Me.typGesamtpreis.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        ValueListItem8.DataValue = 0
        ValueListItem8.DisplayText = "Keine Gesamtsummen"
        ValueListItem9.DataValue = 1
        ValueListItem9.DisplayText = "Angaben nebeneinander"
        ValueListItem10.DataValue = 2
        ValueListItem10.DisplayText = "Angaben untereinander: Brutto - MWST - Netto"
        ValueListItem11.DataValue = 3
        ValueListItem11.DisplayText = "Angaben untereinander: Netto - MWST - Brutto"
        Me.typGesamtpreis.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11})
        Me.typGesamtpreis.Location = New System.Drawing.Point(232, 168)
        Me.typGesamtpreis.Name = "typGesamtpreis"
        Me.typGesamtpreis.Size = New System.Drawing.Size(320, 21)
        Me.typGesamtpreis.TabIndex = 22
        Me.typGesamtpreis.Text = "Angaben nebeneinander"
        Me.typGesamtpreis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'formatPreisG
        '
        ValueListItem12.DataValue = "##,##0.00 €"
        ValueListItem12.DisplayText = "1.000,00 €"
        ValueListItem13.DataValue = "##,##0.00 EUR"
        ValueListItem13.DisplayText = "1.000,00 EUR"
        ValueListItem14.DataValue = "##,##0.00"
        ValueListItem14.DisplayText = "1.000,00"
        Me.formatPreisG.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem12, ValueListItem13, ValueListItem14})
        Me.formatPreisG.Location = New System.Drawing.Point(232, 240)
        Me.formatPreisG.Name = "formatPreisG"
        Me.formatPreisG.Size = New System.Drawing.Size(128, 21)
        Me.formatPreisG.TabIndex = 21
        Me.formatPreisG.Text = "1.000,00 €"
        Me.formatPreisG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(216, 80)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(240, 24)
        Me.UltraLabel11.TabIndex = 20
        Me.UltraLabel11.Text = "Summenzeile der Gesamtbeträge:"
        Me.UltraLabel11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(232, 216)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(136, 24)
        Me.UltraLabel3.TabIndex = 19
        Me.UltraLabel3.Text = "Format der Preisangaben:"
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(594, 388)
        '
        'UltraLabel6
        '
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(216, 232)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(312, 56)
        Me.UltraLabel6.TabIndex = 22
        Me.UltraLabel6.Text = "Wenn Sie nachträglich Optionen wie die Reihenfolge der Spalten ändern möchten, ist es erforderlich, dass Sie die Tabelle neu erstellen."
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(216, 152)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(312, 64)
        Me.UltraLabel5.TabIndex = 21
        Me.UltraLabel5.Text = resources.GetString("UltraLabel5.Text")
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(216, 96)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(320, 40)
        Me.UltraLabel4.TabIndex = 20
        Me.UltraLabel4.Text = "Sie haben die Opionen für die Auflistung der Artikelpositionen festgelegt und die Tabelle kann nun erstellt werden."
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.UltraPictureBox1, Me.cmdOK, Me.cmdBack, Me.lblHead})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(594, 388)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Tag = "Wählen Sie die Spalten für die Tabelle der Artikelpositionen:"
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Tag = "Wählen Sie die Spalten für die Tabelle der Artikelpositionen:"
        UltraTab2.Text = "tab2"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Tag = "Wählen Sie die Spalten für die Tabelle der Artikelpositionen:"
        UltraTab3.Text = "tab3"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "tab4"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "tab5"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "tab6"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraPictureBox1)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.cmdOK)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.cmdBack)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.lblHead)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(594, 388)
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(31, 73)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.ScaleImage = Infragistics.Win.ScaleImage.OnlyWhenNeeded
        Me.UltraPictureBox1.Size = New System.Drawing.Size(133, 75)
        Me.UltraPictureBox1.TabIndex = 24
        '
        'dlgDruckvorlagen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(594, 388)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "dlgDruckvorlagen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auflistung der Artikelpositionen"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.optM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chNr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.optBH4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBH3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optBH1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.formatPreisT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPreisN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPreisB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chPreis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chSP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chMSatz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.typZuAb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chHead, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chLeer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chZwiSumme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chLeer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.typGesamtpreis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.formatPreisG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblHead As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chNr As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdBack As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents optM2 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents optM1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents optBH4 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents optBH3 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents optBH2 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents optBH1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chPreis As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chSP As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chMSatz As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents optPreisN As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents optPreisB As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chZwiSumme As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chLeer1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chLeer2 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chHead As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents formatPreisT As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents formatPreisG As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents typGesamtpreis As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents typZuAb As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
