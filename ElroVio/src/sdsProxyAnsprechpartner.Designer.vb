<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsProxyAnsprechpartner
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraGroupBoxBack_Fill_0_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBoxBack_Fill_1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim temAppearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim temAppearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim temAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim temAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim temAppearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBox1_Fill_0_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelHeader_Fill_0_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelHelp_Fill_0_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelHelp_Fill_0_HotTrackAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelClose_Fill_0_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelClose_Fill_0_HotTrackAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBox3_Fill_0_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBox3_Fill_0_Group_Fill_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("phone")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobile")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("fax")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("internet")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popPhone")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("fax")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("internet")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mobile")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("phone")
        Dim UltraGroupBox2_Fill_0_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBox2_Fill_1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraGroupBoxBack = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Nachname = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.Anmerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Titel = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.AnrID = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Vorname = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.Geburtstag = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LabelHeader = New Infragistics.Win.Misc.UltraLabel
        Me.LabelHelp = New Infragistics.Win.Misc.UltraLabel
        Me.LabelClose = New Infragistics.Win.Misc.UltraLabel
        Me.PanelPhones = New System.Windows.Forms.Panel
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridPhones = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmdDropDownPhone = New Infragistics.Win.Misc.UltraDropDownButton
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdNext = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.UltraGroupBoxBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxBack.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Nachname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Anmerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Titel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnrID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vorname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Geburtstag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.PanelPhones.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.GridPhones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.AutoPopDelay = 50000
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraGroupBoxBack
        '
        UltraGroupBoxBack_Fill_0_Appearance.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxBack.Appearance = UltraGroupBoxBack_Fill_0_Appearance
        Me.UltraGroupBoxBack.BorderStyle = CType(13, Infragistics.Win.Misc.GroupBoxBorderStyle)
        UltraGroupBoxBack_Fill_1_Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        UltraGroupBoxBack_Fill_1_Appearance.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBoxBack.ContentAreaAppearance = UltraGroupBoxBack_Fill_1_Appearance
        Me.UltraGroupBoxBack.ContentPadding.Bottom = 2
        Me.UltraGroupBoxBack.ContentPadding.Top = 3
        Me.UltraGroupBoxBack.Controls.Add(Me.Panel1)
        Me.UltraGroupBoxBack.Controls.Add(Me.UltraGroupBox1)
        Me.UltraGroupBoxBack.Controls.Add(Me.PanelPhones)
        Me.UltraGroupBoxBack.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBoxBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBoxBack.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBoxBack.Name = "UltraGroupBoxBack"
        Me.UltraGroupBoxBack.Size = New System.Drawing.Size(530, 360)
        Me.UltraGroupBoxBack.TabIndex = 5
        Me.UltraGroupBoxBack.UseAppStyling = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Nachname)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.UltraLabel16)
        Me.Panel1.Controls.Add(Me.Anmerkung)
        Me.Panel1.Controls.Add(Me.Titel)
        Me.Panel1.Controls.Add(Me.UltraLabel19)
        Me.Panel1.Controls.Add(Me.AnrID)
        Me.Panel1.Controls.Add(Me.Vorname)
        Me.Panel1.Controls.Add(Me.UltraLabel17)
        Me.Panel1.Controls.Add(Me.UltraLabel18)
        Me.Panel1.Controls.Add(Me.Geburtstag)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(18, 19, 20, 14)
        Me.Panel1.Size = New System.Drawing.Size(524, 175)
        Me.Panel1.TabIndex = 0
        '
        'Nachname
        '
        Me.Nachname.Location = New System.Drawing.Point(161, 52)
        Me.Nachname.MaxLength = 255
        Me.Nachname.Name = "Nachname"
        Me.Nachname.Size = New System.Drawing.Size(208, 21)
        Me.Nachname.TabIndex = 27
        Me.Nachname.Tag = "Text"
        '
        'UltraLabel2
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.Location = New System.Drawing.Point(23, 135)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(132, 21)
        Me.UltraLabel2.TabIndex = 31
        Me.UltraLabel2.Text = "Anmerkung / Funktion:"
        '
        'UltraLabel16
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance5
        Me.UltraLabel16.Location = New System.Drawing.Point(23, 28)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel16.Size = New System.Drawing.Size(132, 21)
        Me.UltraLabel16.TabIndex = 32
        Me.UltraLabel16.Text = "Anrede, Titel:"
        '
        'Anmerkung
        '
        Me.Anmerkung.Location = New System.Drawing.Point(161, 135)
        Me.Anmerkung.Name = "Anmerkung"
        Me.Anmerkung.Size = New System.Drawing.Size(290, 21)
        Me.Anmerkung.TabIndex = 30
        '
        'Titel
        '
        Me.Titel.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        temAppearance3.BorderColor = System.Drawing.Color.SteelBlue
        Me.Titel.Appearance = temAppearance3
        Me.Titel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Titel.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.Titel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.Titel.Location = New System.Drawing.Point(257, 28)
        Me.Titel.Name = "Titel"
        Me.Titel.Size = New System.Drawing.Size(112, 20)
        Me.Titel.TabIndex = 26
        Me.Titel.Tag = "Text"
        '
        'UltraLabel19
        '
        temAppearance4.BackColor = System.Drawing.Color.Transparent
        temAppearance4.TextHAlignAsString = "Right"
        temAppearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = temAppearance4
        Me.UltraLabel19.Location = New System.Drawing.Point(23, 98)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel19.Size = New System.Drawing.Size(132, 21)
        Me.UltraLabel19.TabIndex = 35
        Me.UltraLabel19.Text = "Geburtstag:"
        '
        'AnrID
        '
        temAppearance1.BorderColor = System.Drawing.Color.SteelBlue
        Me.AnrID.Appearance = temAppearance1
        Me.AnrID.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.AnrID.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.AnrID.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.[Default]
        Me.AnrID.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.AnrID.Location = New System.Drawing.Point(161, 28)
        Me.AnrID.Name = "AnrID"
        Me.AnrID.Size = New System.Drawing.Size(88, 20)
        Me.AnrID.TabIndex = 25
        Me.AnrID.Tag = "Val"
        '
        'Vorname
        '
        Me.Vorname.Location = New System.Drawing.Point(161, 76)
        Me.Vorname.MaxLength = 255
        Me.Vorname.Name = "Vorname"
        Me.Vorname.Size = New System.Drawing.Size(208, 21)
        Me.Vorname.TabIndex = 28
        Me.Vorname.Tag = "Text"
        '
        'UltraLabel17
        '
        temAppearance2.BackColor = System.Drawing.Color.Transparent
        temAppearance2.TextHAlignAsString = "Right"
        temAppearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = temAppearance2
        Me.UltraLabel17.Location = New System.Drawing.Point(23, 52)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel17.Size = New System.Drawing.Size(132, 21)
        Me.UltraLabel17.TabIndex = 33
        Me.UltraLabel17.Text = "Nachname:"
        '
        'UltraLabel18
        '
        temAppearance5.BackColor = System.Drawing.Color.Transparent
        temAppearance5.TextHAlignAsString = "Right"
        temAppearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = temAppearance5
        Me.UltraLabel18.Location = New System.Drawing.Point(23, 76)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel18.Size = New System.Drawing.Size(132, 21)
        Me.UltraLabel18.TabIndex = 34
        Me.UltraLabel18.Text = "Vorname:"
        '
        'Geburtstag
        '
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Geburtstag.Appearance = Appearance1
        Me.Geburtstag.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.Color.Azure
        Appearance2.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance2.BorderColor = System.Drawing.Color.White
        Appearance2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Geburtstag.ButtonAppearance = Appearance2
        Me.Geburtstag.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.Geburtstag.Location = New System.Drawing.Point(161, 100)
        Me.Geburtstag.Name = "Geburtstag"
        Me.Geburtstag.Size = New System.Drawing.Size(108, 19)
        Me.Geburtstag.TabIndex = 29
        Me.Geburtstag.Tag = "Val"
        '
        'UltraGroupBox1
        '
        UltraGroupBox1_Fill_0_Appearance.BackColor = System.Drawing.Color.Lavender
        Me.UltraGroupBox1.Appearance = UltraGroupBox1_Fill_0_Appearance
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularInset
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance3
        Me.UltraGroupBox1.ContentPadding.Bottom = 3
        Me.UltraGroupBox1.ContentPadding.Right = 2
        Me.UltraGroupBox1.ContentPadding.Top = 3
        Me.UltraGroupBox1.Controls.Add(Me.LabelHeader)
        Me.UltraGroupBox1.Controls.Add(Me.LabelHelp)
        Me.UltraGroupBox1.Controls.Add(Me.LabelClose)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(524, 27)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'LabelHeader
        '
        LabelHeader_Fill_0_Appearance.FontData.BoldAsString = "True"
        LabelHeader_Fill_0_Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelHeader_Fill_0_Appearance.TextHAlignAsString = "Center"
        LabelHeader_Fill_0_Appearance.TextVAlignAsString = "Middle"
        Me.LabelHeader.Appearance = LabelHeader_Fill_0_Appearance
        Me.LabelHeader.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelHeader.Location = New System.Drawing.Point(1, 3)
        Me.LabelHeader.Name = "LabelHeader"
        Me.LabelHeader.Padding = New System.Drawing.Size(20, 0)
        Me.LabelHeader.Size = New System.Drawing.Size(484, 20)
        Me.LabelHeader.TabIndex = 2
        Me.LabelHeader.Text = "Ansprechpartner"
        Me.LabelHeader.UseAppStyling = False
        Me.LabelHeader.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelHelp
        '
        LabelHelp_Fill_0_Appearance.BackColor = System.Drawing.Color.Goldenrod
        LabelHelp_Fill_0_Appearance.BackColor2 = System.Drawing.Color.Cornsilk
        LabelHelp_Fill_0_Appearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        LabelHelp_Fill_0_Appearance.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        LabelHelp_Fill_0_Appearance.BorderAlpha = Infragistics.Win.Alpha.Transparent
        LabelHelp_Fill_0_Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        LabelHelp_Fill_0_Appearance.FontData.BoldAsString = "True"
        LabelHelp_Fill_0_Appearance.FontData.SizeInPoints = 7.5!
        LabelHelp_Fill_0_Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelHelp_Fill_0_Appearance.TextHAlignAsString = "Center"
        LabelHelp_Fill_0_Appearance.TextVAlignAsString = "Middle"
        Me.LabelHelp.Appearance = LabelHelp_Fill_0_Appearance
        Me.LabelHelp.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.LabelHelp.Dock = System.Windows.Forms.DockStyle.Right
        LabelHelp_Fill_0_HotTrackAppearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        LabelHelp_Fill_0_HotTrackAppearance.BorderAlpha = Infragistics.Win.Alpha.Opaque
        LabelHelp_Fill_0_HotTrackAppearance.Cursor = System.Windows.Forms.Cursors.Hand
        LabelHelp_Fill_0_HotTrackAppearance.ForeColor = System.Drawing.Color.White
        Me.LabelHelp.HotTrackAppearance = LabelHelp_Fill_0_HotTrackAppearance
        Me.LabelHelp.Location = New System.Drawing.Point(485, 3)
        Me.LabelHelp.Name = "LabelHelp"
        Me.LabelHelp.Size = New System.Drawing.Size(18, 20)
        Me.LabelHelp.TabIndex = 3
        Me.LabelHelp.Text = "?"
        Me.LabelHelp.UseAppStyling = False
        Me.LabelHelp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.LabelHelp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelClose
        '
        LabelClose_Fill_0_Appearance.BackColor = System.Drawing.Color.Goldenrod
        LabelClose_Fill_0_Appearance.BackColor2 = System.Drawing.Color.Cornsilk
        LabelClose_Fill_0_Appearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        LabelClose_Fill_0_Appearance.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        LabelClose_Fill_0_Appearance.BorderAlpha = Infragistics.Win.Alpha.Transparent
        LabelClose_Fill_0_Appearance.BorderColor = System.Drawing.Color.LightSteelBlue
        LabelClose_Fill_0_Appearance.FontData.BoldAsString = "True"
        LabelClose_Fill_0_Appearance.FontData.SizeInPoints = 7.5!
        LabelClose_Fill_0_Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelClose_Fill_0_Appearance.TextHAlignAsString = "Center"
        LabelClose_Fill_0_Appearance.TextVAlignAsString = "Middle"
        Me.LabelClose.Appearance = LabelClose_Fill_0_Appearance
        Me.LabelClose.BorderStyleInner = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.LabelClose.Dock = System.Windows.Forms.DockStyle.Right
        LabelClose_Fill_0_HotTrackAppearance.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        LabelClose_Fill_0_HotTrackAppearance.BorderAlpha = Infragistics.Win.Alpha.Opaque
        LabelClose_Fill_0_HotTrackAppearance.Cursor = System.Windows.Forms.Cursors.Hand
        LabelClose_Fill_0_HotTrackAppearance.ForeColor = System.Drawing.Color.White
        Me.LabelClose.HotTrackAppearance = LabelClose_Fill_0_HotTrackAppearance
        Me.LabelClose.Location = New System.Drawing.Point(503, 3)
        Me.LabelClose.Name = "LabelClose"
        Me.LabelClose.Size = New System.Drawing.Size(18, 20)
        Me.LabelClose.TabIndex = 1
        Me.LabelClose.Text = "X"
        Me.LabelClose.UseAppStyling = False
        Me.LabelClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.LabelClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelPhones
        '
        Me.PanelPhones.Controls.Add(Me.UltraGroupBox3)
        Me.PanelPhones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelPhones.Location = New System.Drawing.Point(3, 205)
        Me.PanelPhones.Name = "PanelPhones"
        Me.PanelPhones.Padding = New System.Windows.Forms.Padding(18, 0, 20, 5)
        Me.PanelPhones.Size = New System.Drawing.Size(524, 120)
        Me.PanelPhones.TabIndex = 1
        '
        'UltraGroupBox3
        '
        UltraGroupBox3_Fill_0_Appearance.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.Appearance = UltraGroupBox3_Fill_0_Appearance
        UltraGroupBox3_Fill_0_Group_Fill_Appearance.BackColor = System.Drawing.Color.Lavender
        UltraGroupBox3_Fill_0_Group_Fill_Appearance.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox3.ContentAreaAppearance = UltraGroupBox3_Fill_0_Group_Fill_Appearance
        Me.UltraGroupBox3.ContentPadding.Bottom = 8
        Me.UltraGroupBox3.ContentPadding.Left = 18
        Me.UltraGroupBox3.ContentPadding.Right = 18
        Me.UltraGroupBox3.ContentPadding.Top = 12
        Me.UltraGroupBox3.Controls.Add(Me.GridPhones)
        Me.UltraGroupBox3.Controls.Add(Me.Panel3)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox3.Location = New System.Drawing.Point(18, 0)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(486, 115)
        Me.UltraGroupBox3.TabIndex = 31
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'GridPhones
        '
        Me.GridPhones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPhones.Location = New System.Drawing.Point(21, 12)
        Me.GridPhones.Name = "GridPhones"
        Me.GridPhones.Size = New System.Drawing.Size(355, 92)
        Me.GridPhones.TabIndex = 30
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cmdDropDownPhone)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(376, 12)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10, 0, 0, 6)
        Me.Panel3.Size = New System.Drawing.Size(89, 92)
        Me.Panel3.TabIndex = 3
        '
        'cmdDropDownPhone
        '
        Me.cmdDropDownPhone.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdDropDownPhone.Location = New System.Drawing.Point(10, 0)
        Me.cmdDropDownPhone.Name = "cmdDropDownPhone"
        Me.cmdDropDownPhone.PopupItemKey = "popPhone"
        Me.cmdDropDownPhone.PopupItemProvider = Me.UltraToolbarsManager1
        Me.cmdDropDownPhone.Size = New System.Drawing.Size(79, 22)
        Me.cmdDropDownPhone.TabIndex = 0
        Me.cmdDropDownPhone.Text = "Telefon"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        ButtonTool39.SharedProps.Caption = "Telefon"
        ButtonTool39.SharedProps.Category = "phones"
        ButtonTool39.SharedProps.Tag = CType(0, Short)
        ButtonTool40.SharedProps.Caption = "Mobil-Telefon"
        ButtonTool40.SharedProps.Category = "phones"
        ButtonTool40.SharedProps.Tag = CType(1, Short)
        ButtonTool41.SharedProps.Caption = "Fax"
        ButtonTool41.SharedProps.Category = "phones"
        ButtonTool41.SharedProps.Tag = CType(2, Short)
        ButtonTool42.SharedProps.Caption = "E-Mail Adresse"
        ButtonTool42.SharedProps.Category = "phones"
        ButtonTool42.SharedProps.Tag = CType(3, Short)
        ButtonTool43.SharedProps.Caption = "Internet-Adresse"
        ButtonTool43.SharedProps.Category = "phones"
        ButtonTool43.SharedProps.Tag = CType(4, Short)
        PopupMenuTool3.SharedProps.Caption = "Verbindung"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, PopupMenuTool3})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        UltraGroupBox2_Fill_0_Appearance.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = UltraGroupBox2_Fill_0_Appearance
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        UltraGroupBox2_Fill_1_Appearance.BackColor = System.Drawing.Color.White
        UltraGroupBox2_Fill_1_Appearance.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox2.ContentAreaAppearance = UltraGroupBox2_Fill_1_Appearance
        Me.UltraGroupBox2.ContentPadding.Bottom = 3
        Me.UltraGroupBox2.ContentPadding.Right = 8
        Me.UltraGroupBox2.ContentPadding.Top = 5
        Me.UltraGroupBox2.Controls.Add(Me.cmdNext)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox2.Controls.Add(Me.cmdOK)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Controls.Add(Me.cmdClose)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 325)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(524, 30)
        Me.UltraGroupBox2.TabIndex = 2
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'cmdNext
        '
        Me.cmdNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdNext.Location = New System.Drawing.Point(280, 5)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(75, 21)
        Me.cmdNext.TabIndex = 0
        Me.cmdNext.Text = "Nächste"
        Me.cmdNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel3.Location = New System.Drawing.Point(355, 5)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(5, 21)
        Me.UltraLabel3.TabIndex = 1
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(360, 5)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 21)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel1.Location = New System.Drawing.Point(435, 5)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(5, 21)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(440, 5)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 21)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.TabStop = False
        Me.cmdClose.Text = "Abbrechen"
        Me.cmdClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left
        '
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Transparent
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left.Name = "_sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left"
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 360)
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right
        '
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.Transparent
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(530, 0)
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right.Name = "_sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right"
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 360)
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top
        '
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.Transparent
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top.Name = "_sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top"
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(530, 0)
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom
        '
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.Transparent
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 360)
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom.Name = "_sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom"
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(530, 0)
        Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'sdsProxyAnsprechpartner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.UltraGroupBoxBack)
        Me.Controls.Add(Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom)
        Me.Name = "sdsProxyAnsprechpartner"
        Me.Size = New System.Drawing.Size(530, 360)
        CType(Me.UltraGroupBoxBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxBack.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Nachname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Anmerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Titel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnrID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vorname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Geburtstag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.PanelPhones.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.GridPhones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraGroupBoxBack As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LabelHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelHelp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelClose As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PanelPhones As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmdDropDownPhone As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents Nachname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Anmerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Titel As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AnrID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Vorname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Geburtstag As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents GridPhones As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents _sdsProxyAnsprechpartner_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _sdsProxyAnsprechpartner_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _sdsProxyAnsprechpartner_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _sdsProxyAnsprechpartner_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
