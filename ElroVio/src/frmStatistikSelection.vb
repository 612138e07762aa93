''' <summary>
''' Tool window of frmStatistik: the user chooses a statistic (frmStatistik.typStatistik) and the
''' years to compare; Anzeigen raises SelectionChanged, which frmStatistik (activeSelection)
''' handles to load and show the statistic.
''' </summary>
Public Class frmStatistikSelection

    ''' <summary>
    ''' Carries the chosen statistic and year range to SelectionChanged handlers; raiseSelection
    ''' ensures that JahrVon is never greater than JahrBis.
    ''' </summary>
    Public Class StatistikSelectionEventArgs
        Inherits EventArgs
        Public ReadOnly Statistik As frmStatistik.typStatistik
        Public ReadOnly JahrVon As Integer
        Public ReadOnly JahrBis As Integer
        Public Sub New(ByVal Statistik As frmStatistik.typStatistik, ByVal JahrVon As Integer, ByVal JahrBis As Integer)
            Me.Statistik = Statistik
            Me.JahrVon = JahrVon
            Me.JahrBis = JahrBis
        End Sub
    End Class

    ''' <summary>
    ''' ToString returns Caption, so the list box shows the caption while the item keeps the enum
    ''' value.
    ''' </summary>
    Private Class StatistikItem
        Public Value As frmStatistik.typStatistik
        Public Caption As String
        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    ''' <summary>
    ''' Raised only by raiseSelection, from the Anzeigen button or a double click on the list.
    ''' </summary>
    Public Event SelectionChanged(ByVal sender As Object, ByVal e As StatistikSelectionEventArgs)

    Public Sub New()
        Me.InitializeComponent()
        Try
            ' Adds one list entry for each typStatistik member, in the order that Enum.GetValues
            ' returns them.
            For Each v As frmStatistik.typStatistik In [Enum].GetValues(GetType(frmStatistik.typStatistik))
                Dim it As New StatistikItem
                it.Value = v
                it.Caption = Caption(v)
                ListStatistik.Items.Add(it)
            Next
            ' Preselects the first statistic and, by default, compares the previous year with the
            ' current one.
            ListStatistik.SelectedIndex = 0
            numJahrVon.Value = Today.Year - 1
            numJahrBis.Value = Today.Year
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Members without a case fall back to their enum name, so new members still get a caption.
    ''' </summary>
    Private Shared Function Caption(ByVal v As frmStatistik.typStatistik) As String
        Select Case v
            Case frmStatistik.typStatistik.GesamtUmsatz : Return "Gesamtumsatz"
            Case frmStatistik.typStatistik.GesamtZahlungseingang : Return "Zahlungseingang gesamt"
            Case frmStatistik.typStatistik.Zahlungsgeingang_nachKonten : Return "Zahlungseingang nach Konten"
            Case frmStatistik.typStatistik.Zahlungsgausgang_nachKonten : Return "Zahlungsausgang nach Konten"
            Case frmStatistik.typStatistik.BelegSummen : Return "Belegsummen"
            Case frmStatistik.typStatistik.BelegAnzahl : Return "Anzahl der Belege"
            Case frmStatistik.typStatistik.KundenRechnungsUmsatz : Return "Umsatz je Kunde"
            Case frmStatistik.typStatistik.KundenZahlungseingang : Return "Zahlungseingang je Kunde"
            Case frmStatistik.typStatistik.KundenStorno : Return "Stornos je Kunde"
            Case frmStatistik.typStatistik.KundenAusbuchungen : Return "Ausbuchungen je Kunde"
        End Select
        Return v.ToString
    End Function

    Private Sub raiseSelection()
        ' No event is raised when nothing is selected.
        If ListStatistik.SelectedIndex < 0 Then Exit Sub
        ' A non-numeric year falls back to the current year.
        Dim von As Integer = If(IsNumeric(numJahrVon.Value), CInt(numJahrVon.Value), Today.Year)
        Dim bis As Integer = If(IsNumeric(numJahrBis.Value), CInt(numJahrBis.Value), Today.Year)
        ' Years entered the wrong way round are swapped, so the event always carries an ascending
        ' range.
        If bis < von Then
            Dim t As Integer = von : von = bis : bis = t
        End If
        RaiseEvent SelectionChanged(Me, New StatistikSelectionEventArgs(CType(ListStatistik.SelectedItem, StatistikItem).Value, von, bis))
    End Sub

    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        Try
            raiseSelection()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub ListStatistik_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListStatistik.DoubleClick
        Try
            raiseSelection()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
