''' <summary>
''' Declares the displayed list of issued invoices for different datasources
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class sdsInvoiceGrid
    Inherits System.Windows.Forms.UserControl

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    '##############################
    '#### Declares
    '##############################
    Public ColWidthLarge As New MainColWidthParamter
    ''' <summary>
    ''' The list starts as the invoice list until the type is changed.
    ''' </summary>
    Private typeList As InvoiceListType = InvoiceListType.Rechnung
    Private typFBeleg As New clsTypFaktura
    ' The ActiveInvoiceInfo contains data of an current selected row according to ListType
    Private ActiveInvoiceInfo As New modFaktura.InvoiceInfo
    ' ListLoading is started (One Process at same Time)
    Private isLoadingData As Boolean = False
    ' Class that save the grid layout and allows the user to store/load different layout
    Private GridBuffer As New ElroVio.IGGrid.GridLayoutBuffer
    'Used to store the FID to put the grid focus after a reload (e.g. after edit button was clicked)
    Private GoToFID As Long = 0
    'General ZE DataObject if ZE's of selected invoice should be reached
    Private DataTask As clsDataTask = Nothing
    ''' <summary>
    ''' These start as Nothing, so any code that reads them before they are assigned must check for
    ''' Nothing first.
    ''' </summary>
    Private DataZE As clsDataZE = Nothing
    Private DataMahn As clsDataMahn = Nothing

    '##############################
    '#### Events
    '##############################
    Public Event PaymentClicked As PaymentClickedEventHandler
    ''' <summary>
    ''' These events carry the requested action to the host, which does the actual work.
    ''' </summary>
    Public Event RegulationClicked As RegulationClickedEventHandler
    Public Event RowEditClicked As RowEditClickedEventHandler
    Public Event EditCloneClicked As EditCloneClickedEventHandler
    Public Event LetterBlanco As LetterBlancoEventHandler

    ''' <summary>
    ''' InitializeComponent must run first, because every control field stays Nothing until it has
    ''' run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the call comes from the finalizer, and other managed
            ' objects must not be touched then. components stays Nothing when the designer created
            ' no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this is in Finally, the base Dispose still runs if disposing the components
            ' throws, so the control's own resources are always released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
