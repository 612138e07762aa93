<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgInvoiceNumberFormat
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgInvoiceNumberFormat))
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel
        Me.txcInfo = New TXTextControl.TextControl
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UseList = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.LabelSample = New Infragistics.Win.Misc.UltraLabel
        Me.UseR = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraOptionBelegNrYear = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UseAB = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.checkBelegNrZero = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UseA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.BelegNrZero = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel
        Me.BelegNrDevider = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgInvoiceNumberFormat_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.SdsButtonBarBottom1 = New ElroVio.sdsButtonBarBottom
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UseList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UseR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionBelegNrYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UseAB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkBelegNrZero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UseA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BelegNrZero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BelegNrDevider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgInvoiceNumberFormat_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgInvoiceNumberFormat_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel32)
        Me.UltraTabPageControl1.Controls.Add(Me.txcInfo)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(597, 453)
        '
        'UltraLabel32
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.Image = CType(resources.GetObject("Appearance156.Image"), Object)
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel32.Appearance = Appearance1
        Me.UltraLabel32.AutoSize = True
        Me.UltraLabel32.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel32.Location = New System.Drawing.Point(53, 45)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(32, 32)
        Me.UltraLabel32.TabIndex = 188
        Me.UltraLabel32.UseAppStyling = False
        Me.UltraLabel32.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txcInfo
        '
        Me.txcInfo.AutoControlSize.AutoExpand = TXTextControl.AutoSizeDirection.Both
        Me.txcInfo.AutoControlSize.AutoShrink = TXTextControl.AutoSizeDirection.Both
        Me.txcInfo.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.txcInfo.EditMode = TXTextControl.EditMode.ReadOnly
        Me.txcInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txcInfo.Location = New System.Drawing.Point(100, 45)
        Me.txcInfo.Name = "txcInfo"
        Me.txcInfo.PageMargins.Bottom = 79
        Me.txcInfo.PageMargins.Left = 79
        Me.txcInfo.PageMargins.Right = 79
        Me.txcInfo.PageMargins.Top = 79
        Me.txcInfo.Size = New System.Drawing.Size(451, 16)
        Me.txcInfo.TabIndex = 7
        Me.txcInfo.TabStop = False
        Me.txcInfo.Text = "Message"
        Me.txcInfo.ViewMode = TXTextControl.ViewMode.PageView
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.UseList)
        Me.UltraTabPageControl2.Controls.Add(Me.LabelSample)
        Me.UltraTabPageControl2.Controls.Add(Me.UseR)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraOptionBelegNrYear)
        Me.UltraTabPageControl2.Controls.Add(Me.UseAB)
        Me.UltraTabPageControl2.Controls.Add(Me.checkBelegNrZero)
        Me.UltraTabPageControl2.Controls.Add(Me.UseA)
        Me.UltraTabPageControl2.Controls.Add(Me.BelegNrZero)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel31)
        Me.UltraTabPageControl2.Controls.Add(Me.BelegNrDevider)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(597, 442)
        '
        'UltraLabel1
        '
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Appearance31.FontData.SizeInPoints = 11.0!
        Me.UltraLabel1.Appearance = Appearance31
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(67, 65)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(117, 19)
        Me.UltraLabel1.TabIndex = 197
        Me.UltraLabel1.Text = "Formatoptionen:"
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UseList
        '
        Me.UseList.BackColor = System.Drawing.Color.Transparent
        Me.UseList.BackColorInternal = System.Drawing.Color.Transparent
        Me.UseList.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UseList.CheckedIndex = 0
        Me.UseList.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        ValueListItem1.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem1.DataValue = False
        ValueListItem1.DisplayText = "nur im Ausdruck"
        ValueListItem2.DataValue = True
        ValueListItem2.DisplayText = "Ausdruck und Beleglisten"
        Me.UseList.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.UseList.ItemSpacingVertical = 8
        Me.UseList.Location = New System.Drawing.Point(383, 269)
        Me.UseList.Name = "UseList"
        Me.UseList.Size = New System.Drawing.Size(198, 58)
        Me.UseList.TabIndex = 202
        Me.UseList.Text = "nur im Ausdruck"
        Me.UseList.UseAppStyling = False
        Me.UseList.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelSample
        '
        Appearance146.FontData.BoldAsString = "True"
        Me.LabelSample.Appearance = Appearance146
        Me.LabelSample.AutoSize = True
        Me.LabelSample.Location = New System.Drawing.Point(79, 375)
        Me.LabelSample.Name = "LabelSample"
        Me.LabelSample.Padding = New System.Drawing.Size(1, 0)
        Me.LabelSample.Size = New System.Drawing.Size(182, 14)
        Me.LabelSample.TabIndex = 189
        Me.LabelSample.Text = "Siehe Beipiel für die Nummer 377"
        Me.LabelSample.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UseR
        '
        Me.UseR.Location = New System.Drawing.Point(384, 178)
        Me.UseR.Name = "UseR"
        Me.UseR.Size = New System.Drawing.Size(198, 20)
        Me.UseR.TabIndex = 201
        Me.UseR.Text = "Rechnungen"
        Me.UseR.UseAppStyling = False
        Me.UseR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraOptionBelegNrYear
        '
        Me.UltraOptionBelegNrYear.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionBelegNrYear.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionBelegNrYear.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionBelegNrYear.CheckedIndex = 0
        Me.UltraOptionBelegNrYear.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        ValueListItem3.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem3.DataValue = CType(0, Short)
        ValueListItem3.DisplayText = "ohne Jahreszahl"
        ValueListItem5.DataValue = CType(1, Short)
        ValueListItem5.DisplayText = "Jahrszahl komplett vorangestellt"
        ValueListItem4.DataValue = CType(2, Short)
        ValueListItem4.DisplayText = "Jahrszahl 2-stellig vorangestellt"
        Me.UltraOptionBelegNrYear.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem5, ValueListItem4})
        Me.UltraOptionBelegNrYear.ItemSpacingVertical = 8
        Me.UltraOptionBelegNrYear.Location = New System.Drawing.Point(79, 125)
        Me.UltraOptionBelegNrYear.Name = "UltraOptionBelegNrYear"
        Me.UltraOptionBelegNrYear.Size = New System.Drawing.Size(223, 80)
        Me.UltraOptionBelegNrYear.TabIndex = 190
        Me.UltraOptionBelegNrYear.Text = "ohne Jahreszahl"
        Me.UltraOptionBelegNrYear.UseAppStyling = False
        Me.UltraOptionBelegNrYear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UseAB
        '
        Me.UseAB.Location = New System.Drawing.Point(384, 152)
        Me.UseAB.Name = "UseAB"
        Me.UseAB.Size = New System.Drawing.Size(198, 20)
        Me.UseAB.TabIndex = 200
        Me.UseAB.Text = "Aufträgen"
        Me.UseAB.UseAppStyling = False
        Me.UseAB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'checkBelegNrZero
        '
        Me.checkBelegNrZero.Location = New System.Drawing.Point(78, 270)
        Me.checkBelegNrZero.Name = "checkBelegNrZero"
        Me.checkBelegNrZero.Size = New System.Drawing.Size(223, 20)
        Me.checkBelegNrZero.TabIndex = 191
        Me.checkBelegNrZero.Text = "Nummer mit führender Null"
        Me.checkBelegNrZero.UseAppStyling = False
        Me.checkBelegNrZero.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UseA
        '
        Me.UseA.Location = New System.Drawing.Point(384, 125)
        Me.UseA.Name = "UseA"
        Me.UseA.Size = New System.Drawing.Size(198, 20)
        Me.UseA.TabIndex = 199
        Me.UseA.Text = "Angeboten"
        Me.UseA.UseAppStyling = False
        Me.UseA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BelegNrZero
        '
        Me.BelegNrZero.Location = New System.Drawing.Point(202, 296)
        Me.BelegNrZero.MaxValue = 8
        Me.BelegNrZero.MinValue = 4
        Me.BelegNrZero.Name = "BelegNrZero"
        Me.BelegNrZero.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.BelegNrZero.Size = New System.Drawing.Size(75, 21)
        Me.BelegNrZero.TabIndex = 192
        Me.BelegNrZero.UseAppStyling = False
        Me.BelegNrZero.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.BelegNrZero.Value = 5
        '
        'UltraLabel2
        '
        Appearance111.BackColor = System.Drawing.Color.Transparent
        Appearance111.FontData.SizeInPoints = 11.0!
        Me.UltraLabel2.Appearance = Appearance111
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(374, 65)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(83, 19)
        Me.UltraLabel2.TabIndex = 198
        Me.UltraLabel2.Text = "Anwenden:"
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel17
        '
        Me.UltraLabel17.Location = New System.Drawing.Point(100, 300)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel17.Size = New System.Drawing.Size(92, 18)
        Me.UltraLabel17.TabIndex = 193
        Me.UltraLabel17.Text = "Anzahl Stellen:"
        Me.UltraLabel17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel31
        '
        Me.UltraLabel31.Location = New System.Drawing.Point(100, 223)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel31.Size = New System.Drawing.Size(92, 18)
        Me.UltraLabel31.TabIndex = 194
        Me.UltraLabel31.Text = "Trennzeichen:"
        Me.UltraLabel31.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BelegNrDevider
        '
        Me.BelegNrDevider.Location = New System.Drawing.Point(202, 223)
        Me.BelegNrDevider.MaxLength = 5
        Me.BelegNrDevider.Name = "BelegNrDevider"
        Me.BelegNrDevider.Size = New System.Drawing.Size(75, 21)
        Me.BelegNrDevider.TabIndex = 195
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.IsGlassSupported = True
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Flat
        '
        'dlgInvoiceNumberFormat_Fill_Panel
        '
        '
        'dlgInvoiceNumberFormat_Fill_Panel.ClientArea
        '
        Me.dlgInvoiceNumberFormat_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.dlgInvoiceNumberFormat_Fill_Panel.ClientArea.Controls.Add(Me.SdsButtonBarBottom1)
        Me.dlgInvoiceNumberFormat_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgInvoiceNumberFormat_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgInvoiceNumberFormat_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgInvoiceNumberFormat_Fill_Panel.Name = "dlgInvoiceNumberFormat_Fill_Panel"
        Me.dlgInvoiceNumberFormat_Fill_Panel.Size = New System.Drawing.Size(597, 488)
        Me.dlgInvoiceNumberFormat_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Appearance153.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl1.Appearance = Appearance153
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(597, 442)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 203
        Appearance154.BackColor = System.Drawing.Color.White
        UltraTab1.Appearance = Appearance154
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(597, 442)
        '
        'SdsButtonBarBottom1
        '
        Me.SdsButtonBarBottom1.BackColor = System.Drawing.Color.Transparent
        Me.SdsButtonBarBottom1.ButtonPadding = New System.Windows.Forms.Padding(0, 7, 5, 3)
        Me.SdsButtonBarBottom1.cmdCancelCaption = "Abbrechen"
        Me.SdsButtonBarBottom1.cmdCancelWidth = 89
        Me.SdsButtonBarBottom1.cmdNextCaption = "Nächster"
        Me.SdsButtonBarBottom1.cmdNextTip = "Speichern und nächsten Datensatz erfassen."
        Me.SdsButtonBarBottom1.cmdNextVisible = False
        Me.SdsButtonBarBottom1.cmdNextWidth = 76
        Me.SdsButtonBarBottom1.cmdOKCaption = "Weiter"
        Me.SdsButtonBarBottom1.cmdOkTip = ""
        Me.SdsButtonBarBottom1.cmdOKWidth = 89
        Me.SdsButtonBarBottom1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdsButtonBarBottom1.Location = New System.Drawing.Point(0, 442)
        Me.SdsButtonBarBottom1.Name = "SdsButtonBarBottom1"
        Me.SdsButtonBarBottom1.Size = New System.Drawing.Size(597, 46)
        Me.SdsButtonBarBottom1.TabIndex = 0
        '
        '_dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left
        '
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left.Name = "_dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left"
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 488)
        '
        '_dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right
        '
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(605, 28)
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right.Name = "_dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right"
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 488)
        '
        '_dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top
        '
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top.Name = "_dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top"
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(613, 28)
        '
        '_dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 516)
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom.Name = "_dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom"
        Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(613, 8)
        '
        'dlgInvoiceNumberFormat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(613, 524)
        Me.Controls.Add(Me.dlgInvoiceNumberFormat_Fill_Panel)
        Me.Controls.Add(Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgInvoiceNumberFormat"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Belegnummernformat"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.UseList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UseR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionBelegNrYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UseAB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkBelegNrZero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UseA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BelegNrZero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BelegNrDevider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgInvoiceNumberFormat_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgInvoiceNumberFormat_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgInvoiceNumberFormat_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgInvoiceNumberFormat_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents SdsButtonBarBottom1 As sdsButtonBarBottom
    Friend WithEvents LabelSample As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents BelegNrDevider As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents BelegNrZero As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents checkBelegNrZero As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraOptionBelegNrYear As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UseR As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UseAB As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UseA As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UseList As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel32 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txcInfo As TXTextControl.TextControl
End Class
