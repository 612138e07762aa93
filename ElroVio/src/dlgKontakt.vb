' Declares the controls and per-form state of a contact dialog. The controls are text, numeric,
' date, check and combo editors for name, address and accounting fields, plus three grids with
' their tool groups and save labels, tab pages, an explorer bar and a toolbar manager. Each
' control field is Friend WithEvents, so any Handles clause in the class binds to that control's
' events, and the binding follows the field if the field is reassigned. Next to the controls sit a
' contact record object, a row value handler and several change flags that the class's event code
' reads and sets. Dispose releases the component container before passing control to the base
' form.
Imports ElroVio.GL.SYS
Imports ElroVio.GL.MD
Imports ElroVio.GL.OP
Imports MySql.Data.MySqlClient
Imports ElroVio.GL.Func

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgKontakt
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Toolbars owned by this manager are laid out in the four dock-area fields below, one per form
    ''' edge, and the fill panel takes the client area that is left over.
    ''' </summary>
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents frmAdresse_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _dlgKontakt_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgKontakt_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgKontakt_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgKontakt_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents PLZ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Ort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    ''' <summary>
    ''' Land, KatA, ZZID, MS, Titel and AnrID are UltraCombo drop-downs that choose from a list of
    ''' rows. The other input fields are free text, numeric, date or check editors, so code that
    ''' reads a value must treat each group differently.
    ''' </summary>
    Friend WithEvents Land As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents PF As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Strasse As Infragistics.Win.UltraWinEditors.UltraTextEditor
    ''' <summary>
    ''' Kreditor, Debitor, ZuAb, PG and kStatus are numeric editors, so they hold a number and never
    ''' free text.
    ''' </summary>
    Friend WithEvents Kreditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Debitor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents KatA As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents KzAktiv As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents KatB As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents KzR As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ZZID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ZuAb As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents USID As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents MS As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents PG As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Bemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Matchcode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Zusatz As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Firma As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Titel As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents AnrID As Infragistics.Win.UltraWinGrid.UltraCombo
    ''' <summary>
    ''' Geburtstag is a date editor, so it yields a date value rather than a string to be parsed.
    ''' </summary>
    Friend WithEvents Geburtstag As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Vorname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Nachname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GroupCMD As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelZuAb As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupAdresse As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' GridBank, GridAP and GridPhone each sit with a GroupTools box and a LabelSave label declared
    ''' nearby, one set per grid.
    ''' </summary>
    Friend WithEvents GridBank As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelAnrID As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelSavePhone As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GridAP As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents LabelSaveBank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelSaveAP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GridPhone As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GroupToolsPhone As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' ddPhone and cmdAddAP are UltraDropDownButton controls, which offer a drop-down part in
    ''' addition to the plain click of the UltraButton commands.
    ''' </summary>
    Friend WithEvents ddPhone As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents GroupToolsAP As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GroupToolsBank As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdBankDel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdBankNeu As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdBankEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdAddAP As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents comboAP As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Friend WithEvents UltraExplorerBarDetails As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerControl3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerControl4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LabelFormattedInfo As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents GroupDetails As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' These image lists supply images to controls that reference them by index or key, so
    ''' reordering their images changes what those controls show.
    ''' </summary>
    Friend WithEvents ImageListPhones16 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents kStatus As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' KLID uses the project type clsNumeric rather than an Infragistics editor.
    ''' </summary>
    Friend WithEvents KLID As clsNumeric

#Region "Deklarationen"
#Region "Class-Member Variablen"

  ' Object für die Kontakt-Records
  '
  Private cK As clsKontakt
  ''' <summary>
  ''' RWH lives for the lifetime of the form next to cK. Both fields start as Nothing and must be
  ''' assigned before anything dereferences them.
  ''' </summary>
  Private RWH As clsRowValueHandler

  ''' <summary>
  ''' Boolean fields start as False, so this flag and the ones below are clear when a new form
  ''' instance is created.
  ''' </summary>
  Private blChange As Boolean     ' Flag für die Change-Prozedur

  ''' <summary>
  ''' HasChanged and HasNameChanged are Friend, unlike the other flags, so code elsewhere in the
  ''' assembly, and not just this class, can read or reset them.
  ''' </summary>
  Friend HasChanged As Boolean        ' Flag für Änderungen der Company-Infos
  Friend HasNameChanged As Boolean    ' Flag für Namensänderungen der Company-Infos
  ''' <summary>
  ''' ContactTypeClicked and ContactTypeChanged are private, so only this class can set or test
  ''' them.
  ''' </summary>
  Private ContactTypeClicked As Boolean
  Private ContactTypeChanged As Boolean
#End Region  ' blChange = flag für change-event

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing True) and only
            ' when it was created. When the form is finalized, disposing is False and managed
            ' objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs on every path and releases the form's own window handle and child
            ' controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
