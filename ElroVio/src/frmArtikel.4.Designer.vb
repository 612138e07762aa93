Partial Class frmArtikel
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArtikel))
        Dim newArtikel As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newArtikel")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim delArtikel As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delArtikel")
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim copyArtikel As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copyArtikel")
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim setMWST As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("setMWST")
        Dim calcPreis As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("calcPreis")
        Dim first As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim last As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim printList As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printList")
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim exportXLS As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportXLS")
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Hilfe As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hilfe")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim delPL As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delPL")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim addPIC As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addPIC")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim deletePIC As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("deletePIC")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim popPIC As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popPIC")
        Dim addPIC1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addPIC")
        Dim deletePIC1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("deletePIC")
        Dim delPG As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delPG")
        Dim Appearance244 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim editPG As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("editPG")
        Dim Appearance245 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim popPG As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popPG")
        Dim StateButtonTool_addPG As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("addPG", "")
        Dim editPGmain As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("editPG")
        Dim delPGmain As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delPG")
        Dim closePop As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("closePop")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Artikel", "main")
        Dim ZuAb As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ZuAb", "main")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("RW", "main")
        Dim menPreisAssistent As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menPreisAssistent")
        Dim popPG1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popPG")
        Dim calcPreis1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("calcPreis")
        Dim setMWST1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("setMWST")
        Dim del As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim listRWArtikel As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("listRWArtikel")
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim FilterRowZA As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("FilterRowZA", "toggleZA")
        Dim AddRowZA As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AddRowZA", "toggleZA")
        Dim FilterRowRW As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("FilterRowRW", "toogleRW")
        Dim AddRowRW As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AddRowRW", "toogleRW")
        Dim StateButtonTool As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("addPG", "")
        Dim appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim popColArticle As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popColArticle")
        Dim menAnsicht As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menAnsicht")
        Dim autow As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("autow")
        Dim popColArticle1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popColArticle")
        Dim autowPG As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("autow")
        '
        'UltraToolbarsManager1
        '
        Appearance67.Image = resources.GetObject("Appearance67.Image")
        newArtikel.SharedPropsInternal.AppearancesSmall.Appearance = Appearance67
        newArtikel.SharedPropsInternal.Caption = "Neuer Artikel"
        Appearance109.Image = resources.GetObject("Appearance109.Image")
        delArtikel.SharedPropsInternal.AppearancesSmall.Appearance = Appearance109
        delArtikel.SharedPropsInternal.Caption = "Artikel löschen"
        Appearance110.Image = resources.GetObject("Appearance110.Image")
        copyArtikel.SharedPropsInternal.AppearancesSmall.Appearance = Appearance110
        copyArtikel.SharedPropsInternal.Caption = "Artikel kopieren"
        setMWST.SharedPropsInternal.Caption = "MWST-Assistent"
        setMWST.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        calcPreis.SharedPropsInternal.Caption = "Preis-Assistent"
        calcPreis.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance129.Image = resources.GetObject("Appearance129.Image")
        first.SharedPropsInternal.AppearancesSmall.Appearance = Appearance129
        first.SharedPropsInternal.Caption = "Gehe zum ersten Datensatz"
        first.SharedPropsInternal.Category = "shared"
        first.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance128.Image = resources.GetObject("Appearance128.Image")
        last.SharedPropsInternal.AppearancesSmall.Appearance = Appearance128
        last.SharedPropsInternal.Caption = "Gehe zum letzten Datensatz"
        last.SharedPropsInternal.Category = "shared"
        last.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance115.Image = resources.GetObject("Appearance115.Image")
        printList.SharedPropsInternal.AppearancesSmall.Appearance = Appearance115
        printList.SharedPropsInternal.Caption = "Bildschrimliste"
        printList.SharedPropsInternal.Category = "shared"
        printList.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance114.Image = resources.GetObject("Appearance114.Image")
        exportXLS.SharedPropsInternal.AppearancesSmall.Appearance = Appearance114
        exportXLS.SharedPropsInternal.Caption = "MS Excel-Export"
        exportXLS.SharedPropsInternal.Category = "shared"
        exportXLS.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance47.Image = resources.GetObject("Appearance47.Image")
        Hilfe.SharedPropsInternal.AppearancesSmall.Appearance = Appearance47
        Hilfe.SharedPropsInternal.Caption = "Hilfe"
        Appearance43.Image = resources.GetObject("Appearance43.Image")
        delPL.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        delPL.SharedPropsInternal.Caption = "Löschen"
        Appearance37.Image = resources.GetObject("Appearance37.Image")
        addPIC.SharedPropsInternal.AppearancesSmall.Appearance = Appearance37
        addPIC.SharedPropsInternal.Caption = "Bild importieren"
        Appearance38.Image = resources.GetObject("Appearance38.Image")
        deletePIC.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        deletePIC.SharedPropsInternal.Caption = "Bild löschen"
        popPIC.SharedPropsInternal.Caption = "Bilder"
        popPIC.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {addPIC1, deletePIC1})
        Appearance244.Image = resources.GetObject("Appearance244.Image")
        delPG.SharedPropsInternal.AppearancesSmall.Appearance = Appearance244
        delPG.SharedPropsInternal.Caption = "Produktgruppe löschen"
        delPG.SharedPropsInternal.Category = "PG"
        Appearance245.Image = resources.GetObject("Appearance245.Image")
        editPG.SharedPropsInternal.AppearancesSmall.Appearance = Appearance245
        editPG.SharedPropsInternal.Caption = "Produktgruppe ändern"
        editPG.SharedPropsInternal.Category = "PG"
        popPG.SharedPropsInternal.Caption = "Produktgruppen"
        popPG.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool_addPG, editPGmain, delPGmain})
        closePop.SharedPropsInternal.Caption = "Abbrechen"
        StateButtonTool1.Checked = True
        StateButtonTool1.OptionSetKey = "main"
        StateButtonTool1.SharedPropsInternal.Caption = "Artikel"
        StateButtonTool1.SharedPropsInternal.Category = "main"
        StateButtonTool1.SharedPropsInternal.MergeOrder = 1
        ZuAb.OptionSetKey = "main"
        ZuAb.SharedPropsInternal.Caption = "Zuschläge / Rabatte"
        ZuAb.SharedPropsInternal.Category = "main"
        ZuAb.SharedPropsInternal.MergeOrder = 2
        StateButtonTool2.OptionSetKey = "main"
        StateButtonTool2.SharedPropsInternal.Caption = "Richtwerte"
        StateButtonTool2.SharedPropsInternal.Category = "main"
        StateButtonTool2.SharedPropsInternal.MergeOrder = 3
        menPreisAssistent.SharedPropsInternal.Caption = "Datei"
        menPreisAssistent.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popPG1, calcPreis1, setMWST1})
        Appearance17.Image = 0
        del.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        del.SharedPropsInternal.Caption = "Löschen"
        del.SharedPropsInternal.Category = "shared"
        LabelTool1.SharedPropsInternal.Spring = True
        Appearance161.Image = 5
        listRWArtikel.SharedPropsInternal.AppearancesSmall.Appearance = Appearance161
        listRWArtikel.SharedPropsInternal.Caption = "Artikelliste anzeigen"
        listRWArtikel.SharedPropsInternal.ToolTipText = "Liste der Artikel anzeigen, die den aktuellen Richtwert verwenden."
        FilterRowZA.Checked = True
        FilterRowZA.OptionSetKey = "toggleZA"
        FilterRowZA.SharedPropsInternal.Caption = "Filterzeile"
        FilterRowZA.SharedPropsInternal.Category = "toggleRW"
        FilterRowZA.SharedPropsInternal.ToolTipText = "Filterzeile anzeigen."
        AddRowZA.OptionSetKey = "toggleZA"
        AddRowZA.SharedPropsInternal.Caption = "Daten hinzufügen"
        AddRowZA.SharedPropsInternal.Category = "toggleRW"
        AddRowZA.SharedPropsInternal.ToolTipText = "Zeile zur Neuanlage von Datensätzen anzeigen."
        FilterRowRW.Checked = True
        FilterRowRW.OptionSetKey = "toogleRW"
        FilterRowRW.SharedPropsInternal.Caption = "Filterzeile"
        FilterRowRW.SharedPropsInternal.Category = "toggleRW"
        FilterRowRW.SharedPropsInternal.ToolTipText = "Filterzeile anzeigen."
        AddRowRW.OptionSetKey = "toogleRW"
        AddRowRW.SharedPropsInternal.Caption = "Daten hinzufügen"
        AddRowRW.SharedPropsInternal.Category = "toggleRW"
        AddRowRW.SharedPropsInternal.ToolTipText = "Zeile zur Neuanlage von Datensätzen anzeigen."
        appearance.Image = resources.GetObject("Appearance161.Image")
        StateButtonTool.SharedPropsInternal.AppearancesSmall.Appearance = appearance
        StateButtonTool.SharedPropsInternal.Caption = "Neue Produktgruppen anlegen"
        StateButtonTool.SharedPropsInternal.Category = "PG"
        StateButtonTool.SharedPropsInternal.ToolTipText = "Zeile zur Neuanlage von Datensätzen anzeigen."
        popColArticle.ControlName = "UltraPanelColChooser"
        popColArticle.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Standard
        popColArticle.SharedPropsInternal.Caption = "Spalten"
        menAnsicht.SharedPropsInternal.Caption = "Ansicht"
        menAnsicht.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {autow, popColArticle1})
        autowPG.SharedPropsInternal.Caption = "Autom. Spaltenbreite"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {newArtikel, delArtikel, copyArtikel, setMWST, calcPreis, first, last, printList, exportXLS, Hilfe, delPL, addPIC, deletePIC, popPIC, delPG, editPG, popPG, closePop, StateButtonTool1, ZuAb, StateButtonTool2, menPreisAssistent, del, LabelTool1, listRWArtikel, FilterRowZA, AddRowZA, FilterRowRW, AddRowRW, StateButtonTool, popColArticle, menAnsicht, autowPG})
        Me.UltraToolbarsManager1.UseAppStyling = False
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmArtikel_Toolbars_Dock_Area_Right
        '
        Me._frmArtikel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmArtikel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmArtikel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmArtikel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmArtikel_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmArtikel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(824, 75)
        Me._frmArtikel_Toolbars_Dock_Area_Right.Name = "_frmArtikel_Toolbars_Dock_Area_Right"
        Me._frmArtikel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 449)
        Me._frmArtikel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        Me._frmArtikel_Toolbars_Dock_Area_Right.UseAppStyling = False
        '
        '_frmArtikel_Toolbars_Dock_Area_Top
        '
        Me._frmArtikel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmArtikel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmArtikel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmArtikel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmArtikel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmArtikel_Toolbars_Dock_Area_Top.Name = "_frmArtikel_Toolbars_Dock_Area_Top"
        Me._frmArtikel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(832, 75)
        Me._frmArtikel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        Me._frmArtikel_Toolbars_Dock_Area_Top.UseAppStyling = False
        '
        '_frmArtikel_Toolbars_Dock_Area_Bottom
        '
        Me._frmArtikel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmArtikel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmArtikel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmArtikel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmArtikel_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmArtikel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 524)
        Me._frmArtikel_Toolbars_Dock_Area_Bottom.Name = "_frmArtikel_Toolbars_Dock_Area_Bottom"
        Me._frmArtikel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(832, 8)
        Me._frmArtikel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        Me._frmArtikel_Toolbars_Dock_Area_Bottom.UseAppStyling = False
        '
        'UltraPopupControlContainer3
        '
        Me.UltraPopupControlContainer3.PopupControl = Me.GroupDelPG
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(307, 245)
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.PopupControl = Me.UltraGroupBoxLFNR
        '
        'frmArtikel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(832, 532)
        Me.Controls.Add(Me.Artikel_Fill_Panel)
        Me.Controls.Add(Me._frmArtikel_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmArtikel_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmArtikel_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmArtikel_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmArtikel"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Artikelverwaltung"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl13.ResumeLayout(False)
        CType(Me.optKeyA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl14.ResumeLayout(False)
        CType(Me.optKeyS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl15.ResumeLayout(False)
        Me.UltraTabPageControl16.ResumeLayout(False)
        CType(Me.UltraTabPricing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPricing.ResumeLayout(False)
        Me.UltraTabSharedControlsPage2.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl17.ResumeLayout(False)
        CType(Me.UltraGroupBoxPricing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxPricing.ResumeLayout(False)
        CType(Me.UltraTabContainerP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabContainerP.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.UltraGroupBoxListen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxListen.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.GridPGP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.PerformLayout()
        Me.UltraPanel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.DIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBasic.ResumeLayout(False)
        Me.PanelBasic.PerformLayout()
        CType(Me.Mengeneinheit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.BestellNr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.Lieferant, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.EAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanArtikelData.ResumeLayout(False)
        Me.panStaffel.ResumeLayout(False)
        Me.panStaffel.PerformLayout()
        Me.panProz.ResumeLayout(False)
        Me.panProz.PerformLayout()
        CType(Me.VKProz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panVK.ResumeLayout(False)
        Me.panVK.PerformLayout()
        CType(Me.VK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VKB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panEK.ResumeLayout(False)
        Me.panEK.PerformLayout()
        CType(Me.EKB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panRW.ResumeLayout(False)
        Me.panRW.PerformLayout()
        CType(Me.RW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panMWST.ResumeLayout(False)
        Me.panMWST.PerformLayout()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.Bezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.checkList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkWork, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.GridZuAb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.GridRW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        CType(Me.GridArtikelRW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        Me.UltraPanelColChooser.ResumeLayout(False)
        Me.UltraPanelColChooser.PerformLayout()
        CType(Me.comboPG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hasArtikelChanged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl11.ResumeLayout(False)
        CType(Me.UltraGridRowEditTemplatePG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGridRowEditTemplatePG.ResumeLayout(False)
        CType(Me.UltraGroupBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox13.ResumeLayout(False)
        CType(Me.GroupDelPG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupDelPG.ResumeLayout(False)
        CType(Me.optDelPG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Artikel_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraGroupBoxLFNR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxLFNR.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
