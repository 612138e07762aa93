' Declares the child controls and a few settings of a UserControl that combines numeric editors, a
' grid with print and print preview components, an UltraCalculator, a TX Text Control editor, two
' tab controls and a toolbar manager. Every child control is a WithEvents field, so any
' Handles-bound event handler follows whatever instance the field currently holds. The constructor
' runs InitializeComponent, and Dispose releases the components container before the base
' UserControl cleans up. The DesignerGenerated attribute marks the class for the Windows Forms
' designer.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class sdsCalculator
    Inherits System.Windows.Forms.UserControl

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new editor to it detaches Handles-bound
    ''' handlers from the old instance and attaches them to the new one; setting it to Nothing
    ''' leaves those handlers with no source.
    ''' </summary>
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraNumericEditor2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraDropDownButton1 As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraCheckContinue As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdResetList As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    ''' <summary>
    ''' UltraGridPrintDocument prints the contents of an UltraGrid, and UltraPrintPreviewDialog
    ''' shows a print document on screen before printing.
    ''' </summary>
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents cmdPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPreview As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPreviewDialog As Infragistics.Win.Misc.UltraButton
    Friend WithEvents NumDigits As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents UltraGroupBoxCMD As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents sdsCalculator_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _sdsCalculator_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _sdsCalculator_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _sdsCalculator_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _sdsCalculator_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdClearTXT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraDropDownButton2 As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents cmdPrintTXT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPrintManTXT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBoxClassicCMD As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdClassicClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdClassicOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBoxCalc As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraCalculator1 As Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator
    Friend WithEvents GroupCFG As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelClipVal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraDropDown1 As Infragistics.Win.UltraWinGrid.UltraDropDown

    Private kc As Keys = Keys.Add
    Private T As DataTable
    ''' <summary>
    ''' This is a .NET custom numeric format: it groups thousands and always shows two decimals. For
    ''' example, 1234.5 becomes "1,234.50" and 0 becomes "0.00", with the separators taken from the
    ''' current culture.
    ''' </summary>
    Private NumFormat As String = "##,##0.00"
    ''' <summary>
    ''' This field is public, so the hosting code can read or set it. Its default is 0.
    ''' </summary>
    Public DesignIndex As Integer = 0
    ''' <summary>
    ''' The event is declared with an explicit delegate type, so a host's handler must match the
    ''' CloseButton_ClickedEventHandler signature.
    ''' </summary>
    Public Event CloseButton_Clicked As CloseButton_ClickedEventHandler

    ''' <summary>
    ''' InitializeComponent has to run before any of the WithEvents control fields are used, because
    ''' until then they hold Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs even if disposing the components
        ' container throws.
        Try
            ' When disposing is False, the call comes from finalization, so managed components are
            ' left alone. The container is also Nothing when no component was ever registered in
            ' it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base UserControl disposes its child controls and window handle here, on both the
            ' disposing and the finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
