<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgEMailAddress
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridMailadress = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdGoNext = New Infragistics.Win.Misc.UltraButton
        Me.optCC = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ListTo = New ElroVio.sdsMailToTemplate
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ListCC = New ElroVio.sdsMailToTemplate
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdSelectOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.optPreSelect = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.SdsHelpButton1 = New ElroVio.sdsHelpButton
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox
        Me.optKontakte = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdAddNew = New Infragistics.Win.Misc.UltraButton
        Me.cmdGoBack = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txNewMailNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelNew = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txNewMail = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.comboKontakt = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.dlgMail_Fill_Panel = New System.Windows.Forms.Panel
        Me._dlgMail_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgMail_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgMail_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgMail_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.GridMailadress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.optCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.optPreSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        CType(Me.optKontakte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.txNewMailNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txNewMail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.comboKontakt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GridMailadress)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl1.Controls.Add(Me.Splitter2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl1.Controls.Add(Me.Splitter1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(599, 495)
        '
        'GridMailadress
        '
        Me.GridMailadress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMailadress.Location = New System.Drawing.Point(0, 112)
        Me.GridMailadress.Name = "GridMailadress"
        Me.GridMailadress.Size = New System.Drawing.Size(599, 198)
        Me.GridMailadress.TabIndex = 28
        '
        'UltraGroupBox5
        '
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(233, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance17.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox5.Appearance = Appearance17
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SingleSolid
        Me.UltraGroupBox5.ContentPadding.Bottom = 2
        Me.UltraGroupBox5.ContentPadding.Right = 12
        Me.UltraGroupBox5.Controls.Add(Me.Panel1)
        Me.UltraGroupBox5.Controls.Add(Me.optCC)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox5.Location = New System.Drawing.Point(0, 64)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(599, 48)
        Me.UltraGroupBox5.TabIndex = 29
        Me.UltraGroupBox5.UseAppStyling = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cmdGoNext)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(447, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(139, 45)
        Me.Panel1.TabIndex = 19
        '
        'cmdGoNext
        '
        Appearance4.BackColor = System.Drawing.Color.Gainsboro
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.cmdGoNext.Appearance = Appearance4
        Me.cmdGoNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdGoNext.Location = New System.Drawing.Point(19, 14)
        Me.cmdGoNext.Name = "cmdGoNext"
        Me.cmdGoNext.Size = New System.Drawing.Size(117, 24)
        Me.cmdGoNext.TabIndex = 18
        Me.cmdGoNext.TabStop = False
        Me.cmdGoNext.Text = "Neue Mailadresse"
        Me.cmdGoNext.UseAppStyling = False
        Me.cmdGoNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optCC
        '
        Me.optCC.BackColor = System.Drawing.Color.Transparent
        Me.optCC.BackColorInternal = System.Drawing.Color.Transparent
        Me.optCC.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optCC.CheckedIndex = 0
        Me.optCC.Dock = System.Windows.Forms.DockStyle.Left
        Me.optCC.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.optCC.ItemAppearance = Appearance21
        Me.optCC.ItemOrigin = New System.Drawing.Point(30, 6)
        ValueListItem5.DataValue = CType(0, Short)
        ValueListItem5.DisplayText = "als Empfänger"
        ValueListItem6.DataValue = CType(1, Short)
        ValueListItem6.DisplayText = "als Kopie-Empfänger (CC)"
        Me.optCC.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6})
        Me.optCC.ItemSpacingVertical = 4
        Me.optCC.Location = New System.Drawing.Point(1, 0)
        Me.optCC.Name = "optCC"
        Me.optCC.Size = New System.Drawing.Size(217, 45)
        Me.optCC.TabIndex = 17
        Me.optCC.Text = "als Empfänger"
        Me.optCC.UseAppStyling = False
        Me.optCC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter2.Location = New System.Drawing.Point(0, 310)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(599, 5)
        Me.Splitter2.TabIndex = 27
        Me.Splitter2.TabStop = False
        '
        'UltraGroupBox4
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox4.Appearance = Appearance13
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SingleSolid
        Me.UltraGroupBox4.Controls.Add(Me.ListTo)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 315)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(599, 71)
        Me.UltraGroupBox4.TabIndex = 26
        Me.UltraGroupBox4.UseAppStyling = False
        '
        'ListTo
        '
        Me.ListTo.BackColor = System.Drawing.Color.Transparent
        Me.ListTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListTo.Location = New System.Drawing.Point(1, 23)
        Me.ListTo.locked = False
        Me.ListTo.Name = "ListTo"
        Me.ListTo.Size = New System.Drawing.Size(597, 47)
        Me.ListTo.TabIndex = 1
        '
        'UltraLabel2
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Appearance6.BorderColor = System.Drawing.Color.LightGray
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance6
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(1, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(16, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(597, 23)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = "Empfänger"
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 386)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(599, 5)
        Me.Splitter1.TabIndex = 25
        Me.Splitter1.TabStop = False
        '
        'UltraGroupBox3
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.Appearance = Appearance8
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SingleSolid
        Me.UltraGroupBox3.Controls.Add(Me.ListCC)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 391)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(599, 63)
        Me.UltraGroupBox3.TabIndex = 24
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'ListCC
        '
        Me.ListCC.BackColor = System.Drawing.Color.Transparent
        Me.ListCC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListCC.Location = New System.Drawing.Point(1, 23)
        Me.ListCC.locked = False
        Me.ListCC.Name = "ListCC"
        Me.ListCC.Size = New System.Drawing.Size(597, 39)
        Me.ListCC.TabIndex = 2
        '
        'UltraLabel3
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Appearance1.BorderColor = System.Drawing.Color.LightGray
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(1, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(16, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(597, 23)
        Me.UltraLabel3.TabIndex = 1
        Me.UltraLabel3.Text = "Kopie (CC)"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UltraGroupBox2.Appearance = Appearance20
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedSolid
        Me.UltraGroupBox2.ContentPadding.Bottom = 5
        Me.UltraGroupBox2.ContentPadding.Right = 12
        Me.UltraGroupBox2.ContentPadding.Top = 6
        Me.UltraGroupBox2.Controls.Add(Me.cmdSelectOK)
        Me.UltraGroupBox2.Controls.Add(Me.cmdClose)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 454)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(599, 41)
        Me.UltraGroupBox2.TabIndex = 22
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'cmdSelectOK
        '
        Me.cmdSelectOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdSelectOK.Location = New System.Drawing.Point(406, 6)
        Me.cmdSelectOK.Name = "cmdSelectOK"
        Me.cmdSelectOK.Size = New System.Drawing.Size(90, 28)
        Me.cmdSelectOK.TabIndex = 1
        Me.cmdSelectOK.Text = "OK"
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(496, 6)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(90, 28)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "Schliessen"
        '
        'UltraGroupBox1
        '
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.LightGray
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox1.Appearance = Appearance22
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedSolid
        Me.UltraGroupBox1.ContentPadding.Bottom = 2
        Me.UltraGroupBox1.ContentPadding.Right = 6
        Me.UltraGroupBox1.ContentPadding.Top = 12
        Me.UltraGroupBox1.Controls.Add(Me.optPreSelect)
        Me.UltraGroupBox1.Controls.Add(Me.SdsHelpButton1)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(599, 64)
        Me.UltraGroupBox1.TabIndex = 21
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'optPreSelect
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Me.optPreSelect.Appearance = Appearance3
        Me.optPreSelect.BackColor = System.Drawing.Color.Transparent
        Me.optPreSelect.BackColorInternal = System.Drawing.Color.Transparent
        Me.optPreSelect.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optPreSelect.CheckedIndex = 0
        Me.optPreSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.optPreSelect.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Me.optPreSelect.ItemOrigin = New System.Drawing.Point(2, 4)
        ValueListItem3.DataValue = CType(0, Short)
        ValueListItem3.DisplayText = "alle"
        ValueListItem4.DataValue = CType(1, Short)
        ValueListItem4.DisplayText = "Name"
        Me.optPreSelect.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
        Me.optPreSelect.ItemSpacingVertical = 6
        Me.optPreSelect.Location = New System.Drawing.Point(402, 12)
        Me.optPreSelect.Name = "optPreSelect"
        Me.optPreSelect.Size = New System.Drawing.Size(169, 48)
        Me.optPreSelect.TabIndex = 20
        Me.optPreSelect.Text = "alle"
        Me.optPreSelect.UseAppStyling = False
        Me.optPreSelect.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SdsHelpButton1
        '
        Me.SdsHelpButton1.BackColor = System.Drawing.Color.Transparent
        Me.SdsHelpButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.SdsHelpButton1.ExtendedHelpCaption = "InfoText"
        Me.SdsHelpButton1.ExtendedHelpCaptionImage = -1
        Me.SdsHelpButton1.HelpButtonCaption = "?"
        Me.SdsHelpButton1.HelpImage = 0
        Me.SdsHelpButton1.HelpInfo = "Hilfe und Informationen anzeigen"
        Me.SdsHelpButton1.HelpText = "Doppelklicken Sie eine Zeile, um die Adresse zu übernehmen."
        Me.SdsHelpButton1.HelpUseButton = False
        Me.SdsHelpButton1.HelpUseHotTracking = True
        Me.SdsHelpButton1.HelpUseSimple = True
        Me.SdsHelpButton1.Location = New System.Drawing.Point(571, 12)
        Me.SdsHelpButton1.MaximumSize = New System.Drawing.Size(21, 21)
        Me.SdsHelpButton1.Name = "SdsHelpButton1"
        Me.SdsHelpButton1.Padding = New System.Windows.Forms.Padding(1)
        Me.SdsHelpButton1.Size = New System.Drawing.Size(21, 21)
        Me.SdsHelpButton1.TabIndex = 29
        Me.SdsHelpButton1.useHelpClickAction = False
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox8)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox6)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(599, 495)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 30)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(599, 313)
        Me.UltraGrid1.TabIndex = 32
        '
        'UltraGroupBox8
        '
        Appearance23.BackColor = System.Drawing.Color.Lavender
        Me.UltraGroupBox8.Appearance = Appearance23
        Me.UltraGroupBox8.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SingleSolid
        Me.UltraGroupBox8.ContentPadding.Bottom = 2
        Me.UltraGroupBox8.ContentPadding.Left = 25
        Me.UltraGroupBox8.ContentPadding.Right = 12
        Me.UltraGroupBox8.Controls.Add(Me.optKontakte)
        Me.UltraGroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox8.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(599, 30)
        Me.UltraGroupBox8.TabIndex = 33
        Me.UltraGroupBox8.UseAppStyling = False
        '
        'optKontakte
        '
        Me.optKontakte.BackColor = System.Drawing.Color.Transparent
        Me.optKontakte.BackColorInternal = System.Drawing.Color.Transparent
        Me.optKontakte.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optKontakte.CheckedIndex = 0
        Me.optKontakte.Dock = System.Windows.Forms.DockStyle.Right
        Me.optKontakte.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.optKontakte.ItemAppearance = Appearance16
        Me.optKontakte.ItemOrigin = New System.Drawing.Point(6, 6)
        ValueListItem1.DataValue = CType(0, Short)
        ValueListItem1.DisplayText = "Personen"
        ValueListItem7.DataValue = CType(1, Short)
        ValueListItem7.DisplayText = "Firmen"
        Me.optKontakte.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem7})
        Me.optKontakte.ItemSpacingVertical = 4
        Me.optKontakte.Location = New System.Drawing.Point(432, 0)
        Me.optKontakte.Name = "optKontakte"
        Me.optKontakte.Size = New System.Drawing.Size(154, 27)
        Me.optKontakte.TabIndex = 18
        Me.optKontakte.TabStop = False
        Me.optKontakte.Text = "Personen"
        Me.optKontakte.UseAppStyling = False
        Me.optKontakte.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox7
        '
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UltraGroupBox7.Appearance = Appearance12
        Me.UltraGroupBox7.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SingleSolid
        Me.UltraGroupBox7.ContentPadding.Bottom = 2
        Me.UltraGroupBox7.ContentPadding.Right = 12
        Me.UltraGroupBox7.Controls.Add(Me.cmdAddNew)
        Me.UltraGroupBox7.Controls.Add(Me.cmdGoBack)
        Me.UltraGroupBox7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox7.Location = New System.Drawing.Point(0, 444)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(599, 51)
        Me.UltraGroupBox7.TabIndex = 31
        Me.UltraGroupBox7.UseAppStyling = False
        '
        'cmdAddNew
        '
        Appearance2.BackColor = System.Drawing.Color.Gainsboro
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.cmdAddNew.Appearance = Appearance2
        Me.cmdAddNew.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdAddNew.Location = New System.Drawing.Point(474, 18)
        Me.cmdAddNew.Name = "cmdAddNew"
        Me.cmdAddNew.Size = New System.Drawing.Size(117, 24)
        Me.cmdAddNew.TabIndex = 18
        Me.cmdAddNew.TabStop = False
        Me.cmdAddNew.Text = "Übernehmen"
        Me.cmdAddNew.UseAppStyling = False
        Me.cmdAddNew.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdGoBack
        '
        Appearance10.BackColor = System.Drawing.Color.Gainsboro
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.cmdGoBack.Appearance = Appearance10
        Me.cmdGoBack.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdGoBack.Location = New System.Drawing.Point(351, 18)
        Me.cmdGoBack.Name = "cmdGoBack"
        Me.cmdGoBack.Size = New System.Drawing.Size(117, 24)
        Me.cmdGoBack.TabIndex = 18
        Me.cmdGoBack.TabStop = False
        Me.cmdGoBack.Text = "Zurück"
        Me.cmdGoBack.UseAppStyling = False
        Me.cmdGoBack.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SingleSolid
        Me.UltraGroupBox6.ContentPadding.Bottom = 2
        Me.UltraGroupBox6.ContentPadding.Right = 12
        Me.UltraGroupBox6.Controls.Add(Me.txNewMailNote)
        Me.UltraGroupBox6.Controls.Add(Me.LabelNew)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox6.Controls.Add(Me.UltraNumericEditor1)
        Me.UltraGroupBox6.Controls.Add(Me.txNewMail)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox6.Location = New System.Drawing.Point(0, 343)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(599, 101)
        Me.UltraGroupBox6.TabIndex = 30
        Me.UltraGroupBox6.UseAppStyling = False
        '
        'txNewMailNote
        '
        Me.txNewMailNote.Location = New System.Drawing.Point(168, 53)
        Me.txNewMailNote.Name = "txNewMailNote"
        Me.txNewMailNote.Size = New System.Drawing.Size(254, 21)
        Me.txNewMailNote.TabIndex = 1
        '
        'LabelNew
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelNew.Appearance = Appearance14
        Me.LabelNew.Location = New System.Drawing.Point(443, 26)
        Me.LabelNew.Name = "LabelNew"
        Me.LabelNew.Padding = New System.Drawing.Size(1, 1)
        Me.LabelNew.Size = New System.Drawing.Size(151, 61)
        Me.LabelNew.TabIndex = 20
        Me.LabelNew.Text = "EMail-Adresse für:"
        Me.LabelNew.UseAppStyling = False
        Me.LabelNew.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.FontData.BoldAsString = "False"
        Me.UltraLabel4.Appearance = Appearance15
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(84, 58)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(1, 1)
        Me.UltraLabel4.Size = New System.Drawing.Size(67, 16)
        Me.UltraLabel4.TabIndex = 23
        Me.UltraLabel4.Text = "Anmerkung:"
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(8, 74)
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(50, 21)
        Me.UltraNumericEditor1.TabIndex = 22
        Me.UltraNumericEditor1.Visible = False
        '
        'txNewMail
        '
        Me.txNewMail.Location = New System.Drawing.Point(168, 26)
        Me.txNewMail.Name = "txNewMail"
        Me.txNewMail.Size = New System.Drawing.Size(254, 21)
        Me.txNewMail.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.FontData.BoldAsString = "True"
        Me.UltraLabel1.Appearance = Appearance18
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(34, 31)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(1, 1)
        Me.UltraLabel1.Size = New System.Drawing.Size(117, 16)
        Me.UltraLabel1.TabIndex = 19
        Me.UltraLabel1.Text = "Neue EMail-Adresse:"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.comboKontakt)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(599, 495)
        '
        'comboKontakt
        '
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.comboKontakt.DisplayLayout.Appearance = Appearance25
        Me.comboKontakt.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.comboKontakt.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.comboKontakt.DisplayLayout.GroupByBox.Appearance = Appearance24
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboKontakt.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.comboKontakt.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboKontakt.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.comboKontakt.DisplayLayout.MaxColScrollRegions = 1
        Me.comboKontakt.DisplayLayout.MaxRowScrollRegions = 1
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comboKontakt.DisplayLayout.Override.ActiveCellAppearance = Appearance26
        Appearance28.BackColor = System.Drawing.SystemColors.Highlight
        Appearance28.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.comboKontakt.DisplayLayout.Override.ActiveRowAppearance = Appearance28
        Me.comboKontakt.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.comboKontakt.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Me.comboKontakt.DisplayLayout.Override.CardAreaAppearance = Appearance27
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.comboKontakt.DisplayLayout.Override.CellAppearance = Appearance9
        Me.comboKontakt.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.comboKontakt.DisplayLayout.Override.CellPadding = 0
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.comboKontakt.DisplayLayout.Override.GroupByRowAppearance = Appearance5
        Appearance33.TextHAlignAsString = "Left"
        Me.comboKontakt.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.comboKontakt.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.comboKontakt.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.comboKontakt.DisplayLayout.Override.RowAppearance = Appearance7
        Me.comboKontakt.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.comboKontakt.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.comboKontakt.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.comboKontakt.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.comboKontakt.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.comboKontakt.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.comboKontakt.Location = New System.Drawing.Point(36, 52)
        Me.comboKontakt.Name = "comboKontakt"
        Me.comboKontakt.Size = New System.Drawing.Size(114, 22)
        Me.comboKontakt.TabIndex = 1
        '
        'dlgMail_Fill_Panel
        '
        Me.dlgMail_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgMail_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgMail_Fill_Panel.Location = New System.Drawing.Point(8, 29)
        Me.dlgMail_Fill_Panel.Name = "dlgMail_Fill_Panel"
        Me.dlgMail_Fill_Panel.Size = New System.Drawing.Size(599, 495)
        Me.dlgMail_Fill_Panel.TabIndex = 0
        '
        '_dlgMail_Toolbars_Dock_Area_Left
        '
        Me._dlgMail_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgMail_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgMail_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgMail_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgMail_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgMail_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 29)
        Me._dlgMail_Toolbars_Dock_Area_Left.Name = "_dlgMail_Toolbars_Dock_Area_Left"
        Me._dlgMail_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 495)
        Me._dlgMail_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgMail_Toolbars_Dock_Area_Right
        '
        Me._dlgMail_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgMail_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgMail_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgMail_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgMail_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgMail_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(607, 29)
        Me._dlgMail_Toolbars_Dock_Area_Right.Name = "_dlgMail_Toolbars_Dock_Area_Right"
        Me._dlgMail_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 495)
        Me._dlgMail_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgMail_Toolbars_Dock_Area_Top
        '
        Me._dlgMail_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgMail_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgMail_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgMail_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgMail_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgMail_Toolbars_Dock_Area_Top.Name = "_dlgMail_Toolbars_Dock_Area_Top"
        Me._dlgMail_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(615, 29)
        Me._dlgMail_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgMail_Toolbars_Dock_Area_Bottom
        '
        Me._dlgMail_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgMail_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgMail_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgMail_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgMail_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgMail_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 524)
        Me._dlgMail_Toolbars_Dock_Area_Bottom.Name = "_dlgMail_Toolbars_Dock_Area_Bottom"
        Me._dlgMail_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(615, 8)
        Me._dlgMail_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraTabControl1
        '
        Appearance19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraTabControl1.Appearance = Appearance19
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 29)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(599, 495)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 5
        UltraTab1.Key = "SelectAdress"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.Key = "Neu"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Neu"
        UltraTab3.Key = "Hidden"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(599, 495)
        '
        'dlgEMailAddress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(615, 532)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.dlgMail_Fill_Panel)
        Me.Controls.Add(Me._dlgMail_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgMail_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgMail_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._dlgMail_Toolbars_Dock_Area_Top)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgEMail"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.GridMailadress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.optCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.optPreSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        CType(Me.optKontakte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.txNewMailNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txNewMail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.comboKontakt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents dlgMail_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _dlgMail_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgMail_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgMail_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgMail_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents optCC As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents optPreSelect As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents comboKontakt As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdSelectOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListTo As ElroVio.sdsMailToTemplate
    Friend WithEvents ListCC As ElroVio.sdsMailToTemplate
    Friend WithEvents SdsHelpButton1 As ElroVio.sdsHelpButton
    Friend WithEvents GridMailadress As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdGoNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdAddNew As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdGoBack As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents optKontakte As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents txNewMail As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGroupBox8 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LabelNew As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txNewMailNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
End Class
