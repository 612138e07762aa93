Partial Class FChild
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer notwendig.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FChild))
        Me.UltraToolbarsManager1.UseAppStyling = False
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ImageToolBar16.ImageStream = CType(resources.GetObject("ImageToolBar16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageToolBar16.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageToolBar16.Images.SetKeyName(0, "edit.ico")
        Me.ImageToolBar16.Images.SetKeyName(1, "cut.ico")
        Me.ImageToolBar16.Images.SetKeyName(2, "delete_small.ico")
        Me.ImageToolBar16.Images.SetKeyName(3, "copy.ico")
        Me.ImageToolBar16.Images.SetKeyName(4, "paste_1.ico")
        Me.ImageToolBar16.Images.SetKeyName(5, "undo_mso.ico")
        Me.ImageToolBar16.Images.SetKeyName(6, "arrow_down_green.ico")
        Me.ImageToolBar16.Images.SetKeyName(7, "arrow_up_green.ico")
        Me.ImageToolBar16.Images.SetKeyName(8, "ErweiterungPlus.ico")
        Me.ImageToolBar16.Images.SetKeyName(9, "ErweiterungMinus.ico")
        Me.ImageToolBar16.Images.SetKeyName(10, "disk_yellow.ico")
        Me.ImageToolBar16.Images.SetKeyName(11, "printer2_16_32.ico")
        Me.ImageToolBar16.Images.SetKeyName(12, "print_man.ico")
        Me.ImageToolBar16.Images.SetKeyName(13, "euro_calc_blue.ico")
        Me.ImageToolBar16.Images.SetKeyName(14, "Tabelle_col_choose4b.ico")
        Me.ImageToolBar16.Images.SetKeyName(15, "add.ico")
        Me.ImageToolBar16.Images.SetKeyName(16, "dropdown_dimgray.ico")
        Me.ImageToolBar16.Images.SetKeyName(17, "vista_toggle1.ico")
        Me.ImageToolBar16.Images.SetKeyName(18, "print_docs.ico")
        Me.ImageToolBar16.Images.SetKeyName(19, "Bands_add.ico")
        Me.ImageToolBar16.Images.SetKeyName(20, "Bands_HeaderRepeat2.ico")
        Me._FChild_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FChild_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FChild_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FChild_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FChild_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._FChild_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(758, 157)
        Me._FChild_Toolbars_Dock_Area_Right.Name = "_FChild_Toolbars_Dock_Area_Right"
        Me._FChild_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 635)
        Me._FChild_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        Me._FChild_Toolbars_Dock_Area_Right.UseAppStyling = False
        Me._FChild_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FChild_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FChild_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FChild_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FChild_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FChild_Toolbars_Dock_Area_Top.Name = "_FChild_Toolbars_Dock_Area_Top"
        Me._FChild_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(766, 157)
        Me._FChild_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        Me._FChild_Toolbars_Dock_Area_Top.UseAppStyling = False
        Me._FChild_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FChild_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FChild_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FChild_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FChild_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._FChild_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 792)
        Me._FChild_Toolbars_Dock_Area_Bottom.Name = "_FChild_Toolbars_Dock_Area_Bottom"
        Me._FChild_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(766, 8)
        Me._FChild_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        Me._FChild_Toolbars_Dock_Area_Bottom.UseAppStyling = False
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        Me.ImageListInfo32.ImageStream = CType(resources.GetObject("ImageListInfo32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListInfo32.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListInfo32.Images.SetKeyName(0, "Info_Small_Blue1.ico")
        Me.ImageListInfo32.Images.SetKeyName(1, "InfoWarning_Small_Blue1.ico")
        Me.popMasse.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.None
        Me.popMasse.PopupControl = Me.UltraGroupPopMasse
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(707, 319)
        Me.popCustomerExpress.PopupControl = Me.panCustomerExpress
        Me.popRTFText.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.VerticalResize
        Me.popRTFText.PopupControl = Me.SdsTemplateSimpleTX1
        Me.popSonderzeichen.PopupControl = Me.SdsSpecialCharSelector1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 800)
        Me.Controls.Add(Me.FChild_Fill_Panel)
        Me.Controls.Add(Me._FChild_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FChild_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FChild_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FChild_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FChild"
        CType(Me.UGroupLieferung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupLieferung.ResumeLayout(False)
        Me.UGroupLieferung.PerformLayout()
        CType(Me.UltraGroupCmdLieferung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupCmdLieferung.ResumeLayout(False)
        CType(Me.LieferungConnector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionFormatLieferung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl14.ResumeLayout(False)
        Me.UltraTabPageControl14.PerformLayout()
        CType(Me.nCost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panPRID.ResumeLayout(False)
        Me.panPRID.PerformLayout()
        CType(Me.PRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.keyB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.Anschrift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        CType(Me.ZZID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panRNR.ResumeLayout(False)
        Me.panRNR.PerformLayout()
        CType(Me.iRNR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.Datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lieferung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Objekt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KLPID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCalcNetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InstanceMarge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl15.ResumeLayout(False)
        Me.UltraTabPageControl16.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl17.ResumeLayout(False)
        Me.UltraTabPageControl18.ResumeLayout(False)
        Me.UltraTabPageControl19.ResumeLayout(False)
        Me.UltraTabPageControl19.PerformLayout()
        CType(Me.UNumFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanZoom.ResumeLayout(False)
        Me.PanZoom.PerformLayout()
        CType(Me.TrackZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupPopMasse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupPopMasse.ResumeLayout(False)
        Me.UltraGroupPopMasse.PerformLayout()
        CType(Me.popMasseInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popMasseInfo.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UmfangGes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlächeSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UmfangSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcBreite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcHöhe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlächeGes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kunde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraPanelMWST.ClientArea.ResumeLayout(False)
        Me.UltraPanelMWST.ClientArea.PerformLayout()
        Me.UltraPanelMWST.ResumeLayout(False)
        CType(Me.UGroupSetMWST, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupSetMWST.ResumeLayout(False)
        CType(Me.checkMWST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupAZeit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupAZeit.ResumeLayout(False)
        Me.groupAZeit.PerformLayout()
        CType(Me.numAZeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.GroupBoxPrintCopies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPrintCopies.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupExit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupExit.ResumeLayout(False)
        CType(Me.UltraGroupCustomerCMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupCustomerCMD.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UGroupMasse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupMasse.ResumeLayout(False)
        CType(Me.UGroupPreise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupPreise.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UGroupBeleg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupBeleg.ResumeLayout(False)
        Me.FChild_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.panCustomerExpress.ClientArea.ResumeLayout(False)
        Me.panCustomerExpress.ResumeLayout(False)
        CType(Me.UltraTabCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabCustomer.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
