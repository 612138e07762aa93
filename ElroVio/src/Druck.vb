' A print form's shared state: toolbar dock areas, document properties and load settings created
' with the form, and flags for changes, template mode and loading; the constructor builds the
' controls and Dispose frees the component container.
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinTabControl
Imports TXTextControl
Imports System.Data.OleDb
Imports SDSLC
Imports SDS.FTPManager

Partial Public Class Druck
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents _Druck_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Druck_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Druck_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Druck_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    ''' <summary>
    ''' Field initializers run before InitializeComponent in the constructor, so this object already
    ''' exists while the controls are built.
    ''' </summary>
    Public WithEvents DocProperties As ElroVio.priveVio.TextDocumentProperties = New ElroVio.priveVio.TextDocumentProperties

    Private LoadSettings As TXTextControl.LoadSettings = New TXTextControl.LoadSettings

    Dim txtHuF As HeaderFooter
    Public blChange As Boolean
    Public ClipString As String

    Public isVorlage As Boolean = False
    Public isLoadingContent As Boolean = False

    Dim activeTBL As Table
    Private IsReadingFont As Boolean = False
    ''' <summary>
    ''' Starts as True, so the form counts as loading from construction on.
    ''' </summary>
    Dim isLoading As Boolean = True
    Dim isPrintInBack As Boolean = False

    ''' <summary>
    ''' Defaults to the Brief receipt type.
    ''' </summary>
    Private BelegTypIndex As sdsDeclarations.typDruckBeleg = sdsDeclarations.typDruckBeleg.Brief

    Public Event TableCreated1 As TableCreated1EventHandler

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal, not on the finalizer path.
        If disposing Then
            ' Skips Dispose when no container was assigned.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
