' Partial Windows Forms form that declares its Infragistics grids, docking, tab, toolbar, combo
' and label controls as WithEvents fields, together with the data objects, collections and
' settings the form works with. The constructor builds the controls through InitializeComponent,
' and Dispose releases the designer's component container before the base form cleans up. The
' SqlClient and sds SQL imports make those namespaces available across the class.
Imports System.Data.SqlClient
Imports sds.components.stringFunctions
Imports sds.components.sql
Imports sds.components.sql.sqlDeclarations

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ZV
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any handler declared with a Handles clause is hooked up
    ''' when the field is assigned, and it moves to the new object if the field is reassigned.
    ''' </summary>
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents ZV_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents _ZVUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _ZVUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _ZVUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _ZVUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _ZVAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents AnzahlZV As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Bank As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Lieferant As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents infoZETyp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents infoZVID As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents infoZVText As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _ZV_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ZV_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

#Region "Membervariablen"
    Public clsZE As clsDataZE
    Public clsZA As clsDataZA
    ''' <summary>
    ''' Only the bank object exists from construction on. clsZE and clsZA stay Nothing until
    ''' something assigns them.
    ''' </summary>
    Public clsBank As New clsDataBank

    Dim FID As String
    ''' <summary>
    ''' These are Visual Basic Collection objects. They are one-based, can hold items under string
    ''' keys, and start empty with each form instance.
    ''' </summary>
    Dim cllPan As New Collection
    Dim cllEditor As New Collection
    Dim ZListe As sdsDeclarations.typZahlungsVerkehr = sdsDeclarations.typZahlungsVerkehr.Zahlungseingang

#Region "Eigenschaften"
    Dim activeG As Infragistics.Win.UltraWinGrid.UltraGrid = UltraGrid1
#End Region
    ''' <summary>
    ''' These two fields have the same type, so the incoming and outgoing cases each keep their own
    ''' dialog settings.
    ''' </summary>
    Dim ParametersZEingangDLG As sdsConfiguration.ParametersDLGZahlung
    Dim ParametersZAusgangDLG As sdsConfiguration.ParametersDLGZahlung
#End Region

    ''' <summary>
    ''' The WithEvents control fields are Nothing until InitializeComponent has run, so any code
    ''' that touches controls has to come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. Managed components are released only
        ' then, never from the finalizer path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs in both cases, so the base form always frees its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
