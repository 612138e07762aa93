Partial Class FChild
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo79 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Zoom", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FChild))
        Dim Appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance220 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance209 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance212 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance224 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance233 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance235 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance239 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance238 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance242 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance241 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance243 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance228 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance244 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance230 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo80 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Diesen MWST-Satz auf alle vorhandenen Artikelpositionen des Belegs übertragen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo81 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Beim Hinzufügen neuer Artikelpositionen diesen Satz verwenden.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo82 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Übernehmen", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'TrackZoom
        '
        Appearance105.BackColor = System.Drawing.Color.Transparent
        Me.TrackZoom.Appearance = Appearance105
        Me.TrackZoom.BackColor = System.Drawing.Color.Transparent
        Me.TrackZoom.BackColorInternal = System.Drawing.Color.Transparent
        Me.TrackZoom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackZoom.Location = New System.Drawing.Point(93, 0)
        Me.TrackZoom.MaxValue = 250
        Me.TrackZoom.MinValue = 50
        Me.TrackZoom.Name = "TrackZoom"
        Me.TrackZoom.Size = New System.Drawing.Size(143, 20)
        Me.TrackZoom.TabIndex = 12
        UltraToolTipInfo79.ToolTipText = "Zoom"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.TrackZoom, UltraToolTipInfo79)
        Me.TrackZoom.UseAppStyling = False
        Me.TrackZoom.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TrackZoom.Value = 100
        Me.TrackZoom.ValueObject = 100
        Me.TrackZoom.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Office2010
        '
        'nZoom
        '
        Me.nZoom.Dock = System.Windows.Forms.DockStyle.Left
        Me.nZoom.Location = New System.Drawing.Point(45, 0)
        Me.nZoom.MaskInput = "nnn %"
        Me.nZoom.MaxValue = 250
        Me.nZoom.MinValue = 50
        Me.nZoom.Name = "nZoom"
        Me.nZoom.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nZoom.Size = New System.Drawing.Size(48, 21)
        Me.nZoom.TabIndex = 5
        Me.nZoom.Value = 100
        '
        'UltraLabel48
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel48.Appearance = Appearance8
        Me.UltraLabel48.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel48.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel48.Name = "UltraLabel48"
        Me.UltraLabel48.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel48.Size = New System.Drawing.Size(45, 20)
        Me.UltraLabel48.TabIndex = 11
        Me.UltraLabel48.Text = "Zoom:"
        '
        'UltraGroupPopMasse
        '
        Appearance82.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupPopMasse.Appearance = Appearance82
        Me.UltraGroupPopMasse.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupPopMasse.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Appearance201.BackColor = System.Drawing.Color.White
        Appearance201.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance201.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGroupPopMasse.ContentAreaAppearance = Appearance201
        Me.UltraGroupPopMasse.ContentPadding.Bottom = 2
        Me.UltraGroupPopMasse.ContentPadding.Top = 1
        Me.UltraGroupPopMasse.Controls.Add(Me.popMasseInfo)
        Me.UltraGroupPopMasse.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupPopMasse.Controls.Add(Me.UltraLabel44)
        Me.UltraGroupPopMasse.Controls.Add(Me.UltraLabel43)
        Me.UltraGroupPopMasse.Controls.Add(Me.UltraLabel42)
        Me.UltraGroupPopMasse.Controls.Add(Me.UmfangGes)
        Me.UltraGroupPopMasse.Controls.Add(Me.FlächeSt)
        Me.UltraGroupPopMasse.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupPopMasse.Controls.Add(Me.UmfangSt)
        Me.UltraGroupPopMasse.Controls.Add(Me.calcBreite)
        Me.UltraGroupPopMasse.Controls.Add(Me.calcHöhe)
        Me.UltraGroupPopMasse.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupPopMasse.Controls.Add(Me.FlächeGes)
        Me.UltraGroupPopMasse.Location = New System.Drawing.Point(100, 225)
        Me.UltraGroupPopMasse.Name = "UltraGroupPopMasse"
        Me.UltraGroupPopMasse.Size = New System.Drawing.Size(461, 150)
        Me.UltraGroupPopMasse.TabIndex = 59
        Me.UltraGroupPopMasse.UseAppStyling = False
        Me.UltraGroupPopMasse.Visible = False
        '
        'popMasseInfo
        '
        Me.popMasseInfo.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SolidFull
        Me.popMasseInfo.Controls.Add(Me.lblMin)
        Me.popMasseInfo.Controls.Add(Me.lblDreiTeilbar)
        Me.popMasseInfo.Controls.Add(Me.UltraLabel6)
        Me.popMasseInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.popMasseInfo.Location = New System.Drawing.Point(2, 109)
        Me.popMasseInfo.Name = "popMasseInfo"
        Me.popMasseInfo.Size = New System.Drawing.Size(457, 37)
        Me.popMasseInfo.TabIndex = 65
        Me.popMasseInfo.UseAppStyling = False
        Me.popMasseInfo.Visible = False
        '
        'lblMin
        '
        Appearance195.BackColor = System.Drawing.Color.Transparent
        Appearance195.ForeColor = System.Drawing.Color.SlateGray
        Me.lblMin.Appearance = Appearance195
        Me.lblMin.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMin.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMin.Location = New System.Drawing.Point(65, 17)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Padding = New System.Drawing.Size(4, 0)
        Me.lblMin.Size = New System.Drawing.Size(391, 17)
        Me.lblMin.TabIndex = 20
        Me.lblMin.Text = "- Mindest - Berechnung pro Stück: 0,00"
        Me.lblMin.UseAppStyling = False
        Me.lblMin.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblDreiTeilbar
        '
        Appearance196.BackColor = System.Drawing.Color.Transparent
        Appearance196.ForeColor = System.Drawing.Color.SlateGray
        Me.lblDreiTeilbar.Appearance = Appearance196
        Me.lblDreiTeilbar.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDreiTeilbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDreiTeilbar.Location = New System.Drawing.Point(65, 0)
        Me.lblDreiTeilbar.Name = "lblDreiTeilbar"
        Me.lblDreiTeilbar.Padding = New System.Drawing.Size(4, 0)
        Me.lblDreiTeilbar.Size = New System.Drawing.Size(391, 17)
        Me.lblDreiTeilbar.TabIndex = 21
        Me.lblDreiTeilbar.Text = "- 3-teilbares Mass"
        Me.lblDreiTeilbar.UseAppStyling = False
        Me.lblDreiTeilbar.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel6
        '
        Appearance25.AlphaLevel = 117
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Appearance25.ImageAlpha = Infragistics.Win.Alpha.Opaque
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel6.Appearance = Appearance25
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel6.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel6.Location = New System.Drawing.Point(1, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(64, 36)
        Me.UltraLabel6.TabIndex = 0
        Me.UltraLabel6.UseAppStyling = False
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Appearance188.BackColor = System.Drawing.Color.White
        Appearance188.BackColor2 = System.Drawing.Color.LightGray
        Appearance188.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox2.Appearance = Appearance188
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SolidFull
        Me.UltraGroupBox2.ContentPadding.Right = 2
        Me.UltraGroupBox2.ContentPadding.Top = 1
        Me.UltraGroupBox2.Controls.Add(Me.cmdClosePopM)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Location = New System.Drawing.Point(2, 1)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(457, 22)
        Me.UltraGroupBox2.TabIndex = 64
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'cmdClosePopM
        '
        Appearance220.BackColor = System.Drawing.Color.Transparent
        Appearance220.FontData.BoldAsString = "True"
        Me.cmdClosePopM.Appearance = Appearance220
        Me.cmdClosePopM.ButtonStyle = Infragistics.Win.UIElementButtonStyle.PopupBorderless
        Me.cmdClosePopM.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClosePopM.Location = New System.Drawing.Point(434, 1)
        Me.cmdClosePopM.Name = "cmdClosePopM"
        Me.cmdClosePopM.Size = New System.Drawing.Size(20, 20)
        Me.cmdClosePopM.TabIndex = 0
        Me.cmdClosePopM.Text = "x"
        Me.cmdClosePopM.UseAppStyling = False
        Me.cmdClosePopM.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel44
        '
        Appearance209.BackColor = System.Drawing.Color.Transparent
        Appearance209.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance209.ForeColor = System.Drawing.Color.SlateGray
        Appearance209.TextHAlignAsString = "Right"
        Appearance209.TextVAlignAsString = "Middle"
        Me.UltraLabel44.Appearance = Appearance209
        Me.UltraLabel44.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel44.Location = New System.Drawing.Point(185, 83)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel44.Size = New System.Drawing.Size(43, 17)
        Me.UltraLabel44.TabIndex = 63
        Me.UltraLabel44.Text = "gesamt"
        Me.UltraLabel44.UseAppStyling = False
        Me.UltraLabel44.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel43
        '
        Appearance212.BackColor = System.Drawing.Color.Transparent
        Appearance212.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance212.ForeColor = System.Drawing.Color.SlateGray
        Appearance212.TextHAlignAsString = "Right"
        Appearance212.TextVAlignAsString = "Middle"
        Me.UltraLabel43.Appearance = Appearance212
        Me.UltraLabel43.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel43.Location = New System.Drawing.Point(346, 33)
        Me.UltraLabel43.Name = "UltraLabel43"
        Me.UltraLabel43.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel43.Size = New System.Drawing.Size(94, 17)
        Me.UltraLabel43.TabIndex = 62
        Me.UltraLabel43.Text = "Fläche:"
        Me.UltraLabel43.UseAppStyling = False
        Me.UltraLabel43.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel42
        '
        Appearance224.BackColor = System.Drawing.Color.Transparent
        Appearance224.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance224.ForeColor = System.Drawing.Color.SlateGray
        Appearance224.TextHAlignAsString = "Right"
        Appearance224.TextVAlignAsString = "Middle"
        Me.UltraLabel42.Appearance = Appearance224
        Me.UltraLabel42.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel42.Location = New System.Drawing.Point(240, 33)
        Me.UltraLabel42.Name = "UltraLabel42"
        Me.UltraLabel42.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel42.Size = New System.Drawing.Size(94, 17)
        Me.UltraLabel42.TabIndex = 61
        Me.UltraLabel42.Text = "Umfang"
        Me.UltraLabel42.UseAppStyling = False
        Me.UltraLabel42.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UmfangGes
        '
        Appearance233.BackColor = System.Drawing.Color.Transparent
        Me.UmfangGes.Appearance = Appearance233
        Me.UmfangGes.BackColor = System.Drawing.Color.Transparent
        Me.UmfangGes.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UmfangGes.Location = New System.Drawing.Point(234, 81)
        Me.UmfangGes.MaskInput = "{LOC}nn,nnn,nnn.nn lfm"
        Me.UmfangGes.Name = "UmfangGes"
        Me.UmfangGes.NullText = "0"
        Me.UmfangGes.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UmfangGes.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UmfangGes.ReadOnly = True
        Me.UmfangGes.Size = New System.Drawing.Size(100, 19)
        Me.UmfangGes.TabIndex = 60
        Me.UmfangGes.TabStop = False
        Me.UmfangGes.UseAppStyling = False
        Me.UmfangGes.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FlächeSt
        '
        Appearance235.BackColor = System.Drawing.Color.Transparent
        Me.FlächeSt.Appearance = Appearance235
        Me.FlächeSt.BackColor = System.Drawing.Color.Transparent
        Me.FlächeSt.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.FlächeSt.Location = New System.Drawing.Point(340, 56)
        Me.FlächeSt.MaskInput = "{LOC}nn,nnn,nnn.nn m2"
        Me.FlächeSt.Name = "FlächeSt"
        Me.FlächeSt.NullText = "0"
        Me.FlächeSt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.FlächeSt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.FlächeSt.ReadOnly = True
        Me.FlächeSt.Size = New System.Drawing.Size(100, 19)
        Me.FlächeSt.TabIndex = 51
        Me.FlächeSt.TabStop = False
        Me.FlächeSt.UseAppStyling = False
        Me.FlächeSt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance239.BackColor = System.Drawing.Color.Transparent
        Appearance239.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance239.ForeColor = System.Drawing.Color.SlateGray
        Appearance239.TextHAlignAsString = "Right"
        Appearance239.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance239
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(22, 35)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(94, 17)
        Me.UltraLabel4.TabIndex = 44
        Me.UltraLabel4.Text = "Breite:"
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UmfangSt
        '
        Appearance238.BackColor = System.Drawing.Color.Transparent
        Me.UmfangSt.Appearance = Appearance238
        Me.UmfangSt.BackColor = System.Drawing.Color.Transparent
        Me.UmfangSt.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UmfangSt.Location = New System.Drawing.Point(234, 56)
        Me.UmfangSt.MaskInput = "{LOC}nn,nnn,nnn.nn lfm"
        Me.UmfangSt.Name = "UmfangSt"
        Me.UmfangSt.NullText = "0"
        Me.UmfangSt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UmfangSt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UmfangSt.ReadOnly = True
        Me.UmfangSt.Size = New System.Drawing.Size(100, 19)
        Me.UmfangSt.TabIndex = 54
        Me.UmfangSt.TabStop = False
        Me.UmfangSt.UseAppStyling = False
        Me.UmfangSt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'calcBreite
        '
        Appearance242.BackColor = System.Drawing.Color.Transparent
        Me.calcBreite.Appearance = Appearance242
        Me.calcBreite.BackColor = System.Drawing.Color.Transparent
        Me.calcBreite.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.calcBreite.Location = New System.Drawing.Point(16, 58)
        Me.calcBreite.MaskInput = "{LOC}nn,nnn,nnn.nn cm"
        Me.calcBreite.Name = "calcBreite"
        Me.calcBreite.NullText = "0"
        Me.calcBreite.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.calcBreite.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.calcBreite.ReadOnly = True
        Me.calcBreite.Size = New System.Drawing.Size(100, 19)
        Me.calcBreite.TabIndex = 45
        Me.calcBreite.TabStop = False
        Me.calcBreite.UseAppStyling = False
        Me.calcBreite.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'calcHöhe
        '
        Appearance241.BackColor = System.Drawing.Color.Transparent
        Me.calcHöhe.Appearance = Appearance241
        Me.calcHöhe.BackColor = System.Drawing.Color.Transparent
        Me.calcHöhe.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.calcHöhe.Location = New System.Drawing.Point(124, 58)
        Me.calcHöhe.MaskInput = "{LOC}nn,nnn,nnn.nn cm"
        Me.calcHöhe.Name = "calcHöhe"
        Me.calcHöhe.NullText = "0"
        Me.calcHöhe.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.calcHöhe.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.calcHöhe.ReadOnly = True
        Me.calcHöhe.Size = New System.Drawing.Size(100, 19)
        Me.calcHöhe.TabIndex = 48
        Me.calcHöhe.TabStop = False
        Me.calcHöhe.UseAppStyling = False
        Me.calcHöhe.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance243.BackColor = System.Drawing.Color.Transparent
        Appearance243.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance243.ForeColor = System.Drawing.Color.SlateGray
        Appearance243.TextHAlignAsString = "Right"
        Appearance243.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance243
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(130, 35)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel5.Size = New System.Drawing.Size(94, 17)
        Me.UltraLabel5.TabIndex = 47
        Me.UltraLabel5.Text = "Höhe:"
        Me.UltraLabel5.UseAppStyling = False
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FlächeGes
        '
        Appearance228.BackColor = System.Drawing.Color.Transparent
        Me.FlächeGes.Appearance = Appearance228
        Me.FlächeGes.BackColor = System.Drawing.Color.Transparent
        Me.FlächeGes.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.FlächeGes.Location = New System.Drawing.Point(340, 81)
        Me.FlächeGes.MaskInput = "{LOC}nn,nnn,nnn.nn m2"
        Me.FlächeGes.Name = "FlächeGes"
        Me.FlächeGes.NullText = "0"
        Me.FlächeGes.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.FlächeGes.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.FlächeGes.ReadOnly = True
        Me.FlächeGes.Size = New System.Drawing.Size(100, 19)
        Me.FlächeGes.TabIndex = 54
        Me.FlächeGes.TabStop = False
        Me.FlächeGes.UseAppStyling = False
        Me.FlächeGes.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ddRD
        '
        Appearance244.BackColor = System.Drawing.Color.AliceBlue
        Appearance244.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance244.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance244.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance244.FontData.BoldAsString = "True"
        Appearance244.ForeColor = System.Drawing.Color.SlateGray
        Me.ddRD.Appearance = Appearance244
        Me.ddRD.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.ddRD.Location = New System.Drawing.Point(156, 36)
        Me.ddRD.Name = "ddRD"
        Me.ddRD.ShowFocusRect = False
        Me.ddRD.ShowOutline = False
        Me.ddRD.Size = New System.Drawing.Size(62, 20)
        Me.ddRD.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.ddRD.TabIndex = 18
        Me.ddRD.TabStop = False
        Me.ddRD.Text = "RD"
        Me.ddRD.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Kunde
        '
        Appearance230.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Kunde.Appearance = Appearance230
        Me.Kunde.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Kunde.Location = New System.Drawing.Point(122, 11)
        Me.Kunde.Name = "Kunde"
        Me.Kunde.Size = New System.Drawing.Size(96, 19)
        Me.Kunde.TabIndex = 41
        Me.Kunde.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Kunde.Visible = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.SdsSpecialCharSelector1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraPanelMWST)
        Me.UltraTabPageControl1.Controls.Add(Me.UGroupLieferung)
        Me.UltraTabPageControl1.Controls.Add(Me.groupAZeit)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(748, 463)
        '
        'SdsSpecialCharSelector1
        '
        Me.SdsSpecialCharSelector1.BackColor = System.Drawing.Color.White
        Me.SdsSpecialCharSelector1.ButtonSize = New System.Drawing.Size(21, 21)
        Me.SdsSpecialCharSelector1.Location = New System.Drawing.Point(110, 345)
        Me.SdsSpecialCharSelector1.Name = "SdsSpecialCharSelector1"
        Me.SdsSpecialCharSelector1.Size = New System.Drawing.Size(160, 29)
        Me.SdsSpecialCharSelector1.TabIndex = 29
        Me.SdsSpecialCharSelector1.Visible = False
        '
        'UltraPanelMWST
        '
        '
        'UltraPanelMWST.ClientArea
        '
        Me.UltraPanelMWST.ClientArea.Controls.Add(Me.UGroupSetMWST)
        Me.UltraPanelMWST.ClientArea.Controls.Add(Me.checkMWST)
        Me.UltraPanelMWST.ClientArea.Controls.Add(Me.UltraLabel12)
        Me.UltraPanelMWST.ClientArea.Controls.Add(Me.MWST)
        Me.UltraPanelMWST.Location = New System.Drawing.Point(520, 170)
        Me.UltraPanelMWST.Name = "UltraPanelMWST"
        Me.UltraPanelMWST.Size = New System.Drawing.Size(245, 146)
        Me.UltraPanelMWST.TabIndex = 28
        '
        'UGroupSetMWST
        '
        Appearance181.BackColor = System.Drawing.Color.Transparent
        Me.UGroupSetMWST.Appearance = Appearance181
        Me.UGroupSetMWST.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SolidRaisedInner
        Appearance179.BackColor = System.Drawing.Color.Lavender
        Appearance179.BorderColor = System.Drawing.Color.Silver
        Me.UGroupSetMWST.ContentAreaAppearance = Appearance179
        Me.UGroupSetMWST.ContentPadding.Bottom = 2
        Me.UGroupSetMWST.ContentPadding.Right = 2
        Me.UGroupSetMWST.ContentPadding.Top = 8
        Me.UGroupSetMWST.Controls.Add(Me.UltraLabel13)
        Me.UGroupSetMWST.Controls.Add(Me.cmdSetMWST)
        Me.UGroupSetMWST.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UGroupSetMWST.Location = New System.Drawing.Point(0, 101)
        Me.UGroupSetMWST.Name = "UGroupSetMWST"
        Me.UGroupSetMWST.Size = New System.Drawing.Size(245, 45)
        Me.UGroupSetMWST.TabIndex = 33
        Me.UGroupSetMWST.UseAppStyling = False
        '
        'UltraLabel13
        '
        Appearance172.BackColor = System.Drawing.Color.Transparent
        Appearance172.TextHAlignAsString = "Right"
        Me.UltraLabel13.Appearance = Appearance172
        Me.UltraLabel13.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel13.Location = New System.Drawing.Point(1, 8)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(170, 34)
        Me.UltraLabel13.TabIndex = 33
        Me.UltraLabel13.Text = "Auf die Artikelpositinen übertragen"
        Me.UltraLabel13.UseAppStyling = False
        '
        'cmdSetMWST
        '
        Me.cmdSetMWST.BackColorInternal = System.Drawing.Color.WhiteSmoke
        Me.cmdSetMWST.Location = New System.Drawing.Point(194, 8)
        Me.cmdSetMWST.Name = "cmdSetMWST"
        Me.cmdSetMWST.ShowFocusRect = False
        Me.cmdSetMWST.ShowOutline = False
        Me.cmdSetMWST.Size = New System.Drawing.Size(45, 27)
        Me.cmdSetMWST.TabIndex = 29
        Me.cmdSetMWST.Text = "OK"
        UltraToolTipInfo80.ToolTipText = "Diesen MWST-Satz auf alle vorhandenen Artikelpositionen des Belegs übertragen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdSetMWST, UltraToolTipInfo80)
        Me.cmdSetMWST.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdSetMWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'checkMWST
        '
        Appearance180.BackColor = System.Drawing.Color.Transparent
        Me.checkMWST.Appearance = Appearance180
        Me.checkMWST.BackColor = System.Drawing.Color.Transparent
        Me.checkMWST.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkMWST.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkMWST.Location = New System.Drawing.Point(19, 12)
        Me.checkMWST.Name = "checkMWST"
        Me.checkMWST.Size = New System.Drawing.Size(166, 20)
        Me.checkMWST.TabIndex = 32
        Me.checkMWST.TabStop = False
        Me.checkMWST.Text = "Standard für diesen Beleg"
        UltraToolTipInfo81.ToolTipText = "Beim Hinzufügen neuer Artikelpositionen diesen Satz verwenden."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.checkMWST, UltraToolTipInfo81)
        Me.checkMWST.UseAppStyling = False
        Me.checkMWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance165.BackColor = System.Drawing.Color.Transparent
        Appearance165.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance165
        Me.UltraLabel12.Location = New System.Drawing.Point(70, 57)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel12.TabIndex = 31
        Me.UltraLabel12.Text = "MWST:"
        Me.UltraLabel12.UseAppStyling = False
        '
        'MWST
        '
        Me.MWST.Location = New System.Drawing.Point(135, 53)
        Me.MWST.MaskInput = "nnn.nn %"
        Me.MWST.MaxValue = 999
        Me.MWST.MinValue = 0
        Me.MWST.Name = "MWST"
        Me.MWST.Nullable = True
        Me.MWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.MWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MWST.Size = New System.Drawing.Size(78, 21)
        Me.MWST.TabIndex = 30
        '
        'groupAZeit
        '
        Appearance185.BackColor = System.Drawing.Color.Transparent
        Me.groupAZeit.Appearance = Appearance185
        Me.groupAZeit.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SolidFull
        Appearance186.BackColor = System.Drawing.Color.White
        Me.groupAZeit.ContentAreaAppearance = Appearance186
        Me.groupAZeit.Controls.Add(Me.UltraLabel3)
        Me.groupAZeit.Controls.Add(Me.cmdAZeit)
        Me.groupAZeit.Controls.Add(Me.UltraLabel7)
        Me.groupAZeit.Controls.Add(Me.numAZeit)
        Me.groupAZeit.Controls.Add(Me.UltraGroupBox4)
        Me.groupAZeit.Location = New System.Drawing.Point(442, 13)
        Me.groupAZeit.Name = "groupAZeit"
        Me.groupAZeit.Size = New System.Drawing.Size(237, 151)
        Me.groupAZeit.TabIndex = 27
        Me.groupAZeit.UseAppStyling = False
        Me.groupAZeit.Visible = False
        '
        'UltraLabel3
        '
        Appearance1.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.Location = New System.Drawing.Point(23, 39)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(2, 2)
        Me.UltraLabel3.Size = New System.Drawing.Size(210, 36)
        Me.UltraLabel3.TabIndex = 0
        Me.UltraLabel3.Text = "Arbeitszeitanteil aus Lohnleistung kalkulieren und übernehmen:"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdAZeit
        '
        Me.cmdAZeit.BackColorInternal = System.Drawing.Color.WhiteSmoke
        Me.cmdAZeit.Location = New System.Drawing.Point(188, 121)
        Me.cmdAZeit.Name = "cmdAZeit"
        Me.cmdAZeit.ShowFocusRect = False
        Me.cmdAZeit.ShowOutline = False
        Me.cmdAZeit.Size = New System.Drawing.Size(45, 22)
        Me.cmdAZeit.TabIndex = 6
        Me.cmdAZeit.Text = "OK"
        UltraToolTipInfo82.ToolTipText = "Übernehmen"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdAZeit, UltraToolTipInfo82)
        Me.cmdAZeit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdAZeit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance155.ForeColor = System.Drawing.Color.DimGray
        Appearance155.TextHAlignAsString = "Right"
        Appearance155.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance155
        Me.UltraLabel7.Location = New System.Drawing.Point(53, 83)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Padding = New System.Drawing.Size(2, 2)
        Me.UltraLabel7.Size = New System.Drawing.Size(52, 23)
        Me.UltraLabel7.TabIndex = 28
        Me.UltraLabel7.Text = "Betrag:"
        Me.UltraLabel7.UseAppStyling = False
        '
        'numAZeit
        '
        Me.numAZeit.Location = New System.Drawing.Point(111, 84)
        Me.numAZeit.MaskInput = "{LOC}nn,nnn,nnn.nn €"
        Me.numAZeit.Name = "numAZeit"
        Me.numAZeit.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.numAZeit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.numAZeit.Size = New System.Drawing.Size(89, 21)
        Me.numAZeit.TabIndex = 7
        '
        'UltraGroupBox4
        '
        Appearance36.BackColor = System.Drawing.Color.Lavender
        Me.UltraGroupBox4.Appearance = Appearance36
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SolidFull
        Me.UltraGroupBox4.ContentPadding.Bottom = 1
        Me.UltraGroupBox4.ContentPadding.Top = 1
        Me.UltraGroupBox4.Controls.Add(Me.cmdAZeitExit)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox4.Location = New System.Drawing.Point(1, 0)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(235, 25)
        Me.UltraGroupBox4.TabIndex = 28
        Me.UltraGroupBox4.UseAppStyling = False
        '
        'cmdAZeitExit
        '
        Appearance16.ForeColor = System.Drawing.Color.DimGray
        Me.cmdAZeitExit.Appearance = Appearance16
        Me.cmdAZeitExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdAZeitExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdAZeitExit.Location = New System.Drawing.Point(212, 1)
        Me.cmdAZeitExit.Name = "cmdAZeitExit"
        Me.cmdAZeitExit.Size = New System.Drawing.Size(22, 22)
        Me.cmdAZeitExit.TabIndex = 0
        Me.cmdAZeitExit.Text = "X"
        Me.cmdAZeitExit.UseAppStyling = False
        Me.cmdAZeitExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.GroupBoxPrintCopies)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(748, 463)
        '
        'GroupBoxPrintCopies
        '
        Appearance183.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBoxPrintCopies.Appearance = Appearance183
        Me.GroupBoxPrintCopies.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SolidFull
        Me.GroupBoxPrintCopies.ContentPadding.Left = 8
        Me.GroupBoxPrintCopies.ContentPadding.Top = 5
        Me.GroupBoxPrintCopies.Controls.Add(Me.SdsPrintCopiesDialog1)
        Me.GroupBoxPrintCopies.Location = New System.Drawing.Point(5, 13)
        Me.GroupBoxPrintCopies.Name = "GroupBoxPrintCopies"
        Me.GroupBoxPrintCopies.Size = New System.Drawing.Size(410, 320)
        Me.GroupBoxPrintCopies.TabIndex = 8
        Me.GroupBoxPrintCopies.UseAppStyling = False
        '
        'SdsPrintCopiesDialog1
        '
        Me.SdsPrintCopiesDialog1.BackColor = System.Drawing.Color.Transparent
        Me.SdsPrintCopiesDialog1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SdsPrintCopiesDialog1.Location = New System.Drawing.Point(9, 5)
        Me.SdsPrintCopiesDialog1.Name = "SdsPrintCopiesDialog1"
        Me.SdsPrintCopiesDialog1.Size = New System.Drawing.Size(400, 314)
        Me.SdsPrintCopiesDialog1.TabIndex = 6
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.TemplateCustomer)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(543, 308)
    End Sub

End Class
