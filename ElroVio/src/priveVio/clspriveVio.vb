Option Explicit On 
Imports System.Collections.ObjectModel

Namespace priveVio

    ''' <summary>
    ''' Erkennung ab welcher Release-Version die letzte Funktionalität vorhanden ist
    ''' </summary>
    ''' <remarks></remarks>
    Public Class sdsVersionsNummer
        Private sNummer As String = ""
        Private Num As New Collection(Of Integer)

        ''' <summary>
        ''' Anhand des Strings füllt er Collection
        ''' </summary>
        ''' <param name="VersionsNummer">Versionnummer als Zeichenkette in formatierter Weise</param>
        ''' <remarks></remarks>
        Sub New(ByVal VersionsNummer As String)
            Try
                sNummer = VersionsNummer
                fillArray(Num, VersionsNummer)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Versionsnummer")
            End Try
        End Sub

        ''' <summary>
        ''' Zahl der gefundenen Unterversionsnummer
        ''' </summary>
        ''' <param name="index">Zähler 0-basierend</param>
        ''' <returns>Zahlenwert oder -1 im Fehlerfall</returns>
        ''' <remarks></remarks>
        Public Function NumberFromIndex(ByVal index As Integer) As Integer
            Try
                Return Num(index)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Versionsnummer")
                ' An index outside the parsed parts gives a message and -1, so -1 cannot be told
                ' apart from a failed lookup.
                Return -1
            End Try
        End Function

        ''' <summary>
        ''' um die Anzahl der gefundenen Versionsnummern zu überprüfen
        ''' </summary>
        Public Function NumbersFromString(ByVal NumberString As String) As Collection(Of Integer)
            Try
                Dim MyNum As New Collection(Of Integer)
                ' This parses into a new collection and leaves this instance's numbers untouched.
                fillArray(MyNum, NumberString)
                Return MyNum
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Versionsnummer")
                Return Nothing
            End Try
        End Function

        Public Enum typSDSVersionsVergleich
            younger
            older
            equal
        End Enum

        ''' <summary>
        ''' comopare läuft von ganz links nach rechts,, d.h 1.1.0.2 findet keinen unterschiedlichen hits
        ''' bei 1.1.2.0 vs 1.1.1.49
        ''' </summary>
        ''' <param name="CompareToNumber"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function VersionIs(ByVal CompareToNumber As String) As typSDSVersionsVergleich
            Try
                Dim CompNumber As New Collection(Of Integer)
                fillArray(CompNumber, CompareToNumber)
                ' The values decide first. The number of parts decides only when all shared
                ' parts are equal.
                For n As Integer = 0 To Math.Min(Num.Count, CompNumber.Count) - 1
                    If Num.Item(n) < CompNumber.Item(n) Then Return typSDSVersionsVergleich.older
                    If Num.Item(n) > CompNumber.Item(n) Then Return typSDSVersionsVergleich.younger
                Next
                If CompNumber.Count > Num.Count Then Return typSDSVersionsVergleich.older
                If CompNumber.Count < Num.Count Then Return typSDSVersionsVergleich.younger
                Return typSDSVersionsVergleich.equal
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Versionsnummer")
                ' If the comparison fails, the result is treated as younger.
                Return typSDSVersionsVergleich.younger
            End Try
        End Function

        ''' <summary>
        ''' erzeugt eine Collection aus den Einzelnen Nummernwerten
        ''' </summary>
        ''' <param name="arr">die füllende Collection</param>
        ''' <param name="Nummer">die Versionsnummer als Zeichenstring</param>
        ''' <remarks></remarks>
        Private Sub fillArray(ByVal arr As Collection(Of Integer), ByVal Nummer As String)
            Try
                ' Strings of two characters or fewer add nothing, so a version like "7" or "12"
                ' yields an empty collection.
                If Nummer.Length > 2 Then
                    Dim start As Integer
                    Dim ende As Integer
                    Do While start < Len(Nummer)
                        ende = Nummer.IndexOf(".", start)
                        If ende = -1 Then
                            ' Parts are split at each dot, so "1.12.3" gives 1, 12 and 3. A
                            ' trailing dot ends the loop without adding a part.
                            arr.Add(CInt(Nummer.Substring(start)))
                            Exit Do
                        Else
                            arr.Add(CInt(Nummer.Substring(start, ende - start)))
                        End If
                        start = ende + 1
                    Loop
                End If
            Catch ex As Exception
                ' A part that is not a number, or an empty part as in "1..2", ends parsing here
                ' with a message. The collection keeps the parts read so far, and callers get no
                ' exception.
                Stg.sdsMessage(ex.Message, , "Versionsnummer")
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' Klasse stellt einen bestimmten Zeitaraum bereit
    ''' </summary>
    ''' <remarks></remarks>
    Public Class clsZeitraum

        Private vonDatum As Date
        Private bisDatum As Date
        Private typZR As typZeitraum

        Public Sub New(Optional ByVal range As typZeitraum = typZeitraum.rollMonat)
            Try
                typZR = range
                ' CDate parses with the current culture, so this text gives the first of the month
                ' only where dates read day.month.year.
                bisDatum = CDate("01." & Format(Now, "MM.yyyy"))
                ' This is the first day of the next month. changeZR takes one day off to get the
                ' last day of the current month.
                bisDatum = DateAdd("m", 1, bisDatum)
                changeZR(range)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Liste erstellen")
            End Try
        End Sub

        Public ReadOnly Property Zeitraum() As String
            Get
                Try
                    If typZR = typZeitraum.Monat Then Return Format(vonDatum, "MMMM yyyy")
                    If typZR = typZeitraum.rollMonat Then Return Format(vonDatum, "MMM yyyy") & " - " & Format(bisDatum, "MMM yyyy")
                    If typZR = typZeitraum.Jahr Then Return Year(vonDatum)
                    Return ""
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                    Return ""
                End Try
            End Get
        End Property

        ''' <summary>
        ''' verschiebt das Zeitfenster bei einem Wert >0 in die Zukunft, bei gleichzeitiger Bummer(Monat) oder Jahresangabe
        ''' verschiebt das Zeitfenster bei einem Wert<0 in die Vergangenheit, bei gleichzeitiger Bummer(Monat) oder Jahresangabe
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub getNextZeitFenster(ByVal Interv As Int32)
            Try
                If typZR = typZeitraum.Monat Then
                    bisDatum = DateAdd("m", 1, bisDatum)
                    bisDatum = CDate("01." & Format(bisDatum, "MM.yyyy"))
                    bisDatum = DateAdd("m", Interv, bisDatum)
                    vonDatum = DateAdd("m", -1, bisDatum)
                    bisDatum = DateAdd("d", -(1), bisDatum)
                ElseIf typZR = typZeitraum.rollMonat Then
                    ' The month is advanced and then reset to the 1st because DateAdd on the last
                    ' day of a month clamps to a shorter month's end, which would leave an uneven
                    ' day.
                    bisDatum = DateAdd("m", 1, bisDatum)
                    bisDatum = CDate("01." & Format(bisDatum, "MM.yyyy"))
                    ' Moves the window by whole ZeitraumFenster lengths. With a window of 3 and a
                    ' period of months 3 to 5, Interv 1 gives months 6 to 8, and Interv -1 gives
                    ' month 12 of the previous year to month 2.
                    bisDatum = DateAdd("m", Interv * CFG.Globale.ZeitraumFenster, bisDatum)
                    vonDatum = DateAdd("m", -CFG.Globale.ZeitraumFenster, bisDatum)
                    bisDatum = DateAdd("d", -(1), bisDatum)
                ElseIf typZR = typZeitraum.Jahr Then
                    ' Both bounds move by the same number of years, so 1 January and 31 December
                    ' keep their day and month.
                    bisDatum = DateAdd(DateInterval.Year, Interv, bisDatum)
                    vonDatum = DateAdd(DateInterval.Year, Interv, vonDatum)
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Zeitfenster: Bezeichnung")
            End Try
        End Sub

        ''' <summary>
        ''' wandelt eine Datum in ein String attribut für eine ACCESS-Datenbank-Abfrage
        ''' </summary>
        ''' <param name="Datum">das Datum, welches konvertiert werden soll</param>
        ''' <returns>den String der AccessVersion
        ''' <example>Monat/Tag/Jahr</example></returns>
        ''' <remarks>so werden Datenbankfelder die Datumswerte enthalten gefiltert</remarks>
        Private Function convertDatumAccess(ByVal Datum As Date) As String
            Try
                ' Access date literals between # signs are read month first whatever the locale,
                ' so the 3rd of month 7 becomes 7/3/yyyy.
                Return Month(Datum) & "/" & DateAndTime.Day(Datum) & "/" & Year(Datum)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "SQL-Zeitraumkonvertierung")
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' bei Angabe nur eines Datum 
        ''' </summary>
        ''' <param name="strFeld">die Datumsdatenbankfelder, welches mit dem Zeitfenster verglichen werden sollen</param>
        ''' <returns>im Fehlerfall ein "" String</returns>
        ''' <remarks>
        ''' <example>strFeld bei ACCESS-Datenbank</example></remarks>
        Public Function sqlSelectZeitraum(ByVal strFeld As String) As String
            Dim sqlZR As String = ""
            Try
                ' Jahr uses year() for every database system, and only the year of vonDatum is
                ' compared.
                If typZR = typZeitraum.Jahr Then
                    sqlZR = "year(" & strFeld & ")" & "=" & Year(vonDatum).ToString
                Else
                    ' For any other database system no case matches and an empty string is
                    ' returned.
                    Select Case CFG.Client.MainDB.DBSystem
                        Case typDatenbank.Access
                            ' The end bound gets 23:59:59 so that rows with a time on the last day
                            ' are still matched.
                            sqlZR = strFeld & " >=#" & convertDatumAccess(vonDatum) & "# and " & strFeld & " <=#" & convertDatumAccess(bisDatum) & " 23:59:59#"
                        Case typDatenbank.MSSQL
                            ' The dates are written in the fixed yyyyMMdd form here. MySQL
                            ' instead gets the fixed yyyy-MM-dd form.
                            sqlZR = strFeld & " between '" & Format(vonDatum, "yyyyMMdd") & "' and '" & Format(bisDatum, "yyyyMMdd") & " 23:59:59' "
                        Case typDatenbank.MySQL
                            sqlZR = strFeld & " between '" & Format(vonDatum, "yyyy-MM-dd") & "' and '" & Format(bisDatum, "yyyy-MM-dd") & " 23:59:59'"
                    End Select
                End If
                Return sqlZR
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Datumsdatenbankfelder werden zum Vergleich mit dem Zeitfenster getestet
        ''' </summary>
        ''' <param name="vonFeld">das erste DatumsVergleichsfeld</param>
        ''' <param name="bisFeld">das zweite Datumsvergleichsfeld</param>
        ''' <returns>im Fehlerfall ein "" String</returns>
        ''' <remarks>aktuell wird nur überprüft ob sie den Begin bzw. den Beendigungstermin zeitlich einhalten, nicht das sie außerhalb liegen
        ''' d.h  ein StartTermin von 3 Tagen, bei einem ZeitFenster von 3 Monaten ist so immer ok.</remarks>
        Public Function sqlSelectZeitraum(ByVal vonFeld As String, ByVal bisFeld As String) As String
            Dim sqlZR As String = ""
            Try
                If typZR = typZeitraum.Jahr Then
                    ' A record counts for the year if either field falls in it, unlike the month
                    ' ranges, which need both bounds.
                    sqlZR = "(year(" & vonFeld & ")" & "=" & Year(vonDatum).ToString & " or " _
                    & "(year(" & bisFeld & ")" & "=" & Year(bisDatum).ToString & "))"
                Else
                    Select Case CFG.Client.MainDB.DBSystem
                        Case typDatenbank.Access
                            sqlZR = vonFeld & " >=#" & convertDatumAccess(vonDatum) & "# and " & bisFeld & " <=#" & convertDatumAccess(bisDatum) & " 23:59:59#"
                        Case typDatenbank.MSSQL
                            sqlZR = vonFeld & " >= '" & Format(vonDatum, "yyyyMMdd") & "' and " & bisFeld & "<='" & Format(bisDatum, "yyyyMMdd") & " 23:59:59'"
                        Case typDatenbank.MySQL
                            sqlZR = vonFeld & " >='" & Format(vonDatum, "yyyy-MM-dd") & "' and " & bisFeld & " <= '" & Format(bisDatum, "yyyy-MM-dd") & " 23:59:59'"
                    End Select
                End If
                Return sqlZR
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Function

        Public Function RowFilterSelectZeitraum(ByVal strFeld As String) As String
            Try
                ' This builds the same bounds for a DataView row filter, with the dates as text in
                ' the current culture.
                Return strFeld & " >='" & vonDatum & "' and " & strFeld & " <='" & New Date(bisDatum.Year, bisDatum.Month, bisDatum.Day, 23, 59, 59) & "'"
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Function

        Public Function RowFilterSelectZeitraum(ByVal vonFeld As String, ByVal bisFeld As String) As String
            Try
                Return vonFeld & " >='" & vonDatum & "' and " & bisFeld & " <='" & New Date(bisDatum.Year, bisDatum.Month, bisDatum.Day, 23, 59, 59) & "'"
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' For Monat and rollMonat bisDatum is first set to the first day of the month after the
        ''' current month, and the last day is found by subtracting
        ''' one day from it. With ZeitraumFenster 3 and today in month 5, rollMonat gives the 1st of
        ''' month 2 to the last day of month 5.
        ''' </summary>
        Public Sub changeZR(ByVal range As typZeitraum)
            Try
                typZR = range
                bisDatum = DateAdd("m", 1, CDate("01." & Format(Now, "MM.yyyy")))
                If typZR = typZeitraum.Monat Then
                    vonDatum = CDate("01." & Format(Now, "MM.yyyy"))
                    bisDatum = DateAdd("d", -(1), bisDatum)
                ElseIf typZR = typZeitraum.rollMonat Then
                    vonDatum = DateAdd("m", -CFG.Globale.ZeitraumFenster, bisDatum)
                    bisDatum = DateAdd("d", -(1), bisDatum)
                ElseIf typZR = typZeitraum.Jahr Then
                    vonDatum = CDate("01.01." & Year(Today).ToString)
                    bisDatum = CDate("31.12." & Year(Today).ToString)
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' Dokumenteneigenschaften bei laden/Speichern als auch bei Statusänderungen übergeben
    ''' </summary>
    ''' <remarks></remarks>
    Public Class TextDocumentProperties
        Public OwnerType As clsDataTask.typTaskOwner
        Public OwnerID As Long = 0
        Public OwnerName As String = ""
        Public TaskType As clsDataTask.TypTask = clsDataTask.TypTask.Brief
        Public TaskID As Long = 0
        Public OwnerContact As sdsAdressen.AdressCombination = Nothing
        Public DocumentFileType As Integer = 2
        Public DocumentStreamType As TXTextControl.StreamType
        Private DName As String = ""
        Private DFileName As String = ""

        ''' <summary>
        ''' Beim Wechsel des Namens oder Pfades wird ein Ereignis erzeugt
        ''' </summary>
        Public Event DocumentNameChanged(ByVal sender As Object, ByVal e As DocumentNameChangedEventArgs)

        Public Property DocumentName() As String
            Get
                Try
                    Return DName
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                    Return "-Fehler-"
                End Try
            End Get
            Set(ByVal value As String)
                Try
                    ' Names are cut to 100 characters. The event fires on every set, even when the
                    ' name is the same, and a Nothing value fails before the event is raised.
                    If value.Length > 100 Then
                        DName = value.Substring(0, 100)
                    Else
                        DName = value
                    End If
                    RaiseEvent DocumentNameChanged(Me, New DocumentNameChangedEventArgs(DName))
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try
            End Set
        End Property

        Public Property DocumentFileName() As String
            Get
                Try
                    Return DFileName
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                    Return "-Fehler-"
                End Try
            End Get
            Set(ByVal value As String)
                Try
                    ' The path is stored before FileInfo runs. If the path is invalid,
                    ' DocumentFileName changes while DocumentName and the event stay as they were.
                    DFileName = value
                    Dim info As New System.IO.FileInfo(value)
                    ' Setting the path renames the document to the file name with its extension,
                    ' which also raises DocumentNameChanged.
                    DocumentName = info.Name
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)

                End Try
            End Set
        End Property

        Public Class DocumentNameChangedEventArgs
            Inherits EventArgs
            Public NewName As String = ""
            Public Sub New(ByVal DocName As String)
                Try
                    NewName = DocName
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try
            End Sub
        End Class

    End Class

    ''' <summary>
    ''' Ein sdsFormItem stellt beliebige Anwendungsfenster bereit
    ''' im Falle
    ''' </summary>
    ''' <remarks>um Textverarbeitung, Tabellendokumente, Vorlagen oder bestimmte Dateninhalte anzuzeigen</remarks>
    Public Class sdsFormItem
        Private Val As Long = 0
        Private WithEvents F As System.Windows.Forms.Form = Nothing

        Public Sub New(ByVal idValue As Long, ByVal OwnerForm As Form)
            Try
                Val = idValue
                F = OwnerForm
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Sub

        Public ReadOnly Property ID() As Long
            Get
                Return Val
            End Get
        End Property

        Public Event FormItemClosed(ByVal sender As sdsFormItem, ByVal e As EventArgs)

        Public Function CheckValue(ByVal Value As Long) As Boolean
            Try
                ' A matching ID maximizes the window and brings it to the front, so the caller can
                ' reuse an open window instead of opening another.
                If Value = Val Then
                    With F
                        .WindowState = FormWindowState.Maximized
                        .BringToFront()
                    End With
                    Return True
                End If
                Return False
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return False
            End Try
        End Function

        Private Sub F_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles F.FormClosed
            Try
                ' The item is the sender, so listeners get the closed window's ID without keeping
                ' the Form.
                RaiseEvent FormItemClosed(Me, New EventArgs)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' ratet aus dem Rowsarr die leeren Indexzeilen auf, so dass nur die wirklichen Datenzeilen übrig bleiben.
    ''' wird von Dokumentatoreklasse genutzt, wo nach dem durchlaufen immer eine Überprüfung erfolgen soll,
    ''' ob noch weitere Ereignisse auf das Dokument angewandt werden sollen
    ''' </summary>
    ''' <remarks></remarks>
    Public Class RowSearchArgs
        Public rw As DataRow
        Public Sub New()
            rw = Nothing
        End Sub
        Public Sub New(ByVal FoundRow As DataRow)
            Try
                rw = FoundRow
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Sub

        Public ReadOnly Property isEmpty() As Boolean
            Get
                Try
                    ' True only when the instance was built without a row or was given Nothing.
                    Return IsNothing(rw)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                    Return False
                End Try
            End Get
        End Property
    End Class

End Namespace
