' Declares the designer-built half of a Windows Forms user control that hosts three TX Text
' Control editors alongside Infragistics tabs, toolbars, a grid, a combo, zoom trackbars and popup
' containers. Besides the controls, it holds shared state flags, a toolbar layout object and two
' public events for owners to subscribe to. Construction creates the controls through
' InitializeComponent, and Dispose releases the component container before the base class cleans
' up.
Option Explicit On

Imports TXTextControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class templateTextControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Container for designer components; Dispose releases it only when it is non-null and disposal
    ''' comes from managed code.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents optTextFormat As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents ZoomBar As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents templateTextControl_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _templateTextControl_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _templateTextControl_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _templateTextControl_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _templateTextControl_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UNumFontSize As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TextControl2 As TXTextControl.TextControl
    Friend WithEvents Grid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents TextControlTXB As TXTextControl.TextControl
    Friend WithEvents UltraGroupBoxPreviewTX As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTextEditorVorlagen As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents popPreview As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents GroupTextControl As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ZoomPreview As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LabelPreview As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraComboTXB As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents popComboTXB As Infragistics.Win.Misc.UltraPopupControlContainer

    Dim IsReadingFont As Boolean = False
    ''' <summary>
    ''' Starts True while the other two flags start False, so any check of it sees the control as
    ''' still loading until it is set to False.
    ''' </summary>
    Dim isLoading As Boolean = True
    Dim isLoadingData As Boolean = False
    Private activeTBL As TXTextControl.Table
    Private TStyle As Integer = 0 'Anzeigen / Ändern
    ''' <summary>
    ''' Created as a field initializer, so it exists before the constructor body runs; WithEvents
    ''' lets handlers bind to its events.
    ''' </summary>
    Private WithEvents ToolBarCFG As New TemplateTXToolBarProperties 'Toolbar-Layout-Klasse
    ''' <summary>
    ''' Public and initially False.
    ''' </summary>
    Public changed As Boolean = False

    ''' <summary>
    ''' Unlike TextEdited, this event passes only the TableEventArgs, with no sender.
    ''' </summary>
    Public Event TableCreated1(ByVal e As TableEventArgs)
    Public Event TextEdited(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' InitializeComponent must run first so every WithEvents control field is set before use.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base Dispose still runs even if disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, and the managed components
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
