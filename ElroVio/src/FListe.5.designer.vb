Partial Class FListe
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FListe))
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Del")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("letter")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Window")
        '
        'cmdKasse
        '
        Me.cmdKasse.Name = "cmdKasse"
        Me.cmdKasse.Padding = New System.Drawing.Size(3, 3)
        Me.cmdKasse.Size = New System.Drawing.Size(125, 67)
        Me.cmdKasse.TabIndex = 4
        Me.cmdKasse.Text = "Kassenbuch"
        Me.cmdKasse.UseAppStyling = False
        Me.cmdKasse.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdDruckvorlagen)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdRechner)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdPreisInfo)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdLabelPrint)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdStatistik)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdListOP)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdListRAB)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdFiskal)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 241)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(408, 144)
        Me.FlowLayoutPanel1.TabIndex = 12
        '
        'cmdDruckvorlagen
        '
        Me.cmdDruckvorlagen.AcceptsFocus = False
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdDruckvorlagen.Appearance = Appearance21
        Me.cmdDruckvorlagen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdDruckvorlagen.Location = New System.Drawing.Point(3, 3)
        Me.cmdDruckvorlagen.Name = "cmdDruckvorlagen"
        Me.cmdDruckvorlagen.Padding = New System.Drawing.Size(3, 3)
        Me.cmdDruckvorlagen.Size = New System.Drawing.Size(118, 59)
        Me.cmdDruckvorlagen.StyleSetName = "Special"
        Me.cmdDruckvorlagen.TabIndex = 2
        Me.cmdDruckvorlagen.Text = "Druckvorlagen Textbausteine"
        Me.cmdDruckvorlagen.UseAppStyling = False
        Me.cmdDruckvorlagen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdRechner
        '
        Me.cmdRechner.AcceptsFocus = False
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdRechner.Appearance = Appearance22
        Me.cmdRechner.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdRechner.Location = New System.Drawing.Point(127, 3)
        Me.cmdRechner.Name = "cmdRechner"
        Me.cmdRechner.Padding = New System.Drawing.Size(3, 3)
        Me.cmdRechner.Size = New System.Drawing.Size(65, 59)
        Me.cmdRechner.StyleSetName = "Special"
        Me.cmdRechner.TabIndex = 10
        Me.cmdRechner.Text = "Rechner"
        Me.cmdRechner.UseAppStyling = False
        Me.cmdRechner.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdPreisInfo
        '
        Me.cmdPreisInfo.AcceptsFocus = False
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdPreisInfo.Appearance = Appearance23
        Me.cmdPreisInfo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdPreisInfo.Location = New System.Drawing.Point(198, 3)
        Me.cmdPreisInfo.Name = "cmdPreisInfo"
        Me.cmdPreisInfo.Padding = New System.Drawing.Size(3, 3)
        Me.cmdPreisInfo.Size = New System.Drawing.Size(65, 59)
        Me.cmdPreisInfo.StyleSetName = "Special"
        Me.cmdPreisInfo.TabIndex = 9
        Me.cmdPreisInfo.Text = "Preisinfo"
        Me.cmdPreisInfo.UseAppStyling = False
        Me.cmdPreisInfo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdLabelPrint
        '
        Me.cmdLabelPrint.AcceptsFocus = False
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdLabelPrint.Appearance = Appearance24
        Me.cmdLabelPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdLabelPrint.Location = New System.Drawing.Point(269, 3)
        Me.cmdLabelPrint.Name = "cmdLabelPrint"
        Me.cmdLabelPrint.Padding = New System.Drawing.Size(3, 3)
        Me.cmdLabelPrint.Size = New System.Drawing.Size(65, 59)
        Me.cmdLabelPrint.StyleSetName = "Special"
        Me.cmdLabelPrint.TabIndex = 30
        Me.cmdLabelPrint.Text = "Etiketten"
        Me.cmdLabelPrint.UseAppStyling = False
        Me.cmdLabelPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdStatistik
        '
        Me.cmdStatistik.AcceptsFocus = False
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdStatistik.Appearance = Appearance25
        Me.cmdStatistik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdStatistik.Location = New System.Drawing.Point(3, 68)
        Me.cmdStatistik.Name = "cmdStatistik"
        Me.cmdStatistik.Padding = New System.Drawing.Size(3, 3)
        Me.cmdStatistik.Size = New System.Drawing.Size(118, 59)
        Me.cmdStatistik.StyleSetName = "Special"
        Me.cmdStatistik.TabIndex = 10
        Me.cmdStatistik.Text = "Statistiken und Berichte"
        Me.cmdStatistik.UseAppStyling = False
        Me.cmdStatistik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdListOP
        '
        Me.cmdListOP.AcceptsFocus = False
        Appearance26.Image = My.Resources.Resources.Print16
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdListOP.Appearance = Appearance26
        Me.cmdListOP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdListOP.Location = New System.Drawing.Point(127, 68)
        Me.cmdListOP.Name = "cmdListOP"
        Me.cmdListOP.Padding = New System.Drawing.Size(3, 3)
        Me.cmdListOP.Size = New System.Drawing.Size(65, 59)
        Me.cmdListOP.StyleSetName = "Special"
        Me.cmdListOP.TabIndex = 12
        Me.cmdListOP.Text = "OP-Liste"
        Me.cmdListOP.UseAppStyling = False
        Me.cmdListOP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdListRAB
        '
        Me.cmdListRAB.AcceptsFocus = False
        Appearance1.Image = My.Resources.Resources.Print16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdListRAB.Appearance = Appearance1
        Me.cmdListRAB.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdListRAB.Location = New System.Drawing.Point(198, 68)
        Me.cmdListRAB.Name = "cmdListRAB"
        Me.cmdListRAB.Padding = New System.Drawing.Size(3, 3)
        Me.cmdListRAB.Size = New System.Drawing.Size(65, 59)
        Me.cmdListRAB.StyleSetName = "Special"
        Me.cmdListRAB.TabIndex = 11
        Me.cmdListRAB.Text = "RAB"
        Me.cmdListRAB.UseAppStyling = False
        Me.cmdListRAB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdFiskal
        '
        Me.cmdFiskal.AcceptsFocus = False
        Appearance2.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdFiskal.Appearance = Appearance2
        Me.cmdFiskal.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdFiskal.Location = New System.Drawing.Point(269, 68)
        Me.cmdFiskal.Name = "cmdFiskal"
        Me.cmdFiskal.Padding = New System.Drawing.Size(3, 3)
        Me.cmdFiskal.Size = New System.Drawing.Size(97, 59)
        Me.cmdFiskal.StyleSetName = "Special"
        Me.cmdFiskal.TabIndex = 31
        Me.cmdFiskal.Text = "Export Finanzdaten"
        Me.cmdFiskal.UseAppStyling = False
        Me.cmdFiskal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(408, 385)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.UltraGroupBox1)
        Me.Panel2.Controls.Add(Me.UltraGroupBox5)
        Me.Panel2.Controls.Add(Me.UltraPictureBox1)
        Me.Panel2.Controls.Add(Me.cfgAllgemein)
        Me.Panel2.Controls.Add(Me.cfgFaktura)
        Me.Panel2.Controls.Add(Me.cfgPrint)
        Me.Panel2.Controls.Add(Me.cfgAdressen)
        Me.Panel2.Controls.Add(Me.cfgZVMW)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(408, 385)
        Me.Panel2.TabIndex = 6
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox1.Controls.Add(Me.cfgAppDataDIR)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(19, 293)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(318, 68)
        Me.UltraGroupBox1.TabIndex = 23
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'cfgAppDataDIR
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.cfgAppDataDIR.Appearance = Appearance3
        Me.cfgAppDataDIR.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cfgAppDataDIR.Location = New System.Drawing.Point(10, 17)
        Me.cfgAppDataDIR.Name = "cfgAppDataDIR"
        Me.cfgAppDataDIR.Padding = New System.Drawing.Size(8, 0)
        Me.cfgAppDataDIR.Size = New System.Drawing.Size(237, 28)
        Me.cfgAppDataDIR.StyleSetName = "Special"
        Me.cfgAppDataDIR.TabIndex = 22
        Me.cfgAppDataDIR.Text = "Verzeichnis für Konfigurationsdateien"
        Me.cfgAppDataDIR.UseAppStyling = False
        Me.cfgAppDataDIR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox5.Controls.Add(Me.cfgStartwerte)
        Me.UltraGroupBox5.Controls.Add(Me.cfgGlasPreis)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(19, 200)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(318, 89)
        Me.UltraGroupBox5.TabIndex = 8
        Me.UltraGroupBox5.UseAppStyling = False
        '
        'cfgStartwerte
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.cfgStartwerte.Appearance = Appearance4
        Me.cfgStartwerte.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cfgStartwerte.Location = New System.Drawing.Point(10, 17)
        Me.cfgStartwerte.Name = "cfgStartwerte"
        Me.cfgStartwerte.Padding = New System.Drawing.Size(5, 0)
        Me.cfgStartwerte.Size = New System.Drawing.Size(227, 25)
        Me.cfgStartwerte.TabIndex = 7
        Me.cfgStartwerte.Text = "Belegnummern: Startwerte festlegen"
        Me.cfgStartwerte.UseAppStyling = False
        Me.cfgStartwerte.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cfgGlasPreis
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.cfgGlasPreis.Appearance = Appearance5
        Me.cfgGlasPreis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cfgGlasPreis.Location = New System.Drawing.Point(10, 48)
        Me.cfgGlasPreis.Name = "cfgGlasPreis"
        Me.cfgGlasPreis.Padding = New System.Drawing.Size(5, 0)
        Me.cfgGlasPreis.Size = New System.Drawing.Size(227, 25)
        Me.cfgGlasPreis.TabIndex = 5
        Me.cfgGlasPreis.Text = "Glaspreislisten"
        Me.cfgGlasPreis.UseAppStyling = False
        Me.cfgGlasPreis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPictureBox1
        '
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraPictureBox1.Appearance = Appearance6
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(277, 18)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(100, 50)
        Me.UltraPictureBox1.TabIndex = 6
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cfgAllgemein
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.cfgAllgemein.Appearance = Appearance7
        Me.cfgAllgemein.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cfgAllgemein.Location = New System.Drawing.Point(29, 58)
        Me.cfgAllgemein.Name = "cfgAllgemein"
        Me.cfgAllgemein.Padding = New System.Drawing.Size(5, 0)
        Me.cfgAllgemein.Size = New System.Drawing.Size(227, 25)
        Me.cfgAllgemein.TabIndex = 0
        Me.cfgAllgemein.Text = "Allgemein"
        Me.cfgAllgemein.UseAppStyling = False
        Me.cfgAllgemein.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cfgFaktura
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.cfgFaktura.Appearance = Appearance8
        Me.cfgFaktura.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cfgFaktura.Location = New System.Drawing.Point(29, 89)
        Me.cfgFaktura.Name = "cfgFaktura"
        Me.cfgFaktura.Padding = New System.Drawing.Size(5, 0)
        Me.cfgFaktura.Size = New System.Drawing.Size(227, 25)
        Me.cfgFaktura.TabIndex = 1
        Me.cfgFaktura.Text = "Angebot und Rechnung"
        Me.cfgFaktura.UseAppStyling = False
        Me.cfgFaktura.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cfgPrint
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.cfgPrint.Appearance = Appearance9
        Me.cfgPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cfgPrint.Location = New System.Drawing.Point(29, 120)
        Me.cfgPrint.Name = "cfgPrint"
        Me.cfgPrint.Padding = New System.Drawing.Size(5, 0)
        Me.cfgPrint.Size = New System.Drawing.Size(227, 25)
        Me.cfgPrint.TabIndex = 4
        Me.cfgPrint.Text = "Drucker, Kopien, Standardvorlagen"
        Me.cfgPrint.UseAppStyling = False
        Me.cfgPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cfgAdressen
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.cfgAdressen.Appearance = Appearance10
        Me.cfgAdressen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cfgAdressen.Location = New System.Drawing.Point(29, 27)
        Me.cfgAdressen.Name = "cfgAdressen"
        Me.cfgAdressen.Padding = New System.Drawing.Size(5, 0)
        Me.cfgAdressen.Size = New System.Drawing.Size(227, 25)
        Me.cfgAdressen.TabIndex = 2
        Me.cfgAdressen.Text = "Adressen"
        Me.cfgAdressen.UseAppStyling = False
        Me.cfgAdressen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cfgZVMW
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.cfgZVMW.Appearance = Appearance11
        Me.cfgZVMW.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cfgZVMW.Location = New System.Drawing.Point(29, 151)
        Me.cfgZVMW.Name = "cfgZVMW"
        Me.cfgZVMW.Padding = New System.Drawing.Size(5, 0)
        Me.cfgZVMW.Size = New System.Drawing.Size(227, 25)
        Me.cfgZVMW.TabIndex = 3
        Me.cfgZVMW.Text = "Zahlungsverkehr und Mahnwesen"
        Me.cfgZVMW.UseAppStyling = False
        Me.cfgZVMW.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(408, 385)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.StmCostCenter)
        Me.Panel4.Controls.Add(Me.UltraPictureBox2)
        Me.Panel4.Controls.Add(Me.UltraGroupBox4)
        Me.Panel4.Controls.Add(Me.UltraGroupBox3)
        Me.Panel4.Controls.Add(Me.stmMWST)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(408, 385)
        Me.Panel4.TabIndex = 7
        '
        'StmCostCenter
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.StmCostCenter.Appearance = Appearance12
        Me.StmCostCenter.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.StmCostCenter.Location = New System.Drawing.Point(47, 27)
        Me.StmCostCenter.Name = "StmCostCenter"
        Me.StmCostCenter.Padding = New System.Drawing.Size(5, 0)
        Me.StmCostCenter.Size = New System.Drawing.Size(200, 25)
        Me.StmCostCenter.TabIndex = 9
        Me.StmCostCenter.Text = "Kostenstellen"
        Me.StmCostCenter.UseAppStyling = False
        Me.StmCostCenter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPictureBox2
        '
        Appearance13.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraPictureBox2.Appearance = Appearance13
        Me.UltraPictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox2.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox2.Image = CType(resources.GetObject("UltraPictureBox2.Image"), Object)
        Me.UltraPictureBox2.Location = New System.Drawing.Point(291, 27)
        Me.UltraPictureBox2.Name = "UltraPictureBox2"
        Me.UltraPictureBox2.Size = New System.Drawing.Size(73, 36)
        Me.UltraPictureBox2.TabIndex = 8
        Me.UltraPictureBox2.UseAppStyling = False
        Me.UltraPictureBox2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox4.Controls.Add(Me.stmZZ)
        Me.UltraGroupBox4.Controls.Add(Me.stmSK)
        Me.UltraGroupBox4.Controls.Add(Me.stmBank)
        Me.UltraGroupBox4.Controls.Add(Me.stmMW)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(34, 215)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(318, 157)
        Me.UltraGroupBox4.TabIndex = 7
        Me.UltraGroupBox4.Text = "Zahlungsverkehr"
        Me.UltraGroupBox4.UseAppStyling = False
        '
        'stmZZ
        '
        Appearance14.TextHAlignAsString = "Left"
        Me.stmZZ.Appearance = Appearance14
        Me.stmZZ.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.stmZZ.Location = New System.Drawing.Point(13, 122)
        Me.stmZZ.Name = "stmZZ"
        Me.stmZZ.Padding = New System.Drawing.Size(5, 0)
        Me.stmZZ.Size = New System.Drawing.Size(200, 25)
        Me.stmZZ.TabIndex = 7
        Me.stmZZ.Text = "Zahlungsziele"
        Me.stmZZ.UseAppStyling = False
        Me.stmZZ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stmSK
        '
        Appearance15.TextHAlignAsString = "Left"
        Me.stmSK.Appearance = Appearance15
        Me.stmSK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.stmSK.Location = New System.Drawing.Point(13, 91)
        Me.stmSK.Name = "stmSK"
        Me.stmSK.Padding = New System.Drawing.Size(5, 0)
        Me.stmSK.Size = New System.Drawing.Size(200, 25)
        Me.stmSK.TabIndex = 6
        Me.stmSK.Text = "Sachkonten"
        Me.stmSK.UseAppStyling = False
        Me.stmSK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stmBank
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.stmBank.Appearance = Appearance16
        Me.stmBank.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.stmBank.Location = New System.Drawing.Point(13, 29)
        Me.stmBank.Name = "stmBank"
        Me.stmBank.Padding = New System.Drawing.Size(5, 0)
        Me.stmBank.Size = New System.Drawing.Size(200, 25)
        Me.stmBank.TabIndex = 3
        Me.stmBank.Text = "Banken"
        Me.stmBank.UseAppStyling = False
        Me.stmBank.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stmMW
        '
        Appearance17.TextHAlignAsString = "Left"
        Me.stmMW.Appearance = Appearance17
        Me.stmMW.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.stmMW.Location = New System.Drawing.Point(13, 60)
        Me.stmMW.Name = "stmMW"
        Me.stmMW.Padding = New System.Drawing.Size(5, 0)
        Me.stmMW.Size = New System.Drawing.Size(200, 25)
        Me.stmMW.TabIndex = 5
        Me.stmMW.Text = "Mahnverfahren und Mahntexte"
        Me.stmMW.UseAppStyling = False
        Me.stmMW.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox3.Controls.Add(Me.stmContactStatus)
        Me.UltraGroupBox3.Controls.Add(Me.stmAnrede)
        Me.UltraGroupBox3.Controls.Add(Me.stmTitel)
        Me.UltraGroupBox3.Controls.Add(Me.stmKat)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(34, 103)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(318, 104)
        Me.UltraGroupBox3.TabIndex = 6
        Me.UltraGroupBox3.Text = "Adressen"
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'stmContactStatus
        '
        Appearance18.TextHAlignAsString = "Left"
        Me.stmContactStatus.Appearance = Appearance18
        Me.stmContactStatus.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.stmContactStatus.Location = New System.Drawing.Point(186, 28)
        Me.stmContactStatus.Name = "stmContactStatus"
        Me.stmContactStatus.Padding = New System.Drawing.Size(5, 0)
        Me.stmContactStatus.Size = New System.Drawing.Size(70, 25)
        Me.stmContactStatus.TabIndex = 5
        Me.stmContactStatus.Text = "Status"
        Me.stmContactStatus.UseAppStyling = False
        Me.stmContactStatus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stmAnrede
        '
        Appearance19.TextHAlignAsString = "Left"
        Me.stmAnrede.Appearance = Appearance19
        Me.stmAnrede.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.stmAnrede.Location = New System.Drawing.Point(13, 28)
        Me.stmAnrede.Name = "stmAnrede"
        Me.stmAnrede.Padding = New System.Drawing.Size(5, 0)
        Me.stmAnrede.Size = New System.Drawing.Size(70, 25)
        Me.stmAnrede.TabIndex = 0
        Me.stmAnrede.Text = "Anrede"
        Me.stmAnrede.UseAppStyling = False
        Me.stmAnrede.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stmTitel
        '
        Appearance20.TextHAlignAsString = "Left"
        Me.stmTitel.Appearance = Appearance20
        Me.stmTitel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.stmTitel.Location = New System.Drawing.Point(100, 28)
        Me.stmTitel.Name = "stmTitel"
        Me.stmTitel.Padding = New System.Drawing.Size(5, 0)
        Me.stmTitel.Size = New System.Drawing.Size(70, 25)
        Me.stmTitel.TabIndex = 1
        Me.stmTitel.Text = "Titel"
        Me.stmTitel.UseAppStyling = False
        Me.stmTitel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stmKat
        '
        Appearance29.TextHAlignAsString = "Left"
        Me.stmKat.Appearance = Appearance29
        Me.stmKat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.stmKat.Location = New System.Drawing.Point(13, 61)
        Me.stmKat.Name = "stmKat"
        Me.stmKat.Padding = New System.Drawing.Size(5, 0)
        Me.stmKat.Size = New System.Drawing.Size(200, 25)
        Me.stmKat.TabIndex = 4
        Me.stmKat.Text = "Kategorie"
        Me.stmKat.UseAppStyling = False
        Me.stmKat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stmMWST
        '
        Appearance30.TextHAlignAsString = "Left"
        Me.stmMWST.Appearance = Appearance30
        Me.stmMWST.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.stmMWST.Location = New System.Drawing.Point(47, 61)
        Me.stmMWST.Name = "stmMWST"
        Me.stmMWST.Padding = New System.Drawing.Size(5, 0)
        Me.stmMWST.Size = New System.Drawing.Size(200, 25)
        Me.stmMWST.TabIndex = 2
        Me.stmMWST.Text = "Mehrwertsteuersätze"
        Me.stmMWST.UseAppStyling = False
        Me.stmMWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 40)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.PanelProject)
        Me.SplitContainer1.Panel1Collapsed = True
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraTabData)
        Me.SplitContainer1.Size = New System.Drawing.Size(784, 491)
        Me.SplitContainer1.SplitterDistance = 260
        Me.SplitContainer1.TabIndex = 1
        '
        'PanelProject
        '
        Me.PanelProject.Controls.Add(Me.SplitContainer2)
        Me.PanelProject.Controls.Add(Me._PanelProject_Toolbars_Dock_Area_Left)
        Me.PanelProject.Controls.Add(Me._PanelProject_Toolbars_Dock_Area_Right)
        Me.PanelProject.Controls.Add(Me._PanelProject_Toolbars_Dock_Area_Bottom)
        Me.PanelProject.Controls.Add(Me._PanelProject_Toolbars_Dock_Area_Top)
        Me.PanelProject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelProject.Location = New System.Drawing.Point(0, 0)
        Me.PanelProject.Name = "PanelProject"
        Me.PanelProject.Size = New System.Drawing.Size(260, 100)
        Me.PanelProject.TabIndex = 2
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.UGridProjekte)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.TemplateTaskListProjects)
        Me.SplitContainer2.Size = New System.Drawing.Size(260, 76)
        Me.SplitContainer2.SplitterDistance = 25
        Me.SplitContainer2.TabIndex = 5
        '
        'UGridProjekte
        '
        Me.UltraToolbarsManager2.SetContextMenuUltra(Me.UGridProjekte, "menProjekt")
        Appearance31.BackColor = System.Drawing.Color.White
        Me.UGridProjekte.DisplayLayout.Appearance = Appearance31
        Me.UGridProjekte.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.Color.Cornsilk
        Me.UGridProjekte.DisplayLayout.Override.RowAppearance = Appearance27
        Me.UGridProjekte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UGridProjekte.Location = New System.Drawing.Point(0, 0)
        Me.UGridProjekte.Name = "UGridProjekte"
        Me.UGridProjekte.Size = New System.Drawing.Size(260, 25)
        Me.UGridProjekte.TabIndex = 0
        Me.UGridProjekte.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TemplateTaskListProjects
        '
        Me.TemplateTaskListProjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplateTaskListProjects.Location = New System.Drawing.Point(0, 0)
        Me.TemplateTaskListProjects.Name = "TemplateTaskListProjects"
        Me.TemplateTaskListProjects.Size = New System.Drawing.Size(260, 47)
        Me.TemplateTaskListProjects.TabIndex = 0
        '
        '_PanelProject_Toolbars_Dock_Area_Left
        '
        Me._PanelProject_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelProject_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._PanelProject_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._PanelProject_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelProject_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._PanelProject_Toolbars_Dock_Area_Left.Name = "_PanelProject_Toolbars_Dock_Area_Left"
        Me._PanelProject_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 76)
        Me._PanelProject_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me.PanelProject
        Me.UltraToolbarsManager2.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager2.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager2.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 0
        ButtonTool30.InstanceProps.IsFirstInGroup = True
        ButtonTool31.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31})
        UltraToolbar3.Text = "UltraToolbar1"
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
        Me.UltraToolbarsManager2.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager2.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
    End Sub

End Class
