''' <summary>
''' Zeit- und Datumshilfen.
''' </summary>
Public Module MZeit

    ''' <summary>Der Monatsname (1 = Januar … 12 = Dezember) in der aktuellen Kultur; sonst leer</summary>
    Public Function getMonatsName(ByVal Monat As Integer) As String
        Try
            If Monat < 1 Or Monat > 12 Then Return ""
            Return Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(Monat)
        Catch ex As Exception
            Return ""
        End Try
    End Function

End Module
