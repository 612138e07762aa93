' Holds the designer half of a main form: fields for the toolbar, tab, docking, grid, combo,
' label, image list and timer controls it hosts, plus public state such as PreisListe,
' activeRibbonTabIndex, blEdit, isLoading and clipData that other code can read and set. The
' constructor builds every control through InitializeComponent, which must run before any control
' field is touched. Dispose releases the designer's component container and then hands off to the
' base form.
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FMDI
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach to these controls; InitializeComponent
    ''' assigns them, so they are Nothing until the constructor has called it.
    ''' </summary>
    Friend WithEvents PanWGP As System.Windows.Forms.Panel
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GridAdressen As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents HeaderSelection As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents _FMDIAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _FMDIUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _FMDIUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _FMDIUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents ComboWGP As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GridArtikel As Infragistics.Win.UltraWinGrid.UltraGrid

    ' dimensionierung der typ-listen
    Public PreisListe As clsDataArtikelliste
    Public activeRibbonTabIndex As Integer = 3
    Public iKunde As Integer = 0

    Private rwInfo As Infragistics.Win.UltraWinGrid.UltraGridRow
    Public blEdit As Boolean
    ''' <summary>
    ''' Starts as True and stays so until some other code sets it to False.
    ''' </summary>
    Public isLoading As Boolean = True
    Public clipData As clsClipBeleg = Nothing

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        Try

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on an explicit Dispose (disposing True),
        ' because on the finalizer path those objects may already have been finalized.
        If disposing Then
            ' components stays Nothing when the designer added no non-visual components, so this
            ' check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths and disposes the form's child controls and window
        ' handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
