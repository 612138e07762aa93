Partial Public Class dlgEinstellungen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgEinstellungen))
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popElmeliaOF")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popPrintSchacht")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetPrintTemplate")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popPrintTemplates")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetPrintTemplate")
        Dim PopupControlContainerTool3 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popDateRangeNav")
            Me._dlgEinstellungen_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
            Me._dlgEinstellungen_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
            Me._dlgEinstellungen_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
            Me._dlgEinstellungen_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
            Me._dlgEinstellungen_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
            Me._dlgEinstellungen_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
            Me._dlgEinstellungen_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(761, 28)
            Me._dlgEinstellungen_Toolbars_Dock_Area_Right.Name = "_dlgEinstellungen_Toolbars_Dock_Area_Right"
            Me._dlgEinstellungen_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 552)
            Me._dlgEinstellungen_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
            Me._dlgEinstellungen_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
            Me._dlgEinstellungen_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
            Me._dlgEinstellungen_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
            Me._dlgEinstellungen_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
            Me._dlgEinstellungen_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
            Me._dlgEinstellungen_Toolbars_Dock_Area_Top.Name = "_dlgEinstellungen_Toolbars_Dock_Area_Top"
            Me._dlgEinstellungen_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(769, 28)
            Me._dlgEinstellungen_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
            Me._dlgEinstellungen_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
            Me._dlgEinstellungen_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
            Me._dlgEinstellungen_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
            Me._dlgEinstellungen_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
            Me._dlgEinstellungen_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
            Me._dlgEinstellungen_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 580)
            Me._dlgEinstellungen_Toolbars_Dock_Area_Bottom.Name = "_dlgEinstellungen_Toolbars_Dock_Area_Bottom"
            Me._dlgEinstellungen_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(769, 8)
            Me._dlgEinstellungen_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
            '
            'UltraToolTipManager1
            '
        Me.UltraToolTipManager1.ContainingControl = Me
            '
            'UltraFlowLayoutManager1
            '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.PanelNavImage
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
            '
            'UltraToolbarsManager1
            '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
        PopupMenuTool3.SharedPropsInternal.Caption = "popElmeliaOF"
        PopupControlContainerTool1.ControlName = "GridPapierzufuhr"
        PopupControlContainerTool1.SharedPropsInternal.Caption = "Papierzufuhr"
        ButtonTool6.SharedPropsInternal.Caption = "Zurücksetzen"
        PopupMenuTool4.SharedPropsInternal.Caption = "Druckvorlage"
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7})
        PopupControlContainerTool3.ControlName = "UltraPanelNavImage"
        PopupControlContainerTool3.SharedPropsInternal.Caption = "Zeitraumnavigator"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, PopupControlContainerTool1, ButtonTool6, PopupMenuTool4, PopupControlContainerTool3})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
            '
            'dlgEinstellungen
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(769, 588)
            Me.Controls.Add(Me.dlgEinstellungen_Fill_Panel)
            Me.Controls.Add(Me._dlgEinstellungen_Toolbars_Dock_Area_Left)
            Me.Controls.Add(Me._dlgEinstellungen_Toolbars_Dock_Area_Right)
            Me.Controls.Add(Me._dlgEinstellungen_Toolbars_Dock_Area_Bottom)
            Me.Controls.Add(Me._dlgEinstellungen_Toolbars_Dock_Area_Top)
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "dlgEinstellungen"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Einstellungen"
            Me.panElmeliaOF.ResumeLayout(False)
            Me.UltraTabPageControl9.ResumeLayout(False)
            CType(Me.GridPrintTemplates, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl10.ResumeLayout(False)
            CType(Me.printGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraGroupBox3.ResumeLayout(False)
            Me.UltraGroupBox3.PerformLayout()
            CType(Me.CopyField, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.printDocType, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl12.ResumeLayout(False)
            Me.UltraTabPageControl12.PerformLayout()
            CType(Me.checkAdressNewLineAP, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.checkAdressNewLineP, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.checkFirmenAnrede, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.comboAddressDIN, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl3.ResumeLayout(False)
            Me.UltraTabPageControl3.PerformLayout()
            CType(Me.FakturaUseTAB, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txFontSize, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txFontName, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.checkAutoArchiv, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MyCountryID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.comboDesign, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.pfdShared, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl4.ResumeLayout(False)
            Me.UltraTabPageControl4.PerformLayout()
            CType(Me.txBelegNrFormat, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.showYNR, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.showAufmass, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.comboMWST, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.showRNR, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ZR, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.checkFBelegCalcNetto, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txLieferZRAB, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txLieferZRA, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl5.ResumeLayout(False)
            Me.UltraTabPageControl5.PerformLayout()
            CType(Me.ArticlePosRateCalc3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DTM, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GlasCheckMinderWert, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ElmeliaOF, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl6.ResumeLayout(False)
            Me.UltraTabPageControl6.PerformLayout()
            CType(Me.adrZZ, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.adrMV, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.adrKatA, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl7.ResumeLayout(False)
            Me.UltraTabPageControl7.PerformLayout()
            CType(Me.optCreditorUseContact, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.FinanceReportingType, System.ComponentModel.ISupportInitialize).EndInit()
            Me.panMahnIntervall.ResumeLayout(False)
            Me.panMahnIntervall.PerformLayout()
            CType(Me.Mahnlauf, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MVorlauf, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.optMahnverfahren, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MZins, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabPageControl8.ResumeLayout(False)
            CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabControl2.ResumeLayout(False)
            Me.UltraTabPageControl13.ResumeLayout(False)
            Me.UltraTabPageControl13.PerformLayout()
            Me.UltraPanelNavImage.ClientArea.ResumeLayout(False)
            Me.UltraPanelNavImage.ClientArea.PerformLayout()
            Me.UltraPanelNavImage.ResumeLayout(False)
            CType(Me.printersCombo, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridPapierzufuhr, System.ComponentModel.ISupportInitialize).EndInit()
            Me.dlgEinstellungen_Fill_Panel.ResumeLayout(False)
            CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.UltraTabControl1.ResumeLayout(False)
            Me.UltraTabSharedControlsPage1.ResumeLayout(False)
            Me.UltraPanel2.ClientArea.ResumeLayout(False)
            Me.UltraPanel2.ClientArea.PerformLayout()
            Me.UltraPanel2.ResumeLayout(False)
            Me.PanelInfoText.ResumeLayout(False)
            Me.PanelInfoText.PerformLayout()
            Me.UltraPanel1.ClientArea.ResumeLayout(False)
            Me.UltraPanel1.ResumeLayout(False)
            Me.Panel1.ResumeLayout(False)
            CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

    End Sub

End Class
