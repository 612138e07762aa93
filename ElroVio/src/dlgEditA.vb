' Designer-generated declarations for an edit form that uses Infragistics controls, together with
' its disposal logic and a private grid-row field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgEditA
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose runs even if disposing the
        ' component container throws.
        Try
            ' The container is disposed only when disposing is True, so a finalizer call with
            ' False leaves its managed objects alone.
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
    ''' WithEvents lets Handles clauses bind to these controls' events.
    ''' </summary>
    Friend WithEvents _dlgEditA_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents cmdCalcPrice As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SdsHelpButton1 As ElroVio.sdsHelpButton
    Friend WithEvents UltraPopupControlContainerHelp As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents SdsHelpContainer1 As ElroVio.sdsHelpContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelDicke As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Dicke As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    ''' <summary>
    ''' Unlike the controls above, this grid row is not WithEvents, so Handles clauses cannot attach
    ''' to it.
    ''' </summary>
    Private rwEdit As Infragistics.Win.UltraWinGrid.UltraGridRow

End Class
