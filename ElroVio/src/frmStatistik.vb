' Declares the designer-managed half of the statistics form: one field per Windows Forms and
' Infragistics control placed on it, plus a Dispose override that releases those controls through
' the shared components container. A second group of fields holds the form's working state (list
' and statistic data objects, a loading flag and a layout buffer) for the other partial half of
' the class to use. WithEvents on the control and data fields lets methods bind to their events
' with Handles clauses, and those bindings follow whichever object is currently assigned to the
' field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmStatistik
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the components throws, so
        ' the window handle and child controls are still freed.
        Try
            ' Components are released only on an explicit Dispose call. When disposing is False
            ' the call comes from finalization, where other managed objects must not be touched.
            ' The components field stays Nothing if the designer never added a component to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents frmStatistik_Fill_Panel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Main tab control. The six UltraTabPageControl fields below are its pages, and
    ''' UltraTabSharedControlsPage1 holds controls shared by every page.
    ''' </summary>
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents _frmStatistik_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    ''' <summary>
    ''' The toolbars manager draws its toolbars into the four dock area fields around it, one for
    ''' each edge of the form.
    ''' </summary>
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmStatistik_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmStatistik_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmStatistik_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraExplorerListen As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraExplorerStatistik As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraTabNavigator As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TemplateUltraChart1 As ElroVio.templateUltraChart
    Friend WithEvents _frmStatistikAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    ''' <summary>
    ''' The dock manager hosts the dockable windows inside the two docking areas. It uses the four
    ''' unpinned tab areas and the auto-hide control when a pane is unpinned.
    ''' </summary>
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents _frmStatistikUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmStatistikUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmStatistikUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmStatistikUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents LabelAnzahl As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ZoomBar As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents LabelHead As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SdsHelpButton1 As ElroVio.sdsHelpButton
    Friend WithEvents UltraGroupCustomerTOP As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents statistikTOP As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents checkStatistikTE As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents OptionStatistikNetto As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraComboStatistik As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Friend WithEvents SdsDateRangeEditor1 As ElroVio.sdsDateRangeEditor
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel

#Region "Private Declarations"
    ''' <summary>
    ''' cdL and cdB share a type, so the form can hold two separate clsDataListen objects at once.
    ''' </summary>
    Private cdL As clsDataListen
    Private cdB As clsDataListen
    Private TStatistik As clsStatistikList
    Private TUserStatistik As clsStatistikList
    Private TListen As DataTable
    ''' <summary>
    ''' Because activeSelection and cdS are declared WithEvents, assigning a new object moves any
    ''' Handles-bound event handlers to it, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents activeSelection As frmStatistikSelection
    Friend WithEvents cdS As clsDataStatistik
    ''' <summary>
    ''' Starts as False, the Boolean default, until code sets it.
    ''' </summary>
    Private isLoading As Boolean
    Private LayoutBufferListen As sdsConfiguration.StatistikListenLayout
#End Region

End Class
