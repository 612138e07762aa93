Partial Class Druck
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Druck))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel4 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel5 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraStatusPanel6 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(686, 289)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.UltraTabControl1.TabIndex = 5
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "tab3"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(686, 289)
        '
        'UltraStatusBar1
        '
        Appearance1.BackColor = System.Drawing.Color.Lavender
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.UltraStatusBar1.Appearance = Appearance1
        Me.UltraStatusBar1.Controls.Add(Me.PanZoom)
        Me.UltraStatusBar1.Location = New System.Drawing.Point(0, 354)
        Me.UltraStatusBar1.Name = "UltraStatusBar1"
        Me.UltraStatusBar1.Padding = New Infragistics.Win.UltraWinStatusBar.UIElementMargins(0, 3, 0, 2)
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.UltraStatusBar1.PanelAppearance = Appearance2
        UltraStatusPanel1.Key = "Page"
        UltraStatusPanel1.MinWidth = 20
        UltraStatusPanel1.Padding = New System.Drawing.Size(2, 0)
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel1.Text = "Seite 1/1"
        UltraStatusPanel1.ToolTipText = "Aktuelle Seite / Seitenzahl gesamt"
        UltraStatusPanel2.Key = "Format"
        UltraStatusPanel2.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel2.ToolTipText = "Speicherformat des aktuellen Dokuments"
        UltraStatusPanel3.Key = "Pfad"
        UltraStatusPanel3.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel3.ToolTipText = "Speicherpfad  des aktuellen Dokuments"
        UltraStatusPanel4.Key = "Dokument"
        UltraStatusPanel4.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel4.Text = "Dokument1"
        UltraStatusPanel4.Visible = False
        UltraStatusPanel5.Key = "Progress"
        UltraStatusPanel5.Padding = New System.Drawing.Size(6, 7)
        Appearance5.BackColor = System.Drawing.Color.Transparent
        UltraStatusPanel5.ProgressBarInfo.Appearance = Appearance5
        UltraStatusPanel5.ProgressBarInfo.ShowLabel = False
        UltraStatusPanel5.ProgressBarInfo.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Marquee
        UltraStatusPanel5.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.ProgressBar
        UltraStatusPanel5.Visible = False
        UltraStatusPanel5.Width = 150
        UltraStatusPanel6.Control = Me.PanZoom
        UltraStatusPanel6.Padding = New System.Drawing.Size(6, 0)
        UltraStatusPanel6.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Control
        UltraStatusPanel6.Width = 250
        Me.UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3, UltraStatusPanel4, UltraStatusPanel5, UltraStatusPanel6})
        Me.UltraStatusBar1.Size = New System.Drawing.Size(947, 30)
        Me.UltraStatusBar1.TabIndex = 3
        Me.UltraStatusBar1.Text = "UltraStatusBar1"
        Me.UltraStatusBar1.UseAppStyling = False
        Me.UltraStatusBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraStatusBar1.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        '
        '_Druck_Toolbars_Dock_Area_Left
        '
        Me._Druck_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Druck_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Druck_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Druck_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Druck_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._Druck_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 149)
        Me._Druck_Toolbars_Dock_Area_Left.Name = "_Druck_Toolbars_Dock_Area_Left"
        Me._Druck_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 384)
        Me._Druck_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Druck_Toolbars_Dock_Area_Right
        '
        Me._Druck_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Druck_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Druck_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Druck_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Druck_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._Druck_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(955, 149)
        Me._Druck_Toolbars_Dock_Area_Right.Name = "_Druck_Toolbars_Dock_Area_Right"
        Me._Druck_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 384)
        Me._Druck_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Druck_Toolbars_Dock_Area_Top
        '
        Me._Druck_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Druck_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Druck_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Druck_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Druck_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Druck_Toolbars_Dock_Area_Top.Name = "_Druck_Toolbars_Dock_Area_Top"
        Me._Druck_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(963, 149)
        Me._Druck_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Druck_Toolbars_Dock_Area_Bottom
        '
        Me._Druck_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Druck_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Druck_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Druck_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Druck_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._Druck_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 533)
        Me._Druck_Toolbars_Dock_Area_Bottom.Name = "_Druck_Toolbars_Dock_Area_Bottom"
        Me._Druck_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(963, 8)
        Me._Druck_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "ms_word.png")
        Me.ImageList1.Images.SetKeyName(2, "leer_16_16.ico")
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'popComboTXB
        '
        popComboTXB.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.None
        popComboTXB.PopupControl = UltraComboTXB
        '
        'Druck
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(963, 541)
        Me.Controls.Add(Me.Druck_Fill_Panel)
        Me.Controls.Add(Me._Druck_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Druck_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Druck_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Druck_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Druck"
        Me.Tag = "TV"
        Me.Text = "Druck"
        CType(Me.GridFS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        Me.SplitContainerTXB.Panel1.ResumeLayout(False)
        Me.SplitContainerTXB.Panel2.ResumeLayout(False)
        Me.SplitContainerTXB.ResumeLayout(False)
        CType(Me.UltraGridTXB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl2.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.panPrintCopies.ClientArea.ResumeLayout(False)
        Me.panPrintCopies.ResumeLayout(False)
        CType(Me.UltraComboTXB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panPGSize.ResumeLayout(False)
        Me.panPGSize.PerformLayout()
        CType(Me.PGH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PGB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panPGMargin.ResumeLayout(False)
        Me.panPGMargin.PerformLayout()
        CType(Me.RR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panPGM2.ResumeLayout(False)
        Me.panPGM2.PerformLayout()
        CType(Me.RU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UNumFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.PanZoom.ResumeLayout(False)
        Me.PanZoom.PerformLayout()
        CType(Me.TrackZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBoxArchiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxArchiv.ResumeLayout(False)
        Me.UltraGroupBoxArchiv.PerformLayout()
        CType(Me.DokNameArchiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckArchiv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Druck_Fill_Panel.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBar1.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraStatusBar1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
