<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCloneARF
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
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgCloneARF))
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton
        Me.LabelWarning = New Infragistics.Win.Misc.UltraLabel
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.PanelRates = New System.Windows.Forms.Panel
        Me.LabelRates = New Infragistics.Win.Misc.UltraLabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.UltraOptionTypeARF = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgCloneARF_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.LabelARF = New Infragistics.Win.Misc.UltraLabel
        Me.Panel1.SuspendLayout()
        Me.PanelRates.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionTypeARF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgCloneARF_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgCloneARF_Fill_Panel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Controls.Add(Me.LabelWarning)
        Me.Panel1.Controls.Add(Me.cmdOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 226)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(2, 0, 12, 8)
        Me.Panel1.Size = New System.Drawing.Size(391, 34)
        Me.Panel1.TabIndex = 5
        '
        'cmdCancel
        '
        Appearance38.BackColor = System.Drawing.Color.White
        Appearance38.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance38.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance38.BorderColor3DBase = System.Drawing.Color.LightSteelBlue
        Me.cmdCancel.Appearance = Appearance38
        Me.cmdCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCancel.Location = New System.Drawing.Point(235, 0)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(72, 26)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Abbrechen"
        Me.cmdCancel.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'LabelWarning
        '
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Appearance31.FontData.SizeInPoints = 9.5!
        Appearance31.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelWarning.Appearance = Appearance31
        Me.LabelWarning.Location = New System.Drawing.Point(20, 4)
        Me.LabelWarning.Name = "LabelWarning"
        Me.LabelWarning.Padding = New System.Drawing.Size(0, 5)
        Me.LabelWarning.Size = New System.Drawing.Size(136, 26)
        Me.LabelWarning.TabIndex = 9
        Me.LabelWarning.Text = "Die Rechnungsart des Ausgangsbelegs wird auf 'Abschlagsrechnung mit Positionsfort" & _
            "schreibung' umgestellt!"
        Me.LabelWarning.UseAppStyling = False
        Me.LabelWarning.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelWarning.Visible = False
        '
        'cmdOK
        '
        Appearance32.BackColor = System.Drawing.Color.White
        Appearance32.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance32.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance32.BorderColor3DBase = System.Drawing.Color.LightSteelBlue
        Me.cmdOK.Appearance = Appearance32
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(307, 0)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(72, 26)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'PanelRates
        '
        Me.PanelRates.Controls.Add(Me.LabelRates)
        Me.PanelRates.Controls.Add(Me.PictureBox1)
        Me.PanelRates.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRates.Location = New System.Drawing.Point(0, 137)
        Me.PanelRates.Name = "PanelRates"
        Me.PanelRates.Padding = New System.Windows.Forms.Padding(40, 0, 20, 0)
        Me.PanelRates.Size = New System.Drawing.Size(391, 53)
        Me.PanelRates.TabIndex = 7
        Me.PanelRates.Visible = False
        '
        'LabelRates
        '
        Appearance37.BackColor = System.Drawing.Color.Transparent
        Appearance37.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance37.TextVAlignAsString = "Middle"
        Me.LabelRates.Appearance = Appearance37
        Me.LabelRates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelRates.Location = New System.Drawing.Point(92, 0)
        Me.LabelRates.Name = "LabelRates"
        Me.LabelRates.Size = New System.Drawing.Size(279, 53)
        Me.LabelRates.TabIndex = 7
        Me.LabelRates.Text = "UltraLabel2"
        Me.LabelRates.UseAppStyling = False
        Me.LabelRates.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.Warning_Glossy
        Me.PictureBox1.Location = New System.Drawing.Point(40, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 53)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'UltraOptionTypeARF
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.FontData.SizeInPoints = 9.5!
        Me.UltraOptionTypeARF.Appearance = Appearance41
        Me.UltraOptionTypeARF.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionTypeARF.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionTypeARF.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionTypeARF.CheckedIndex = 0
        Me.UltraOptionTypeARF.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraOptionTypeARF.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010RadioButtonGlyphInfo
        Me.UltraOptionTypeARF.ItemOrigin = New System.Drawing.Point(80, 12)
        ValueListItem5.DataValue = CType(5, Short)
        ValueListItem5.DisplayText = "Abschlagsrechnung"
        ValueListItem4.DataValue = CType(2, Short)
        ValueListItem4.DisplayText = "Schlussrechnung"
        Me.UltraOptionTypeARF.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem4})
        Me.UltraOptionTypeARF.ItemSpacingVertical = 6
        Me.UltraOptionTypeARF.Location = New System.Drawing.Point(0, 62)
        Me.UltraOptionTypeARF.Name = "UltraOptionTypeARF"
        Me.UltraOptionTypeARF.Size = New System.Drawing.Size(391, 75)
        Me.UltraOptionTypeARF.TabIndex = 8
        Me.UltraOptionTypeARF.TabStop = False
        Me.UltraOptionTypeARF.Text = "Abschlagsrechnung"
        Me.UltraOptionTypeARF.UseAppStyling = False
        Me.UltraOptionTypeARF.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Appearance36.TextHAlignAsString = "Center"
        Me.UltraFormManager1.FormStyleSettings.CaptionAreaAppearance = Appearance36
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardBorder
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Form
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgCloneARF_Fill_Panel
        '
        Appearance40.BackColor = System.Drawing.Color.White
        Me.dlgCloneARF_Fill_Panel.Appearance = Appearance40
        Me.dlgCloneARF_Fill_Panel.AutoSize = True
        Me.dlgCloneARF_Fill_Panel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        '
        'dlgCloneARF_Fill_Panel.ClientArea
        '
        Me.dlgCloneARF_Fill_Panel.ClientArea.Controls.Add(Me.Panel1)
        Me.dlgCloneARF_Fill_Panel.ClientArea.Controls.Add(Me.PanelRates)
        Me.dlgCloneARF_Fill_Panel.ClientArea.Controls.Add(Me.UltraOptionTypeARF)
        Me.dlgCloneARF_Fill_Panel.ClientArea.Controls.Add(Me.Panel2)
        Me.dlgCloneARF_Fill_Panel.ClientArea.Controls.Add(Me.Panel3)
        Me.dlgCloneARF_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgCloneARF_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgCloneARF_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgCloneARF_Fill_Panel.Name = "dlgCloneARF_Fill_Panel"
        Me.dlgCloneARF_Fill_Panel.Size = New System.Drawing.Size(391, 260)
        Me.dlgCloneARF_Fill_Panel.TabIndex = 0
        Me.dlgCloneARF_Fill_Panel.UseAppStyling = False
        Me.dlgCloneARF_Fill_Panel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(380, 17)
        Me.Panel2.TabIndex = 9
        '
        '_dlgCloneARF_UltraFormManager_Dock_Area_Left
        '
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Left.Name = "_dlgCloneARF_UltraFormManager_Dock_Area_Left"
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 260)
        '
        '_dlgCloneARF_UltraFormManager_Dock_Area_Right
        '
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(399, 28)
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Right.Name = "_dlgCloneARF_UltraFormManager_Dock_Area_Right"
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 260)
        '
        '_dlgCloneARF_UltraFormManager_Dock_Area_Top
        '
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Top.Name = "_dlgCloneARF_UltraFormManager_Dock_Area_Top"
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(407, 28)
        '
        '_dlgCloneARF_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 288)
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Bottom.Name = "_dlgCloneARF_UltraFormManager_Dock_Area_Bottom"
        Me._dlgCloneARF_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(407, 8)
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LabelARF)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 15, 0, 0)
        Me.Panel3.Size = New System.Drawing.Size(391, 62)
        Me.Panel3.TabIndex = 11
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 15)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(46, 47)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'LabelARF
        '
        Appearance42.FontData.SizeInPoints = 9.5!
        Appearance42.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Appearance42.TextVAlignAsString = "Bottom"
        Me.LabelARF.Appearance = Appearance42
        Me.LabelARF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelARF.ImageSize = New System.Drawing.Size(24, 24)
        Me.LabelARF.Location = New System.Drawing.Point(46, 15)
        Me.LabelARF.Name = "LabelARF"
        Me.LabelARF.Padding = New System.Drawing.Size(10, 5)
        Me.LabelARF.Size = New System.Drawing.Size(345, 47)
        Me.LabelARF.TabIndex = 11
        Me.LabelARF.Text = "Fortschreibung"
        Me.LabelARF.UseAppStyling = False
        Me.LabelARF.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgCloneARF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(407, 296)
        Me.Controls.Add(Me.dlgCloneARF_Fill_Panel)
        Me.Controls.Add(Me._dlgCloneARF_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgCloneARF_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgCloneARF_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgCloneARF_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgCloneARF"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Projektfortschreibung"
        Me.Panel1.ResumeLayout(False)
        Me.PanelRates.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionTypeARF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgCloneARF_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgCloneARF_Fill_Panel.ResumeLayout(False)
        Me.dlgCloneARF_Fill_Panel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraOptionTypeARF As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents PanelRates As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRates As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelWarning As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgCloneARF_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgCloneARF_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgCloneARF_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgCloneARF_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgCloneARF_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelARF As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
