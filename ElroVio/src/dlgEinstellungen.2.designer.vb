Partial Class dlgEinstellungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgEinstellungen))
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo50 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Programm-Einstellung.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo48 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Programm-Einstellung.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo46 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hilfethema unter 'Hinweise' anzeigen.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo74 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Arbeitsplatzbezogene Einstellung.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim EditorButton35 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo75 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Arbeitsplatzbezogene Einstellung.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim EditorButton36 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo76 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hilfethema unter 'Hinweise' anzeigen.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo77 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hilfethema unter 'Hinweise' anzeigen.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo78 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hilfethema unter 'Hinweise' anzeigen.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo79 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hilfethema unter 'Hinweise' anzeigen.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo80 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hilfethema unter 'Hinweise' anzeigen.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo81 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hilfethema unter 'Hinweise' anzeigen.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo82 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Z.B.: Bearbeitungszuschläge.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.checkAutoArchiv.Size = New System.Drawing.Size(133, 20)
        Me.checkAutoArchiv.TabIndex = 194
        Me.checkAutoArchiv.Text = "Archivierung aktiviert"
        Me.checkAutoArchiv.UseAppStyling = False
        Me.checkAutoArchiv.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance122.BackColor = System.Drawing.Color.Transparent
        Appearance122.FontData.BoldAsString = "True"
        Appearance122.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance122.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance122.TextVAlignAsString = "Bottom"
        Me.UltraLabel35.Appearance = Appearance122
        Me.UltraLabel35.Location = New System.Drawing.Point(60, 328)
        Me.UltraLabel35.Name = "UltraLabel35"
        Me.UltraLabel35.Size = New System.Drawing.Size(212, 20)
        Me.UltraLabel35.TabIndex = 193
        Me.UltraLabel35.Text = "Schriftverkehr und Textverarbeitung:"
        UltraToolTipInfo50.ToolTipText = "Programm-Einstellung."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel35, UltraToolTipInfo50)
        Me.UltraLabel35.UseAppStyling = False
        Me.UltraLabel35.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.MyCountryID.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.DiagonalResize
        Me.MyCountryID.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.MyCountryID.Location = New System.Drawing.Point(172, 271)
        Me.MyCountryID.Name = "MyCountryID"
        Me.MyCountryID.Size = New System.Drawing.Size(337, 22)
        Me.MyCountryID.TabIndex = 192
        Me.MyCountryID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance108.BackColor = System.Drawing.Color.Transparent
        Appearance108.FontData.BoldAsString = "True"
        Appearance108.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance108.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance108.TextVAlignAsString = "Bottom"
        Me.UltraLabel34.Appearance = Appearance108
        Me.UltraLabel34.Location = New System.Drawing.Point(60, 265)
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.Size = New System.Drawing.Size(132, 20)
        Me.UltraLabel34.TabIndex = 191
        Me.UltraLabel34.Text = "Standort:"
        UltraToolTipInfo48.ToolTipText = "Programm-Einstellung."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel34, UltraToolTipInfo48)
        Me.UltraLabel34.UseAppStyling = False
        Me.UltraLabel34.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance18.Image = CType(resources.GetObject("Appearance64.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance18.TextVAlignAsString = "Middle"
        Me.H1.Appearance = Appearance18
        Appearance164.BackColor = System.Drawing.Color.LemonChiffon
        Appearance164.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance164.FontData.BoldAsString = "True"
        Appearance164.FontData.UnderlineAsString = "True"
        Appearance164.ForeColor = System.Drawing.Color.RoyalBlue
        Me.H1.HotTrackAppearance = Appearance164
        Me.H1.Location = New System.Drawing.Point(504, 24)
        Me.H1.Name = "H1"
        Me.H1.Size = New System.Drawing.Size(27, 21)
        Me.H1.TabIndex = 190
        UltraToolTipInfo46.ToolTipText = "Hilfethema unter 'Hinweise' anzeigen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.H1, UltraToolTipInfo46)
        Me.H1.UseAppStyling = False
        Me.H1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.H1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance161.BackColor = System.Drawing.Color.Transparent
        Appearance161.TextHAlignAsString = "Right"
        Me.UltraLabel16.Appearance = Appearance161
        Me.UltraLabel16.Location = New System.Drawing.Point(326, 204)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel16.Size = New System.Drawing.Size(190, 18)
        Me.UltraLabel16.TabIndex = 171
        Me.UltraLabel16.Text = "Ordner für ""Gemeinsame Daten""."
        Me.UltraLabel16.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance162.BackColor = System.Drawing.Color.Transparent
        Appearance162.FontData.BoldAsString = "True"
        Appearance162.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance162.Image = CType(resources.GetObject("Appearance172.Image"), Object)
        Appearance162.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance162.TextVAlignAsString = "Bottom"
        Me.UltraLabel9.Appearance = Appearance162
        Me.UltraLabel9.Location = New System.Drawing.Point(59, 192)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(158, 20)
        Me.UltraLabel9.TabIndex = 170
        Me.UltraLabel9.Text = "Gemeinsame Nutzung"
        UltraToolTipInfo74.ToolTipText = "Arbeitsplatzbezogene Einstellung."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel9, UltraToolTipInfo74)
        Me.UltraLabel9.UseAppStyling = False
        Me.UltraLabel9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.comboDesign.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.comboDesign.Location = New System.Drawing.Point(172, 98)
        Me.comboDesign.Name = "comboDesign"
        Me.comboDesign.Size = New System.Drawing.Size(337, 22)
        Me.comboDesign.TabIndex = 3
        Appearance106.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        EditorButton35.Appearance = Appearance106
        EditorButton35.Text = "..."
        Me.pfdShared.ButtonsRight.Add(EditorButton35)
        Me.pfdShared.Location = New System.Drawing.Point(67, 228)
        Me.pfdShared.Name = "pfdShared"
        Me.pfdShared.Size = New System.Drawing.Size(442, 21)
        Me.pfdShared.TabIndex = 167
        Me.pfdShared.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance107.BackColor = System.Drawing.Color.Transparent
        Appearance107.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance107
        Me.UltraLabel2.Location = New System.Drawing.Point(29, 98)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(115, 18)
        Me.UltraLabel2.TabIndex = 5
        Me.UltraLabel2.Text = "Basis-Stil:"
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance165.BackColor = System.Drawing.Color.Transparent
        Appearance165.FontData.BoldAsString = "True"
        Appearance165.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance165.Image = CType(resources.GetObject("Appearance54.Image"), Object)
        Appearance165.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance165.TextVAlignAsString = "Bottom"
        Me.UltraLabel6.Appearance = Appearance165
        Me.UltraLabel6.Location = New System.Drawing.Point(60, 24)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(132, 20)
        Me.UltraLabel6.TabIndex = 169
        Me.UltraLabel6.Text = "Programm-Design"
        UltraToolTipInfo75.ToolTipText = "Arbeitsplatzbezogene Einstellung."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel6, UltraToolTipInfo75)
        Me.UltraLabel6.UseAppStyling = False
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabPageControl4.AutoScroll = True
        Me.UltraTabPageControl4.Controls.Add(Me.txBelegNrFormat)
        Me.UltraTabPageControl4.Controls.Add(Me.H4)
        Me.UltraTabPageControl4.Controls.Add(Me.showYNR)
        Me.UltraTabPageControl4.Controls.Add(Me.H11)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl4.Controls.Add(Me.showAufmass)
        Me.UltraTabPageControl4.Controls.Add(Me.H6)
        Me.UltraTabPageControl4.Controls.Add(Me.H5)
        Me.UltraTabPageControl4.Controls.Add(Me.H3)
        Me.UltraTabPageControl4.Controls.Add(Me.H2)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl4.Controls.Add(Me.stammMWST)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel20)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel19)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel146)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl4.Controls.Add(Me.comboMWST)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl4.Controls.Add(Me.showRNR)
        Me.UltraTabPageControl4.Controls.Add(Me.ZR)
        Me.UltraTabPageControl4.Controls.Add(Me.checkFBelegCalcNetto)
        Me.UltraTabPageControl4.Controls.Add(Me.txLieferZRAB)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl4.Controls.Add(Me.txLieferZRA)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(751, 466)
        Appearance102.TextHAlignAsString = "Center"
        EditorButton36.Appearance = Appearance102
        EditorButton36.Text = "..."
        EditorButton36.Width = 25
        Me.txBelegNrFormat.ButtonsRight.Add(EditorButton36)
        Me.txBelegNrFormat.Location = New System.Drawing.Point(157, 205)
        Me.txBelegNrFormat.Name = "txBelegNrFormat"
        Me.txBelegNrFormat.ReadOnly = True
        Me.txBelegNrFormat.Size = New System.Drawing.Size(245, 21)
        Me.txBelegNrFormat.TabIndex = 202
        Me.txBelegNrFormat.Text = "z.B. 377"
        Me.txBelegNrFormat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance19.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance19.TextVAlignAsString = "Middle"
        Me.H4.Appearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.LemonChiffon
        Appearance20.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.UnderlineAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.RoyalBlue
        Me.H4.HotTrackAppearance = Appearance20
        Me.H4.Location = New System.Drawing.Point(499, 131)
        Me.H4.Name = "H4"
        Me.H4.Size = New System.Drawing.Size(27, 21)
        Me.H4.TabIndex = 200
        UltraToolTipInfo76.ToolTipText = "Hilfethema unter 'Hinweise' anzeigen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.H4, UltraToolTipInfo76)
        Me.H4.UseAppStyling = False
        Me.H4.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.H4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Appearance29.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.showYNR.Appearance = Appearance29
        Me.showYNR.BackColor = System.Drawing.Color.Transparent
        Me.showYNR.BackColorInternal = System.Drawing.Color.Transparent
        Me.showYNR.Location = New System.Drawing.Point(157, 132)
        Me.showYNR.Name = "showYNR"
        Me.showYNR.Size = New System.Drawing.Size(292, 20)
        Me.showYNR.TabIndex = 199
        Me.showYNR.Text = "Jahresindex anzeigen (JNR)"
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance26.Image = CType(resources.GetObject("Appearance115.Image"), Object)
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance26.TextVAlignAsString = "Middle"
        Me.H11.Appearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.LemonChiffon
        Appearance27.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.FontData.UnderlineAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.RoyalBlue
        Me.H11.HotTrackAppearance = Appearance27
        Me.H11.Location = New System.Drawing.Point(499, 209)
        Me.H11.Name = "H11"
        Me.H11.Size = New System.Drawing.Size(27, 21)
        Me.H11.TabIndex = 198
        UltraToolTipInfo77.ToolTipText = "Hilfethema unter 'Hinweise' anzeigen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.H11, UltraToolTipInfo77)
        Me.H11.UseAppStyling = False
        Me.H11.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.H11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance113.BackColor = System.Drawing.Color.Transparent
        Appearance113.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance113
        Me.UltraLabel4.Location = New System.Drawing.Point(10, 209)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(140, 18)
        Me.UltraLabel4.TabIndex = 195
        Me.UltraLabel4.Text = "Beleg-Nr. Druckformat:"
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance170.BackColor = System.Drawing.Color.Transparent
        Appearance170.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.showAufmass.Appearance = Appearance170
        Me.showAufmass.BackColor = System.Drawing.Color.Transparent
        Me.showAufmass.BackColorInternal = System.Drawing.Color.Transparent
        Me.showAufmass.Location = New System.Drawing.Point(157, 80)
        Me.showAufmass.Name = "showAufmass"
        Me.showAufmass.Size = New System.Drawing.Size(292, 20)
        Me.showAufmass.TabIndex = 1
        Me.showAufmass.Text = "Aufmass anzeigen"
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance9.Image = CType(resources.GetObject("Appearance113.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance9.TextVAlignAsString = "Middle"
        Me.H6.Appearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.LemonChiffon
        Appearance10.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.UnderlineAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.H6.HotTrackAppearance = Appearance10
        Me.H6.Location = New System.Drawing.Point(499, 324)
        Me.H6.Name = "H6"
        Me.H6.Size = New System.Drawing.Size(27, 21)
        Me.H6.TabIndex = 194
        UltraToolTipInfo78.ToolTipText = "Hilfethema unter 'Hinweise' anzeigen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.H6, UltraToolTipInfo78)
        Me.H6.UseAppStyling = False
        Me.H6.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.H6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance89.BackColor = System.Drawing.Color.Transparent
        Appearance89.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance89.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance89.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance89.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance89.TextVAlignAsString = "Middle"
        Me.H5.Appearance = Appearance89
        Appearance93.BackColor = System.Drawing.Color.LemonChiffon
        Appearance93.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance93.FontData.BoldAsString = "True"
        Appearance93.FontData.UnderlineAsString = "True"
        Appearance93.ForeColor = System.Drawing.Color.RoyalBlue
        Me.H5.HotTrackAppearance = Appearance93
        Me.H5.Location = New System.Drawing.Point(499, 158)
        Me.H5.Name = "H5"
        Me.H5.Size = New System.Drawing.Size(27, 21)
        Me.H5.TabIndex = 193
        UltraToolTipInfo79.ToolTipText = "Hilfethema unter 'Hinweise' anzeigen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.H5, UltraToolTipInfo79)
        Me.H5.UseAppStyling = False
        Me.H5.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.H5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance150.BackColor = System.Drawing.Color.Transparent
        Appearance150.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance150.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Appearance150.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance150.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance150.TextVAlignAsString = "Middle"
        Me.H3.Appearance = Appearance150
        Appearance151.BackColor = System.Drawing.Color.LemonChiffon
        Appearance151.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance151.FontData.BoldAsString = "True"
        Appearance151.FontData.UnderlineAsString = "True"
        Appearance151.ForeColor = System.Drawing.Color.RoyalBlue
        Me.H3.HotTrackAppearance = Appearance151
        Me.H3.Location = New System.Drawing.Point(499, 105)
        Me.H3.Name = "H3"
        Me.H3.Size = New System.Drawing.Size(27, 21)
        Me.H3.TabIndex = 192
        UltraToolTipInfo80.ToolTipText = "Hilfethema unter 'Hinweise' anzeigen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.H3, UltraToolTipInfo80)
        Me.H3.UseAppStyling = False
        Me.H3.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.H3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance21.Image = CType(resources.GetObject("Appearance111.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance21.TextVAlignAsString = "Middle"
        Me.H2.Appearance = Appearance21
        Appearance22.BackColor = System.Drawing.Color.LemonChiffon
        Appearance22.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.UnderlineAsString = "True"
        Appearance22.ForeColor = System.Drawing.Color.RoyalBlue
        Me.H2.HotTrackAppearance = Appearance22
        Me.H2.Location = New System.Drawing.Point(499, 41)
        Me.H2.Name = "H2"
        Me.H2.Size = New System.Drawing.Size(27, 21)
        Me.H2.TabIndex = 191
        UltraToolTipInfo81.ToolTipText = "Hilfethema unter 'Hinweise' anzeigen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.H2, UltraToolTipInfo81)
        Me.H2.UseAppStyling = False
        Me.H2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.H2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel3.Appearance = Appearance50
        Me.UltraLabel3.Location = New System.Drawing.Point(297, 272)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(115, 18)
        Me.UltraLabel3.TabIndex = 190
        Me.UltraLabel3.Text = "Zu den Stammdaten:"
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance23.Image = CType(resources.GetObject("Appearance104.Image"), Object)
        Appearance23.TextVAlignAsString = "Middle"
        Me.stammMWST.Appearance = Appearance23
        Appearance44.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.FontData.UnderlineAsString = "True"
        Appearance44.ForeColor = System.Drawing.Color.RoyalBlue
        Me.stammMWST.HotTrackAppearance = Appearance44
        Me.stammMWST.Location = New System.Drawing.Point(311, 296)
        Me.stammMWST.Name = "stammMWST"
        Me.stammMWST.Size = New System.Drawing.Size(138, 21)
        Me.stammMWST.TabIndex = 189
        Me.stammMWST.Text = " MWST-Sätze."
        Me.stammMWST.UseAppStyling = False
        Me.stammMWST.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.stammMWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Appearance45.TextHAlignAsString = "Right"
        Me.UltraLabel20.Appearance = Appearance45
        Me.UltraLabel20.Location = New System.Drawing.Point(12, 425)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel20.Size = New System.Drawing.Size(140, 18)
        Me.UltraLabel20.TabIndex = 188
        Me.UltraLabel20.Text = "Aufträge:"
        Me.UltraLabel20.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.Color.Transparent
        Appearance46.TextHAlignAsString = "Right"
        Me.UltraLabel19.Appearance = Appearance46
        Me.UltraLabel19.Location = New System.Drawing.Point(10, 401)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel19.Size = New System.Drawing.Size(140, 18)
        Me.UltraLabel19.TabIndex = 187
        Me.UltraLabel19.Text = "Angebote"
        Me.UltraLabel19.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel146.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel146.Location = New System.Drawing.Point(157, 361)
        Me.UltraLabel146.Name = "UltraLabel146"
        Me.UltraLabel146.Size = New System.Drawing.Size(342, 38)
        Me.UltraLabel146.TabIndex = 178
        Me.UltraLabel146.Text = "Abweichende Text - Vorgabe für das Feld ""Lieferung - Ausführung"" (Standardmäßig: l" & _
            "aufender Monat)."
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance36.TextHAlignAsString = "Right"
        Me.UltraLabel18.Appearance = Appearance36
        Me.UltraLabel18.Location = New System.Drawing.Point(12, 337)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel18.Size = New System.Drawing.Size(138, 20)
        Me.UltraLabel18.TabIndex = 186
        Me.UltraLabel18.Text = "Lieferung - Ausführung:"
        Me.UltraLabel18.UseAppStyling = False
        Me.UltraLabel18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel8.Location = New System.Drawing.Point(297, 44)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel8.Size = New System.Drawing.Size(173, 18)
        Me.UltraLabel8.TabIndex = 185
        Me.UltraLabel8.Text = "(0 = kein Zeitfenster verwenden)"
        Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.comboMWST.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.comboMWST.Location = New System.Drawing.Point(157, 268)
        Me.comboMWST.Name = "comboMWST"
        Me.comboMWST.Size = New System.Drawing.Size(115, 22)
        Me.comboMWST.TabIndex = 4
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance12
        Me.UltraLabel5.Location = New System.Drawing.Point(35, 45)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel5.Size = New System.Drawing.Size(115, 18)
        Me.UltraLabel5.TabIndex = 175
        Me.UltraLabel5.Text = "Zeitfenster (Monate):"
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance64.BackColor = System.Drawing.Color.Transparent
        Appearance64.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.showRNR.Appearance = Appearance64
        Me.showRNR.BackColor = System.Drawing.Color.Transparent
        Me.showRNR.BackColorInternal = System.Drawing.Color.Transparent
        Me.showRNR.Location = New System.Drawing.Point(157, 106)
        Me.showRNR.Name = "showRNR"
        Me.showRNR.Size = New System.Drawing.Size(292, 20)
        Me.showRNR.TabIndex = 2
        Me.showRNR.Text = "Interne Rechnungskennziffer anzeigen (i-NR)"
        Appearance53.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.ZR.Appearance = Appearance53
        Me.ZR.FormatString = ""
        Me.ZR.Location = New System.Drawing.Point(157, 41)
        Me.ZR.MaskInput = "nn"
        Me.ZR.MaxValue = 99
        Me.ZR.MinValue = 0
        Me.ZR.Name = "ZR"
        Me.ZR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ZR.Size = New System.Drawing.Size(115, 21)
        Me.ZR.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.ZR.TabIndex = 0
        Me.ZR.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.ZR.Tag = ""
        Me.ZR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ZR.Value = 12
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Appearance54.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.checkFBelegCalcNetto.Appearance = Appearance54
        Me.checkFBelegCalcNetto.BackColor = System.Drawing.Color.Transparent
        Me.checkFBelegCalcNetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkFBelegCalcNetto.Location = New System.Drawing.Point(157, 158)
        Me.checkFBelegCalcNetto.Name = "checkFBelegCalcNetto"
        Me.checkFBelegCalcNetto.Size = New System.Drawing.Size(325, 20)
        Me.checkFBelegCalcNetto.TabIndex = 3
        Me.checkFBelegCalcNetto.Text = "MWST schlüssig aus dem Netto- Gesamtpreis berechnen."
        Appearance104.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.txLieferZRAB.Appearance = Appearance104
        Me.txLieferZRAB.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txLieferZRAB.Location = New System.Drawing.Point(157, 425)
        Me.txLieferZRAB.MaxLength = 255
        Me.txLieferZRAB.Name = "txLieferZRAB"
        Me.txLieferZRAB.Size = New System.Drawing.Size(264, 19)
        Me.txLieferZRAB.TabIndex = 6
        Me.txLieferZRAB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance55.BackColor = System.Drawing.Color.Transparent
        Appearance55.TextHAlignAsString = "Right"
        Me.UltraLabel7.Appearance = Appearance55
        Me.UltraLabel7.Location = New System.Drawing.Point(10, 268)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel7.Size = New System.Drawing.Size(140, 18)
        Me.UltraLabel7.TabIndex = 176
        Me.UltraLabel7.Text = "Standard MWST-Satz:"
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance104118.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.txLieferZRA.Appearance = Appearance104118
        Me.txLieferZRA.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txLieferZRA.Location = New System.Drawing.Point(157, 400)
        Me.txLieferZRA.MaxLength = 255
        Me.txLieferZRA.Name = "txLieferZRA"
        Me.txLieferZRA.Size = New System.Drawing.Size(264, 19)
        Me.txLieferZRA.TabIndex = 5
        Me.txLieferZRA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabPageControl5.AutoScroll = True
        Me.UltraTabPageControl5.Controls.Add(Me.ArticlePosRateCalc3)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel28)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel22)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel21)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel120)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel53)
        Me.UltraTabPageControl5.Controls.Add(Me.DTM)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel104)
        Me.UltraTabPageControl5.Controls.Add(Me.panElmeliaOF)
        Me.UltraTabPageControl5.Controls.Add(Me.GlasCheckMinderWert)
        Me.UltraTabPageControl5.Controls.Add(Me.ElmeliaOF)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(751, 466)
        Appearance96.Image = CType(resources.GetObject("Appearance96.Image"), Object)
        Me.ArticlePosRateCalc3.Appearance = Appearance96
        Me.ArticlePosRateCalc3.BackColor = System.Drawing.Color.Transparent
        Me.ArticlePosRateCalc3.BackColorInternal = System.Drawing.Color.Transparent
        Appearance97.Image = CType(resources.GetObject("Appearance97.Image"), Object)
        Me.ArticlePosRateCalc3.CheckedAppearance = Appearance97
        Me.ArticlePosRateCalc3.Location = New System.Drawing.Point(108, 134)
        Me.ArticlePosRateCalc3.Name = "ArticlePosRateCalc3"
        Me.ArticlePosRateCalc3.Size = New System.Drawing.Size(176, 16)
        Me.ArticlePosRateCalc3.Style = Infragistics.Win.EditCheckStyle.Switch
        Me.ArticlePosRateCalc3.TabIndex = 181
        Me.ArticlePosRateCalc3.Text = "in Zuschlagspositionen"
        UltraToolTipInfo82.ToolTipText = "Z.B.: Bearbeitungszuschläge."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.ArticlePosRateCalc3, UltraToolTipInfo82)
        Me.ArticlePosRateCalc3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.Color.Transparent
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.UltraLabel28.Appearance = Appearance37
        Me.UltraLabel28.Location = New System.Drawing.Point(40, 289)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(83, 20)
        Me.UltraLabel28.TabIndex = 180
        Me.UltraLabel28.Text = "Elmelia"
        Me.UltraLabel28.UseAppStyling = False
        Me.UltraLabel28.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.UltraLabel22.Appearance = Appearance11
    End Sub

End Class
