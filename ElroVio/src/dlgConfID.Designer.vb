<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfID
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfID))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.cmdR = New Infragistics.Win.Misc.UltraButton()
        Me.numR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numAB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.numKLID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWarn = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdA = New Infragistics.Win.Misc.UltraButton()
        Me.cmdAB = New Infragistics.Win.Misc.UltraButton()
        Me.cmdKLID = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgConfID_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._dlgConfID_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgConfID_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgConfID_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgConfID_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.txcInfo = New TXTextControl.TextControl()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdProjekte = New Infragistics.Win.Misc.UltraButton()
        Me.numProjekte = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.numR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numKLID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgConfID_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgConfID_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.numProjekte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdR
        '
        Me.cmdR.Location = New System.Drawing.Point(504, 208)
        Me.cmdR.Name = "cmdR"
        Me.cmdR.Size = New System.Drawing.Size(40, 24)
        Me.cmdR.TabIndex = 167
        Me.cmdR.Text = "> "
        Me.cmdR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdR.WrapText = False
        '
        'numR
        '
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.numR.Appearance = Appearance1
        Me.numR.Location = New System.Drawing.Point(384, 208)
        Me.numR.MaxValue = 100000
        Me.numR.MinValue = 1
        Me.numR.Name = "numR"
        Me.numR.PromptChar = " "c
        Me.numR.Size = New System.Drawing.Size(96, 19)
        Me.numR.TabIndex = 168
        Me.numR.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.numR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.numR.Value = 1
        '
        'numA
        '
        Appearance2.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.numA.Appearance = Appearance2
        Me.numA.Location = New System.Drawing.Point(384, 240)
        Me.numA.MaxValue = 100000
        Me.numA.MinValue = 1
        Me.numA.Name = "numA"
        Me.numA.PromptChar = " "c
        Me.numA.Size = New System.Drawing.Size(96, 19)
        Me.numA.TabIndex = 169
        Me.numA.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.numA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.numA.Value = 1
        '
        'numAB
        '
        Appearance3.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.numAB.Appearance = Appearance3
        Me.numAB.Location = New System.Drawing.Point(384, 272)
        Me.numAB.MaxValue = 100000
        Me.numAB.MinValue = 1
        Me.numAB.Name = "numAB"
        Me.numAB.PromptChar = " "c
        Me.numAB.Size = New System.Drawing.Size(96, 19)
        Me.numAB.TabIndex = 170
        Me.numAB.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.numAB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.numAB.Value = 1
        '
        'numKLID
        '
        Appearance4.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.numKLID.Appearance = Appearance4
        Me.numKLID.Location = New System.Drawing.Point(384, 336)
        Me.numKLID.MaxValue = 100000
        Me.numKLID.MinValue = 1
        Me.numKLID.Name = "numKLID"
        Me.numKLID.PromptChar = " "c
        Me.numKLID.Size = New System.Drawing.Size(96, 19)
        Me.numKLID.TabIndex = 171
        Me.numKLID.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.numKLID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.numKLID.Value = 1
        '
        'UltraLabel17
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraLabel17.Appearance = Appearance6
        Me.UltraLabel17.Location = New System.Drawing.Point(272, 208)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Padding = New System.Drawing.Size(4, 2)
        Me.UltraLabel17.Size = New System.Drawing.Size(104, 19)
        Me.UltraLabel17.TabIndex = 172
        Me.UltraLabel17.Text = "Rechnungen:"
        Me.UltraLabel17.WrapText = False
        '
        'UltraLabel1
        '
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.SizeInPoints = 14.0!
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(24, 2)
        Me.UltraLabel1.Size = New System.Drawing.Size(618, 48)
        Me.UltraLabel1.TabIndex = 173
        Me.UltraLabel1.Text = "Starwerte festlegen"
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.WrapText = False
        '
        'lblWarn
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BorderColor = System.Drawing.Color.LightSlateGray
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.ForeColor = System.Drawing.Color.Firebrick
        Me.lblWarn.Appearance = Appearance9
        Me.lblWarn.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblWarn.Location = New System.Drawing.Point(256, 72)
        Me.lblWarn.Name = "lblWarn"
        Me.lblWarn.Padding = New System.Drawing.Size(6, 4)
        Me.lblWarn.Size = New System.Drawing.Size(344, 80)
        Me.lblWarn.TabIndex = 175
        '
        'UltraLabel2
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraLabel2.Appearance = Appearance10
        Me.UltraLabel2.Location = New System.Drawing.Point(496, 176)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(4, 2)
        Me.UltraLabel2.Size = New System.Drawing.Size(88, 19)
        Me.UltraLabel2.TabIndex = 176
        Me.UltraLabel2.Text = "Ausführen:"
        Me.UltraLabel2.WrapText = False
        '
        'cmdA
        '
        Me.cmdA.Location = New System.Drawing.Point(504, 240)
        Me.cmdA.Name = "cmdA"
        Me.cmdA.Size = New System.Drawing.Size(40, 24)
        Me.cmdA.TabIndex = 177
        Me.cmdA.Text = "> "
        Me.cmdA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdA.WrapText = False
        '
        'cmdAB
        '
        Me.cmdAB.Location = New System.Drawing.Point(504, 272)
        Me.cmdAB.Name = "cmdAB"
        Me.cmdAB.Size = New System.Drawing.Size(40, 24)
        Me.cmdAB.TabIndex = 178
        Me.cmdAB.Text = "> "
        Me.cmdAB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdAB.WrapText = False
        '
        'cmdKLID
        '
        Me.cmdKLID.Location = New System.Drawing.Point(504, 336)
        Me.cmdKLID.Name = "cmdKLID"
        Me.cmdKLID.Size = New System.Drawing.Size(40, 24)
        Me.cmdKLID.TabIndex = 179
        Me.cmdKLID.Text = "> "
        Me.cmdKLID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdKLID.WrapText = False
        '
        'UltraLabel3
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraLabel3.Appearance = Appearance11
        Me.UltraLabel3.Location = New System.Drawing.Point(384, 176)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(4, 2)
        Me.UltraLabel3.Size = New System.Drawing.Size(88, 19)
        Me.UltraLabel3.TabIndex = 180
        Me.UltraLabel3.Text = "Nächster Wert:"
        Me.UltraLabel3.WrapText = False
        '
        'cmdExit
        '
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Location = New System.Drawing.Point(514, 6)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(88, 28)
        Me.cmdExit.TabIndex = 181
        Me.cmdExit.Text = "Beenden"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdExit.WrapText = False
        '
        'UltraLabel4
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.FontData.BoldAsString = "False"
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraLabel4.Appearance = Appearance12
        Me.UltraLabel4.Location = New System.Drawing.Point(272, 240)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(4, 2)
        Me.UltraLabel4.Size = New System.Drawing.Size(104, 19)
        Me.UltraLabel4.TabIndex = 182
        Me.UltraLabel4.Text = "Angebote:"
        Me.UltraLabel4.WrapText = False
        '
        'UltraLabel5
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraLabel5.Appearance = Appearance13
        Me.UltraLabel5.Location = New System.Drawing.Point(272, 272)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(4, 2)
        Me.UltraLabel5.Size = New System.Drawing.Size(104, 19)
        Me.UltraLabel5.TabIndex = 183
        Me.UltraLabel5.Text = "Aufträge:"
        Me.UltraLabel5.WrapText = False
        '
        'UltraLabel6
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.FontData.BoldAsString = "False"
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraLabel6.Appearance = Appearance14
        Me.UltraLabel6.Location = New System.Drawing.Point(272, 336)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Padding = New System.Drawing.Size(4, 2)
        Me.UltraLabel6.Size = New System.Drawing.Size(104, 19)
        Me.UltraLabel6.TabIndex = 184
        Me.UltraLabel6.Text = "Adressen:"
        Me.UltraLabel6.WrapText = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 388)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(6, 6, 16, 6)
        Me.Panel1.Size = New System.Drawing.Size(618, 40)
        Me.Panel1.TabIndex = 185
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.Style = CType(8, Infragistics.Win.UltraWinForm.UltraFormStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgConfID_Fill_Panel
        '
        '
        'dlgConfID_Fill_Panel.ClientArea
        '
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel7)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.UltraGroupBox1)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.cmdProjekte)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.numProjekte)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel6)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel5)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.cmdKLID)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.cmdAB)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.cmdA)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.lblWarn)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel17)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.numKLID)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.numAB)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.numA)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.numR)
        Me.dlgConfID_Fill_Panel.ClientArea.Controls.Add(Me.cmdR)
        Me.dlgConfID_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgConfID_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgConfID_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgConfID_Fill_Panel.Name = "dlgConfID_Fill_Panel"
        Me.dlgConfID_Fill_Panel.Size = New System.Drawing.Size(618, 428)
        Me.dlgConfID_Fill_Panel.TabIndex = 0
        '
        '_dlgConfID_UltraFormManager_Dock_Area_Left
        '
        Me._dlgConfID_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConfID_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._dlgConfID_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgConfID_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConfID_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgConfID_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgConfID_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgConfID_UltraFormManager_Dock_Area_Left.Name = "_dlgConfID_UltraFormManager_Dock_Area_Left"
        Me._dlgConfID_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 428)
        '
        '_dlgConfID_UltraFormManager_Dock_Area_Right
        '
        Me._dlgConfID_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConfID_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._dlgConfID_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgConfID_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConfID_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgConfID_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgConfID_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(626, 28)
        Me._dlgConfID_UltraFormManager_Dock_Area_Right.Name = "_dlgConfID_UltraFormManager_Dock_Area_Right"
        Me._dlgConfID_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 428)
        '
        '_dlgConfID_UltraFormManager_Dock_Area_Top
        '
        Me._dlgConfID_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConfID_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._dlgConfID_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgConfID_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConfID_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgConfID_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgConfID_UltraFormManager_Dock_Area_Top.Name = "_dlgConfID_UltraFormManager_Dock_Area_Top"
        Me._dlgConfID_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(634, 28)
        '
        '_dlgConfID_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgConfID_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgConfID_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._dlgConfID_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgConfID_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgConfID_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgConfID_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgConfID_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 456)
        Me._dlgConfID_UltraFormManager_Dock_Area_Bottom.Name = "_dlgConfID_UltraFormManager_Dock_Area_Bottom"
        Me._dlgConfID_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(634, 8)
        '
        'txcInfo
        '
        Me.txcInfo.BorderStyle = CType(1, TXTextControl.BorderStyle)
        Me.txcInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txcInfo.EditMode = CType(3, TXTextControl.EditMode)
        Me.txcInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txcInfo.Location = New System.Drawing.Point(10, 8)
        Me.txcInfo.Name = "txcInfo"
        Me.txcInfo.PageMargins.Bottom = 79
        Me.txcInfo.PageMargins.Left = 79
        Me.txcInfo.PageMargins.Right = 79
        Me.txcInfo.PageMargins.Top = 79
        Me.txcInfo.Size = New System.Drawing.Size(184, 280)
        Me.txcInfo.TabIndex = 186
        Me.txcInfo.TabStop = False
        Me.txcInfo.ViewMode = CType(2048, TXTextControl.ViewMode)
        '
        'UltraGroupBox1
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance15
        Me.UltraGroupBox1.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance8
        Me.UltraGroupBox1.ContentPadding.Bottom = 8
        Me.UltraGroupBox1.ContentPadding.Left = 8
        Me.UltraGroupBox1.ContentPadding.Right = 8
        Me.UltraGroupBox1.ContentPadding.Top = 8
        Me.UltraGroupBox1.Controls.Add(Me.txcInfo)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(22, 72)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(204, 298)
        Me.UltraGroupBox1.TabIndex = 187
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'UltraLabel7
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.FontData.BoldAsString = "False"
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraLabel7.Appearance = Appearance16
        Me.UltraLabel7.Location = New System.Drawing.Point(272, 302)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Padding = New System.Drawing.Size(4, 2)
        Me.UltraLabel7.Size = New System.Drawing.Size(104, 19)
        Me.UltraLabel7.TabIndex = 190
        Me.UltraLabel7.Text = "Projekte:"
        Me.UltraLabel7.WrapText = False
        '
        'cmdProjekte
        '
        Me.cmdProjekte.Location = New System.Drawing.Point(504, 302)
        Me.cmdProjekte.Name = "cmdProjekte"
        Me.cmdProjekte.Size = New System.Drawing.Size(40, 24)
        Me.cmdProjekte.TabIndex = 189
        Me.cmdProjekte.Text = "> "
        Me.cmdProjekte.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdProjekte.WrapText = False
        '
        'numProjekte
        '
        Appearance5.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.numProjekte.Appearance = Appearance5
        Me.numProjekte.Location = New System.Drawing.Point(384, 302)
        Me.numProjekte.MaxValue = 100000
        Me.numProjekte.MinValue = 1
        Me.numProjekte.Name = "numProjekte"
        Me.numProjekte.PromptChar = " "c
        Me.numProjekte.Size = New System.Drawing.Size(96, 19)
        Me.numProjekte.TabIndex = 188
        Me.numProjekte.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.numProjekte.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.numProjekte.Value = 1
        '
        'dlgConfID
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(634, 464)
        Me.Controls.Add(Me.dlgConfID_Fill_Panel)
        Me.Controls.Add(Me._dlgConfID_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgConfID_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgConfID_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgConfID_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgConfID"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.numR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numKLID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgConfID_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgConfID_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgConfID_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.numProjekte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents numR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numAB As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents numKLID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWarn As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdAB As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgConfID_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgConfID_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgConfID_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgConfID_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgConfID_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txcInfo As TXTextControl.TextControl
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdProjekte As Infragistics.Win.Misc.UltraButton
    Friend WithEvents numProjekte As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdKLID As Infragistics.Win.Misc.UltraButton
End Class
