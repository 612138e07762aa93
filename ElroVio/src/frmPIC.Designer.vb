<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPIC
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Bildgöße skalieren", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Bildgröße in Kilobyte", Infragistics.Win.ToolTipImage.Default, "", Infragistics.Win.DefaultableBoolean.Default)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Bild nach gegen den Uhrzeigersinn drehen.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Bild mit dem Uhrzeigersinn drehen.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPIC))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.cmd1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.PicQuality = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.QVal = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblRW = New Infragistics.Win.Misc.UltraLabel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PicSize = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblOK = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPicSize = New Infragistics.Win.Misc.UltraLabel()
        Me.UGroupNew = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmd3 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmd2 = New Infragistics.Win.Misc.UltraButton()
        Me.cmdL = New Infragistics.Win.Misc.UltraButton()
        Me.cmdR = New Infragistics.Win.Misc.UltraButton()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.frmPIC_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LabelSizeCM = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelSize = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelAuflösung = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me._frmPIC_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmPIC_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmPIC_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmPIC_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.PicQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UGroupNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupNew.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.frmPIC_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd1
        '
        Me.cmd1.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmd1.Location = New System.Drawing.Point(580, 8)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(75, 25)
        Me.cmd1.TabIndex = 0
        Me.cmd1.Text = "OK"
        '
        'UltraGroupBox3
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.Appearance = Appearance2
        Me.UltraGroupBox3.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox3.Controls.Add(Me.PicQuality)
        Me.UltraGroupBox3.Controls.Add(Me.QVal)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox3.Controls.Add(Me.lblRW)
        Me.UltraGroupBox3.Controls.Add(Me.PicSize)
        Me.UltraGroupBox3.Controls.Add(Me.lblOK)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Right
        Appearance13.ForeColor = System.Drawing.Color.DimGray
        Me.UltraGroupBox3.HeaderAppearance = Appearance13
        Me.UltraGroupBox3.HeaderPosition = CType(2, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(146, 10)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(507, 33)
        Me.UltraGroupBox3.TabIndex = 2
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'PicQuality
        '
        Me.PicQuality.LargeChange = 10
        Me.PicQuality.Location = New System.Drawing.Point(103, 3)
        Me.PicQuality.MaxValue = 100
        Me.PicQuality.MinValue = 1
        Me.PicQuality.Name = "PicQuality"
        Me.PicQuality.Size = New System.Drawing.Size(138, 23)
        Me.PicQuality.SmallChange = 5
        Me.PicQuality.TabIndex = 4
        UltraToolTipInfo9.ToolTipText = "Bildgöße skalieren"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.PicQuality, UltraToolTipInfo9)
        Me.PicQuality.UseAppStyling = False
        Me.PicQuality.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PicQuality.Value = 100
        Me.PicQuality.ValueObject = CType(100, Object)
        Me.PicQuality.ViewStyle = CType(3, Infragistics.Win.UltraWinEditors.TrackBarViewStyle)
        '
        'QVal
        '
        Me.QVal.Location = New System.Drawing.Point(256, 5)
        Me.QVal.MaskInput = "nnn %"
        Me.QVal.MaxValue = 100
        Me.QVal.MinValue = 0
        Me.QVal.Name = "QVal"
        Me.QVal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.QVal.Size = New System.Drawing.Size(69, 21)
        Me.QVal.TabIndex = 6
        Me.QVal.Value = 100
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(31, 6)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(66, 19)
        Me.UltraLabel1.TabIndex = 6
        Me.UltraLabel1.Text = "Bildgröße:"
        '
        'lblRW
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.Image = "bullet_ball_gray.ico"
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.lblRW.Appearance = Appearance9
        Me.lblRW.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRW.ImageList = Me.ImageList1
        Me.lblRW.Location = New System.Drawing.Point(474, 0)
        Me.lblRW.Name = "lblRW"
        Me.lblRW.Size = New System.Drawing.Size(16, 32)
        Me.lblRW.TabIndex = 4
        Me.lblRW.UseAppStyling = False
        Me.lblRW.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "bullet_ball_gray.ico")
        Me.ImageList1.Images.SetKeyName(1, "bullet_ball_green.ico")
        Me.ImageList1.Images.SetKeyName(2, "bullet_ball_red.ico")
        '
        'PicSize
        '
        Appearance8.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance8.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance8.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance8.ForeColor = System.Drawing.Color.DimGray
        Appearance8.ForeColorDisabled = System.Drawing.Color.DimGray
        Me.PicSize.Appearance = Appearance8
        Me.PicSize.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PicSize.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.PicSize.Location = New System.Drawing.Point(342, 6)
        Me.PicSize.MaskInput = "-n,nnn,nnn.nn KB"
        Me.PicSize.Name = "PicSize"
        Me.PicSize.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.PicSize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.PicSize.ReadOnly = True
        Me.PicSize.Size = New System.Drawing.Size(114, 19)
        Me.PicSize.TabIndex = 1
        Me.PicSize.TabStop = False
        UltraToolTipInfo2.ToolTipText = "Bildgröße in Kilobyte"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.PicSize, UltraToolTipInfo2)
        Me.PicSize.UseAppStyling = False
        Me.PicSize.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblOK
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.Image = "bullet_ball_gray.ico"
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.lblOK.Appearance = Appearance1
        Me.lblOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblOK.ImageList = Me.ImageList1
        Me.lblOK.Location = New System.Drawing.Point(490, 0)
        Me.lblOK.Name = "lblOK"
        Me.lblOK.Size = New System.Drawing.Size(16, 32)
        Me.lblOK.TabIndex = 5
        Me.lblOK.UseAppStyling = False
        Me.lblOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblPicSize
        '
        Appearance10.BackColor = System.Drawing.Color.Gainsboro
        Appearance10.TextHAlignAsString = "Right"
        Me.lblPicSize.Appearance = Appearance10
        Me.lblPicSize.Location = New System.Drawing.Point(252, 11)
        Me.lblPicSize.Name = "lblPicSize"
        Me.lblPicSize.Padding = New System.Drawing.Size(2, 0)
        Me.lblPicSize.Size = New System.Drawing.Size(83, 19)
        Me.lblPicSize.TabIndex = 3
        Me.lblPicSize.Visible = False
        '
        'UGroupNew
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.UGroupNew.Appearance = Appearance12
        Me.UGroupNew.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UGroupNew.ContentPadding.Bottom = 4
        Me.UGroupNew.ContentPadding.Left = 4
        Me.UGroupNew.ContentPadding.Right = 6
        Me.UGroupNew.ContentPadding.Top = 2
        Me.UGroupNew.Controls.Add(Me.cmd3)
        Me.UGroupNew.Dock = System.Windows.Forms.DockStyle.Left
        Me.UGroupNew.Location = New System.Drawing.Point(3, 10)
        Me.UGroupNew.Name = "UGroupNew"
        Me.UGroupNew.Size = New System.Drawing.Size(82, 33)
        Me.UGroupNew.TabIndex = 1
        Me.UGroupNew.UseAppStyling = False
        '
        'cmd3
        '
        Me.cmd3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd3.Location = New System.Drawing.Point(5, 2)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(70, 26)
        Me.cmd3.TabIndex = 1
        Me.cmd3.Text = "Öffnen"
        '
        'UltraGroupBox1
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance17
        Appearance18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance18
        Me.UltraGroupBox1.ContentPadding.Bottom = 4
        Me.UltraGroupBox1.ContentPadding.Left = 28
        Me.UltraGroupBox1.ContentPadding.Right = 6
        Me.UltraGroupBox1.ContentPadding.Top = 8
        Me.UltraGroupBox1.Controls.Add(Me.lblPicSize)
        Me.UltraGroupBox1.Controls.Add(Me.cmd2)
        Me.UltraGroupBox1.Controls.Add(Me.cmdL)
        Me.UltraGroupBox1.Controls.Add(Me.cmd1)
        Me.UltraGroupBox1.Controls.Add(Me.cmdR)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 373)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(664, 40)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'cmd2
        '
        Me.cmd2.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmd2.Location = New System.Drawing.Point(505, 8)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(75, 25)
        Me.cmd2.TabIndex = 3
        Me.cmd2.Text = "Abbrechen"
        '
        'cmdL
        '
        Appearance20.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdL.Appearance = Appearance20
        Me.cmdL.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdL.Location = New System.Drawing.Point(70, 8)
        Me.cmdL.Name = "cmdL"
        Me.cmdL.Size = New System.Drawing.Size(39, 25)
        Me.cmdL.TabIndex = 1
        UltraToolTipInfo1.ToolTipText = "Bild nach gegen den Uhrzeigersinn drehen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdL, UltraToolTipInfo1)
        '
        'cmdR
        '
        Appearance19.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdR.Appearance = Appearance19
        Me.cmdR.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdR.Location = New System.Drawing.Point(31, 8)
        Me.cmdR.Name = "cmdR"
        Me.cmdR.Size = New System.Drawing.Size(39, 25)
        Me.cmdR.TabIndex = 2
        UltraToolTipInfo3.ToolTipText = "Bild mit dem Uhrzeigersinn drehen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdR, UltraToolTipInfo3)
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'frmPIC_Fill_Panel
        '
        Me.frmPIC_Fill_Panel.BackgroundImage = CType(resources.GetObject("frmPIC_Fill_Panel.BackgroundImage"), System.Drawing.Image)
        Me.frmPIC_Fill_Panel.Controls.Add(Me.UltraPictureBox1)
        Me.frmPIC_Fill_Panel.Controls.Add(Me.UltraGroupBox4)
        Me.frmPIC_Fill_Panel.Controls.Add(Me.UltraGroupBox2)
        Me.frmPIC_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.frmPIC_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmPIC_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmPIC_Fill_Panel.Location = New System.Drawing.Point(8, 29)
        Me.frmPIC_Fill_Panel.Name = "frmPIC_Fill_Panel"
        Me.frmPIC_Fill_Panel.Size = New System.Drawing.Size(664, 413)
        Me.frmPIC_Fill_Panel.TabIndex = 0
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPictureBox1.Location = New System.Drawing.Point(0, 49)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Padding = New System.Drawing.Size(8, 10)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(664, 240)
        Me.UltraPictureBox1.TabIndex = 2
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox4
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox4.Appearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.White
        Me.UltraGroupBox4.ContentAreaAppearance = Appearance15
        Me.UltraGroupBox4.Controls.Add(Me.LabelSizeCM)
        Me.UltraGroupBox4.Controls.Add(Me.LabelSize)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox4.Controls.Add(Me.LabelAuflösung)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 289)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(664, 84)
        Me.UltraGroupBox4.TabIndex = 4
        Me.UltraGroupBox4.UseAppStyling = False
        Me.UltraGroupBox4.Visible = False
        '
        'LabelSizeCM
        '
        Me.LabelSizeCM.Location = New System.Drawing.Point(252, 55)
        Me.LabelSizeCM.Name = "LabelSizeCM"
        Me.LabelSizeCM.Size = New System.Drawing.Size(176, 16)
        Me.LabelSizeCM.TabIndex = 11
        Me.LabelSizeCM.Text = "cm"
        '
        'LabelSize
        '
        Me.LabelSize.Location = New System.Drawing.Point(252, 33)
        Me.LabelSize.Name = "LabelSize"
        Me.LabelSize.Size = New System.Drawing.Size(176, 16)
        Me.LabelSize.TabIndex = 10
        Me.LabelSize.Text = "pixel"
        '
        'UltraLabel5
        '
        Appearance21.FontData.BoldAsString = "True"
        Me.UltraLabel5.Appearance = Appearance21
        Me.UltraLabel5.Location = New System.Drawing.Point(252, 11)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(77, 16)
        Me.UltraLabel5.TabIndex = 9
        Me.UltraLabel5.Text = "Größe:"
        '
        'LabelAuflösung
        '
        Me.LabelAuflösung.Location = New System.Drawing.Point(44, 33)
        Me.LabelAuflösung.Name = "LabelAuflösung"
        Me.LabelAuflösung.Size = New System.Drawing.Size(176, 16)
        Me.LabelAuflösung.TabIndex = 8
        Me.LabelAuflösung.Text = "pixel"
        '
        'UltraLabel2
        '
        Appearance6.FontData.BoldAsString = "True"
        Me.UltraLabel2.Appearance = Appearance6
        Me.UltraLabel2.Location = New System.Drawing.Point(44, 11)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(77, 16)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Text = "Auflösung:"
        '
        'UltraGroupBox2
        '
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraGroupBox2.Appearance = Appearance16
        Me.UltraGroupBox2.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox2.ContentPadding.Bottom = 4
        Me.UltraGroupBox2.ContentPadding.Left = 2
        Me.UltraGroupBox2.ContentPadding.Right = 10
        Me.UltraGroupBox2.ContentPadding.Top = 10
        Me.UltraGroupBox2.Controls.Add(Me.UGroupNew)
        Me.UltraGroupBox2.Controls.Add(Me.UltraGroupBox3)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(664, 49)
        Me.UltraGroupBox2.TabIndex = 3
        Me.UltraGroupBox2.UseAppStyling = False
        '
        '_frmPIC_Toolbars_Dock_Area_Left
        '
        Me._frmPIC_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmPIC_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmPIC_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmPIC_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmPIC_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmPIC_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 29)
        Me._frmPIC_Toolbars_Dock_Area_Left.Name = "_frmPIC_Toolbars_Dock_Area_Left"
        Me._frmPIC_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 413)
        Me._frmPIC_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        Me._frmPIC_Toolbars_Dock_Area_Left.UseAppStyling = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        Me.UltraToolbarsManager1.Ribbon.FileMenuStyle = CType(0, Infragistics.Win.UltraWinToolbars.FileMenuStyle)
        Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.Visible = False
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Me.UltraToolbarsManager1.UseAppStyling = False
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmPIC_Toolbars_Dock_Area_Right
        '
        Me._frmPIC_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmPIC_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmPIC_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmPIC_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmPIC_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmPIC_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(672, 29)
        Me._frmPIC_Toolbars_Dock_Area_Right.Name = "_frmPIC_Toolbars_Dock_Area_Right"
        Me._frmPIC_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 413)
        Me._frmPIC_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        Me._frmPIC_Toolbars_Dock_Area_Right.UseAppStyling = False
        '
        '_frmPIC_Toolbars_Dock_Area_Top
        '
        Me._frmPIC_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmPIC_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmPIC_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmPIC_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmPIC_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmPIC_Toolbars_Dock_Area_Top.Name = "_frmPIC_Toolbars_Dock_Area_Top"
        Me._frmPIC_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(680, 29)
        Me._frmPIC_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        Me._frmPIC_Toolbars_Dock_Area_Top.UseAppStyling = False
        '
        '_frmPIC_Toolbars_Dock_Area_Bottom
        '
        Me._frmPIC_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmPIC_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmPIC_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmPIC_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmPIC_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmPIC_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 442)
        Me._frmPIC_Toolbars_Dock_Area_Bottom.Name = "_frmPIC_Toolbars_Dock_Area_Bottom"
        Me._frmPIC_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(680, 8)
        Me._frmPIC_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        Me._frmPIC_Toolbars_Dock_Area_Bottom.UseAppStyling = False
        '
        'frmPIC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 450)
        Me.Controls.Add(Me.frmPIC_Fill_Panel)
        Me.Controls.Add(Me._frmPIC_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmPIC_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmPIC_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmPIC_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPIC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bildverwaltung"
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.PicQuality, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UGroupNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupNew.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.frmPIC_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PicSize As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents frmPIC_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents _frmPIC_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmPIC_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmPIC_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmPIC_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UGroupNew As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmd3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmd2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblPicSize As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblOK As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblRW As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents QVal As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PicQuality As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LabelAuflösung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelSizeCM As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelSize As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel

End Class
