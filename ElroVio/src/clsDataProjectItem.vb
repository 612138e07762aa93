''' <summary>
''' Ein Projekt (Tabelle Projekte) für den Druck: die Zeile, die Anschrift des Kunden, der Status,
''' der Netto-Planwert und die Daten als Text.
''' </summary>
Public Class clsDataProjectItem
    ''' <summary>
    ''' The project row, or Nothing when the ID matched no row or loading failed. Every property
    ''' checks it first and returns an empty string if it is missing.
    ''' </summary>
    Private rw As DataRow = Nothing

    Public Sub New(ByVal PRID As Long)
        Try
            ' The query is parameterised by ID, and only the first returned row is kept.
            Dim t As DataTable = modFaktura.tableParam("Projekte", "select * from Projekte where ID=@p0", PRID)
            If t.Rows.Count > 0 Then rw = t.Rows(0)
        Catch ex As Exception
            ' The error is shown to the user and not rethrown, so the object still exists but has
            ' no row.
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Projekt")
        End Try
    End Sub

    Public ReadOnly Property datarow_Projekt() As DataRow
        Get
            Return rw
        End Get
    End Property

    Public ReadOnly Property KundenAnschrift() As String
        Get
            If IsNothing(rw) Then Return ""
            Dim a As New clsAdress(CLng(modFaktura.toDouble(rw("KLID"))), CLng(modFaktura.toDouble(rw("KLPID"))))
            Return a.getAnschrift(sdsDeclarations.typAnschrift.Brief)
        End Get
    End Property

    ''' <summary>Status (Kontrollkästchen): abgeschlossen oder offen</summary>
    Public ReadOnly Property StatusText() As String
        Get
            If IsNothing(rw) Then Return ""
            ' Any nonzero Status counts as closed: 1 or -1 gives "abgeschlossen", and 0 gives
            ' "offen".
            If modFaktura.toDouble(rw("Status")) <> 0 Then Return "abgeschlossen" Else Return "offen"
        End Get
    End Property

    Public ReadOnly Property NettoPlanwert() As String
        Get
            If IsNothing(rw) Then Return ""
            ' For example, 1234.5 is formatted with the current culture's separators, giving
            ' "1.234,50" under German settings.
            Return Format(modFaktura.toDouble(rw("nPlan")), "##,##0.00")
        End Get
    End Property

    Private Function datum(ByVal col As String) As String
        ' This helper serves the three date properties. A missing row or a DBNull in the column
        ' gives an empty string instead of an exception.
        If IsNothing(rw) OrElse rw.IsNull(col) Then Return ""
        Return Format(CDate(rw(col)), "dd.MM.yyyy")
    End Function

    Public ReadOnly Property ErstellDatum() As String
        Get
            Return datum("erstellt")
        End Get
    End Property

    Public ReadOnly Property VonString() As String
        Get
            Return datum("Von")
        End Get
    End Property

    Public ReadOnly Property BisString() As String
        Get
            Return datum("Bis")
        End Get
    End Property
End Class
