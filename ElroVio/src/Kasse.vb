' Declares the designer half of the Kasse form: disposal of its component container, Infragistics
' panel, numeric editors and labels exposed WithEvents, plus fields for data objects, flags, a
' data view and a desktop alert, none initialized here.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Kasse
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form still releases its resources when disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; reassigning a field moves those
    ''' handlers.
    ''' </summary>
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Steuer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents MWST As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LabelMWST As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelMWST4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelMWST1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelMWST2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EditSteuer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents EditMWST As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    ''' <summary>
    ''' Public, so outside code can assign these; they start as Nothing or False.
    ''' </summary>
    Public clsK As clsDataKasse
    Public geladen As Boolean
    Public cdTemplates As clsDataOperator
    ''' <summary>
    ''' Class-level Dim makes these private.
    ''' </summary>
    Dim changeListTool As Boolean
    Dim ShowSummary As Boolean
    Dim dtV As DataView
    Dim DesktopInfo As Infragistics.Win.Misc.UltraDesktopAlert
End Class
