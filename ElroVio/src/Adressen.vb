' Holds the form state and designer controls that every partial part of Adressen shares. The
' toolbar handler elsewhere in the class reads UltraGrid1 to move, export and print rows. The
' calculation handler resizes GridAP once UltraCalcManager1 finishes. So these fields must be
' filled before those events fire. A WithEvents field binds its Handles clauses to whatever
' instance it holds when an event is raised. The plain fields have no initializer and start as
' Nothing.
Partial Public Class Adressen
    Inherits System.Windows.Forms.Form

#Region "Vars"
    ''' <summary>
    ''' There is no initializer, so this stays Nothing until some code assigns a buffer. A
    ''' GridLayoutBuffer can be built empty or from stored bytes, as the user settings in CFG do for
    ''' other grids.
    ''' </summary>
    Private MainGridBuffer As IGGrid.GridLayoutBuffer
    ''' <summary>
    ''' This table stays Nothing until it is assigned, so reads before a merge starts must check for
    ''' Nothing.
    ''' </summary>
    Private MergeTBL As DataTable
    ''' <summary>
    ''' This is a plain field, unlike the WithEvents field FAV below, so assigning it rebinds no
    ''' handlers. It holds Nothing until it is set.
    ''' </summary>
    Private DataPhoneFAV As clsDataPhoneFavorites
#End Region

#Region "WithEvents"
    ''' <summary>
    ''' Assigning a new chooser to this WithEvents field moves its Handles-bound handlers to the new
    ''' instance, and setting it to Nothing detaches them. Keep a single instance per form so events
    ''' are not lost or left on an old object.
    ''' </summary>
    Private WithEvents ContactColumnChooser As New IGGrid.ColumnChooser
    ''' <summary>
    ''' The same WithEvents rule applies here. Replacing or clearing the favourites handler changes
    ''' which object raises events into this form.
    ''' </summary>
    Private WithEvents FAV As priveVio.ContactFavoritsHandler

#End Region

    ''' <summary>
    ''' This is the designer-style container for non-visual components. It stays Nothing until
    ''' something creates it, so any disposal code has to tolerate Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These Friend WithEvents fields can be reached by any code in the assembly, not just this
    ''' form. Reassigning one at runtime rebinds every Handles clause to the new control.
    ''' </summary>
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    ''' <summary>
    ''' The four dock areas belong to UltraToolbarsManager1 and hold its toolbars on each edge of
    ''' the form. The fill panel takes the client area that the toolbars leave free.
    ''' </summary>
    Friend WithEvents Adressen_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Adressen_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Adressen_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Adressen_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Adressen_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    ''' <summary>
    ''' This is the main list grid. The toolbar commands move its active row, export it and print
    ''' it, and the print call passes True only when more than one of its rows is selected.
    ''' </summary>
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' Only band 0 of this grid is auto-sized after each calculation run, so the columns of any
    ''' child band keep the widths they had.
    ''' </summary>
    Friend WithEvents GridAP As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents comboAP As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ImageListPhones16 As System.Windows.Forms.ImageList
    Friend WithEvents LabelKontaktID As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdEditAP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ddPhoneAP As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents cmdDelAP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    ''' <summary>
    ''' Its CalculationsCompleted event drives the GridAP resize. Assigning another manager to this
    ''' field moves that handler to the new instance.
    ''' </summary>
    Friend WithEvents UltraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Friend WithEvents DDKontaktHead As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents Land As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents MS As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ZZID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents KatA As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents optAktive As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents LabelKontaktName As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' The type comes from this project's own namespace, not from the Infragistics or Windows Forms
    ''' libraries like the other controls.
    ''' </summary>
    Friend WithEvents TemplatePhones1 As ElroVio.templatePhones

    Friend WithEvents ddAddAP As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents cmdLetterAPDLG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ImagesPhoneValueList16 As System.Windows.Forms.ImageList
    Friend WithEvents cmdPrintLabelAP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SplitContainerContacts As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Each tab control has its own shared-controls page, and the controls on that page show on
    ''' every tab of that control.
    ''' </summary>
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelMerge As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' This grid shows the merge candidates. MergeTBL is the DataTable field declared for the
    ''' merge, and it is Nothing until a merge assigns it.
    ''' </summary>
    Friend WithEvents UltraGridMerge As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmdMergeCancel1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdMergeNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmdMergeCancel2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdMerge As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraOptionMergeDelete As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraCheckMergeFON As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraCheckMergeAP As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraCheckMergeBank As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The ContactColumnChooser field is created by its own initializer when the form is
    ''' constructed. This panel, like the other controls here, waits for the designer code.
    ''' </summary>
    Friend WithEvents PanelColumnChooser As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraComboFAV As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraPanelFavDummy As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanelFAV As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdFavPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FavEnabled As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdFavEdit As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents UltraGroupBoxFAV As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdRowToView As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel

End Class
