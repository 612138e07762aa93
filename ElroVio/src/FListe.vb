' A designer-generated Windows Forms form that hosts a panel, an image list, a text control, a
' grid and a dock manager. The constructor builds the controls, resets the grid layout and moves
' the text control off screen, reporting any failure through the message manager. Dispose releases
' the component container before the base form.
Imports App_Settings.My.Resources
Imports System.ComponentModel
Imports System.Windows.Forms.Control
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports SDSLC
Imports System.ComponentModel.TypeConverter
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FListe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the designer's non-control components; Dispose releases it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Always runs, so the base form frees its own resources in either case.
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents FListe_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TextControl2 As TXTextControl.TextControl
    Friend WithEvents UGridProjekte As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _FListeUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _FListeUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _FListeUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea

    ''' <summary>
    ''' Created by the field initializer each time an FListe is constructed.
    ''' </summary>
    Public frmFMDI As New FMDI
    Public dsA1 As DataSet
    Public TxPrintSupporter As clsPrintImageTXT
    ''' <summary>
    ''' Starts True; no code here sets it back.
    ''' </summary>
    Public isLoading As Boolean = True
    Public isReloading As Boolean = False
    Private checkActive As Boolean = True
    Private MSG As New sdsMessageManager("Faktura")
    Private DataTask As clsDataTask = Nothing


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            Me.UGridProjekte.ResetDisplayLayout()
            ' An x position of -2000 keeps the control outside the visible area of the form.
            Me.TextControl2.Location = New Point(-2000, 100)
           
        Catch ex As Exception
            ' The error is only shown with an OK button, so construction finishes and the form is
            ' still created.
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, "Faktura-Liste initialisieren")

        End Try
       

    End Sub
End Class
