Partial Class dlgEinstellungen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgEinstellungen))
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim WappenAlly As Infragistics.Win.UltraWinEditors.DropDownEditorButton = New Infragistics.Win.UltraWinEditors.DropDownEditorButton("aof")
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo17 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hilfethema unter 'Hinweise' anzeigen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo13 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hilfethema unter 'Hinweise' anzeigen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo14 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hilfethema unter 'Hinweise' anzeigen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'UltraLabel22
        '
        Me.UltraLabel22.Location = New System.Drawing.Point(43, 20)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(83, 20)
        Me.UltraLabel22.TabIndex = 179
        Me.UltraLabel22.Text = "Aufmass"
        Me.UltraLabel22.UseAppStyling = False
        Me.UltraLabel22.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel21
        '
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.UltraLabel21.Appearance = Appearance36
        Me.UltraLabel21.Location = New System.Drawing.Point(40, 203)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel21.TabIndex = 178
        Me.UltraLabel21.Text = "Elmelia / Gothaer"
        Me.UltraLabel21.UseAppStyling = False
        Me.UltraLabel21.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel120
        '
        Me.UltraLabel120.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel120.Location = New System.Drawing.Point(40, 229)
        Me.UltraLabel120.Name = "UltraLabel120"
        Me.UltraLabel120.Size = New System.Drawing.Size(144, 32)
        Me.UltraLabel120.TabIndex = 177
        Me.UltraLabel120.Text = "Mindestauftragswert und Fahrtkostenzuschlag:"
        '
        'UltraLabel53
        '
        Me.UltraLabel53.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel53.Location = New System.Drawing.Point(40, 318)
        Me.UltraLabel53.Name = "UltraLabel53"
        Me.UltraLabel53.Size = New System.Drawing.Size(144, 16)
        Me.UltraLabel53.TabIndex = 176
        Me.UltraLabel53.Text = "Orts-Faktor in %:"
        '
        'DTM
        '
        Appearance37.Image = resources.GetObject("Appearance36.Image")
        Me.DTM.Appearance = Appearance37
        Me.DTM.BackColor = System.Drawing.Color.Transparent
        Me.DTM.BackColorInternal = System.Drawing.Color.Transparent
        Appearance38.Image = resources.GetObject("Appearance37.Image")
        Me.DTM.CheckedAppearance = Appearance38
        Me.DTM.Location = New System.Drawing.Point(108, 108)
        Me.DTM.Name = "DTM"
        Me.DTM.Size = New System.Drawing.Size(176, 16)
        Me.DTM.Style = Infragistics.Win.EditCheckStyle.CheckBox
        Me.DTM.TabIndex = 37
        Me.DTM.Text = "in Artikelpositionen"
        Me.DTM.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel104
        '
        Appearance39.FontData.SizeInPoints = 9.0!
        Appearance39.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel104.Appearance = Appearance39
        Me.UltraLabel104.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel104.Location = New System.Drawing.Point(43, 46)
        Me.UltraLabel104.Name = "UltraLabel104"
        Me.UltraLabel104.Size = New System.Drawing.Size(472, 49)
        Me.UltraLabel104.TabIndex = 36
        Me.UltraLabel104.Text = "Das Kantenmaß in Zentimeter auf das nächste durch drei teilbare Maß aufrunden. Di" & _
            "es entspricht der Berechnung gemäß Elmelia-Erstattungsliste."
        '
        'GlasCheckMinderWert
        '
        Appearance107.Image = resources.GetObject("Appearance107.Image")
        Me.GlasCheckMinderWert.Appearance = Appearance107
        Me.GlasCheckMinderWert.Checked = True
        Appearance108.Image = resources.GetObject("Appearance108.Image")
        Me.GlasCheckMinderWert.CheckedAppearance = Appearance108
        Me.GlasCheckMinderWert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GlasCheckMinderWert.Location = New System.Drawing.Point(206, 245)
        Me.GlasCheckMinderWert.Name = "GlasCheckMinderWert"
        Me.GlasCheckMinderWert.Size = New System.Drawing.Size(208, 16)
        Me.GlasCheckMinderWert.Style = Infragistics.Win.EditCheckStyle.CheckBox
        Me.GlasCheckMinderWert.TabIndex = 173
        Me.GlasCheckMinderWert.Text = "automatische Kontrolle durchführen"
        Me.GlasCheckMinderWert.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ElmeliaOF
        '
        Appearance35.BackColor = System.Drawing.Color.White
        Appearance35.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.ElmeliaOF.Appearance = Appearance35
        Me.ElmeliaOF.BackColor = System.Drawing.Color.White
        Me.ElmeliaOF.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        WappenAlly.Control = Me.panElmeliaOF
        WappenAlly.Key = "aof"
        Me.ElmeliaOF.ButtonsRight.Add(WappenAlly)
        Me.ElmeliaOF.FormatString = ""
        Me.ElmeliaOF.Location = New System.Drawing.Point(206, 318)
        Me.ElmeliaOF.MaskInput = "-nnn.nn"
        Me.ElmeliaOF.MaxValue = 999
        Me.ElmeliaOF.MinValue = -999
        Me.ElmeliaOF.Name = "ElmeliaOF"
        Me.ElmeliaOF.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.ElmeliaOF.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ElmeliaOF.Size = New System.Drawing.Size(112, 19)
        Me.ElmeliaOF.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.ElmeliaOF.TabIndex = 174
        Me.ElmeliaOF.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.ElmeliaOF.Tag = "VK"
        Me.ElmeliaOF.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.AutoScroll = True
        Me.UltraTabPageControl6.Controls.Add(Me.H7)
        Me.UltraTabPageControl6.Controls.Add(Me.stammKatA)
        Me.UltraTabPageControl6.Controls.Add(Me.stammTitel)
        Me.UltraTabPageControl6.Controls.Add(Me.stammMV1)
        Me.UltraTabPageControl6.Controls.Add(Me.stammZZ1)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl6.Controls.Add(Me.stammAnrede)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel26)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel25)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel24)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel79)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel23)
        Me.UltraTabPageControl6.Controls.Add(Me.adrZZ)
        Me.UltraTabPageControl6.Controls.Add(Me.adrMV)
        Me.UltraTabPageControl6.Controls.Add(Me.adrKatA)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(751, 466)
        '
        'H7
        '
        Appearance119.BackColor = System.Drawing.Color.Transparent
        Appearance119.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance119.Image = resources.GetObject("Appearance119.Image")
        Appearance119.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance119.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance119.TextVAlignAsString = "Middle"
        Me.H7.Appearance = Appearance119
        Appearance120.BackColor = System.Drawing.Color.LemonChiffon
        Appearance120.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance120.FontData.BoldAsString = "True"
        Appearance120.FontData.UnderlineAsString = "True"
        Appearance120.ForeColor = System.Drawing.Color.RoyalBlue
        Me.H7.HotTrackAppearance = Appearance120
        Me.H7.Location = New System.Drawing.Point(515, 137)
        Me.H7.Name = "H7"
        Me.H7.Size = New System.Drawing.Size(27, 21)
        Me.H7.TabIndex = 198
        UltraToolTipInfo17.ToolTipText = "Hilfethema unter 'Hinweise' anzeigen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.H7, UltraToolTipInfo17)
        Me.H7.UseAppStyling = False
        Me.H7.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.H7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stammKatA
        '
        Appearance79.BackColor = System.Drawing.Color.Transparent
        Appearance79.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance79.Image = resources.GetObject("Appearance79.Image")
        Appearance79.TextVAlignAsString = "Middle"
        Me.stammKatA.Appearance = Appearance79
        Appearance80.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance80.FontData.BoldAsString = "True"
        Appearance80.FontData.UnderlineAsString = "True"
        Appearance80.ForeColor = System.Drawing.Color.RoyalBlue
        Me.stammKatA.HotTrackAppearance = Appearance80
        Me.stammKatA.Location = New System.Drawing.Point(221, 329)
        Me.stammKatA.Name = "stammKatA"
        Me.stammKatA.Size = New System.Drawing.Size(138, 21)
        Me.stammKatA.TabIndex = 196
        Me.stammKatA.Text = "Kategorie"
        Me.stammKatA.UseAppStyling = False
        Me.stammKatA.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.stammKatA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stammTitel
        '
        Appearance74.BackColor = System.Drawing.Color.Transparent
        Appearance74.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance74.Image = resources.GetObject("Appearance74.Image")
        Appearance74.TextVAlignAsString = "Middle"
        Me.stammTitel.Appearance = Appearance74
        Appearance75.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance75.FontData.BoldAsString = "True"
        Appearance75.FontData.UnderlineAsString = "True"
        Appearance75.ForeColor = System.Drawing.Color.RoyalBlue
        Me.stammTitel.HotTrackAppearance = Appearance75
        Me.stammTitel.Location = New System.Drawing.Point(391, 302)
        Me.stammTitel.Name = "stammTitel"
        Me.stammTitel.Size = New System.Drawing.Size(138, 21)
        Me.stammTitel.TabIndex = 195
        Me.stammTitel.Text = "Titel"
        Me.stammTitel.UseAppStyling = False
        Me.stammTitel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.stammTitel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stammMV1
        '
        Appearance83.BackColor = System.Drawing.Color.Transparent
        Appearance83.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance83.Image = resources.GetObject("Appearance83.Image")
        Appearance83.TextVAlignAsString = "Middle"
        Me.stammMV1.Appearance = Appearance83
        Appearance84.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance84.FontData.BoldAsString = "True"
        Appearance84.FontData.UnderlineAsString = "True"
        Appearance84.ForeColor = System.Drawing.Color.RoyalBlue
        Me.stammMV1.HotTrackAppearance = Appearance84
        Me.stammMV1.Location = New System.Drawing.Point(221, 302)
        Me.stammMV1.Name = "stammMV1"
        Me.stammMV1.Size = New System.Drawing.Size(138, 21)
        Me.stammMV1.TabIndex = 194
        Me.stammMV1.Text = "Mahnverfahren"
        Me.stammMV1.UseAppStyling = False
        Me.stammMV1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.stammMV1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stammZZ1
        '
        Appearance85.BackColor = System.Drawing.Color.Transparent
        Appearance85.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance85.Image = resources.GetObject("Appearance85.Image")
        Appearance85.TextVAlignAsString = "Middle"
        Me.stammZZ1.Appearance = Appearance85
        Appearance86.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance86.FontData.BoldAsString = "True"
        Appearance86.FontData.UnderlineAsString = "True"
        Appearance86.ForeColor = System.Drawing.Color.RoyalBlue
        Me.stammZZ1.HotTrackAppearance = Appearance86
        Me.stammZZ1.Location = New System.Drawing.Point(221, 275)
        Me.stammZZ1.Name = "stammZZ1"
        Me.stammZZ1.Size = New System.Drawing.Size(138, 21)
        Me.stammZZ1.TabIndex = 193
        Me.stammZZ1.Text = "Zahlungsgziel"
        Me.stammZZ1.UseAppStyling = False
        Me.stammZZ1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.stammZZ1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Appearance64.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel10.Appearance = Appearance64
        Me.UltraLabel10.Location = New System.Drawing.Point(134, 251)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel10.Size = New System.Drawing.Size(115, 18)
        Me.UltraLabel10.TabIndex = 192
        Me.UltraLabel10.Text = "Zu den Stammdaten:"
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stammAnrede
        '
        Appearance65.BackColor = System.Drawing.Color.Transparent
        Appearance65.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance65.Image = resources.GetObject("Appearance71.Image")
        Appearance65.TextVAlignAsString = "Middle"
        Me.stammAnrede.Appearance = Appearance65
        Appearance71.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance71.FontData.BoldAsString = "True"
        Appearance71.FontData.UnderlineAsString = "True"
        Appearance71.ForeColor = System.Drawing.Color.RoyalBlue
        Me.stammAnrede.HotTrackAppearance = Appearance71
        Me.stammAnrede.Location = New System.Drawing.Point(391, 275)
        Me.stammAnrede.Name = "stammAnrede"
        Me.stammAnrede.Size = New System.Drawing.Size(138, 21)
        Me.stammAnrede.TabIndex = 191
        Me.stammAnrede.Text = "Anrede"
        Me.stammAnrede.UseAppStyling = False
        Me.stammAnrede.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.stammAnrede.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel26
        '
        Appearance72.BackColor = System.Drawing.Color.Transparent
        Appearance72.TextHAlignAsString = "Right"
        Me.UltraLabel26.Appearance = Appearance72
        Me.UltraLabel26.Location = New System.Drawing.Point(91, 141)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel26.Size = New System.Drawing.Size(115, 18)
        Me.UltraLabel26.TabIndex = 183
        Me.UltraLabel26.Text = "Zahlungsgziel:"
        Me.UltraLabel26.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel25
        '
        Appearance73.BackColor = System.Drawing.Color.Transparent
        Appearance73.TextHAlignAsString = "Right"
        Me.UltraLabel25.Appearance = Appearance73
        Me.UltraLabel25.Location = New System.Drawing.Point(91, 197)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel25.Size = New System.Drawing.Size(115, 18)
        Me.UltraLabel25.TabIndex = 182
        Me.UltraLabel25.Text = "Kategorie:"
        Me.UltraLabel25.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel24
        '
        Appearance76.BackColor = System.Drawing.Color.Transparent
        Appearance76.TextHAlignAsString = "Right"
        Me.UltraLabel24.Appearance = Appearance76
        Me.UltraLabel24.Location = New System.Drawing.Point(91, 169)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel24.Size = New System.Drawing.Size(115, 18)
        Me.UltraLabel24.TabIndex = 181
        Me.UltraLabel24.Text = "Mahnverfahren:"
        Me.UltraLabel24.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel79
        '
        Appearance61.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel79.Appearance = Appearance61
        Me.UltraLabel79.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel79.Location = New System.Drawing.Point(77, 60)
        Me.UltraLabel79.Name = "UltraLabel79"
        Me.UltraLabel79.Size = New System.Drawing.Size(392, 56)
        Me.UltraLabel79.TabIndex = 180
        Me.UltraLabel79.Text = "Diese Einstellungen werden bei der Neuerfassung von Adressen automatisch voreinge" & _
            "stellt. Beachten Sie auch, dass Sie alle Stammdaten beliebig abändern oder ergän" & _
            "zen können."
        '
        'UltraLabel23
        '
        Appearance62.BackColor = System.Drawing.Color.Transparent
        Appearance62.FontData.BoldAsString = "True"
        Appearance62.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.UltraLabel23.Appearance = Appearance62
        Me.UltraLabel23.Location = New System.Drawing.Point(48, 25)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(322, 20)
        Me.UltraLabel23.TabIndex = 179
        Me.UltraLabel23.Text = "Standard-Einstellungen für das Erfassen von Adressen"
        Me.UltraLabel23.UseAppStyling = False
        Me.UltraLabel23.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'adrZZ
        '
        Me.adrZZ.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.adrZZ.Location = New System.Drawing.Point(221, 137)
        Me.adrZZ.Name = "adrZZ"
        Me.adrZZ.Size = New System.Drawing.Size(271, 22)
        Me.adrZZ.TabIndex = 174
        Me.adrZZ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'adrMV
        '
        Me.adrMV.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.adrMV.Location = New System.Drawing.Point(221, 165)
        Me.adrMV.Name = "adrMV"
        Me.adrMV.Size = New System.Drawing.Size(271, 22)
        Me.adrMV.TabIndex = 175
        Me.adrMV.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'adrKatA
        '
        Me.adrKatA.Location = New System.Drawing.Point(221, 193)
        Me.adrKatA.Name = "adrKatA"
        Me.adrKatA.Size = New System.Drawing.Size(271, 22)
        Me.adrKatA.TabIndex = 176
        Me.adrKatA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.AutoScroll = True
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel33)
        Me.UltraTabPageControl7.Controls.Add(Me.optCreditorUseContact)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel32)
        Me.UltraTabPageControl7.Controls.Add(Me.FinanceReportingType)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl7.Controls.Add(Me.cmdDatevCFG)
        Me.UltraTabPageControl7.Controls.Add(Me.panMahnIntervall)
        Me.UltraTabPageControl7.Controls.Add(Me.MVorlauf)
        Me.UltraTabPageControl7.Controls.Add(Me.optMahnverfahren)
        Me.UltraTabPageControl7.Controls.Add(Me.H9)
        Me.UltraTabPageControl7.Controls.Add(Me.H8)
        Me.UltraTabPageControl7.Controls.Add(Me.stammSK)
        Me.UltraTabPageControl7.Controls.Add(Me.stammBank)
        Me.UltraTabPageControl7.Controls.Add(Me.stammMV2)
        Me.UltraTabPageControl7.Controls.Add(Me.stammZZ2)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel29)
        Me.UltraTabPageControl7.Controls.Add(Me.MZins)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel97)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel95)
        Me.UltraTabPageControl7.Controls.Add(Me.LabelMahnfrist)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 44)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(751, 466)
        '
        'UltraLabel33
        '
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel33.Appearance = Appearance40
        Me.UltraLabel33.AutoSize = True
        Me.UltraLabel33.Location = New System.Drawing.Point(239, 183)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel33.Size = New System.Drawing.Size(160, 14)
        Me.UltraLabel33.TabIndex = 216
        Me.UltraLabel33.Text = "Zahlungsempfänger (Kreditor):"
        Me.UltraLabel33.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optCreditorUseContact
        '
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Appearance31.BackColor2 = System.Drawing.Color.Transparent
        Appearance31.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.optCreditorUseContact.Appearance = Appearance31
        Me.optCreditorUseContact.BackColor = System.Drawing.Color.Transparent
        Me.optCreditorUseContact.BackColorInternal = System.Drawing.Color.Transparent
        Me.optCreditorUseContact.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optCreditorUseContact.CheckedIndex = 1
        Me.optCreditorUseContact.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010RadioButtonGlyphInfo
        ValueListItem39.DataValue = True
        ValueListItem39.DisplayText = "Kontakte der Adressverwaltung verwenden"
        ValueListItem40.DataValue = False
        ValueListItem40.DisplayText = "Zahlungsempfänger in der Buchung manuell eintragen"
        Me.optCreditorUseContact.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem39, ValueListItem40})
        Me.optCreditorUseContact.ItemSpacingVertical = 6
        Me.optCreditorUseContact.Location = New System.Drawing.Point(239, 208)
        Me.optCreditorUseContact.Name = "optCreditorUseContact"
        Me.optCreditorUseContact.Size = New System.Drawing.Size(295, 47)
        Me.optCreditorUseContact.TabIndex = 215
        Me.optCreditorUseContact.TabStop = False
        Me.optCreditorUseContact.Text = "Zahlungsempfänger in der Buchung manuell eintragen"
        Me.optCreditorUseContact.UseAppStyling = False
        Me.optCreditorUseContact.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel32
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.UltraLabel32.Appearance = Appearance41
        Me.UltraLabel32.AutoSize = True
        Me.UltraLabel32.Location = New System.Drawing.Point(40, 183)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(115, 14)
        Me.UltraLabel32.TabIndex = 214
        Me.UltraLabel32.Text = "Eingangsrechnungen"
        Me.UltraLabel32.UseAppStyling = False
        Me.UltraLabel32.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FinanceReportingType
        '
        Appearance46.BackColor = System.Drawing.Color.Transparent
        Appearance46.BackColor2 = System.Drawing.Color.Transparent
        Appearance46.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.FinanceReportingType.Appearance = Appearance46
        Me.FinanceReportingType.BackColor = System.Drawing.Color.Transparent
        Me.FinanceReportingType.BackColorInternal = System.Drawing.Color.Transparent
        Me.FinanceReportingType.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.FinanceReportingType.CheckedIndex = 1
        Me.FinanceReportingType.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010RadioButtonGlyphInfo
        ValueListItem43.DataValue = True
        ValueListItem43.DisplayText = "Einnahme-Überschuß-Rechnung"
        ValueListItem44.DataValue = False
        ValueListItem44.DisplayText = "Bilanz"
        Me.FinanceReportingType.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem43, ValueListItem44})
        Me.FinanceReportingType.ItemSpacingVertical = 6
        Me.FinanceReportingType.Location = New System.Drawing.Point(239, 273)
        Me.FinanceReportingType.Name = "FinanceReportingType"
        Me.FinanceReportingType.Size = New System.Drawing.Size(197, 47)
        Me.FinanceReportingType.TabIndex = 213
        Me.FinanceReportingType.TabStop = False
        Me.FinanceReportingType.Text = "Bilanz"
        Me.FinanceReportingType.UseAppStyling = False
        Me.FinanceReportingType.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel17
        '
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.UltraLabel17.Appearance = Appearance47
        Me.UltraLabel17.AutoSize = True
        Me.UltraLabel17.Location = New System.Drawing.Point(40, 273)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(104, 14)
        Me.UltraLabel17.TabIndex = 212
        Me.UltraLabel17.Text = "Finanzdazenexport"
        Me.UltraLabel17.UseAppStyling = False
        Me.UltraLabel17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdDatevCFG
        '
        Me.cmdDatevCFG.AutoSize = True
        Me.cmdDatevCFG.Location = New System.Drawing.Point(239, 326)
        Me.cmdDatevCFG.Name = "cmdDatevCFG"
        Me.cmdDatevCFG.Padding = New System.Drawing.Size(5, 0)
        Me.cmdDatevCFG.Size = New System.Drawing.Size(133, 24)
        Me.cmdDatevCFG.TabIndex = 211
        Me.cmdDatevCFG.TabStop = False
        Me.cmdDatevCFG.Text = "DATEV Einstellungen"
        '
        'panMahnIntervall
        '
        Me.panMahnIntervall.BackColor = System.Drawing.Color.Transparent
        Me.panMahnIntervall.Controls.Add(Me.UltraLabel15)
        Me.panMahnIntervall.Controls.Add(Me.UltraLabel13)
        Me.panMahnIntervall.Controls.Add(Me.Mahnlauf)
        Me.panMahnIntervall.Location = New System.Drawing.Point(64, 119)
        Me.panMahnIntervall.Name = "panMahnIntervall"
        Me.panMahnIntervall.Size = New System.Drawing.Size(323, 24)
        Me.panMahnIntervall.TabIndex = 210
        '
        'UltraLabel15
        '
        Appearance59.TextHAlignAsString = "Right"
        Me.UltraLabel15.Appearance = Appearance59
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(10, 5)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(159, 16)
        Me.UltraLabel15.TabIndex = 209
        Me.UltraLabel15.Text = "Intervall für den Mahnlauf:"
        '
        'UltraLabel13
        '
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Location = New System.Drawing.Point(245, 3)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(59, 18)
        Me.UltraLabel13.TabIndex = 208
        Me.UltraLabel13.Text = "Tage"
        '
        'Mahnlauf
        '
        Appearance58.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Mahnlauf.Appearance = Appearance58
        Me.Mahnlauf.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Mahnlauf.FormatString = ""
        Me.Mahnlauf.Location = New System.Drawing.Point(175, 2)
        Me.Mahnlauf.MaskInput = "nnn"
        Me.Mahnlauf.MaxValue = 999
        Me.Mahnlauf.MinValue = 0
        Me.Mahnlauf.Name = "Mahnlauf"
        Me.Mahnlauf.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Mahnlauf.Size = New System.Drawing.Size(64, 19)
        Me.Mahnlauf.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.Mahnlauf.TabIndex = 207
        Me.Mahnlauf.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Mahnlauf.Tag = "VK"
        Me.Mahnlauf.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MVorlauf
        '
        Appearance63.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.MVorlauf.Appearance = Appearance63
        Me.MVorlauf.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.MVorlauf.FormatString = ""
        Me.MVorlauf.Location = New System.Drawing.Point(239, 94)
        Me.MVorlauf.MaskInput = "nnn"
        Me.MVorlauf.MaxValue = 999
        Me.MVorlauf.MinValue = 0
        Me.MVorlauf.Name = "MVorlauf"
        Me.MVorlauf.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MVorlauf.Size = New System.Drawing.Size(64, 19)
        Me.MVorlauf.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.MVorlauf.TabIndex = 157
        Me.MVorlauf.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.MVorlauf.Tag = "VK"
        Me.MVorlauf.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optMahnverfahren
        '
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Me.optMahnverfahren.Appearance = Appearance43
        Me.optMahnverfahren.BackColor = System.Drawing.Color.Transparent
        Me.optMahnverfahren.BackColorInternal = System.Drawing.Color.Transparent
        Me.optMahnverfahren.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optMahnverfahren.CheckedIndex = 0
        Me.optMahnverfahren.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        ValueListItem41.DataValue = CType(0, Short)
        ValueListItem41.DisplayText = "rollierendes Mahnverahren"
        ValueListItem42.DataValue = CType(1, Short)
        ValueListItem42.DisplayText = "permanentes Mahnverfahren"
        Me.optMahnverfahren.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem41, ValueListItem42})
        Me.optMahnverfahren.ItemSpacingHorizontal = 6
        Me.optMahnverfahren.ItemSpacingVertical = 4
        Me.optMahnverfahren.Location = New System.Drawing.Point(239, 43)
        Me.optMahnverfahren.Name = "optMahnverfahren"
        Me.optMahnverfahren.Size = New System.Drawing.Size(170, 44)
        Me.optMahnverfahren.TabIndex = 205
        Me.optMahnverfahren.Text = "rollierendes Mahnverahren"
        Me.optMahnverfahren.UseAppStyling = False
        Me.optMahnverfahren.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'H9
        '
        Appearance121.BackColor = System.Drawing.Color.Transparent
        Appearance121.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance121.Image = resources.GetObject("Appearance121.Image")
        Appearance121.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance121.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance121.TextVAlignAsString = "Middle"
        Me.H9.Appearance = Appearance121
        Appearance122.BackColor = System.Drawing.Color.LemonChiffon
        Appearance122.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance122.FontData.BoldAsString = "True"
        Appearance122.FontData.UnderlineAsString = "True"
        Appearance122.ForeColor = System.Drawing.Color.RoyalBlue
        Me.H9.HotTrackAppearance = Appearance122
        Me.H9.Location = New System.Drawing.Point(495, 111)
        Me.H9.Name = "H9"
        Me.H9.Size = New System.Drawing.Size(27, 21)
        Me.H9.TabIndex = 203
        UltraToolTipInfo13.ToolTipText = "Hilfethema unter 'Hinweise' anzeigen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.H9, UltraToolTipInfo13)
        Me.H9.UseAppStyling = False
        Me.H9.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.H9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'H8
        '
        Appearance123.BackColor = System.Drawing.Color.Transparent
        Appearance123.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance123.Image = resources.GetObject("Appearance123.Image")
        Appearance123.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance123.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance123.TextVAlignAsString = "Middle"
        Me.H8.Appearance = Appearance123
        Appearance124.BackColor = System.Drawing.Color.LemonChiffon
        Appearance124.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance124.FontData.BoldAsString = "True"
        Appearance124.FontData.UnderlineAsString = "True"
        Appearance124.ForeColor = System.Drawing.Color.RoyalBlue
        Me.H8.HotTrackAppearance = Appearance124
        Me.H8.Location = New System.Drawing.Point(495, 156)
        Me.H8.Name = "H8"
        Me.H8.Size = New System.Drawing.Size(27, 21)
        Me.H8.TabIndex = 202
        UltraToolTipInfo14.ToolTipText = "Hilfethema unter 'Hinweise' anzeigen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.H8, UltraToolTipInfo14)
        Me.H8.UseAppStyling = False
        Me.H8.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.H8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'stammSK
        '
        Appearance66.BackColor = System.Drawing.Color.Transparent
        Appearance66.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance66.Image = resources.GetObject("Appearance65.Image")
        Appearance66.TextVAlignAsString = "Middle"
        Me.stammSK.Appearance = Appearance66
        Appearance68.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance68.FontData.BoldAsString = "True"
        Appearance68.FontData.UnderlineAsString = "True"
        Appearance68.ForeColor = System.Drawing.Color.RoyalBlue
        Me.stammSK.HotTrackAppearance = Appearance68
        Me.stammSK.Location = New System.Drawing.Point(325, 429)
        Me.stammSK.Name = "stammSK"
        Me.stammSK.Size = New System.Drawing.Size(138, 21)
        Me.stammSK.TabIndex = 201
        Me.stammSK.Text = "Sachkonto"
        Me.stammSK.UseAppStyling = False
        Me.stammSK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.stammSK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    End Sub

End Class
