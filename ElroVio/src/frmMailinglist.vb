' Holds the designer-managed half of the mail list form: control fields, disposal of the component
' container, a read-only alias for the date range editor and a few private state fields. Every
' control field is Nothing until the constructor runs InitializeComponent. Dispose frees the
' components container only on an explicit dispose, and always hands off to the base form
' afterwards.
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.OleDb
Imports System.Security
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinSchedule


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMailinglist
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the form's own handle and resources are still released.
        Try
            ' When disposing is False the call comes from finalization, where managed objects must
            ' not be touched. The Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach to whatever instance is assigned to
    ''' these fields. Assigning a new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents frmMailinglist_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frmMailinglist_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMailinglist_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMailinglist_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMailinglist_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TemplateMailPreview1 As ElroVio.templateMailPreview
    Friend WithEvents _frmMailinglistAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents _frmMailinglistUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmMailinglistUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmMailinglistUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmMailinglistUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GroupCalendar As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents GroupSearch As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdCloseSearch As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txSearch As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraDropDownButton1 As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents SdsDateRangeEditor1 As sdsDateRangeEditor
    ''' <summary>
    ''' Gives the same editor instance as SdsDateRangeEditor1 under a second name, and yields
    ''' Nothing until that field is set. Being read-only, callers can use the editor through this
    ''' name but cannot replace it.
    ''' </summary>
    Friend ReadOnly Property DrabetroDateRangeEditor1 As sdsDateRangeEditor
        Get
            Return SdsDateRangeEditor1
        End Get
    End Property
    Friend WithEvents UltraPanelArchiv As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' The field initializer runs before the constructor body, so the attachment handler exists
    ''' before InitializeComponent creates any control.
    ''' </summary>
    Private AttachmentHandler As priveVio.drabetroMail.drabetroMailAttachmentHandler = New ElroVio.priveVio.drabetroMail.drabetroMailAttachmentHandler
    ''' <summary>
    ''' Starts on Ausgang, so any code that reads the active list before it is first changed sees
    ''' Ausgang.
    ''' </summary>
    Private activeList As typMailingList = typMailingList.Ausgang
    ''' <summary>
    ''' Defaults to 0 until assigned.
    ''' </summary>
    Private WartungsIndex As Long

    'ID of the SMTP account which is used when sending new emails manually.
    Private DefaultMailOutKonto As Long = 0

    ''' <summary>
    ''' Stays Nothing until assigned, so any code reading it must first check for Nothing.
    ''' </summary>
    Private cdEingang As clsDataEMail = Nothing
    ''' <summary>
    ''' Starts False, so automatic saving is off unless code sets it.
    ''' </summary>
    Private AutoSave As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so that the control fields are set before anything uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
