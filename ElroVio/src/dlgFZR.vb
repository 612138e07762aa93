' Sets up a dialog form for one article position. The constructor takes a grid row, a positions
' data object, a parent child form, a base position and a margin, wraps the row in an article
' position and builds a measure from that position's width and height. The tri-divide checkbox is
' set from global configuration and then copied into the measure. Setup failures are shown as a
' message box, not thrown.
Imports Infragistics.Win.UltraWinGrid
Imports WTools.Constants
Partial Public Class dlgFZR
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txME As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Anzahl As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Satz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Stückpreis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GesamtPreis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents StückpreisB As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents GesamtPreisB As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Private PreisListe As clsDataArtikelliste
    Public clsP As clsDataPositionen
    Public cZR As New clsArtikelRate  ' Class ArtikelRate
    Public frmParent As FChild
    Private ArtikelPos As clsArtikelPos = Nothing
    Private ArtikelBase As clsArtikelPosBase = Nothing
    Private ArticleMeasure As clsMeasure
    ''' <summary>
    ''' Public, so the caller can choose another type after construction. Elmelia is used if it does
    ''' not.
    ''' </summary>
    Public tpZR As typZR = typZR.Elmelia
    Private isLoadingZR As Boolean = False
    Private iKanten() As Integer = {1, 1, 1, 1}
    Private collK As New Microsoft.VisualBasic.Collection   ' Sammlung der Kanten je Position(wird noch nicht ausgewertet)
    Private collP As New Microsoft.VisualBasic.Collection   ' Package SammlungCollection je Position()
    Private Uie As Infragistics.Win.UIElement
    Private rwInfo As UltraGridRow   ' Fenster Grid wo Info zu sehen ist

    Public Sub New(ByRef clsP As clsDataPositionen, ByRef rw As UltraGridRow, ByRef fC As FChild, ABase As clsArtikelPosBase, ParentMarge As Double)
        InitializeComponent()
        Try
            TriDivide.Checked = CFG.Globale.ArticlePosRateUseTriDevider
            InstanceMarge.Value = ParentMarge
            ' The article position is built before the measure, because the measure takes its
            ' width and height from it.
            ArtikelPos = New clsArtikelPos(rw)
            Me.clsP = clsP

            ArtikelBase = ABase

            ArticleMeasure = New clsMeasure(ArtikelPos.Breite, ArtikelPos.Höhe)
            ArticleMeasure.UseTriDevidement = TriDivide.Checked
            Me.frmParent = fC
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Initialisieren")
        End Try
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only when disposal is explicit, not on the finalizer
        ' path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
