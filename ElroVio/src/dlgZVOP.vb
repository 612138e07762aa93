' Designer-side half of a dialog form: it releases the designer's component container on disposal
' and declares the editors, buttons, popup container, panels, labels, combo and layout panels the
' designer builds, plus private data references, a DataTable, a public flag and an event that the
' rest of the class uses.
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgZVOP
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base disposal run even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), not from
            ' finalization; the null check covers a form whose designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class attach to these controls' events.
    ''' </summary>
    Friend WithEvents YNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents YNR1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraDropDownNR As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents UltraPopupControlContainerRNR As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents UltraPanelPayPart As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents PayPartSkonto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents PayPartZE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdPayPart As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelMK As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelMK1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TZID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelEditTemplateTZID As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel

    Private clsZE As clsDataZE
    Private clsRPos As clsDataPositionen
    Private clsRechnung As clsDataFBeleg
    Private clsMahn As clsDataMahn
    Private OPData As DataTable
    ''' <summary>
    ''' Public field defaults to False until assigned, so callers can read it after the dialog
    ''' closes.
    ''' </summary>
    Public resStatusChanged As Boolean

    ''' <summary>
    ''' RaiseEvent on this event does nothing when no handler is attached.
    ''' </summary>
    Public Event ZahlungsStatusChanged As ZahlungsStatusChangedEventHandler

End Class
