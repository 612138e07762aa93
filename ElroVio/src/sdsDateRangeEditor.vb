' Holds the designer-managed part of a date-range editor user control: Infragistics panels,
' toolbar dock areas, a tab control, a label, a picture box, two sdsDateEditor fields, and the
' range, span and statistics state fields. The constructor calls InitializeComponent, which
' assigns the WithEvents control fields, so they stay Nothing until it returns. Dispose releases
' the designer component container before the base UserControl cleans up.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class sdsDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base UserControl is disposed even if disposing the component
        ' container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not during finalization;
            ' it may be Nothing if no components were registered.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer


    Friend WithEvents ClientArea_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_1_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_1_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_1_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_1_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents cmdYearSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    ''' <summary>
    ''' Both date editors are WithEvents, so their events can be handled through Handles clauses on
    ''' this class.
    ''' </summary>
    Friend WithEvents UltraDateTimeVon As sdsDateEditor
    Friend WithEvents UltraDateTimeBis As sdsDateEditor
    Friend WithEvents _PanelSelectorContainer_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelSelectorContainer_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelSelectorContainer_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _PanelSelectorContainer_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

#Region " Consts "
    ''' <summary>
    ''' Field initializers run before the constructor body, so isLoading is already True while
    ''' InitializeComponent runs.
    ''' </summary>
    Private isLoading As Boolean = True
    Private isMouseWheelEnabled As Boolean = True
    Dim goForward As Boolean = False
#End Region

#Region " Variablen "


    ''' <summary>
    ''' The range type and the active selector both start at Monat.
    ''' </summary>
    Private typZR As TypeDateRange = TypeDateRange.Monat
    Private ActiveRangeSelector As TypeDateRange = TypeDateRange.Monat
    Private isDisabled As Boolean = False
    ''' <summary>
    ''' Created together with the instance, so the collection is never Nothing, only empty.
    ''' </summary>
    Private collZR As New Collection(Of sdsDateRange)
    Private doScroll As Integer = 0
    Private wheelSpan As sdsDateRange
#End Region

    ''' <summary>
    ''' Public, with a default of 1 until set.
    ''' </summary>
    Public RangeValue As Double = 1
    ''' <summary>
    ''' These three public spans have no initializer and stay Nothing until assigned.
    ''' </summary>
    Public ZRSpan As sdsDateRange
    Public FreeSpan As sdsDateRange
    Public StatisticSpan As sdsDateRange

#Region " Panel Appearance "
    Private NavImage As Integer = 0
    Private DropDownImage As Integer = 0
#End Region

#Region " Statistik View "
    Private SupportedRangeTypes As New RangeTypeOptions
    Private keyStatistik As Boolean = False
    Private StatistikSelection As Integer = 0
    Private ToolBarIndex As Integer = 0


    ''' <summary>
    ''' Browsable(False) hides StatisticSequence from the property grid; at runtime it defaults to
    ''' YearQuarters.
    ''' </summary>
    <Browsable(False)> _
    Public StatisticSequence As TypeStatisticSequence = TypeStatisticSequence.YearQuarters

#End Region

    ''' <summary>
    ''' Creating the control builds its child controls at once; no range state is set here beyond
    ''' the field defaults.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
