' Builds date conditions as text, either for a row filter or as SQL in the dialect given by
' CFG.Client.MainDB.DBSystem. Zeitraum makes a from-to range for one field, and ZeitraumFieldArray
' joins such ranges with or across several fields. VergleichDatum makes a single comparison, and
' the last two functions format #month/day/year# literals. Failures show a message and return an
' empty string.
Imports System.Windows.Forms
Imports ElroVio.sdsDeclarations

Namespace SQLEngine
    Module SQLDate

        ''' <summary>
        ''' In row-filter mode, both ends are used exactly as given and are rendered by the default
        ''' culture-dependent Date-to-string conversion. An unlisted database system leaves the
        ''' result empty.
        ''' </summary>
        Public Function Zeitraum(ByVal strFeld As String, ByVal dtVon As Date, ByVal dtBis As Date, Optional forRowFilter As Boolean = True) As String
            Try
                Zeitraum = ""

                Select Case forRowFilter
                    Case True
                        Zeitraum = strFeld & " >='" & dtVon & "' and " & strFeld & " <='" & dtBis & "'"
                    Case Else
                        If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                            ' The end is moved to 23:59:59, so a row at 18:30 on dtBis's day still
                            ' falls inside the range.
                            Zeitraum = strFeld & " >=#" & convertDatumSQL(dtVon) & "# and " & strFeld & " <=#" & convertDatumSQL(New Date(dtBis.Year, dtBis.Month, dtBis.Day, 23, 59, 59)) & "#"

                        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                            'MySQL Datensätze zwischen Datumsgrenzen finden (inklusive)
                            'TO_DAYS(spalte_datum) between TO_DAYS('2010-03-22') and TO_DAYS('2010-04-02');
                            Zeitraum = " TO_DAYS(" & strFeld & ") between TO_DAYS('" & Format(dtVon, "yyyy-MM-dd") & "') and TO_DAYS('" & Format(dtBis, "yyyy-MM-dd") & " 23:59:59')"

                        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                            ' yyyyMMdd with the invariant culture gives a literal that does not
                            ' depend on the server's language. dtVon keeps its time of day, while
                            ' dtBis is moved to 23:59:59.
                            Zeitraum = strFeld & " between '" & dtVon.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & New Date(dtBis.Year, dtBis.Month, dtBis.Day, 23, 59, 59).ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' "

                        End If
                End Select

            Catch ex As Exception
                sdsMessage(ex.Message)
                Zeitraum = ""
            End Try
        End Function

        ''' <summary>
        ''' Ranges are joined with or and no outer parentheses: fields A and B match when either one
        ''' is in range. A caller that combines the result with and has to wrap it. An empty array
        ''' returns an empty string.
        ''' </summary>
        Public Function ZeitraumFieldArray(ByVal strFelder As String(), ByVal dtVon As Date, ByVal dtBis As Date, Optional forRowFilter As Boolean = True) As String
            Try
                Dim strRet As String = ""
                For i As Integer = 0 To strFelder.Length - 1
                    If i > 0 Then strRet &= " or "
                    strRet &= Zeitraum(strFelder(i), dtVon, dtBis, forRowFilter)
                Next
                ZeitraumFieldArray = strRet
            Catch ex As Exception
                sdsMessage(ex.Message)
                ZeitraumFieldArray = ""
            End Try
        End Function

        ''' <summary>
        ''' KleinerGleich moves D to 23:59:59 so that the whole day matches. The other comparisons
        ''' use D as given: date only for MySQL and Access, and the full time for MSSQL.
        ''' </summary>
        Public Function VergleichDatum(ByVal Feld As String, ByVal D As Date, Optional ByVal typV As typVergleich = typVergleich.Gleich) As String
            Try
                Select Case typV
                    Case typVergleich.KleinerGleich
                        If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                            Return Feld & convertTypVergleich(typV) & " '" & Format(D, "yyyy-MM-dd") & " 23:59:59'"

                        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                            ' The Access literal is month/day/year with the time 23:59:59, so rows
                            ' later on that day still match.
                            Return Feld & convertTypVergleich(typV) & AccessConvertDateTimeSQL(New Date(D.Year, D.Month, D.Day, 23, 59, 59))

                        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                            Return Feld & convertTypVergleich(typV) & "'" & New Date(D.Year, D.Month, D.Day, 23, 59, 59).ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' "

                        Else
                            sdsMessage("Syntax ist für diese Anwendung nicht verfügbar. Wenden Sie sich bitte an den Hersteller.", MsgBoxStyle.Exclamation, "Achtung: Datumsvergleich")
                            Return ""
                        End If


                    Case Else
                        If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                            Return Feld & convertTypVergleich(typV) & " '" & Format(D, "yyyy-MM-dd") & "' "

                        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                            ' Day 3 of month 2 is written as #2/3/ followed by the year, whatever
                            ' the local date order.
                            Return Feld & convertTypVergleich(typV) & "#" & DatePart(DateInterval.Month, D).ToString & "/" & DatePart(DateInterval.Day, D).ToString & "/" & DatePart(DateInterval.Year, D).ToString & "#"

                        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                            Return Feld & convertTypVergleich(typV) & "'" & D.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"

                        Else
                            sdsMessage("Syntax ist für diese Anwendung nicht verfügbar. Wenden Sie sich bitte an den Hersteller.", MsgBoxStyle.Exclamation, "Achtung: Datumsvergleich")
                            Return ""
                        End If
                End Select


            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SQL Datumsausdruck")
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' The month comes first and no time is added, matching the Access literals in
        ''' VergleichDatum.
        ''' </summary>
        Public Function DateToRowFilterString(ByVal value As Date) As String
            Return "#" & value.Month & "/" & value.Day & "/" & value.Year & "#"
        End Function

        Public Function AccessConvertDateTimeSQL(ByVal Value As DateTime) As String
            'Formatiert einen Datumswert für eine SQL- Abfrage
            Try
                ' The time parts are not zero-padded, so 9:05:07 is written as 9:5:7.
                Return "#" & Month(Value) & "/" & DateAndTime.Day(Value) & "/" & Year(Value) & " " & Hour(Value) & ":" & Minute(Value) & ":" & Second(Value) & "#"
            Catch ex As Exception
                MsgBox(ex.Message)
                Return String.Empty
            End Try
        End Function

    End Module
End Namespace
