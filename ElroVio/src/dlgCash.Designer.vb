<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCash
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgCash))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgCash_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelFID = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelValue = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelDate = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.CashBoxText = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LabelCashBox = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.Konto = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.SdsButtonBarBottom1 = New sdsButtonBarBottom()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me._dlgCash_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgCash_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgCash_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgCash_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgCash_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgCash_Fill_Panel.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.CashBoxText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Konto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2007
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgCash_Fill_Panel
        '
        '
        'dlgCash_Fill_Panel.ClientArea
        '
        Me.dlgCash_Fill_Panel.ClientArea.Controls.Add(Me.TableLayoutPanel1)
        Me.dlgCash_Fill_Panel.ClientArea.Controls.Add(Me.CashBoxText)
        Me.dlgCash_Fill_Panel.ClientArea.Controls.Add(Me.LabelCashBox)
        Me.dlgCash_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.dlgCash_Fill_Panel.ClientArea.Controls.Add(Me.Konto)
        Me.dlgCash_Fill_Panel.ClientArea.Controls.Add(Me.UltraPictureBox1)
        Me.dlgCash_Fill_Panel.ClientArea.Controls.Add(Me.SdsButtonBarBottom1)
        Me.dlgCash_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.dlgCash_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgCash_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgCash_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgCash_Fill_Panel.Name = "dlgCash_Fill_Panel"
        Me.dlgCash_Fill_Panel.Size = New System.Drawing.Size(415, 328)
        Me.dlgCash_Fill_Panel.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelFID, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelValue, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel3, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelDate, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel5, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(113, 76)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(117, 70)
        Me.TableLayoutPanel1.TabIndex = 17
        '
        'LabelFID
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.LabelFID.Appearance = Appearance3
        Me.LabelFID.AutoSize = True
        Me.LabelFID.Location = New System.Drawing.Point(76, 3)
        Me.LabelFID.Name = "LabelFID"
        Me.LabelFID.Size = New System.Drawing.Size(15, 14)
        Me.LabelFID.TabIndex = 8
        Me.LabelFID.Text = "ID"
        Me.LabelFID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.FontData.BoldAsString = "True"
        Me.UltraLabel2.Appearance = Appearance12
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(20, 28)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(42, 14)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Betrag:"
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelValue
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.FontData.BoldAsString = "True"
        Me.LabelValue.Appearance = Appearance4
        Me.LabelValue.AutoSize = True
        Me.LabelValue.Location = New System.Drawing.Point(76, 28)
        Me.LabelValue.Name = "LabelValue"
        Me.LabelValue.Size = New System.Drawing.Size(29, 14)
        Me.LabelValue.TabIndex = 4
        Me.LabelValue.Text = "Wert"
        Me.LabelValue.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance17
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(14, 53)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(48, 14)
        Me.UltraLabel3.TabIndex = 3
        Me.UltraLabel3.Text = "erhalten:"
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelDate
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.LabelDate.Appearance = Appearance9
        Me.LabelDate.AutoSize = True
        Me.LabelDate.Location = New System.Drawing.Point(76, 53)
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.Size = New System.Drawing.Size(38, 14)
        Me.LabelDate.TabIndex = 5
        Me.LabelDate.Text = "Datum"
        Me.LabelDate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance15
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(59, 14)
        Me.UltraLabel5.TabIndex = 7
        Me.UltraLabel5.Text = "Rechnung:"
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CashBoxText
        '
        Me.CashBoxText.Location = New System.Drawing.Point(113, 207)
        Me.CashBoxText.Multiline = True
        Me.CashBoxText.Name = "CashBoxText"
        Me.CashBoxText.Size = New System.Drawing.Size(274, 51)
        Me.CashBoxText.TabIndex = 16
        Me.CashBoxText.Visible = False
        '
        'LabelCashBox
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.LabelCashBox.Appearance = Appearance10
        Me.LabelCashBox.AutoSize = True
        Me.LabelCashBox.Location = New System.Drawing.Point(17, 210)
        Me.LabelCashBox.Name = "LabelCashBox"
        Me.LabelCashBox.Size = New System.Drawing.Size(86, 14)
        Me.LabelCashBox.TabIndex = 15
        Me.LabelCashBox.Text = "Kassenvermerk:"
        Me.LabelCashBox.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelCashBox.Visible = False
        '
        'UltraLabel4
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance18
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(42, 174)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(61, 14)
        Me.UltraLabel4.TabIndex = 13
        Me.UltraLabel4.Text = "Bankkonto:"
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Konto
        '
        Me.Konto.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Konto.DisplayLayout.Appearance = Appearance26
        Me.Konto.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Konto.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.Konto.DisplayLayout.GroupByBox.Appearance = Appearance21
        Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Konto.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance22
        Me.Konto.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance23.BackColor2 = System.Drawing.SystemColors.Control
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Konto.DisplayLayout.GroupByBox.PromptAppearance = Appearance23
        Me.Konto.DisplayLayout.MaxColScrollRegions = 1
        Me.Konto.DisplayLayout.MaxRowScrollRegions = 1
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Konto.DisplayLayout.Override.ActiveCellAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.SystemColors.Highlight
        Appearance25.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Konto.DisplayLayout.Override.ActiveRowAppearance = Appearance25
        Me.Konto.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Konto.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.Konto.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Konto.DisplayLayout.Override.CellAppearance = Appearance13
        Me.Konto.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Konto.DisplayLayout.Override.CellPadding = 0
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.Konto.DisplayLayout.Override.GroupByRowAppearance = Appearance5
        Appearance1.TextHAlignAsString = "Left"
        Me.Konto.DisplayLayout.Override.HeaderAppearance = Appearance1
        Me.Konto.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Konto.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.Konto.DisplayLayout.Override.RowAppearance = Appearance6
        Me.Konto.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Konto.DisplayLayout.Override.TemplateAddRowAppearance = Appearance7
        Me.Konto.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Konto.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Konto.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Konto.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.Konto.DropDownWidth = 280
        Me.Konto.Location = New System.Drawing.Point(113, 170)
        Me.Konto.Name = "Konto"
        Me.Konto.NullText = "- keine Angabe -"
        Me.Konto.Size = New System.Drawing.Size(274, 22)
        Me.Konto.TabIndex = 10
        '
        'UltraPictureBox1
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.Appearance = Appearance11
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(25, 28)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(33, 41)
        Me.UltraPictureBox1.TabIndex = 6
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SdsButtonBarBottom1
        '
        Me.SdsButtonBarBottom1.BackColor = System.Drawing.Color.Transparent
        Me.SdsButtonBarBottom1.ButtonPadding = New System.Windows.Forms.Padding(0, 7, 5, 3)
        Me.SdsButtonBarBottom1.cmdCancelCaption = "Abbrechen"
        Me.SdsButtonBarBottom1.cmdCancelWidth = 76
        Me.SdsButtonBarBottom1.cmdNextCaption = "Nächster"
        Me.SdsButtonBarBottom1.cmdNextTip = "Speichern und nächsten Datensatz erfassen."
        Me.SdsButtonBarBottom1.cmdNextVisible = False
        Me.SdsButtonBarBottom1.cmdNextWidth = 76
        Me.SdsButtonBarBottom1.cmdOKCaption = "OK"
        Me.SdsButtonBarBottom1.cmdOkTip = "Speichern und schliessen."
        Me.SdsButtonBarBottom1.cmdOKWidth = 76
        Me.SdsButtonBarBottom1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdsButtonBarBottom1.Location = New System.Drawing.Point(0, 284)
        Me.SdsButtonBarBottom1.Name = "SdsButtonBarBottom1"
        Me.SdsButtonBarBottom1.Size = New System.Drawing.Size(415, 44)
        Me.SdsButtonBarBottom1.TabIndex = 1
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(73, 41)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(163, 17)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Zahlungseingang buchen:"
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgCash_UltraFormManager_Dock_Area_Left
        '
        Me._dlgCash_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgCash_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgCash_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgCash_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgCash_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgCash_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgCash_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgCash_UltraFormManager_Dock_Area_Left.Name = "_dlgCash_UltraFormManager_Dock_Area_Left"
        Me._dlgCash_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 328)
        '
        '_dlgCash_UltraFormManager_Dock_Area_Right
        '
        Me._dlgCash_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgCash_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgCash_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgCash_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgCash_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgCash_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgCash_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(423, 28)
        Me._dlgCash_UltraFormManager_Dock_Area_Right.Name = "_dlgCash_UltraFormManager_Dock_Area_Right"
        Me._dlgCash_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 328)
        '
        '_dlgCash_UltraFormManager_Dock_Area_Top
        '
        Me._dlgCash_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgCash_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgCash_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgCash_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgCash_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgCash_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgCash_UltraFormManager_Dock_Area_Top.Name = "_dlgCash_UltraFormManager_Dock_Area_Top"
        Me._dlgCash_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(431, 28)
        '
        '_dlgCash_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgCash_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgCash_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgCash_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgCash_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgCash_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgCash_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgCash_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 356)
        Me._dlgCash_UltraFormManager_Dock_Area_Bottom.Name = "_dlgCash_UltraFormManager_Dock_Area_Bottom"
        Me._dlgCash_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(431, 8)
        '
        'dlgCash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 364)
        Me.Controls.Add(Me.dlgCash_Fill_Panel)
        Me.Controls.Add(Me._dlgCash_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgCash_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgCash_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgCash_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgCash"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barzahlung"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgCash_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgCash_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgCash_Fill_Panel.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.CashBoxText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Konto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgCash_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgCash_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgCash_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgCash_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgCash_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SdsButtonBarBottom1 As ElroVio.sdsButtonBarBottom
    Friend WithEvents LabelDate As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelValue As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents LabelFID As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Konto As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LabelCashBox As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CashBoxText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
