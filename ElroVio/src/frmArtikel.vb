' Windows Forms designer partial of the article form: it declares the grid, tab, panel, label and
' button fields and the state fields the form's logic works with. It also disposes the designer
' component container. The constructor builds the controls first and then stores the price-list
' ID, name and type in public fields that other code can read.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.Misc

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmArtikel
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' The container is disposed only on an explicit Dispose with disposing True, and is
            ' skipped when it was never created.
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
    ''' WithEvents lets event handlers attach to these controls through Handles clauses, and Friend
    ''' scope lets code elsewhere in the assembly reach them.
    ''' </summary>
    Friend WithEvents infoAnzahlRWA As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents panStaffel As System.Windows.Forms.Panel
    Friend WithEvents cmdStaffel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabContainerP As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBoxPricing As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SdsHelpContainer1 As sdsHelpContainer
    Friend WithEvents SdsHelpPricing As sdsHelpButton
    Friend WithEvents TemplateKontaktLFNR As templateKontakt
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents UltraGroupBoxLFNR As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GridZuAb As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents infoAnzahlZA As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPanelColChooser As Infragistics.Win.Misc.UltraPanel

#Region " Declarations "

  ' Artikelliste
  Private ArtikelData As clsDataArtikelliste

  ' for Saving through the different fields
  Private editControls As Collection

  ' flag for changes happened
  Private hasDataChanged As Boolean

  ' flag for initializing form
  Private isLoading As Boolean

  ' equals a new artikel is created by user
  Private isNewArtikel As Boolean

  ' equals a new list is being read from the db
  Private isReadingArtikel As Boolean

  ''' <summary>
  ''' Each grid's add-and-filter row handler is held in its own field, so the two stay separate
  ''' objects.
  ''' </summary>
  Private addRowHndlZA As SGrid.GridAddAndFilterRowHandler
  Private addRowHndlRW As SGrid.GridAddAndFilterRowHandler
#End Region

#Region " Properties "
    ''' <summary>
    ''' These public fields are set only by the constructor in this code, but any caller can
    ''' overwrite them later.
    ''' </summary>
    Public WgpID As Long
    Public PreislistenName As String
    Public PreislistenTyp As typPreisliste

    ''' <summary>
    ''' Opens the articles of the price list WgpID (its name and type as mdiArtikel passes them).
    ''' </summary>
    Public Sub New(ByVal ID As Long, ByVal Name As String, ByVal Typ As typPreisliste)
        InitializeComponent()
        ' The values are stored after InitializeComponent, so a handler that fires while the
        ' controls are being built still sees WgpID 0 and a Nothing name.
        WgpID = ID
        PreislistenName = Name
        PreislistenTyp = Typ
    End Sub

    ''' <summary>
    ''' The field stays Nothing until some code assigns it a row.
    ''' </summary>
    Public rwArtikel As System.Data.DataRow

  ''' <summary>
  ''' Both price editors share one type, and WithEvents lets each be handled separately through its
  ''' own Handles clause.
  ''' </summary>
  Friend WithEvents clsNetto As clsEditorPreis
  Friend WithEvents clsBrutto As clsEditorPreis
    Public ArticleLayoutBuffer As ElroVio.IGGrid.GridLayoutBuffer
    ''' <summary>
    ''' The field is declared WithEvents, so handlers can subscribe to the animator's events once an
    ''' instance is assigned.
    ''' </summary>
    Friend WithEvents EditorAnim As priveVio.sdsHandler.EditorValidationAnimator

#End Region

End Class
