Partial Class FChild
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FChild))
		Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Me.TemplateCustomer.BackColor = System.Drawing.Color.Transparent
		Me.TemplateCustomer.CommandBarBottomVisible = False
		Me.TemplateCustomer.CommandBarHeight = 25
		Me.TemplateCustomer.CommandExitVisible = False
		Me.TemplateCustomer.Dock = System.Windows.Forms.DockStyle.Top
		Me.TemplateCustomer.HeaderHeight = 31
		Me.TemplateCustomer.isMainContact = True
		Me.TemplateCustomer.IstLieferant = False
		Me.TemplateCustomer.Location = New System.Drawing.Point(0, 0)
		Me.TemplateCustomer.Name = "TemplateCustomer"
		Me.TemplateCustomer.Size = New System.Drawing.Size(543, 295)
		Me.TemplateCustomer.TabIndex = 0
		Me.UltraTabPageControl3.Controls.Add(Me.TemplateContactPerson)
		Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel8)
		Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
		Me.UltraTabPageControl3.Size = New System.Drawing.Size(543, 308)
		Me.TemplateContactPerson.BackColor = System.Drawing.Color.Transparent
		Me.TemplateContactPerson.CommandBarBottomVisible = False
		Me.TemplateContactPerson.CommandBarHeight = 25
		Me.TemplateContactPerson.CommandExitVisible = False
		Me.TemplateContactPerson.Dock = System.Windows.Forms.DockStyle.Top
		Me.TemplateContactPerson.HeaderHeight = 31
		Me.TemplateContactPerson.isMainContact = False
		Me.TemplateContactPerson.IstLieferant = False
		Me.TemplateContactPerson.Location = New System.Drawing.Point(0, 29)
		Me.TemplateContactPerson.Name = "TemplateContactPerson"
		Me.TemplateContactPerson.Size = New System.Drawing.Size(543, 259)
		Me.TemplateContactPerson.TabIndex = 40
		Appearance46.BackColor = System.Drawing.Color.Lavender
		Appearance46.FontData.SizeInPoints = 10.0!
		Appearance46.ForeColor = System.Drawing.Color.DimGray
		Appearance46.TextVAlignAsString = "Middle"
		Me.UltraLabel8.Appearance = Appearance46
		Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraLabel8.Location = New System.Drawing.Point(0, 0)
		Me.UltraLabel8.Name = "UltraLabel8"
		Me.UltraLabel8.Padding = New System.Drawing.Size(15, 0)
		Me.UltraLabel8.Size = New System.Drawing.Size(543, 29)
		Me.UltraLabel8.TabIndex = 41
		Me.UltraLabel8.Text = "Ansprechpartner"
		Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Appearance47.BackColor = System.Drawing.Color.Transparent
		Me.UltraGroupExit.Appearance = Appearance47
		Me.UltraGroupExit.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
		Me.UltraGroupExit.Controls.Add(Me.cmdExitCustomerExpress)
		Me.UltraGroupExit.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraGroupExit.Location = New System.Drawing.Point(0, 0)
		Me.UltraGroupExit.Name = "UltraGroupExit"
		Me.UltraGroupExit.Size = New System.Drawing.Size(543, 19)
		Me.UltraGroupExit.TabIndex = 40
		Me.UltraGroupExit.UseAppStyling = False
		Appearance48.BackColor = System.Drawing.Color.DarkRed
		Appearance48.BorderColor = System.Drawing.Color.Silver
		Appearance48.FontData.BoldAsString = "True"
		Appearance48.ForeColor = System.Drawing.Color.White
		Appearance48.TextHAlignAsString = "Center"
		Appearance48.TextVAlignAsString = "Middle"
		Me.cmdExitCustomerExpress.Appearance = Appearance48
		Me.cmdExitCustomerExpress.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
		Me.cmdExitCustomerExpress.Dock = System.Windows.Forms.DockStyle.Right
		Appearance49.BackColor = System.Drawing.Color.IndianRed
		Me.cmdExitCustomerExpress.HotTrackAppearance = Appearance49
		Me.cmdExitCustomerExpress.Location = New System.Drawing.Point(519, 0)
		Me.cmdExitCustomerExpress.Name = "cmdExitCustomerExpress"
		Me.cmdExitCustomerExpress.Size = New System.Drawing.Size(23, 18)
		Me.cmdExitCustomerExpress.TabIndex = 17
		Me.cmdExitCustomerExpress.TabStop = False
		Me.cmdExitCustomerExpress.Text = "x"
		Me.cmdExitCustomerExpress.UseAppStyling = False
		Me.cmdExitCustomerExpress.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Appearance50.BackColor = System.Drawing.Color.Transparent
		Me.UltraGroupCustomerCMD.Appearance = Appearance50
		Me.UltraGroupCustomerCMD.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularInset
		Appearance51.BackColor = System.Drawing.Color.WhiteSmoke
		Appearance51.BorderColor = System.Drawing.Color.Silver
		Me.UltraGroupCustomerCMD.ContentAreaAppearance = Appearance51
		Me.UltraGroupCustomerCMD.ContentPadding.Bottom = 5
		Me.UltraGroupCustomerCMD.ContentPadding.Right = 4
		Me.UltraGroupCustomerCMD.ContentPadding.Top = 5
		Me.UltraGroupCustomerCMD.Controls.Add(Me.cmdCustomerExpressOK)
		Me.UltraGroupCustomerCMD.Controls.Add(Me.cmdCustomerExpressClose)
		Me.UltraGroupCustomerCMD.Controls.Add(Me.cmdCustomerExpressGo)
		Me.UltraGroupCustomerCMD.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.UltraGroupCustomerCMD.Location = New System.Drawing.Point(0, 327)
		Me.UltraGroupCustomerCMD.Name = "UltraGroupCustomerCMD"
		Me.UltraGroupCustomerCMD.Size = New System.Drawing.Size(543, 35)
		Me.UltraGroupCustomerCMD.TabIndex = 39
		Me.UltraGroupCustomerCMD.UseAppStyling = False
		Me.cmdCustomerExpressOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
		Me.cmdCustomerExpressOK.Dock = System.Windows.Forms.DockStyle.Right
		Me.cmdCustomerExpressOK.Location = New System.Drawing.Point(268, 5)
		Me.cmdCustomerExpressOK.Name = "cmdCustomerExpressOK"
		Me.cmdCustomerExpressOK.Size = New System.Drawing.Size(80, 24)
		Me.cmdCustomerExpressOK.TabIndex = 0
		Me.cmdCustomerExpressOK.Text = "OK"
		Me.cmdCustomerExpressOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.cmdCustomerExpressClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
		Me.cmdCustomerExpressClose.Dock = System.Windows.Forms.DockStyle.Right
		Me.cmdCustomerExpressClose.Location = New System.Drawing.Point(348, 5)
		Me.cmdCustomerExpressClose.Name = "cmdCustomerExpressClose"
		Me.cmdCustomerExpressClose.Size = New System.Drawing.Size(80, 24)
		Me.cmdCustomerExpressClose.TabIndex = 1
		Me.cmdCustomerExpressClose.Text = "Abbrechen"
		Me.cmdCustomerExpressClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.cmdCustomerExpressGo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
		Me.cmdCustomerExpressGo.Dock = System.Windows.Forms.DockStyle.Right
		Me.cmdCustomerExpressGo.Location = New System.Drawing.Point(428, 5)
		Me.cmdCustomerExpressGo.Name = "cmdCustomerExpressGo"
		Me.cmdCustomerExpressGo.Size = New System.Drawing.Size(110, 24)
		Me.cmdCustomerExpressGo.TabIndex = 2
		Me.cmdCustomerExpressGo.Text = "> Ansprechpartner"
		Me.cmdCustomerExpressGo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
		Me.UltraPanel1.Name = "UltraPanel1"
		Me.UltraPanel1.Size = New System.Drawing.Size(750, 29)
		Me.UltraPanel1.TabIndex = 5
		Me.UltraPanel1.Visible = False
		Appearance52.BackColor = System.Drawing.Color.White
		Me.UltraGroupBox1.Appearance = Appearance52
		Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
		Appearance53.BackColor = System.Drawing.Color.WhiteSmoke
		Appearance53.BackColor2 = System.Drawing.Color.Gainsboro
		Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Me.UltraGroupBox1.ContentAreaAppearance = Appearance53
		Me.UltraGroupBox1.ContentPadding.Bottom = 6
		Me.UltraGroupBox1.ContentPadding.Top = 1
		Me.UltraGroupBox1.Controls.Add(Me.SplitContainer1)
		Me.UltraGroupBox1.Controls.Add(Me.UGroupMasse)
		Me.UltraGroupBox1.Controls.Add(Me.UGroupPreise)
		Me.UltraGroupBox1.Controls.Add(Me.Panel1)
		Me.UltraGroupBox1.Controls.Add(Me.UGroupBeleg)
		Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 523)
		Me.UltraGroupBox1.Name = "UltraGroupBox1"
		Me.UltraGroupBox1.Size = New System.Drawing.Size(750, 112)
		Me.UltraGroupBox1.TabIndex = 25
		Me.UltraGroupBox1.UseAppStyling = False
		Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
		Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer1.Location = New System.Drawing.Point(1, 34)
		Me.SplitContainer1.Name = "SplitContainer1"
		'
		'SplitContainer1.Panel1
		'
		Me.SplitContainer1.Panel1.Controls.Add(Me.InfoBemerkung)
		Me.SplitContainer1.Panel1.Controls.Add(Me.InfoKunde)
		Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(5, 5, 0, 5)
		'
		'SplitContainer1.Panel2
		'
		Me.SplitContainer1.Panel2.Controls.Add(Me.InfoObjekt)
		Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(0, 5, 5, 5)
		Me.SplitContainer1.Size = New System.Drawing.Size(456, 71)
		Me.SplitContainer1.SplitterDistance = 207
		Me.SplitContainer1.TabIndex = 57
		Appearance54.BackColor = System.Drawing.Color.Transparent
		Appearance54.ForeColor = System.Drawing.Color.DimGray
		Appearance54.TextHAlignAsString = "Left"
		Appearance54.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Appearance54.TextVAlignAsString = "Top"
		Me.InfoBemerkung.Appearance = Appearance54
		Me.InfoBemerkung.BackColorInternal = System.Drawing.Color.Transparent
		Me.InfoBemerkung.Dock = System.Windows.Forms.DockStyle.Fill
		Me.InfoBemerkung.Location = New System.Drawing.Point(5, 23)
		Me.InfoBemerkung.Name = "InfoBemerkung"
		Me.InfoBemerkung.Padding = New System.Drawing.Size(1, 0)
		Me.InfoBemerkung.Size = New System.Drawing.Size(202, 43)
		Me.InfoBemerkung.TabIndex = 53
		Me.InfoBemerkung.UseAppStyling = False
		Me.InfoBemerkung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Appearance55.BackColor = System.Drawing.Color.Transparent
		Appearance55.BorderColor = System.Drawing.Color.Gray
		Appearance55.ForeColor = System.Drawing.Color.DarkGray
		Appearance55.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.InfoKunde.Appearance = Appearance55
		Me.InfoKunde.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
		Me.InfoKunde.Dock = System.Windows.Forms.DockStyle.Top
		Me.InfoKunde.Location = New System.Drawing.Point(5, 5)
		Me.InfoKunde.Name = "InfoKunde"
		Me.InfoKunde.Size = New System.Drawing.Size(202, 18)
		Me.InfoKunde.TabIndex = 52
		Me.InfoKunde.UseAppStyling = False
		Me.InfoKunde.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.InfoKunde.WrapText = False
		Appearance56.BackColor = System.Drawing.Color.Transparent
		Appearance56.ForeColor = System.Drawing.Color.DimGray
		Appearance56.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.InfoObjekt.Appearance = Appearance56
		Me.InfoObjekt.BackColorInternal = System.Drawing.Color.Transparent
		Me.InfoObjekt.Dock = System.Windows.Forms.DockStyle.Fill
		Me.InfoObjekt.Location = New System.Drawing.Point(0, 5)
		Me.InfoObjekt.Name = "InfoObjekt"
		Me.InfoObjekt.Size = New System.Drawing.Size(240, 61)
		Me.InfoObjekt.TabIndex = 49
		Me.InfoObjekt.UseAppStyling = False
		Me.InfoObjekt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.InfoObjekt.WrapText = False
		Appearance57.BackColor = System.Drawing.Color.Transparent
		Me.UGroupMasse.Appearance = Appearance57
		Me.UGroupMasse.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
		Me.UGroupMasse.ContentPadding.Top = 5
		Me.UGroupMasse.Controls.Add(Me.InfoUmfang)
		Me.UGroupMasse.Controls.Add(Me.InfoFläche)
		Me.UGroupMasse.Controls.Add(Me.ddMasse)
		Me.UGroupMasse.Dock = System.Windows.Forms.DockStyle.Right
		Me.UGroupMasse.Location = New System.Drawing.Point(457, 34)
		Me.UGroupMasse.Name = "UGroupMasse"
		Me.UGroupMasse.Size = New System.Drawing.Size(115, 71)
		Me.UGroupMasse.TabIndex = 37
		Me.UGroupMasse.UseAppStyling = False
		Me.UGroupMasse.Visible = False
		Appearance58.BackColor = System.Drawing.Color.Transparent
		Appearance58.ForeColor = System.Drawing.Color.DarkGray
		Appearance58.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
		Appearance58.TextHAlignAsString = "Right"
		Appearance58.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Appearance58.TextVAlignAsString = "Middle"
		Me.InfoUmfang.Appearance = Appearance58
		Me.InfoUmfang.BackColorInternal = System.Drawing.Color.Transparent
		Me.InfoUmfang.Dock = System.Windows.Forms.DockStyle.Top
		Me.InfoUmfang.Location = New System.Drawing.Point(1, 21)
		Me.InfoUmfang.Name = "InfoUmfang"
		Me.InfoUmfang.Padding = New System.Drawing.Size(1, 0)
		Me.InfoUmfang.Size = New System.Drawing.Size(113, 16)
		Me.InfoUmfang.TabIndex = 61
		Me.InfoUmfang.Text = "0,00 lfm"
		Me.InfoUmfang.UseAppStyling = False
		Me.InfoUmfang.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Appearance59.BackColor = System.Drawing.Color.Transparent
		Appearance59.ForeColor = System.Drawing.Color.DarkGray
		Appearance59.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
		Appearance59.TextHAlignAsString = "Right"
		Appearance59.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Appearance59.TextVAlignAsString = "Middle"
		Me.InfoFläche.Appearance = Appearance59
		Me.InfoFläche.BackColorInternal = System.Drawing.Color.Transparent
		Me.InfoFläche.Dock = System.Windows.Forms.DockStyle.Top
		Me.InfoFläche.Location = New System.Drawing.Point(1, 5)
		Me.InfoFläche.Name = "InfoFläche"
		Me.InfoFläche.Padding = New System.Drawing.Size(1, 0)
		Me.InfoFläche.Size = New System.Drawing.Size(113, 16)
		Me.InfoFläche.TabIndex = 60
		Me.InfoFläche.Text = "0,00 m2"
		Me.InfoFläche.UseAppStyling = False
		Me.InfoFläche.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Appearance60.Image = CType(resources.GetObject("Appearance46.Image"), Object)
		Appearance60.ImageHAlign = Infragistics.Win.HAlign.Center
		Appearance60.ImageVAlign = Infragistics.Win.VAlign.Middle
		Me.ddMasse.Appearance = Appearance60
		Me.ddMasse.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
		Me.ddMasse.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.ddMasse.ImageSize = New System.Drawing.Size(32, 32)
		Me.ddMasse.Location = New System.Drawing.Point(1, 42)
		Me.ddMasse.Name = "ddMasse"
		Me.ddMasse.Size = New System.Drawing.Size(113, 28)
		Me.ddMasse.TabIndex = 62
		Me.ddMasse.UseAppStyling = False
		Me.ddMasse.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Appearance61.BackColor = System.Drawing.Color.Transparent
		Me.UGroupPreise.Appearance = Appearance61
		Me.UGroupPreise.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
		Me.UGroupPreise.ContentPadding.Top = 5
		Me.UGroupPreise.Controls.Add(Me.gesBrutto)
		Me.UGroupPreise.Controls.Add(Me.gesMWST)
		Me.UGroupPreise.Controls.Add(Me.gesNetto)
		Me.UGroupPreise.Dock = System.Windows.Forms.DockStyle.Right
		Me.UGroupPreise.Location = New System.Drawing.Point(572, 34)
		Me.UGroupPreise.Name = "UGroupPreise"
		Me.UGroupPreise.Size = New System.Drawing.Size(110, 71)
		Me.UGroupPreise.TabIndex = 56
		Me.UGroupPreise.UseAppStyling = False
		Appearance62.BackColor = System.Drawing.Color.Transparent
		Appearance62.ForeColor = System.Drawing.Color.DarkGray
		Appearance62.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
		Appearance62.TextHAlignAsString = "Right"
		Appearance62.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Appearance62.TextVAlignAsString = "Middle"
		Me.gesBrutto.Appearance = Appearance62
		Me.gesBrutto.BackColorInternal = System.Drawing.Color.Transparent
		Me.gesBrutto.Dock = System.Windows.Forms.DockStyle.Top
		Me.gesBrutto.Location = New System.Drawing.Point(1, 37)
		Me.gesBrutto.Name = "gesBrutto"
		Me.gesBrutto.Padding = New System.Drawing.Size(1, 0)
		Me.gesBrutto.Size = New System.Drawing.Size(108, 16)
		Me.gesBrutto.TabIndex = 49
		Me.gesBrutto.Text = "0,00"
		Me.gesBrutto.UseAppStyling = False
		Me.gesBrutto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.gesBrutto.WrapText = False
		Appearance63.BackColor = System.Drawing.Color.Transparent
		Appearance63.ForeColor = System.Drawing.Color.DarkGray
		Appearance63.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
		Appearance63.TextHAlignAsString = "Right"
		Appearance63.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Appearance63.TextVAlignAsString = "Middle"
		Me.gesMWST.Appearance = Appearance63
		Me.gesMWST.BackColorInternal = System.Drawing.Color.Transparent
		Me.gesMWST.Dock = System.Windows.Forms.DockStyle.Top
		Me.gesMWST.Location = New System.Drawing.Point(1, 21)
		Me.gesMWST.Name = "gesMWST"
		Me.gesMWST.Padding = New System.Drawing.Size(1, 0)
		Me.gesMWST.Size = New System.Drawing.Size(108, 16)
		Me.gesMWST.TabIndex = 46
		Me.gesMWST.Text = "0,00"
		Me.gesMWST.UseAppStyling = False
		Me.gesMWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.gesMWST.WrapText = False
		Appearance64.BackColor = System.Drawing.Color.Transparent
		Appearance64.ForeColor = System.Drawing.Color.DarkGray
		Appearance64.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
		Appearance64.TextHAlignAsString = "Right"
		Appearance64.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Appearance64.TextVAlignAsString = "Middle"
		Me.gesNetto.Appearance = Appearance64
		Me.gesNetto.BackColorInternal = System.Drawing.Color.Transparent
		Me.gesNetto.Dock = System.Windows.Forms.DockStyle.Top
		Me.gesNetto.Location = New System.Drawing.Point(1, 5)
		Me.gesNetto.Name = "gesNetto"
		Me.gesNetto.Padding = New System.Drawing.Size(1, 0)
		Me.gesNetto.Size = New System.Drawing.Size(108, 16)
		Me.gesNetto.TabIndex = 42
		Me.gesNetto.Text = "0,00"
		Me.gesNetto.UseAppStyling = False
		Me.gesNetto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.gesNetto.WrapText = False
		Me.Panel1.BackColor = System.Drawing.Color.Transparent
		Me.Panel1.Controls.Add(Me.lblGesBrutto)
		Me.Panel1.Controls.Add(Me.UltraLabel2)
		Me.Panel1.Controls.Add(Me.lblGesNetto)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
		Me.Panel1.Location = New System.Drawing.Point(682, 34)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Padding = New System.Windows.Forms.Padding(6, 5, 0, 0)
		Me.Panel1.Size = New System.Drawing.Size(67, 71)
		Me.Panel1.TabIndex = 50
		Appearance65.BackColor = System.Drawing.Color.Transparent
		Appearance65.ForeColor = System.Drawing.Color.DarkGray
		Appearance65.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
		Appearance65.TextHAlignAsString = "Left"
		Appearance65.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Appearance65.TextVAlignAsString = "Middle"
		Me.lblGesBrutto.Appearance = Appearance65
		Me.lblGesBrutto.BackColorInternal = System.Drawing.Color.Transparent
		Me.lblGesBrutto.Dock = System.Windows.Forms.DockStyle.Top
		Me.lblGesBrutto.Location = New System.Drawing.Point(6, 37)
		Me.lblGesBrutto.Name = "lblGesBrutto"
		Me.lblGesBrutto.Padding = New System.Drawing.Size(1, 0)
		Me.lblGesBrutto.Size = New System.Drawing.Size(61, 16)
		Me.lblGesBrutto.TabIndex = 48
		Me.lblGesBrutto.Text = "Brutto"
		Me.lblGesBrutto.UseAppStyling = False
		Me.lblGesBrutto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Appearance66.BackColor = System.Drawing.Color.Transparent
		Appearance66.ForeColor = System.Drawing.Color.DarkGray
		Appearance66.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
		Appearance66.TextHAlignAsString = "Left"
		Appearance66.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Appearance66.TextVAlignAsString = "Middle"
		Me.UltraLabel2.Appearance = Appearance66
		Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
		Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraLabel2.Location = New System.Drawing.Point(6, 21)
		Me.UltraLabel2.Name = "UltraLabel2"
		Me.UltraLabel2.Padding = New System.Drawing.Size(1, 0)
		Me.UltraLabel2.Size = New System.Drawing.Size(61, 16)
		Me.UltraLabel2.TabIndex = 45
		Me.UltraLabel2.Text = "MWST"
		Me.UltraLabel2.UseAppStyling = False
		Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Appearance67.BackColor = System.Drawing.Color.Transparent
		Appearance67.ForeColor = System.Drawing.Color.DarkGray
		Appearance67.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
		Appearance67.TextHAlignAsString = "Left"
		Appearance67.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Appearance67.TextVAlignAsString = "Middle"
		Me.lblGesNetto.Appearance = Appearance67
		Me.lblGesNetto.BackColorInternal = System.Drawing.Color.Transparent
		Me.lblGesNetto.Dock = System.Windows.Forms.DockStyle.Top
		Me.lblGesNetto.Location = New System.Drawing.Point(6, 5)
		Me.lblGesNetto.Name = "lblGesNetto"
		Me.lblGesNetto.Padding = New System.Drawing.Size(1, 0)
		Me.lblGesNetto.Size = New System.Drawing.Size(61, 16)
		Me.lblGesNetto.TabIndex = 41
		Me.lblGesNetto.Text = "Netto"
		Me.lblGesNetto.UseAppStyling = False
		Me.lblGesNetto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Appearance68.BackColor = System.Drawing.Color.Transparent
		Me.UGroupBeleg.Appearance = Appearance68
		Me.UGroupBeleg.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderSolid
		Appearance69.BorderColor = System.Drawing.Color.Silver
		Me.UGroupBeleg.ContentAreaAppearance = Appearance69
		Me.UGroupBeleg.ContentPadding.Bottom = 2
		Me.UGroupBeleg.ContentPadding.Right = 2
		Me.UGroupBeleg.ContentPadding.Top = 2
		Me.UGroupBeleg.Controls.Add(Me.InfoRate)
		Me.UGroupBeleg.Controls.Add(Me.InfoBelegNr)
		Me.UGroupBeleg.Controls.Add(Me.cmdPopRates)
		Me.UGroupBeleg.Dock = System.Windows.Forms.DockStyle.Top
		Me.UGroupBeleg.Location = New System.Drawing.Point(1, 1)
		Me.UGroupBeleg.Name = "UGroupBeleg"
		Me.UGroupBeleg.Size = New System.Drawing.Size(748, 33)
		Me.UGroupBeleg.TabIndex = 0
		Me.UGroupBeleg.UseAppStyling = False
		Appearance70.BackColor = System.Drawing.Color.Transparent
		Appearance70.FontData.BoldAsString = "True"
		Appearance70.ForeColor = System.Drawing.Color.DarkGray
		Appearance70.TextHAlignAsString = "Right"
		Appearance70.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Appearance70.TextVAlignAsString = "Middle"
		Me.InfoRate.Appearance = Appearance70
		Me.InfoRate.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
		Me.InfoRate.Dock = System.Windows.Forms.DockStyle.Fill
		Me.InfoRate.Location = New System.Drawing.Point(185, 2)
		Me.InfoRate.Name = "InfoRate"
		Me.InfoRate.Padding = New System.Drawing.Size(6, 0)
		Me.InfoRate.Size = New System.Drawing.Size(523, 27)
		Me.InfoRate.TabIndex = 53
		Me.InfoRate.Text = "Gesamtpreisrate"
		Me.InfoRate.UseAppStyling = False
		Me.InfoRate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.InfoRate.WrapText = False
		Appearance71.BackColor = System.Drawing.Color.Transparent
		Appearance71.FontData.BoldAsString = "True"
		Appearance71.ForeColor = System.Drawing.Color.DarkGray
		Appearance71.TextHAlignAsString = "Left"
		Appearance71.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Appearance71.TextVAlignAsString = "Middle"
		Me.InfoBelegNr.Appearance = Appearance71
		Me.InfoBelegNr.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
		Me.InfoBelegNr.Dock = System.Windows.Forms.DockStyle.Left
		Me.InfoBelegNr.Location = New System.Drawing.Point(1, 2)
		Me.InfoBelegNr.Name = "InfoBelegNr"
		Me.InfoBelegNr.Padding = New System.Drawing.Size(1, 0)
		Me.InfoBelegNr.Size = New System.Drawing.Size(184, 27)
		Me.InfoBelegNr.TabIndex = 50
		Me.InfoBelegNr.Text = "Rechnung"
		Me.InfoBelegNr.UseAppStyling = False
		Me.InfoBelegNr.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.InfoBelegNr.WrapText = False
		Me.cmdPopRates.AcceptsFocus = False
		Me.cmdPopRates.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
		Me.cmdPopRates.Dock = System.Windows.Forms.DockStyle.Right
		Me.cmdPopRates.Location = New System.Drawing.Point(708, 2)
		Me.cmdPopRates.Name = "cmdPopRates"
		Me.cmdPopRates.Size = New System.Drawing.Size(37, 27)
		Me.cmdPopRates.TabIndex = 54
		Me.cmdPopRates.TabStop = False
		Me.cmdPopRates.Text = "%"
		Me.cmdPopRates.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.FChild_Fill_Panel.Controls.Add(Me.UltraTabControl1)
		Me.FChild_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
		Me.FChild_Fill_Panel.Controls.Add(Me.UltraPanel1)
		Me.FChild_Fill_Panel.Controls.Add(Me.panCustomerExpress)
		Me.FChild_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
		Me.FChild_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.FChild_Fill_Panel.Location = New System.Drawing.Point(8, 157)
		Me.FChild_Fill_Panel.Name = "FChild_Fill_Panel"
		Me.FChild_Fill_Panel.Size = New System.Drawing.Size(750, 635)
		Me.FChild_Fill_Panel.TabIndex = 0
		Appearance72.BackColor = System.Drawing.Color.LightSteelBlue
		Appearance72.BackColor2 = System.Drawing.Color.PowderBlue
		Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassLeft50
		Appearance72.BorderColor = System.Drawing.Color.Silver
		Appearance72.FontData.BoldAsString = "True"
		Appearance72.ForeColor = System.Drawing.Color.DimGray
		Me.UltraTabControl1.Appearance = Appearance72
		Appearance73.BackColor = System.Drawing.Color.White
		Me.UltraTabControl1.ClientAreaAppearance = Appearance73
		Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage5)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl14)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl15)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl16)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl17)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl18)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl19)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
		Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.UltraTabControl1.Location = New System.Drawing.Point(0, 29)
		Me.UltraTabControl1.MinTabWidth = 120
		Me.UltraTabControl1.Name = "UltraTabControl1"
		Appearance74.BackColor = System.Drawing.Color.Peru
		Appearance74.BackColor2 = System.Drawing.Color.FloralWhite
		Appearance74.ForeColor = System.Drawing.Color.White
		Me.UltraTabControl1.SelectedTabAppearance = Appearance74
		Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage5
		Me.UltraTabControl1.Size = New System.Drawing.Size(750, 494)
		Me.UltraTabControl1.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(1)
		Me.UltraTabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(1)
		Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
		Appearance75.BackColor = System.Drawing.Color.WhiteSmoke
		Me.UltraTabControl1.TabHeaderAreaAppearance = Appearance75
		Me.UltraTabControl1.TabIndex = 26
		Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowSizeToFit
		Me.UltraTabControl1.TabPadding = New System.Drawing.Size(1, 6)
		UltraTab1.Key = "Kopf"
		UltraTab1.TabPage = Me.UltraTabPageControl14
		UltraTab1.Text = "Kopfdaten"
		UltraTab2.Key = "KT"
		UltraTab2.TabPage = Me.UltraTabPageControl15
		UltraTab2.Text = "Kopftext"
		UltraTab3.Key = "Artikel"
		UltraTab3.TabPage = Me.UltraTabPageControl16
		UltraTab3.Text = "Artikelpositionen"
		UltraTab4.Key = "FT"
		UltraTab4.TabPage = Me.UltraTabPageControl17
		UltraTab4.Text = "Fußtext"
		UltraTab5.Key = "D"
		UltraTab5.TabPage = Me.UltraTabPageControl18
		UltraTab5.Text = "Vorschau"
		UltraTab6.Key = "Hide"
		UltraTab6.TabPage = Me.UltraTabPageControl19
		UltraTab6.Text = "Hidden"
		UltraTab6.Visible = False
		UltraTab7.Key = "Hide1"
		UltraTab7.TabPage = Me.UltraTabPageControl1
		UltraTab7.Text = "Hidden2"
		UltraTab7.Visible = False
		UltraTab8.Key = "Hide3"
		UltraTab8.TabPage = Me.UltraTabPageControl5
		UltraTab8.Text = "Hidden3"
		UltraTab8.Visible = False
		Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8})
		Me.UltraTabControl1.UseAppStyling = False
		Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
		Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(748, 463)
		Appearance76.BackColor = System.Drawing.Color.White
		Appearance76.BorderColor = System.Drawing.Color.Silver
		Me.panCustomerExpress.Appearance = Appearance76
		Me.panCustomerExpress.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		'
		'panCustomerExpress.ClientArea
		'
		Me.panCustomerExpress.ClientArea.Controls.Add(Me.UltraTabCustomer)
		Me.panCustomerExpress.ClientArea.Controls.Add(Me.UltraGroupExit)
		Me.panCustomerExpress.ClientArea.Controls.Add(Me.UltraGroupCustomerCMD)
		Me.panCustomerExpress.Location = New System.Drawing.Point(45, 35)
		Me.panCustomerExpress.Name = "panCustomerExpress"
		Me.panCustomerExpress.Size = New System.Drawing.Size(545, 364)
		Me.panCustomerExpress.TabIndex = 41
		Me.panCustomerExpress.UseAppStyling = False
		Me.panCustomerExpress.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.panCustomerExpress.Visible = False
		Appearance77.BackColor = System.Drawing.Color.Transparent
		Me.UltraTabCustomer.Appearance = Appearance77
		Me.UltraTabCustomer.Controls.Add(Me.UltraTabSharedControlsPage1)
		Me.UltraTabCustomer.Controls.Add(Me.UltraTabPageControl2)
		Me.UltraTabCustomer.Controls.Add(Me.UltraTabPageControl3)
		Me.UltraTabCustomer.Dock = System.Windows.Forms.DockStyle.Fill
		Me.UltraTabCustomer.Location = New System.Drawing.Point(0, 19)
		Me.UltraTabCustomer.Name = "UltraTabCustomer"
		Me.UltraTabCustomer.SharedControlsPage = Me.UltraTabSharedControlsPage1
		Me.UltraTabCustomer.Size = New System.Drawing.Size(543, 308)
		Me.UltraTabCustomer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
		Me.UltraTabCustomer.TabIndex = 27
		UltraTab13.Key = "MC"
		UltraTab13.TabPage = Me.UltraTabPageControl2
		UltraTab13.Text = "MainContact"
		UltraTab14.Key = "CP"
		UltraTab14.TabPage = Me.UltraTabPageControl3
		UltraTab14.Text = "ContactPerson"
		Me.UltraTabCustomer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab13, UltraTab14})
	End Sub

End Class
