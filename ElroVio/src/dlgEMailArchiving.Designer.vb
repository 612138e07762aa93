<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgEMailArchiving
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgEMailArchiving))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.dlgEMailArchiving_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.LabelAction = New Infragistics.Win.Misc.UltraLabel
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.PanDir = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTextArchiveDir = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmdDir = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraDateTimeEditor1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.MaxMB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.MaxRows = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdCFG = New Infragistics.Win.Misc.UltraButton
        Me.UltraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraCheckAuto = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.LabelSize = New Infragistics.Win.Misc.UltraLabel
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgEMailArchiving_Fill_Panel.SuspendLayout()
        Me.PanDir.SuspendLayout()
        CType(Me.UltraTextArchiveDir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDateTimeEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxMB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dlgEMailArchiving_Fill_Panel
        '
        '
        'dlgEMailArchiving_Fill_Panel.ClientArea
        '
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel8)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraPictureBox1)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel9)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.LabelAction)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraProgressBar1)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.PanDir)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel7)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraDateTimeEditor1)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.MaxMB)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel6)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel5)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraGroupBox1)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.MaxRows)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.cmdClose)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.cmdOK)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.cmdCFG)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraOptionSet1)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraCheckAuto)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.Controls.Add(Me.LabelSize)
        Me.dlgEMailArchiving_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgEMailArchiving_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgEMailArchiving_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgEMailArchiving_Fill_Panel.Name = "dlgEMailArchiving_Fill_Panel"
        Me.dlgEMailArchiving_Fill_Panel.Size = New System.Drawing.Size(586, 482)
        Me.dlgEMailArchiving_Fill_Panel.TabIndex = 0
        '
        'UltraPictureBox1
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.Appearance = Appearance13
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(536, 15)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(35, 34)
        Me.UltraPictureBox1.TabIndex = 23
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel9
        '
        Appearance19.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel9.Appearance = Appearance19
        Me.UltraLabel9.AutoSize = True
        Me.UltraLabel9.Location = New System.Drawing.Point(87, 324)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(378, 14)
        Me.UltraLabel9.TabIndex = 22
        Me.UltraLabel9.Text = "Entwürfe, die auf diesen Zeitraum entfallen werden grundsätzlich gelöscht!"
        '
        'LabelAction
        '
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.LabelAction.Appearance = Appearance1
        Me.LabelAction.AutoSize = True
        Me.LabelAction.Location = New System.Drawing.Point(52, 420)
        Me.LabelAction.Name = "LabelAction"
        Me.LabelAction.Size = New System.Drawing.Size(34, 14)
        Me.LabelAction.TabIndex = 21
        Me.LabelAction.Text = "action"
        '
        'UltraProgressBar1
        '
        Me.UltraProgressBar1.Location = New System.Drawing.Point(52, 440)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(202, 14)
        Me.UltraProgressBar1.Step = 1
        Me.UltraProgressBar1.TabIndex = 20
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.TextVisible = False
        '
        'PanDir
        '
        Me.PanDir.BackColor = System.Drawing.Color.Transparent
        Me.PanDir.Controls.Add(Me.UltraLabel2)
        Me.PanDir.Controls.Add(Me.UltraTextArchiveDir)
        Me.PanDir.Controls.Add(Me.cmdDir)
        Me.PanDir.Location = New System.Drawing.Point(1, 353)
        Me.PanDir.Name = "PanDir"
        Me.PanDir.Size = New System.Drawing.Size(576, 61)
        Me.PanDir.TabIndex = 1
        '
        'UltraLabel2
        '
        Appearance25.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel2.Appearance = Appearance25
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(48, 1)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(119, 14)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Anlagen archivieren in:"
        '
        'UltraTextArchiveDir
        '
        Me.UltraTextArchiveDir.Location = New System.Drawing.Point(67, 21)
        Me.UltraTextArchiveDir.Multiline = True
        Me.UltraTextArchiveDir.Name = "UltraTextArchiveDir"
        Me.UltraTextArchiveDir.ReadOnly = True
        Me.UltraTextArchiveDir.Size = New System.Drawing.Size(362, 35)
        Me.UltraTextArchiveDir.TabIndex = 10
        Me.UltraTextArchiveDir.TabStop = False
        '
        'cmdDir
        '
        Me.cmdDir.Location = New System.Drawing.Point(447, 21)
        Me.cmdDir.Name = "cmdDir"
        Me.cmdDir.Size = New System.Drawing.Size(97, 23)
        Me.cmdDir.TabIndex = 8
        Me.cmdDir.Text = "Auswählen"
        '
        'UltraLabel7
        '
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel7.Appearance = Appearance9
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.Location = New System.Drawing.Point(171, 288)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(89, 14)
        Me.UltraLabel7.TabIndex = 18
        Me.UltraLabel7.Text = "die älter sind als:"
        '
        'UltraDateTimeEditor1
        '
        Me.UltraDateTimeEditor1.Location = New System.Drawing.Point(269, 288)
        Me.UltraDateTimeEditor1.Name = "UltraDateTimeEditor1"
        Me.UltraDateTimeEditor1.Size = New System.Drawing.Size(111, 21)
        Me.UltraDateTimeEditor1.TabIndex = 0
        '
        'MaxMB
        '
        Me.MaxMB.Location = New System.Drawing.Point(269, 109)
        Me.MaxMB.MaxValue = 1000000
        Me.MaxMB.MinValue = 200
        Me.MaxMB.Name = "MaxMB"
        Me.MaxMB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MaxMB.Size = New System.Drawing.Size(100, 21)
        Me.MaxMB.TabIndex = 5
        Me.MaxMB.Value = 500
        '
        'UltraLabel6
        '
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel6.Appearance = Appearance10
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(374, 113)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(21, 14)
        Me.UltraLabel6.TabIndex = 15
        Me.UltraLabel6.Text = "MB"
        '
        'UltraLabel5
        '
        Appearance26.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel5.Appearance = Appearance26
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(226, 113)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(27, 14)
        Me.UltraLabel5.TabIndex = 14
        Me.UltraLabel5.Text = "oder"
        '
        'UltraLabel4
        '
        Appearance24.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel4.Appearance = Appearance24
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(266, 91)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(103, 14)
        Me.UltraLabel4.TabIndex = 13
        Me.UltraLabel4.Text = "Anlagenverzeichnis"
        '
        'UltraLabel3
        '
        Appearance23.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel3.Appearance = Appearance23
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(111, 91)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(76, 14)
        Me.UltraLabel3.TabIndex = 12
        Me.UltraLabel3.Text = "Anzahl Emails"
        '
        'UltraGroupBox1
        '
        Appearance22.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGroupBox1.Appearance = Appearance22
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Me.UltraGroupBox1.Location = New System.Drawing.Point(31, 147)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(540, 8)
        Me.UltraGroupBox1.TabIndex = 11
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'MaxRows
        '
        Me.MaxRows.Location = New System.Drawing.Point(111, 109)
        Me.MaxRows.MaxValue = 10000
        Me.MaxRows.MinValue = 300
        Me.MaxRows.Name = "MaxRows"
        Me.MaxRows.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MaxRows.Size = New System.Drawing.Size(100, 21)
        Me.MaxRows.TabIndex = 4
        Me.MaxRows.Value = 1000
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(474, 440)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(97, 27)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "Schliessen"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(371, 440)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(97, 27)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "Archivieren"
        '
        'cmdCFG
        '
        Me.cmdCFG.Location = New System.Drawing.Point(451, 104)
        Me.cmdCFG.Name = "cmdCFG"
        Me.cmdCFG.Size = New System.Drawing.Size(97, 23)
        Me.cmdCFG.TabIndex = 6
        Me.cmdCFG.Text = "Speichern"
        '
        'UltraOptionSet1
        '
        Appearance16.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance16.FontData.SizeInPoints = 9.5!
        Me.UltraOptionSet1.Appearance = Appearance16
        Me.UltraOptionSet1.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionSet1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionSet1.CheckedIndex = 0
        ValueListItem1.DataValue = CType(0, Short)
        ValueListItem1.DisplayText = "Emails und Anlagen archivieren"
        ValueListItem2.DataValue = CType(1, Short)
        ValueListItem2.DisplayText = "Emails archivieren und Anlagen l" & _
            "öschen"
        ValueListItem3.DataValue = CType(2, Short)
        ValueListItem3.DisplayText = "Emails und Anlagen löschen"
        Me.UltraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.UltraOptionSet1.ItemSpacingVertical = 8
        Me.UltraOptionSet1.Location = New System.Drawing.Point(68, 196)
        Me.UltraOptionSet1.Name = "UltraOptionSet1"
        Me.UltraOptionSet1.Size = New System.Drawing.Size(267, 86)
        Me.UltraOptionSet1.TabIndex = 4
        Me.UltraOptionSet1.TabStop = False
        Me.UltraOptionSet1.Text = "Emails und Anlagen archivieren"
        '
        'UltraCheckAuto
        '
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraCheckAuto.Appearance = Appearance2
        Me.UltraCheckAuto.AutoSize = True
        Me.UltraCheckAuto.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckAuto.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckAuto.Location = New System.Drawing.Point(52, 60)
        Me.UltraCheckAuto.Name = "UltraCheckAuto"
        Me.UltraCheckAuto.Size = New System.Drawing.Size(145, 17)
        Me.UltraCheckAuto.TabIndex = 3
        Me.UltraCheckAuto.TabStop = False
        Me.UltraCheckAuto.Text = "an Archivierung erinnern"
        '
        'UltraLabel1
        '
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.FontData.SizeInPoints = 10.0!
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(38, 27)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(91, 17)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Einstellungen:"
        '
        'LabelSize
        '
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance3.TextHAlignAsString = "Center"
        Me.LabelSize.Appearance = Appearance3
        Me.LabelSize.AutoSize = True
        Me.LabelSize.Location = New System.Drawing.Point(307, 27)
        Me.LabelSize.Name = "LabelSize"
        Me.LabelSize.Size = New System.Drawing.Size(223, 14)
        Me.LabelSize.TabIndex = 0
        Me.LabelSize.Text = "Aktuelle Größe des Anlagenverzeichnisses:"
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.WindowsVista
        '
        '_dlgEMailArchiving_UltraFormManager_Dock_Area_Left
        '
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.Name = "_dlgEMailArchiving_UltraFormManager_Dock_Area_Left"
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 482)
        '
        '_dlgEMailArchiving_UltraFormManager_Dock_Area_Right
        '
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(594, 28)
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.Name = "_dlgEMailArchiving_UltraFormManager_Dock_Area_Right"
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 482)
        '
        '_dlgEMailArchiving_UltraFormManager_Dock_Area_Top
        '
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.Name = "_dlgEMailArchiving_UltraFormManager_Dock_Area_Top"
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(602, 28)
        '
        '_dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 510)
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.Name = "_dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom"
        Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(602, 8)
        '
        'UltraLabel8
        '
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance5.FontData.SizeInPoints = 10.0!
        Me.UltraLabel8.Appearance = Appearance5
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.Location = New System.Drawing.Point(38, 161)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(85, 17)
        Me.UltraLabel8.TabIndex = 24
        Me.UltraLabel8.Text = "Archivierung:"
        '
        'dlgEMailArchiving
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 518)
        Me.Controls.Add(Me.dlgEMailArchiving_Fill_Panel)
        Me.Controls.Add(Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgEMailArchiving"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email archivieren"
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgEMailArchiving_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgEMailArchiving_Fill_Panel.ResumeLayout(False)
        Me.PanDir.ResumeLayout(False)
        Me.PanDir.PerformLayout()
        CType(Me.UltraTextArchiveDir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDateTimeEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxMB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dlgEMailArchiving_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents LabelSize As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraCheckAuto As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents cmdDir As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCFG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MaxRows As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTextArchiveDir As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MaxMB As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraDateTimeEditor1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PanDir As System.Windows.Forms.Panel
    Friend WithEvents _dlgEMailArchiving_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _dlgEMailArchiving_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgEMailArchiving_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgEMailArchiving_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents LabelAction As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
End Class
