' Declares the controls and private state of the settings dialog dlgEinstellungen, which is a
' Windows Forms form, and releases its resources when the form is disposed. Dispose frees the
' designer's component container first and then hands off to the base Form. The control fields are
' declared WithEvents, so Handles clauses can bind to their events. The private fields at the end
' hold values that the class's methods share.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTabs
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinStatusBar
Imports TXTextControl
Imports Infragistics.Win.UltraWinExplorerBar
Imports SD_ClassLibrary_for_Communication
Imports System.Drawing.Printing
Imports SDS.Documents.Word
Imports SDSLC
Imports SDS.Components
Imports SDS.Documents.Spreadsheet
Imports SDS.Configuration
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgEinstellungen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs if disposing the container throws,
        ' so the form's window handle and child controls are released in every case.
        Try
            ' Managed components are released only on an explicit Dispose call, when disposing is
            ' True, and not during finalization. The components field stays Nothing when no
            ' container-based components were created, which is why the check is needed.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same flag to the base Form, so it makes the same split between managed
            ' and unmanaged cleanup.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' When a new instance is assigned to a WithEvents field, Visual Basic detaches the
    ''' Handles-bound handlers from the old object and attaches them to the new one, so replacing a
    ''' control at run time keeps its handlers working.
    ''' </summary>
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents checkAdressNewLineAP As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents checkAdressNewLineP As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents GridPrintTemplates As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents H11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MyCountryID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel34 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel35 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents checkAutoArchiv As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel36 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txFontName As Infragistics.Win.UltraWinEditors.UltraFontNameEditor
    Friend WithEvents txFontSize As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel37 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CopyField As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DDdateRangeNavImage As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents UltraPanelNavImage As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents PanelNavImage As System.Windows.Forms.Panel
    Friend WithEvents showYNR As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents H4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents PanelInfoText As System.Windows.Forms.Panel
    Friend WithEvents txcInfo As TXTextControl.TextControl
    Friend WithEvents txBelegNrFormat As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdDatevCFG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FinanceReportingType As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ArticlePosRateCalc3 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FakturaUseTAB As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel33 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents optCreditorUseContact As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraLabel32 As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' No value is assigned to these fields here. The Integer fields start at 0,
    ''' ChangedPrintTemplates starts as False, and printerTBL, PrintTemplates and BNF start as
    ''' Nothing until other code of the class assigns them.
    ''' </summary>
    Private origAppDesign As Integer
    Private DateRangeNavImage As Integer
    Private printerTBL As DataTable
    Private PrintTemplates As sdsConfiguration.ParameterDruckVorlagen
    ''' <summary>
    ''' Because it defaults to False, this flag reads as "no change" until code of the class
    ''' explicitly sets it.
    ''' </summary>
    Private ChangedPrintTemplates As Boolean
    Private BNF As sdsConfiguration.InvoiceNumberFormat

End Class
