' A Windows Forms user control that is a designer-generated partial class and holds Infragistics
' group boxes, a phone tab control, buttons, labels, a status combo and a toolbars manager with
' its four dock areas. The constructor builds this control tree before anything else. Dispose
' releases the designer's component container and then the base control. Private flags, a contact
' reference, a row-value handler and two numeric fields keep per-instance state. Five public
' events let a host react to the control.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class templateKontakt
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' InitializeComponent must run first so that every WithEvents field is assigned and its
    ''' handlers are attached before the control is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs if releasing the component container
        ' throws.
        Try
            ' Components are released only on explicit disposal, when disposing is True, and only
            ' if the container was ever created.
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
    ''' Assigning a WithEvents field attaches its Handles-clause handlers automatically and detaches
    ''' them from the instance it held before.
    ''' </summary>
    Friend WithEvents UltraGroupBoxType As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTabPhones As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents cmdNew As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelHead As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TemplatePhones1 As templatePhones
    Friend WithEvents LabelSavePhone As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupConditions As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupExit As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents panTemplate As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ClientArea_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupCMD As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents kStatus As Infragistics.Win.UltraWinGrid.UltraCombo

    ''' <summary>
    ''' Both flags start as True, so until code clears them the control counts as loading and
    ''' changed.
    ''' </summary>
    Private isLoading As Boolean = True
    Private isChanged As Boolean = True
    Private cK As clsKontakt
    ''' <summary>
    ''' RWH exists from construction, while cK stays Nothing until assigned.
    ''' </summary>
    Private RWH As New clsRowValueHandler
    Private LFNr As Integer = 0
    Private ParentID As Long = 0
    ''' <summary>
    ''' RaiseEvent on any of these events does nothing when no host has subscribed.
    ''' </summary>
    Public Event clickedOK As clickedOKEventHandler
    Public Event clickedOkToRelationContact As clickedOkToRelationContactEventHandler
    Public Event clickeExit As clickeExitEventHandler
    Public Event TypeKontaktChanged As TypeKontaktChangedEventHandler
    Public Event NameInputChanged As NameInputChangedEventHandler
End Class
