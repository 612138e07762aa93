Partial Class dlgEinstellungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgEinstellungen))
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance3434 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook6 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'stammBank
        '
        Appearance87.BackColor = System.Drawing.Color.Transparent
        Appearance87.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance87.Image = CType(resources.GetObject("Appearance87.Image"), Object)
        Appearance87.TextVAlignAsString = "Middle"
        Me.stammBank.Appearance = Appearance87
        Appearance88.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance88.FontData.BoldAsString = "True"
        Appearance88.FontData.UnderlineAsString = "True"
        Appearance88.ForeColor = System.Drawing.Color.RoyalBlue
        Me.stammBank.HotTrackAppearance = Appearance88
        Me.stammBank.Location = New System.Drawing.Point(325, 402)
        Me.stammBank.Name = "stammBank"
        Me.stammBank.Size = New System.Drawing.Size(138, 21)
        Me.stammBank.TabIndex = 200
        Me.stammBank.Text = "Bank"
        Me.stammBank.UseAppStyling = False
        Me.stammBank.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.stammBank.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stammMV2
        '
        Appearance76.BackColor = System.Drawing.Color.Transparent
        Appearance76.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance76.Image = CType(resources.GetObject("Appearance76.Image"), Object)
        Appearance76.TextVAlignAsString = "Middle"
        Me.stammMV2.Appearance = Appearance76
        Appearance83.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance83.FontData.BoldAsString = "True"
        Appearance83.FontData.UnderlineAsString = "True"
        Appearance83.ForeColor = System.Drawing.Color.RoyalBlue
        Me.stammMV2.HotTrackAppearance = Appearance83
        Me.stammMV2.Location = New System.Drawing.Point(169, 429)
        Me.stammMV2.Name = "stammMV2"
        Me.stammMV2.Size = New System.Drawing.Size(138, 21)
        Me.stammMV2.TabIndex = 199
        Me.stammMV2.Text = "Mahnverfahren"
        Me.stammMV2.UseAppStyling = False
        Me.stammMV2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.stammMV2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stammZZ2
        '
        Appearance56.BackColor = System.Drawing.Color.Transparent
        Appearance56.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance56.Image = CType(resources.GetObject("Appearance56.Image"), Object)
        Appearance56.TextVAlignAsString = "Middle"
        Me.stammZZ2.Appearance = Appearance56
        Appearance69.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance69.FontData.BoldAsString = "True"
        Appearance69.FontData.UnderlineAsString = "True"
        Appearance69.ForeColor = System.Drawing.Color.RoyalBlue
        Me.stammZZ2.HotTrackAppearance = Appearance69
        Me.stammZZ2.Location = New System.Drawing.Point(169, 402)
        Me.stammZZ2.Name = "stammZZ2"
        Me.stammZZ2.Size = New System.Drawing.Size(138, 21)
        Me.stammZZ2.TabIndex = 198
        Me.stammZZ2.Text = "Zahlungsgziel"
        Me.stammZZ2.UseAppStyling = False
        Me.stammZZ2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.stammZZ2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel14
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel14.Appearance = Appearance1
        Me.UltraLabel14.AutoSize = True
        Me.UltraLabel14.Location = New System.Drawing.Point(82, 378)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel14.Size = New System.Drawing.Size(112, 14)
        Me.UltraLabel14.TabIndex = 197
        Me.UltraLabel14.Text = "Zu den Stammdaten:"
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel29
        '
        Appearance77.BackColor = System.Drawing.Color.Transparent
        Appearance77.FontData.BoldAsString = "True"
        Appearance77.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.UltraLabel29.Appearance = Appearance77
        Me.UltraLabel29.AutoSize = True
        Me.UltraLabel29.Location = New System.Drawing.Point(40, 26)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(67, 14)
        Me.UltraLabel29.TabIndex = 164
        Me.UltraLabel29.Text = "Mahnwesen"
        Me.UltraLabel29.UseAppStyling = False
        Me.UltraLabel29.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MZins
        '
        Appearance24.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.MZins.Appearance = Appearance24
        Me.MZins.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Me.MZins.FormatString = ""
        Me.MZins.Location = New System.Drawing.Point(239, 144)
        Me.MZins.MaskInput = "nn.nn"
        Me.MZins.MaxValue = CType(99.99!, Single)
        Me.MZins.MinValue = 0
        Me.MZins.Name = "MZins"
        Me.MZins.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Single]
        Me.MZins.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MZins.Size = New System.Drawing.Size(64, 19)
        Me.MZins.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.MZins.TabIndex = 156
        Me.MZins.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.MZins.Tag = "VK"
        Me.MZins.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel97
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.UltraLabel97.Appearance = Appearance22
        Me.UltraLabel97.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel97.Location = New System.Drawing.Point(105, 144)
        Me.UltraLabel97.Name = "UltraLabel97"
        Me.UltraLabel97.Size = New System.Drawing.Size(128, 16)
        Me.UltraLabel97.TabIndex = 161
        Me.UltraLabel97.Text = "Verzugszins:"
        '
        'UltraLabel95
        '
        Me.UltraLabel95.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel95.Location = New System.Drawing.Point(309, 94)
        Me.UltraLabel95.Name = "UltraLabel95"
        Me.UltraLabel95.Size = New System.Drawing.Size(59, 18)
        Me.UltraLabel95.TabIndex = 158
        Me.UltraLabel95.Text = "Tage"
        '
        'LabelMahnfrist
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.LabelMahnfrist.Appearance = Appearance13
        Me.LabelMahnfrist.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelMahnfrist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMahnfrist.Location = New System.Drawing.Point(105, 97)
        Me.LabelMahnfrist.Name = "LabelMahnfrist"
        Me.LabelMahnfrist.Size = New System.Drawing.Size(128, 16)
        Me.LabelMahnfrist.TabIndex = 160
        Me.LabelMahnfrist.Text = "Mahnvorlaufs - Frist:"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.UltraTabControl2)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel94)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(751, 466)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl10)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl12)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(751, 466)
        Me.UltraTabControl2.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.UltraTabControl2.TabIndex = 3
        UltraTab8.Key = "printV"
        UltraTab8.TabPage = Me.UltraTabPageControl9
        UltraTab8.Text = "Druckvorlagen"
        UltraTab9.Key = "printS"
        UltraTab9.TabPage = Me.UltraTabPageControl10
        UltraTab9.Text = "Drucker / Kopien"
        UltraTab10.Key = "printA"
        UltraTab10.TabPage = Me.UltraTabPageControl12
        UltraTab10.Text = "Adress-DIN"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8, UltraTab9, UltraTab10})
        Me.UltraTabControl2.UseAppStyling = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(749, 443)
        '
        'UltraLabel94
        '
        Me.UltraLabel94.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel94.Location = New System.Drawing.Point(229, 108)
        Me.UltraLabel94.Name = "UltraLabel94"
        Me.UltraLabel94.Size = New System.Drawing.Size(59, 18)
        Me.UltraLabel94.TabIndex = 159
        Me.UltraLabel94.Text = "Prozent"
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.UltraPanelNavImage)
        Me.UltraTabPageControl13.Controls.Add(Me.printersCombo)
        Me.UltraTabPageControl13.Controls.Add(Me.GridPapierzufuhr)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(751, 466)
        '
        'UltraPanelNavImage
        '
        '
        'UltraPanelNavImage.ClientArea
        '
        Me.UltraPanelNavImage.ClientArea.Controls.Add(Me.PanelNavImage)
        Me.UltraPanelNavImage.Location = New System.Drawing.Point(18, 221)
        Me.UltraPanelNavImage.Name = "UltraPanelNavImage"
        Me.UltraPanelNavImage.Size = New System.Drawing.Size(428, 216)
        Me.UltraPanelNavImage.TabIndex = 179
        Me.UltraPanelNavImage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelNavImage
        '
        Me.PanelNavImage.AutoSize = True
        Me.PanelNavImage.BackColor = System.Drawing.Color.Transparent
        Me.PanelNavImage.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNavImage.Location = New System.Drawing.Point(0, 0)
        Me.PanelNavImage.Name = "PanelNavImage"
        Me.PanelNavImage.Size = New System.Drawing.Size(428, 0)
        Me.PanelNavImage.TabIndex = 1
        '
        'printersCombo
        '
        Me.printersCombo.DropDownListWidth = -1
        Me.printersCombo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.printersCombo.Location = New System.Drawing.Point(18, 169)
        Me.printersCombo.Name = "printersCombo"
        Me.printersCombo.Size = New System.Drawing.Size(186, 21)
        Me.printersCombo.TabIndex = 177
        '
        'GridPapierzufuhr
        '
        Me.GridPapierzufuhr.Location = New System.Drawing.Point(18, 12)
        Me.GridPapierzufuhr.Name = "GridPapierzufuhr"
        Me.GridPapierzufuhr.Size = New System.Drawing.Size(254, 151)
        Me.GridPapierzufuhr.TabIndex = 176
        '
        'InfoThema
        '
        Appearance39.AlphaLevel = CType(200, Short)
        Appearance39.BackColor = System.Drawing.Color.White
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.FontData.UnderlineAsString = "False"
        Appearance39.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance39.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance39.TextHAlignAsString = "Center"
        Appearance39.TextVAlignAsString = "Middle"
        Me.InfoThema.Appearance = Appearance39
        Me.InfoThema.AutoSize = True
        Me.InfoThema.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoThema.ImageSize = New System.Drawing.Size(32, 32)
        Me.InfoThema.Location = New System.Drawing.Point(10, 10)
        Me.InfoThema.Name = "InfoThema"
        Me.InfoThema.Padding = New System.Drawing.Size(0, 6)
        Me.InfoThema.Size = New System.Drawing.Size(173, 26)
        Me.InfoThema.TabIndex = 4
        Me.InfoThema.Text = "Hinweise:"
        Me.InfoThema.UseAppStyling = False
        Me.InfoThema.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance3.AlphaLevel = CType(200, Short)
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 36)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(173, 36)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Hinweise:"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.Visible = False
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(396, 297)
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(396, 278)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(396, 297)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(396, 278)
        '
        'dlgEinstellungen_Fill_Panel
        '
        Me.dlgEinstellungen_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dlgEinstellungen_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.dlgEinstellungen_Fill_Panel.Controls.Add(Me.UltraPanel1)
        Me.dlgEinstellungen_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgEinstellungen_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgEinstellungen_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgEinstellungen_Fill_Panel.Name = "dlgEinstellungen_Fill_Panel"
        Me.dlgEinstellungen_Fill_Panel.Size = New System.Drawing.Size(753, 552)
        Me.dlgEinstellungen_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Appearance36.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance36.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraTabControl1.Appearance = Appearance36
        Appearance44.BackColor = System.Drawing.Color.White
        Me.UltraTabControl1.ClientAreaAppearance = Appearance44
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl13)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.ImageList = Me.ImageList1
        Me.UltraTabControl1.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.UltraPanel2})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(753, 511)
        Me.UltraTabControl1.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.UltraTabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl1.TabIndex = 184
        Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowSizeToFit
        Appearance3434.Image = "OP10 Gears 24.png"
        UltraTab11.Appearance = Appearance3434
        UltraTab11.TabPage = Me.UltraTabPageControl3
        UltraTab11.Text = "Allgemein"
        Appearance6.Image = "OP10 Gears 24.png"
        UltraTab12.Appearance = Appearance6
        UltraTab12.TabPage = Me.UltraTabPageControl4
        UltraTab12.Text = "A + R"
        Appearance89.Image = "OP10 Gears 24.png"
        UltraTab13.Appearance = Appearance89
        UltraTab13.TabPage = Me.UltraTabPageControl5
        UltraTab13.Text = "Glas - Preislisten"
        Appearance33.Image = "C&M036.ico"
        UltraTab14.Appearance = Appearance33
        UltraTab14.TabPage = Me.UltraTabPageControl6
        UltraTab14.Text = "Adressen"
        Appearance73.Image = "Currency Euro.png"
        UltraTab15.Appearance = Appearance73
        UltraTab15.TabPage = Me.UltraTabPageControl7
        UltraTab15.Text = "Z + M"
        Appearance81.Image = "Print.png"
        UltraTab16.Appearance = Appearance81
        UltraTab16.TabPage = Me.UltraTabPageControl8
        UltraTab16.Text = "Drucken"
        UltraTab1.TabPage = Me.UltraTabPageControl13
        UltraTab1.Text = "Hidden"
        UltraTab1.Visible = False
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab11, UltraTab12, UltraTab13, UltraTab14, UltraTab15, UltraTab16, UltraTab1})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraPanel2)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(751, 466)
        '
        'UltraPanel2
        '
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Appearance71.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.UltraPanel2.Appearance = Appearance71
        Me.UltraPanel2.AutoScroll = True
        Me.UltraPanel2.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.PanelInfoText)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraPictureBox1)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPanel2.Location = New System.Drawing.Point(556, 0)
        Me.UltraPanel2.Name = "UltraPanel2"
        ScrollBarLook6.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.UltraPanel2.ScrollBarLook = ScrollBarLook6
        Me.UltraPanel2.Size = New System.Drawing.Size(195, 466)
        Me.UltraPanel2.TabIndex = 1
        Me.UltraPanel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelInfoText
        '
        Me.PanelInfoText.AutoSize = True
        Me.PanelInfoText.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelInfoText.BackColor = System.Drawing.Color.White
        Me.PanelInfoText.Controls.Add(Me.txcInfo)
        Me.PanelInfoText.Controls.Add(Me.UltraLabel1)
        Me.PanelInfoText.Controls.Add(Me.InfoThema)
        Me.PanelInfoText.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelInfoText.Location = New System.Drawing.Point(0, 61)
        Me.PanelInfoText.Name = "PanelInfoText"
        Me.PanelInfoText.Padding = New System.Windows.Forms.Padding(10)
        Me.PanelInfoText.Size = New System.Drawing.Size(193, 98)
        Me.PanelInfoText.TabIndex = 7
        '
        'txcInfo
        '
        Me.txcInfo.AutoControlSize.AutoExpand = TXTextControl.AutoSizeDirection.Vertical
        Me.txcInfo.AutoControlSize.AutoShrink = TXTextControl.AutoSizeDirection.Vertical
        Me.txcInfo.BorderStyle = TXTextControl.BorderStyle.None
        Me.txcInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.txcInfo.EditMode = TXTextControl.EditMode.ReadOnly
        Me.txcInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txcInfo.Location = New System.Drawing.Point(10, 72)
        Me.txcInfo.Name = "txcInfo"
        Me.txcInfo.PageMargins.Bottom = 79
        Me.txcInfo.PageMargins.Left = 79
        Me.txcInfo.PageMargins.Right = 79
        Me.txcInfo.PageMargins.Top = 79
        Me.txcInfo.Size = New System.Drawing.Size(173, 16)
        Me.txcInfo.TabIndex = 6
        Me.txcInfo.TabStop = False
        Me.txcInfo.Text = "Message"
        Me.txcInfo.ViewMode = TXTextControl.ViewMode.Normal
        '
        'UltraPictureBox1
        '
        Appearance2.AlphaLevel = CType(183, Short)
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.UltraPictureBox1.Appearance = Appearance2
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Padding = New System.Drawing.Size(0, 8)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(193, 61)
        Me.UltraPictureBox1.TabIndex = 5
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "C&M036.ico")
        Me.ImageList1.Images.SetKeyName(1, "OP10 Gears 24.png")
        Me.ImageList1.Images.SetKeyName(2, "Currency Euro.png")
        Me.ImageList1.Images.SetKeyName(3, "Print.png")
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel1)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 511)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(753, 41)
        Me.UltraPanel1.TabIndex = 186
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cmdCl)
        Me.Panel1.Controls.Add(Me.cmdOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(529, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(224, 41)
        Me.Panel1.TabIndex = 0
        '
        'cmdCl
        '
        Me.cmdCl.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003HighContrast
        Me.cmdCl.Location = New System.Drawing.Point(118, 10)
        Me.cmdCl.Name = "cmdCl"
        Me.cmdCl.Size = New System.Drawing.Size(94, 25)
        Me.cmdCl.TabIndex = 1
        Me.cmdCl.Text = "Abbrechen"
        Me.cmdCl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003HighContrast
        Me.cmdOK.Location = New System.Drawing.Point(18, 10)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(94, 25)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Übernehmen"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgEinstellungen_Toolbars_Dock_Area_Left
        '
        Me._dlgEinstellungen_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEinstellungen_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEinstellungen_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgEinstellungen_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEinstellungen_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgEinstellungen_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgEinstellungen_Toolbars_Dock_Area_Left.Name = "_dlgEinstellungen_Toolbars_Dock_Area_Left"
        Me._dlgEinstellungen_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 552)
    End Sub

End Class
