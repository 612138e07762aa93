' Declares the main window's form class: a toolbar manager with four dock areas, tabbed pages,
' several grids, a combo box, buttons, a timer, a calc manager and a date range editor. The
' controls are created and laid out by InitializeComponent, which the constructor calls. Alongside
' them the class keeps a few data fields, two holding data operator objects, which other code
' reaches through the public members.
Imports Infragistics.Excel
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinCalcManager
Imports System.Math
Imports Infragistics.Win.UltraWinChart

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MW
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True on an explicit Dispose call, so the component container is released
        ' only then and not during finalization.
        If disposing Then
            ' The container can be Nothing when the designer added no components that need it, so
            ' it is checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether disposing is True or False, so the form's own resources are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents fields let handler methods bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _ZV_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ZV_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ZV_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ZV_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ZV_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents LabelWarning As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LabelFID As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents MS As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents cmdPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents UltraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Friend WithEvents LabelMS1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGridMK As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelCountMK As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SdsDateRangeMK As sdsDateRangeEditor
    Friend WithEvents cmdPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer

    ''' <summary>
    ''' Public and not assigned here, so its value comes from code outside this class.
    ''' </summary>
    Public clsM As clsDataMahn
    Public temFID As String

    Private Liste As String = "Mahnvorschlagsliste"
    ''' <summary>
    ''' Starts as Nothing, unlike cdProjectPrev, so any use must come after an assignment.
    ''' </summary>
    Private cdMK As clsDataOperator = Nothing
    ''' <summary>
    ''' Field initializers run before the constructor body, so this object exists before
    ''' InitializeComponent runs.
    ''' </summary>
    Private cdProjectPrev As New clsDataOperator


    ''' <summary>
    ''' Until InitializeComponent runs, every control field above is still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
