Namespace priveVio
''' <summary>
''' Zeitpanne und Datumspanne
''' </summary>
Public Structure sdsDateSpan
    ''' <summary>
    ''' Anfangsdatum
    ''' </summary>
    Public DatumVon As DateTime
    ''' <summary>
    ''' Enddatum
    ''' </summary>
    Public DatumBis As DateTime
    ''' <summary>
    ''' Formatiertes Datum für Standardberichte...
    ''' </summary>
    ''' <remarks>Kurzdarstellung<br>Format: MMM yyyy - (Jan 2009 - Sep 2009)</br></remarks>
    Public ReadOnly Property shortRangeString As String
        Get
            Try
                ' MMM month names follow the current culture.
                Return Format(DatumVon, "MMM yyyy") & " - " & Format(DatumBis, "MMM yyyy")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Formatiertes Datum für Standardberichte...
    ''' </summary>
    ''' <remarks>Lange Darstellung<br>Format: MMMM yyyy - (Januar 2009 - September 2009)</br></remarks>
    Public ReadOnly Property longRangeString As String
        Get
            Try
                Return Format(DatumVon, "MMMM yyyy") & " - " & Format(DatumBis, "MMMM yyyy")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Formatiertes Datum für Standardberichte...
    ''' </summary>
    ''' <remarks>Kurzdarstellung<br>Format: MM yyyy - (01 2009 - 09 2009)</br></remarks>
    Public ReadOnly Property dateRangeString As String
        Get
            Try
                Return Format(DatumVon, "MM yyyy") & " - " & Format(DatumBis, "MM yyyy")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Formatiertes Datum für Standardberichte...
    ''' </summary>
    ''' <remarks>Vollständige Darstellung<br>Format: dd.MM yyyy - (01.01 2009 - 30.09 2009)</br></remarks>
    Public ReadOnly Property completeRangeString As String
        Get
            Try
                Return Format(DatumVon, "dd.MM yyyy") & " - " & Format(DatumBis, "dd.MM yyyy")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Formatiertes Datum für Berichte..
    ''' </summary>
    ''' <remarks>Jahresdarstellung<br>Format: yyyy - yyyy - (2009 - 2010)</br></remarks>
    Public ReadOnly Property yearRangeYearString As String
        Get
            Try
                ' Only the years are shown; months and days of both dates are ignored.
                Return DatumVon.Year.ToString() & " - " & DatumBis.Year.ToString()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Formatiertes Datum für Standardberichte...
    ''' </summary>
    ''' <remarks>Quartalsdarsatellung<br>Format: 1. Quartal 2009</br></remarks>
    Public ReadOnly Property quartRangeYearString As String
        Get
            Try
                ' Only DatumVon decides the quarter, and DatumBis is ignored. DatumVon 15 May 2009
                ' gives "2. Quartal 2009".
                Return DatePart(DateInterval.Quarter, Me.DatumVon) & ". Quartal " & DatumVon.Year.ToString()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Shifts both ends by the same number of years; a negative value moves back. DateAdd keeps the
    ''' day where it can, so 29 Feb 2008 plus 1 gives 28 Feb 2009. Because this is a Structure, the
    ''' current span is unchanged and a new value is returned. If a year leaves the DateTime range,
    ''' the message is shown and the default span is returned, with both dates at DateTime.MinValue.
    ''' </summary>
    Public Function getNextRollYearSpan(Years As Integer) As sdsDateSpan
        Dim dRet As sdsDateSpan
        Try
            dRet.DatumVon = DateAdd(DateInterval.Year, Years, DatumVon)
            dRet.DatumBis = DateAdd(DateInterval.Year, Years, DatumBis)
            Return dRet
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Function
    Private Function convertDatumAccess(ByVal Datum As DateTime) As String
        Try
            ' Builds month/day/year without leading zeros, so 24 Feb 1999 gives "2/24/1999". The
            ' callers wrap it in # so Access reads it in that order. The time part is dropped.
            Return CStr(Month(Datum)) & "/" & CStr(DateAndTime.Day(Datum)) & "/" & CStr(Year(Datum))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "SQL-Zeitraumkonvertierung")
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Gibt SQL-konforme Kalenderfunktion für Zeitraum zurück<br>
    ''' <U>Beispiel MSSQL:</U><BR>
    ''' <I>myDate between #02.24.1999# and #03.26.2001#</I><br>
    ''' <u>Bei MSSQL in USA Datumsformat verwenden! (00.00.Jahrzehnt)</u></br>
    ''' </summary>
    ''' <returns>Kalenderstring je nach gesetztem Datenbanksystem</returns>
    Public Function sqlSelectZeitraum(ByVal strFeld As String) As String
        Dim strSQL As String = ""
        Try
            ' The database system is read on every call, so the same span yields different text
            ' when the active main database changes.
            With CFG.Client.MainDB
                If .DBSystem = typDatenbank.Access Then
                    ' The start is compared from midnight of DatumVon. The end is pushed to
                    ' 23:59:59 so rows at any time on the last day are included. For 1 Jan 2009 to
                    ' 30 Sep 2009 this gives "f >=#1/1/2009# and f <=#9/30/2009 23:59:59#".
                    strSQL = strFeld &
                        " >=#" & convertDatumAccess(DatumVon) & "# and " &
                        strFeld &
                        " <=#" & convertDatumAccess(DatumBis) & " 23:59:59#"

                ElseIf .DBSystem = typDatenbank.MSSQL Then
                    ' DatumVon keeps its own time part here. The end is rebuilt as the same day at
                    ' 23:59:59, discarding any time in DatumBis. Both dates are written in ISO 8601
                    ' form, independent of the culture the program runs under.
                    strSQL = strFeld & " between '" & DatumVon.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & New DateTime(DatumBis.Year, DatumBis.Month, DatumBis.Day, 23, 59, 59).ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' "
                ElseIf .DBSystem = typDatenbank.MySQL Then
                    ' yyyy-MM-dd does not depend on culture. DatumVon's time is dropped, so the
                    ' range starts at midnight.
                    strSQL = strFeld & " between '" & Format(DatumVon, "yyyy-MM-dd") & "' and '" & Format(DatumBis, "yyyy-MM-dd") & " 23:59:59'"
                End If
            End With
            ' For any system other than the three above, an empty string is returned without a
            ' message.
            Return strSQL
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Gibt SQL-Konforme Kalenderfunktion für Zeitraum vom_Feld_bis_Feld zurück<br>
    ''' <U>Beispiel MSSQL:</U><BR>
    ''' <I>Planbeginn >= #02.24.1999# and Planende <= #03.26.2001#<I><br>
    ''' <u>Bei MSSQL in USA Datumsformat verwenden! (00.00.Jahrzehnt)</u></br>
    ''' </summary>
    ''' <returns>Kalenderstring je nach gesetztem Datenbanksystem</returns>
    Public Function sqlSelectZeitraum(vonFeld As String, bisFeld As String) As String
        ' The start field is tested against DatumVon and the end field against DatumBis. A row
        ' therefore matches only if it lies entirely inside the span; rows that merely overlap it
        ' are not matched.
        Dim strSQL As String = ""
        Try
            With CFG.Client.MainDB
                If .DBSystem = typDatenbank.Access Then
                    strSQL = vonFeld &
                        " >=#" & convertDatumAccess(DatumVon) & "# and " &
                        bisFeld &
                        " <=#" & convertDatumAccess(DatumBis) & " 23:59:59#"
                ElseIf .DBSystem = typDatenbank.MSSQL Then
                    strSQL = vonFeld &
                        " >= '" & DatumVon.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' and " &
                        bisFeld &
                        "<='" & New DateTime(DatumBis.Year, DatumBis.Month, DatumBis.Day, 23, 59, 59).ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
                ElseIf .DBSystem = typDatenbank.MySQL Then
                    strSQL = vonFeld &
                        " >='" & Format(DatumVon, "yyyy-MM-dd") & "' and " &
                        bisFeld &
                        " <= '" & Format(DatumBis, "yyyy-MM-dd") & " 23:59:59'"
                End If
            End With
            Return strSQL
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Gibt einen Filterausdruck für den Zeitraum zurück (RowFilter)<br>
    ''' <I>myDate >= 'Datum' and myDate &lt;= 'Datum 23:59:59'</I>
    ''' </summary>
    ''' <returns>Filterstring für den Zeitraum</returns>
    Public Function RowFilterSelectZeitraum(ByVal strFeld As String) As String
        Dim strSQL As String
        Try
            ' A DataView RowFilter expression, built the same way whatever database is active.
            ' Dates are quoted as culture strings, and the end is extended to 23:59:59 like the
            ' SQL variants.
            strSQL = strFeld & " >='" & DatumVon & "' and " & strFeld &
                " <='" & New DateTime(DatumBis.Year, DatumBis.Month, DatumBis.Day, 23, 59, 59) & "'"
            Return strSQL
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Gibt einen Filterausdruck für den Zeitraum vom_Feld_bis_Feld zurück (RowFilter)<br>
    ''' <I>Planbeginn >= 'Datum' and Planende &lt;= 'Datum 23:59:59'</I>
    ''' </summary>
    ''' <returns>Filterstring für den Zeitraum</returns>
    Public Function RowFilterSelectZeitraum(ByVal vonFeld As String, ByVal bisFeld As String) As String
        Dim strSQL As String
        Try
            strSQL = vonFeld & " >='" & DatumVon & "' and " & bisFeld &
                " <='" & New DateTime(DatumBis.Year, DatumBis.Month, DatumBis.Day, 23, 59, 59) & "'"
            Return strSQL
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Gibt einen datepart-Aufruf für das Berichtsjahr zurück
    ''' </summary>
    ''' <param name="ColDatum">Datumfeld welches aufgerollt werden soll</param>
    ''' <param name="iPart">Zu auswertendes Jahr</param>
    ''' <returns>String für das entsprechende Datenbanksystem (Aktive Datenbank)</returns>
    Public Function sqlDatePartYear(ByVal ColDatum As String, ByVal iPart As Integer) As String
        Try
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' Access needs the interval as a quoted string ('yyyy'). SQL Server takes the bare
                ' keyword, and MySQL uses year().
                Return "datepart('yyyy'," & ColDatum & ")=" & iPart.ToString

            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Return "datepart(yyyy," & ColDatum & ")=" & iPart.ToString

            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Return "year(" & ColDatum & ")=" & iPart.ToString
            Else
                ' An unsupported database gives a message and an empty string, so callers must
                ' cope with "".
                Stg.sdsMessage("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                Return ""
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    '''  Gibt einen datepart-Aufruf für den angemeleten Bericht zurück
    ''' </summary>
    ''' <param name="ColDatum">Datumfeld welches aufgerollt werden soll</param>
    ''' <param name="iPart">Zu auswertender Datumteil (1-4)</param>
    ''' <returns>String für das entsprechende Datenbanksystem (Aktive Datenbank)</returns>
    Public Function sqlDatePartQuartal(ByVal ColDatum As String, ByVal iPart As Integer) As String
        Try
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' The year comes from DatumBis, not DatumVon, so a span crossing New Year filters
                ' quarter iPart of the end year. iPart is not checked; a value outside 1-4 matches
                ' no rows.
                Return "datepart('yyyy'," & ColDatum & ")=" & DatumBis.Year.ToString & " and datepart('q'," & ColDatum & ")=" & iPart.ToString

            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Return "datepart(yyyy," & ColDatum & ")=" & DatumBis.Year.ToString & " and datepart(q," & ColDatum & ")=" & iPart.ToString

            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Return "year(" & ColDatum & ")=" & DatumBis.Year.ToString & " and quarter(" & ColDatum & ")=" & iPart.ToString
            Else
                Stg.sdsMessage("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                Return ""
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    '''  Gibt einen datepart-Aufruf für den angemeleten Bericht zurück
    ''' </summary>
    ''' <param name="ColDatum">Datumfeld welches aufgerollt werden soll</param>
    ''' <param name="iPart">Zu auswertender Datumteil (1-12)</param>
    ''' <returns>String für das entsprechende Datenbanksystem (Aktive Datenbank)</returns>
    Public Function sqlDatePartMonth(ByVal ColDatum As String, ByVal iPart As Integer) As String
        Try
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' As with quarters, the year is taken from DatumBis. A month outside 1-12 matches
                ' no rows.
                Return "datepart('yyyy'," & ColDatum & ")=" & DatumBis.Year.ToString & " and datepart('m'," & ColDatum & ")=" & iPart.ToString

            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Return "datepart(yyyy," & ColDatum & ")=" & DatumBis.Year.ToString & " and datepart(m," & ColDatum & ")=" & iPart.ToString
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Return "year(" & ColDatum & ")=" & DatumBis.Year.ToString & " and month(" & ColDatum & ")=" & iPart.ToString
            Else
                Stg.sdsMessage("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                Return ""
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Filter für Jahreszeilen
    ''' </summary>
    Public Function sqlDateRangeYear(ByVal strFeld As String) As String
        Dim strSQL As String = ""
        Try
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' Years are placed as quoted text. For 2009 to 2010 this gives "... between '2009'
                ' and '2010'". Months and days of the span are ignored.
                strSQL = "datepart('yyyy'," & strFeld & ") between '" & DatumVon.Year.ToString() & "' and '" & DatumBis.Year.ToString() & "'"

            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                strSQL = "datepart(yyyy," & strFeld & ") between '" & DatumVon.Year.ToString() & "' and '" & DatumBis.Year.ToString() & "'"

            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                strSQL = "year(" & strFeld & ") between '" & DatumVon.Year.ToString() & "' and '" & DatumBis.Year.ToString() & "'"
            Else
                ' strSQL stays empty, so after the message "" is returned.
                Stg.sdsMessage("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
            End If
            Return strSQL
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
End Structure
''' <summary>
''' Uhrzeit-Spannen
''' </summary>
<Serializable()> Public Class clsDayTime
    ''' <summary>
    ''' No range checks anywhere, so values like 25:70 are stored and printed as given.
    ''' </summary>
    Dim H As Integer
    Dim M As Integer
    Dim S As Integer
    Public Sub New(ByVal atHour As Integer, ByVal atMinute As Integer, Optional ByVal atSecond As Integer = 0)
        Try
            H = atHour
            M = atMinute
            S = atSecond
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Uhrzeit")
        End Try
    End Sub
    Public Sub New(ByVal DayTime As String)
        Try
            ' Fixed positions: hour at characters 0-1 and minute at 3-4, with the separator not
            ' checked. Seconds run from position 6 to the end. "07:30" gives 7, 30, 0 and
            ' "07:30:15" gives 7, 30, 15. Text shorter than 5 characters, or non-numeric text,
            ' shows a message, and fields already set keep their values.
            H = DayTime.Substring(0, 2)
            M = DayTime.Substring(3, 2)
            If DayTime.Length > 5 Then S = DayTime.Substring(6)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Uhrzeit")
        End Try
    End Sub
    ''' <summary>
    ''' Meldet die Uhrzeit als String (minutengenau)
    ''' </summary>
    Public Property TimeAtMinuteString As String
        Get
            Try
                ' Pads to two digits, so 7 and 5 give "07:05".
                Return Format(H, "00") & ":" & Format(M, "00")

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Uhrzeit")
                Return "00:00"
            End Try
        End Get
        Set(value As String)
            Try
                ' Seconds are left unchanged by this setter.
                H = value.Substring(0, 2)
                M = value.Substring(3, 2)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Uhrzeit")
            End Try

        End Set
    End Property
    ''' <summary>
    ''' Meldet die Uhrzeit als String (sekundengenau)
    ''' </summary>
    Public Property TimeAtSecondeString As String
        Get
            Try
                Return Format(H, "00") & ":" & Format(M, "00") & ":" & Format(S, "00")

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Uhrzeit")
                Return "00:00:00"
            End Try
        End Get
        Set(value As String)
            Try
                H = value.Substring(0, 2)
                M = value.Substring(3, 2)
                ' Needs the full "HH:mm:ss". A 5-character value fails here after H and M have
                ' already been overwritten.
                S = value.Substring(6)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Uhrzeit")
            End Try

        End Set
    End Property
    ''' <summary>
    ''' Meldet ob die Uhrzeit vor der angegebenen liegt
    ''' </summary>
    ''' <param name="atHour"></param>
    ''' <param name="atMinute"></param>
    Public Function IsBefore(ByVal atHour As Integer, ByVal atMinute As Integer) As Boolean
        Try
            ' Seconds are ignored. The test is strictly before, so the same hour and minute return
            ' False.
            If H < atHour Then Return True
            If H = atHour Then Return (M < atMinute)
            Return False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Uhrzeit (Vergleich)")
        End Try
    End Function
    ''' <summary>
    ''' Meldet ob die Uhrzeit vor der angegebenen liegt
    ''' </summary>
    ''' <param name="atHour"></param>
    ''' <param name="atMinute"></param>
    ''' <param name="atSecond"></param>
    Public Function IsBefore(ByVal atHour As Integer, ByVal atMinute As Integer, ByVal atSecond As Integer) As Boolean
        Try
            ' Compared in order hour, minute, second. An equal time returns False.
            If H < atHour Then Return True
            If H = atHour Then
                If M < atMinute Then Return True
                If M = atMinute Then Return (S < atSecond)
                Return False
            Else
                Return False
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Uhrzeit (Vergleich)")
        End Try
    End Function
End Class
End Namespace
