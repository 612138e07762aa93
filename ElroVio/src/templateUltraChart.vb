' A Windows Forms user control declaring Infragistics buttons, panels, a label, a tab page and
' docking areas, plus two label text wrappers and chart axis label text that shows values in
' thousands of euros.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class templateUltraChart
    Inherits System.Windows.Forms.UserControl

    Private txwS As LabelTextWrapper = New LabelTextWrapper(True)
    ''' <summary>
    ''' The two wrappers differ only in the Boolean passed to their constructor.
    ''' </summary>
    Private txwR As LabelTextWrapper = New LabelTextWrapper(False)
    ''' <summary>
    ''' The first entry is an UltraChart label template whose format "##0,." divides the value by
    ''' 1000 (25000 shows as 25), which is why the second entry reads "in tausend EUR".
    ''' </summary>
    Private chartAxisText() As String = {"<DATA_VALUE:##0,.>", "in tausend EUR"}
    ''' <summary>
    ''' Starts True, matching the thousand-scaled axis text.
    ''' </summary>
    Private inThousand As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the component container
        ' throws.
        Try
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
    ''' WithEvents lets methods bind to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents UltraButton48 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton49 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton50 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton38 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton39 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton32 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton33 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton34 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton35 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton36 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton37 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton40 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton41 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton42 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea3 As Infragistics.Win.UltraWinDock.WindowDockingArea

End Class
