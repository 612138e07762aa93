' Declares the FChild form's control fields and its runtime state, and releases owned components
' on disposal. The control fields hold Infragistics grids, tab pages, editors, labels and group
' boxes, plus two TX Text Control editors and several project controls. Each control field is
' declared WithEvents, so any Handles clause on it stays attached when the field is reassigned.
' The plain fields below them hold data rows, flags and editor references that start at their type
' defaults. Dispose frees the components container and then always passes control to the base
' Form.
Imports System.Resources
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Documents.Excel

Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinCalcManager

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FChild
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for non-visual components the form owns; Dispose frees it only when it is not
    ''' Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' With WithEvents, assigning a new instance to this field moves every Handles-bound handler to
    ''' that instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' One of two TX Text Control editors on the form; the other is TextControl1, and each is
    ''' declared separately so handlers can tell them apart.
    ''' </summary>
    Friend WithEvents Fusstext As TXTextControl.TextControl
    Friend WithEvents RulerBar2 As TXTextControl.RulerBar
    Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanZoom As System.Windows.Forms.Panel
    ''' <summary>
    ''' TrackZoom and nZoom are a track bar and a numeric editor of their own; nothing here links
    ''' their values.
    ''' </summary>
    Friend WithEvents TrackZoom As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents nZoom As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel48 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupPopMasse As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents popMasseInfo As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblMin As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDreiTeilbar As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdClosePopM As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel44 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel43 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel42 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UmfangGes As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents FlächeSt As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UmfangSt As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents calcBreite As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents calcHöhe As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FlächeGes As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ddRD As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents Kunde As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UGroupMasse As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents InfoUmfang As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents InfoFläche As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ddMasse As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents InfoKunde As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents InfoBelegNr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UGroupPreise As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents gesBrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gesMWST As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gesNetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblGesBrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGesNetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ImageListDivers As System.Windows.Forms.ImageList
    Friend WithEvents GridFS As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmdCustomerExpressOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCustomerExpressClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdCustomerExpressGo As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' Typed as the project control templateKontakt rather than a library control.
    ''' </summary>
    Friend WithEvents TemplateContactPerson As templateKontakt
    Friend WithEvents UltraGroupExit As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExitCustomerExpress As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents panCustomerExpress As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UGroupBeleg As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents InfoRate As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdPopRates As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SdsSpecialCharSelector1 As sdsSpecialCharSelector
    Friend WithEvents popSonderzeichen As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents GroupBoxPrintCopies As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SdsPrintCopiesDialog1 As sdsPrintCopiesDialog
    Friend WithEvents kStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents kStatusIMG As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents nCost As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LabelKeyB As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' Public fields carry no validation, so any code holding the form can overwrite them at any
    ''' time.
    ''' </summary>
    Public clsP As clsDataPositionen
    Public mParent As FMDI
    Public isCutting As Boolean
    Public isAddingNew As Boolean
    ''' <summary>
    ''' Private working references start as Nothing, so code using activeTBL or txtHuF must check
    ''' for Nothing first.
    ''' </summary>
    Private strTbl As String
    Private activeTBL As TXTextControl.Table
    Private txtHuF As TXTextControl.HeaderFooter
    Public activeArtikelPos As clsArtikelPosBase
    Public rwBeleg As System.Data.DataRow
    ''' <summary>
    ''' These change flags start as False, and nothing here sets them.
    ''' </summary>
    Public blChange As Boolean
    Public blChangeVorschau As Boolean
    Public blChangeArtikelpreis As Boolean
    Public strBeleg As String
    Public dPane As Infragistics.Win.UltraWinDock.DockableControlPane
    Private activeAZeit As ParameterArbeitsZeit
    Private activeGridCell As Infragistics.Win.UltraWinGrid.UltraGridCell
    ''' <summary>
    ''' Created by its initializer when the form is constructed, so it is never Nothing unless
    ''' reassigned.
    ''' </summary>
    Private DesktopInfo As New Infragistics.Win.Misc.UltraDesktopAlert
    ''' <summary>
    ''' These integers start at 0 until assigned.
    ''' </summary>
    Public ANR As Integer
    Public ABNR As Integer
    Public Ort As String
    ''' <summary>
    ''' Typed by a structure or class declared in modFaktura.
    ''' </summary>
    Private mDataARF As modFaktura.metaInvoiceAccount
    Public showBrutto As Boolean
    Public showExpand As Boolean
    Public hideAufmass As Boolean

    ''' <summary>
    ''' Raising either event with RaiseEvent does nothing when no handler is attached, so raisers
    ''' need no null check.
    ''' </summary>
    Public Event TableCreated1 As TableCreated1EventHandler
    Public Event DataStored As DataStoredEventHandler

    ''' <summary>
    ''' Marked as non-user code, so the debugger steps over this method by default when Just My Code
    ''' is on.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base Form is disposed even if freeing the components
        ' throws.
        Try
            ' disposing is False on the finalizer path, where managed objects may already be
            ' finalized, so the container is skipped then. AndAlso also avoids calling Dispose on
            ' a Nothing container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs on both the explicit and the finalizer path, letting the base Form release its
            ' own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
