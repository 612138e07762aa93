Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class FListe
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FListe))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        '_MasterPanel_Toolbars_Dock_Area_Right
        '
        Me._MasterPanel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 531)
        Me._MasterPanel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_MasterPanel_Toolbars_Dock_Area_Bottom
        '
        Me._MasterPanel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MasterPanel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MasterPanel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MasterPanel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MasterPanel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 564)
        Me._MasterPanel_Toolbars_Dock_Area_Bottom.Name = "_MasterPanel_Toolbars_Dock_Area_Bottom"
        Me._MasterPanel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(784, 0)
        Me._MasterPanel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_MasterPanel_Toolbars_Dock_Area_Top
        '
        Me._MasterPanel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MasterPanel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MasterPanel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MasterPanel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MasterPanel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._MasterPanel_Toolbars_Dock_Area_Top.Name = "_MasterPanel_Toolbars_Dock_Area_Top"
        Me._MasterPanel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(784, 33)
        Me._MasterPanel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Appearance1.TextHAlignAsString = "Center"
        Me.UltraFormManager1.FormStyleSettings.CaptionAreaAppearance = Appearance1
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.DockableWindows
        Me.UltraFormManager1.FormStyleSettings.IsGlassSupported = True
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2010Ribbon
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_FListe_UltraFormManager_Dock_Area_Left
        '
        Me._FListe_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FListe_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FListe_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._FListe_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FListe_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._FListe_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._FListe_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._FListe_UltraFormManager_Dock_Area_Left.Name = "_FListe_UltraFormManager_Dock_Area_Left"
        Me._FListe_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 564)
        '
        '_FListe_UltraFormManager_Dock_Area_Right
        '
        Me._FListe_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FListe_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FListe_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._FListe_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FListe_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._FListe_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._FListe_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(792, 28)
        Me._FListe_UltraFormManager_Dock_Area_Right.Name = "_FListe_UltraFormManager_Dock_Area_Right"
        Me._FListe_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 564)
        '
        '_FListe_UltraFormManager_Dock_Area_Top
        '
        Me._FListe_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FListe_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FListe_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._FListe_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FListe_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._FListe_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FListe_UltraFormManager_Dock_Area_Top.Name = "_FListe_UltraFormManager_Dock_Area_Top"
        Me._FListe_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(800, 28)
        '
        '_FListe_UltraFormManager_Dock_Area_Bottom
        '
        Me._FListe_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FListe_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FListe_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._FListe_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FListe_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._FListe_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._FListe_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 592)
        Me._FListe_UltraFormManager_Dock_Area_Bottom.Name = "_FListe_UltraFormManager_Dock_Area_Bottom"
        Me._FListe_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(800, 8)
        '
        'Images16
        '
        Me.Images16.ImageStream = CType(resources.GetObject("Images16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images16.TransparentColor = System.Drawing.Color.Transparent
        Me.Images16.Images.SetKeyName(0, "FilterDelete2.png")
        Me.Images16.Images.SetKeyName(1, "Ok 2.png")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "AB1.png")
        '
        'FListe
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me._FListeAutoHideControl)
        Me.Controls.Add(Me.MasterPanel)
        Me.Controls.Add(Me._FListeUnpinnedTabAreaTop)
        Me.Controls.Add(Me._FListeUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._FListeUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._FListeUnpinnedTabAreaRight)
        Me.Controls.Add(Me._FListe_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._FListe_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._FListe_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._FListe_UltraFormManager_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FListe"
        Me.Text = "FListe"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.UltraTilePanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTilePanel1.ResumeLayout(False)
        Me.UltraTileA.ResumeLayout(False)
        Me.UltraTileAB.ResumeLayout(False)
        Me.UltraTileR.ResumeLayout(False)
        Me.UltraTileT.ResumeLayout(False)
        Me.SplitContainerArchiv.Panel1.ResumeLayout(False)
        Me.SplitContainerArchiv.Panel2.ResumeLayout(False)
        Me.SplitContainerArchiv.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.UGridArchiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.UltraCheckProjects, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.PanelProject.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.UGridProjekte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabData.ResumeLayout(False)
        CType(Me.UltraGroupBoxProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxProgress.ResumeLayout(False)
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FListe_Fill_Panel.ResumeLayout(False)
        Me.UltraPanelDateRange.ClientArea.ResumeLayout(False)
        Me.UltraPanelDateRange.ClientArea.PerformLayout()
        Me.UltraPanelDateRange.ResumeLayout(False)
        Me.UltraPanelMainMenu.ClientArea.ResumeLayout(False)
        Me.UltraPanelMainMenu.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MasterPanel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
