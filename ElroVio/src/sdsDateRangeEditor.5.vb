' Implements the date-range selector control. It holds a navigable span ZRSpan, whose type is
' month, rolling month, quarter, year or rolling year, and a free span FreeSpan that is used when
' the type is byDatum. The arrow buttons shift ZRSpan through moveDateRange, while resetDateRange,
' refreshDateRange and gotoDateRange recompute it. Each of these writes the caption through
' readDateRange and may raise DateRangeChanged. isLoading keeps refreshDateRange inert until
' initializeDateRangeEditor has run, and isDisabled suppresses one event. The sdsDateRange
' structure supplies the month-aligned arithmetic, and the SQL functions turn the active span into
' WHERE fragments for each database system.
Imports System.ComponentModel
Imports Infragistics.Win.Misc
Imports ElroVio.sdsDateRangeEditor.sdsDateRange

Partial Public Class sdsDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    '///	<summary>
    '///	Liefert oder setzt die Grafik für die Auf- und Abwärts-CMDs.
    '///	</summary>
    Public Property CMDButtonNavImage As Integer
        Get
            Try
                Return NavImage
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return 2
            End Try
        End Get
        Set(value As Integer)
            Try
                ' Values outside 0 to the image count minus one are ignored silently and the
                ' previous images stay. Only the left list is checked, but the right list is
                ' indexed with the same value, so both lists must hold matching images in the same
                ' order.
                If value >= 0 And value < ImageNavLeft32.Images.Count Then
                    NavImage = value
                    nextRange.Image = ImageNavRight32.Images(value)
                    prevRange.Image = ImageNavLeft32.Images(value)

                End If
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    '///	<summary>
    '///	Liefert oder setzt die Breite der Auf- und Abwärtspfeile.
    '///	</summary>
    Public Property CMDButtonWidth As Integer
        Get
            Try
                ' Only nextRange is read; the setter keeps both buttons at the same width.
                Return nextRange.Width
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return 0
            End Try
        End Get
        Set(value As Integer)
            Try
                ' Only the width changes; each button keeps its current height.
                prevRange.Size = New Size(value, prevRange.Height)
                nextRange.Size = New Size(value, nextRange.Height)
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    '///	<summary>
    '///	Liefert oder setzt das Padding der Auf- und Abwärtsbuttons.
    '///	</summary>
    Public Property CMDButtonPadding As Size
        Get
            Try
                Return nextRange.Padding
            Catch ex As Exception
                ' Unlike the other getters, no message is shown; Nothing yields an empty Size.
                Return Nothing
            End Try
        End Get
        Set(value As Size)
            Try
                nextRange.Padding = value
                prevRange.Padding = value
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    '///	<summary>
    '///	Liefert oder setzt die Möglichkeit den Zeitraum per Maus zu blättern.
    '///	</summary>
    Public Property CMDWheelEnablead As Boolean
        Get
            Return isMouseWheelEnabled
        End Get
        Set(value As Boolean)
            Try
                ' The flag is stored before the tooltip is built, so it takes effect even if
                ' setting the tooltip fails.
                isMouseWheelEnabled = value
                Dim inf As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
                If value Then
                    inf.ToolTipTitle = "Zeitraumwahl per Mausrad:"
                    inf.ToolTipTextFormatted = "Klicken Sie auf den Zeitraumtext, um ihn zu aktivieren und drehen Sie dann das Mausrad." &
                                "<br/>Sie können den gewünschten Zeitraum mit der OK-Schaltfläche übernehmen, oder indem Sie die ENTER-Taste drücken."
                Else
                    ' An empty tooltip replaces the explanatory one on the caption when wheel
                    ' browsing is turned off.
                    inf.ToolTipTitle = ""
                    inf.ToolTipText = ""
                End If
                UltraToolTipManager1.SetUltraToolTip(DateRangeCaption, inf)

            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    '///	<summary>
    '///	Liefert den aktuellen zeitraum.
    '///	</summary>
    Public ReadOnly Property activeDateSpan As sdsDateRange
        Get
            Try
                ' byDatum selects the free span and every other type selects ZRSpan. If an
                ' exception occurs, the getter falls through and returns a default structure whose
                ' dates are both Date.MinValue.
                If typZR = TypeDateRange.byDatum Then
                    Return FreeSpan
                Else
                    Return ZRSpan
                End If

            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Get
    End Property

    '///	<summary>
    '///	Befüllt die unterstützten Zeitraumtypen des Zeitraumselektors.
    '///	</summary>
    '///	<param name="YearRange">Jahr unterstützen</param>
    '///	<param name="QuarterRange">Quartal unterstützen</param>
    '///	<param name="MonthRange">Monat unterstützen</param>
    '///	<param name="FreeRange">Freier Zeitraum unterstützen</param>
    Public Sub SetSupportedRangeTypes(ByVal YearRange As Boolean, ByVal QuarterRange As Boolean, ByVal MonthRange As Boolean, ByVal FreeRange As Boolean)
        Try
            SupportedRangeTypes.SupportYear = YearRange
            SupportedRangeTypes.SupportQuarter = QuarterRange
            SupportedRangeTypes.SupportMonth = MonthRange
            SupportedRangeTypes.SupportFreeRange = FreeRange

            ' The flags are written first so that RefreshToolBar sees the new combination.
            RefreshToolBar()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    '///	<summary>
    '///	Setzt die Value für die UpAndDown Buttons (wieviele Monate, Quartale oder Jahre soll geblättert werden)
    '///	</summary>
    '///	<param name="Months">Monatsschritte für den Verlauf</param>
    Public Sub setRangeValue(ByVal Months As Integer)
        Try
            ' RangeValue is the span length in months and also the step used by the arrows.
            ' resetDateRange rebuilds the span around today with the new length but raises no
            ' event.
            RangeValue = Months
            resetDateRange()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    '///	<summary>
    '///	Verschiebt die DateRange in die jeweilige Richtung.
    '///	</summary>
    Private Sub moveDateRange()
        Try
            Dim NewZR As New sdsDateRange
            ' goForward picks the direction. Rolling years move one step through
            ' getNextRollYearSpan, and every other type moves RangeValue months. For example, a
            ' single-month span for March with RangeValue 1 becomes 1 April to 30 April.
            If goForward Then
                If typZR = TypeDateRange.rollJahr Then
                    NewZR = ZRSpan.getNextRollYearSpan(1)
                Else
                    NewZR = ZRSpan.getNextSpan(RangeValue)
                End If

                ' A move that would end after mYear.MaxValue is dropped, and ZRSpan, the caption
                ' and listeners stay as they were.
                If NewZR.DatumBis.Year <= mYear.MaxValue Then
                    ZRSpan = NewZR
                    readDateRange()
                    ' The caption is updated either way, but DateRangeChanged is raised only while
                    ' doScroll is 0.
                    If doScroll = 0 Then
                        Dim eArg = New sdsDateRangeEventArgs
                        eArg.DateSpan = ZRSpan
                        RaiseEvent DateRangeChanged(eArg)
                    End If

                End If
            Else
                If typZR = TypeDateRange.rollJahr Then
                    NewZR = ZRSpan.getNextRollYearSpan(-1)
                Else
                    NewZR = ZRSpan.getNextSpan(-RangeValue)
                End If

                ' Going back, the start year is checked against mYear.MinValue instead of the end
                ' year.
                If NewZR.DatumVon.Year >= mYear.MinValue Then
                    ZRSpan = NewZR
                    readDateRange()
                    If doScroll = 0 Then
                        Dim eArg = New sdsDateRangeEventArgs
                        eArg.DateSpan = ZRSpan
                        RaiseEvent DateRangeChanged(eArg)
                    End If

                End If

            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    '///	<summary>
    '///	Aktualisiert die Zeitraumanzeige und prüft auf Jahres-Date-Range
    '///	</summary>
    Public Sub refreshDateRange()
        Try
            ' The method does nothing until initializeDateRangeEditor has cleared isLoading.
            If Not isLoading Then
                If typZR = TypeDateRange.Jahr Or typZR = TypeDateRange.rollJahr Then
                    ' Year types snap to the span ending on 31 December of the end year. For
                    ' example, an end date in June with RangeValue 12 yields 1 January to 31
                    ' December of that year.
                    ZRSpan = ZRSpan.getSpanFromDate(New DateTime(ZRSpan.DatumBis.Year, 12, 31), RangeValue)
                ElseIf typZR = TypeDateRange.Quartal Then
                    ' Quarter type replaces the span with the calendar quarter containing the
                    ' current end date, regardless of RangeValue.
                    ZRSpan = ZRSpan.getQuarterSpan(ZRSpan.DatumBis)
                Else
                    ' Other types keep the end month and rebuild the start from RangeValue.
                    ZRSpan = ZRSpan.getSpanFromDate(ZRSpan.DatumBis, RangeValue)
                End If

                readDateRange()
                ' isDisabled swallows exactly one event: it is set by disableForTypeReset and
                ' cleared here instead of raising DateRangeChanged.
                If isDisabled Then
                    isDisabled = False
                Else
                    Dim eArg = New sdsDateRangeEventArgs
                    eArg.DateSpan = ZRSpan
                    RaiseEvent DateRangeChanged(eArg)
                End If

            End If


        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    '///	<summary>
    '///	Springt zu einem bestimmten Datum und lässt den Zeitraum dort enden.
    '///	</summary>
    '///	<param name="EndDate">Enddatum für neuen Zeitraum</param>
    '///	<summary>
    '///	Setzt den Zeitraum auf die aktuelle Spanne des eingestellten Typs (Monat, Quartal, Jahr ... bis heute) und zeigt ihn an.
    '///	</summary>
    Private Sub resetDateRange()
        Try
            ' The span is anchored on today. Quarter type takes today's quarter, year types end on
            ' 31 December of the current year, and month types end with the current month.
            If typZR = TypeDateRange.Quartal Then
                ZRSpan = ZRSpan.getQuarterSpan(Today)
            ElseIf typZR = TypeDateRange.Jahr Or typZR = TypeDateRange.rollJahr Then
                ZRSpan = ZRSpan.getSpanFromDate(New Date(Today.Year, 12, 31), CInt(RangeValue))
            ElseIf typZR <> TypeDateRange.byDatum Then
                ZRSpan = ZRSpan.getSpanFromDate(Today, CInt(RangeValue))
            End If
            readDateRange()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps so the span ends in the month of EndDate and always raises DateRangeChanged, ignoring
    ''' isDisabled and doScroll. If EndDate's year lies outside the mYear bounds, nothing happens.
    ''' getSpanFromDate is used for every type, so the result is RangeValue months ending with
    ''' EndDate's month, without snapping to a quarter or to December.
    ''' </summary>
    Public Sub gotoDateRange(ByVal EndDate As Date)
        Try
            If EndDate.Year >= mYear.MinValue And EndDate.Year <= mYear.MaxValue Then
                ZRSpan = ZRSpan.getSpanFromDate(EndDate, RangeValue)
                readDateRange()
                Dim eArg = New sdsDateRangeEventArgs
                eArg.DateSpan = ZRSpan
                RaiseEvent DateRangeChanged(eArg)
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    '///	<summary>
    '///	Wenn der ZeitraumTyp gewechselt wird, soll initial kein Ereignis ausgelöst werden, das dann doppelt ist.
    '///	</summary>
    Public Sub disableForTypeReset()
        Try
            ' Affects only the next refreshDateRange call, which clears the flag again.
            isDisabled = True
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    '///	<summary>
    '///	Prüft auf die Anwendung der Statistik, um den Zeitraumstatistiktext zu bestimmen
    '///	</summary>
    Private ReadOnly Property StatisticSequenceString As String
        Get
            Try
                ' Any value not matched by the first five checks, including an unknown one, yields
                ' the fourth-quarter text.
                If StatisticSequence = TypeStatisticSequence.YearMonths Then Return " (Monate)"
                If StatisticSequence = TypeStatisticSequence.YearQuarters Then Return " (Quartale)"
                If StatisticSequence = TypeStatisticSequence.Quarters1 Then Return " (1. Quartal)"
                If StatisticSequence = TypeStatisticSequence.Quarters2 Then Return " (2. Quartal)"
                If StatisticSequence = TypeStatisticSequence.Quarters3 Then Return " (3. Quartal)"
                Return " (4. Quartal)"
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
    End Property

    '///	<summary>
    '///	Wandelt Date in MonatTag-Format für Access, Jahr und Quartal.
    '///	</summary>
    Public Function sqlDatePart(ByVal ColDatum As String, ByVal iPart As Integer) As String
        ' Builds one condition for part iPart of the current span. For Jahr, iPart is a year
        ' offset added to the start year. For Quartal and Monat, it is the quarter (1 to 4) or
        ' month (1 to 12) within the end year. For example, on MSSQL with Quartal and iPart 2 it
        ' returns "datepart(yyyy,col)=<end year> and datepart(q,col)=2". Any other range type
        ' returns an empty string.
        Try
            ' Access expects quoted interval codes, MSSQL unquoted ones, and MySQL its own year,
            ' quarter and month functions.
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                If DateRangeType = TypeDateRange.Jahr Then
                    Return "datepart('yyyy'," & ColDatum & ")=" & (ZRSpan.DatumVon.Year + iPart).ToString
                ElseIf DateRangeType = TypeDateRange.Quartal Then
                    Return "datepart('yyyy'," & ColDatum & ")=" & ZRSpan.DatumBis.Year.ToString & " and datepart('q'," & ColDatum & ")=" & iPart.ToString
                ElseIf DateRangeType = TypeDateRange.Monat Then
                    Return "datepart('yyyy'," & ColDatum & ")=" & ZRSpan.DatumBis.Year.ToString & " and datepart('m'," & ColDatum & ")=" & iPart.ToString
                End If
                Return ""
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                If DateRangeType = TypeDateRange.Jahr Then
                    Return "datepart(yyyy," & ColDatum & ")=" & (ZRSpan.DatumVon.Year + iPart).ToString
                ElseIf DateRangeType = TypeDateRange.Quartal Then
                    Return "datepart(yyyy," & ColDatum & ")=" & ZRSpan.DatumBis.Year.ToString & " and datepart(q," & ColDatum & ")=" & iPart.ToString
                ElseIf DateRangeType = TypeDateRange.Monat Then
                    Return "datepart(yyyy," & ColDatum & ")=" & ZRSpan.DatumBis.Year.ToString & " and datepart(m," & ColDatum & ")=" & iPart.ToString
                End If
                Return ""
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                If DateRangeType = TypeDateRange.Jahr Then
                    Return "year(" & ColDatum & ")=" & (ZRSpan.DatumVon.Year + iPart).ToString
                ElseIf DateRangeType = TypeDateRange.Quartal Then
                    Return "year(" & ColDatum & ")=" & ZRSpan.DatumBis.Year.ToString & " and quarter(" & ColDatum & ")=" & iPart.ToString
                ElseIf DateRangeType = TypeDateRange.Monat Then
                    Return "year(" & ColDatum & ")=" & ZRSpan.DatumBis.Year.ToString & " and month(" & ColDatum & ")=" & iPart.ToString
                End If
                Return ""
            Else
                ' For any other database system, the user is warned and callers receive an empty
                ' condition.
                sdsMessage("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                Return ""
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return ""
        End Try
    End Function

    '///	<summary>
    '///	Liefert den SQL-Wherestring Mutlimandasfähig
    '///	</summary>
    Public Function sqlZeitraum(ByVal strFeld As String, Optional ByVal ForRowFilter As Boolean = False) As String
        Try
            Dim aZR As sdsDateRange
            ' As in activeDateSpan, byDatum uses the free span and every other type uses ZRSpan.
            If DateRangeType = TypeDateRange.byDatum Then
                aZR = FreeSpan
            Else
                aZR = ZRSpan
            End If

            Dim sqlString As String = ""

            If ForRowFilter Then
                ' Row-filter dates are concatenated through the current culture's date-to-string
                ' conversion. The upper bound is the exclusive day after DatumBis, so rows with
                ' any time on the last day still match.
                sqlString = strFeld & " >='" & aZR.DatumVon & "' and " & strFeld & " <'" & DateAdd(DateInterval.Day, 1, aZR.DatumBis) & "'"
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' Access literals go between # delimiters in month/day/year order, again with an
                ' exclusive next-day upper bound.
                sqlString = strFeld & " >=#" & ConvertDatumToSQL(aZR.DatumVon) & "# and " & strFeld & " <#" & ConvertDatumToSQL(DateAdd(DateInterval.Day, 1, aZR.DatumBis)) & "#"
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                ' TO_DAYS reduces both sides to day numbers, so the time part of the end literal
                ' has no effect and the whole end day is included.
                sqlString = " TO_DAYS(" & strFeld & ") between TO_DAYS('" & Format(aZR.DatumVon, "yyyy-MM-dd") & "') and TO_DAYS('" &
                    Format(aZR.DatumBis, "yyyy-MM-dd") & " 23:59:59')"
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                ' Ending at 23:59:59 takes in the whole last day up to that second. Both literals
                ' use the culture-independent ISO 8601 form.
                sqlString = strFeld & " between '" & aZR.DatumVon.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & New DateTime(aZR.DatumBis.Year, aZR.DatumBis.Month, aZR.DatumBis.Day, 23, 59, 59).ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' "
            End If

            ' If no branch matched (not a row filter and an unlisted database), the result is an
            ' empty string.
            Return sqlString

        Catch ex As Exception
            sdsMessage(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Assigns the button tooltips, builds the initial span around today and then clears isLoading,
    ''' which enables refreshDateRange. DateRangeChanged is raised only when RaiseChangeEvent is
    ''' True. Load calls this without an event, and only while isLoading is still set.
    ''' </summary>
    Public Sub initializeDateRangeEditor(Optional ByVal RaiseChangeEvent As Boolean = False)
        Try
            Dim inf As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            inf.ToolTipText = "Zeitraum: vorwärts blättern."
            UltraToolTipManager1.SetUltraToolTip(nextRange, inf)
            inf = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            inf.ToolTipText = "Zeitraum: zurück blättern."
            UltraToolTipManager1.SetUltraToolTip(prevRange, inf)
            inf = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            inf.ToolTipText = "Zeitraum: Auswahlliste anzeigen."
            UltraToolTipManager1.SetUltraToolTip(dropDownSelector, inf)

            resetDateRange()
            If RaiseChangeEvent Then
                Dim eArg = New sdsDateRangeEventArgs
                eArg.DateSpan = ZRSpan
                RaiseEvent DateRangeChanged(eArg)
            End If

            ' This step is reached only if everything above succeeded. After an exception,
            ' isLoading keeps its value and refreshDateRange stays inert.
            isLoading = False

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    '///	<summary>
    '///	Wenn der Editor geladen wurde (z.B. erste Verwendung), initialisieren
    '///	</summary>
    Private Sub sdsDateRangeEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The isLoading check stops a later Load from resetting a span that was already
            ' initialized.
            If isLoading Then initializeDateRangeEditor()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    '///	<summary>
    '///	Liest den Zeitraum in die Caption
    '///	</summary>
    Private Sub readDateRange()
        Try
            ' In statistic mode, only Jahr and rollJahr write the caption; every other type leaves
            ' the previous text.
            If UseStatisticSequence Then
                If typZR = TypeDateRange.Jahr Then
                    DateRangeCaption.Text = ZRSpan.DatumVon.Year.ToString & StatisticSequenceString
                ElseIf typZR = TypeDateRange.rollJahr Then
                    DateRangeCaption.Text = ZRSpan.yearRangeYearString
                End If
            Else
                If typZR = TypeDateRange.Monat Then
                    ' Month names come from the current culture. Neither branch handles byDatum,
                    ' so its caption is not touched here.
                    DateRangeCaption.Text = Format(ZRSpan.DatumVon, "MMMM yyyy")
                ElseIf typZR = TypeDateRange.rollMonat Then
                    DateRangeCaption.Text = ZRSpan.shortRangeString
                ElseIf typZR = TypeDateRange.Jahr Then
                    DateRangeCaption.Text = ZRSpan.DatumVon.Year.ToString
                ElseIf typZR = TypeDateRange.rollJahr Then
                    DateRangeCaption.Text = ZRSpan.yearRangeYearString
                ElseIf typZR = TypeDateRange.Quartal Then
                    DateRangeCaption.Text = ZRSpan.quartRangeYearString
                End If
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    '///	<summary>
    '///	Lässt einen Datumstring im Zeitraum für SQL-Statements erzeugen
    '///	</summary>
    '///	<param name="Datum">Eingangsdatum</param>
    Private Function ConvertDatumToSQL(ByVal Datum As Date) As String
        Try
            ' Produces month/day/year without zero padding, which is the order an Access # literal
            ' reads. For example, the 5th of March becomes "3/5/" followed by the year.
            Return Datum.Month & "/" & Datum.Day & "/" & Datum.Year
        Catch ex As Exception
            sdsMessage(ex.Message, , "Datumsumwandlung")
            Return ""
        End Try
    End Function

    '///	<summary>
    '///	Deklariert das Event, das die Änderung der Zeitraumspanne an den anwendenden Code zurückmeldet.
    '///	</summary>

    '///	<summary>
    '///	Definiert einen benutzerdefinierten Datumzeitraum.
    '///	</summary>
    Partial Public Structure sdsDateRange
        ''' <summary>
        ''' Start and end of the span. The helpers below work on the date part and keep both ends on
        ''' month boundaries.
        ''' </summary>
        Dim DatumVon As Date
        Dim DatumBis As Date
        '///	<summary>
        '///	Liefert das Enddatum des Zeitraums (mit Uhrzeit 23:59:59).
        '///	</summary>
        Public ReadOnly Property EndDateTime As Date
            Get
                Dim retVal As Date
                Try
                    ' Stretches the end date to its last second. On failure, Nothing yields
                    ' Date.MinValue.
                    retVal = New Date(DatumBis.Year, DatumBis.Month, DatumBis.Day, 23, 59, 59)
                Catch ex As Exception
                    MsgBox(ex.Message)
                    retVal = Nothing
                End Try

                Return retVal
            End Get
        End Property

        '///	<summary>
        '///	Liefert die Gesamtdauer der ZR-Spanne als Kurztext
        '///	</summary>
        Public ReadOnly Property shortRangeString As String
            Get
                Try
                    ' Abbreviated month names follow the current culture, as in the long form
                    ' below.
                    Return Format(DatumVon, "MMM yyyy") & " - " & Format(DatumBis, "MMM yyyy")
                Catch ex As Exception
                    sdsMessage(ex.Message)
                    Return ""
                End Try
            End Get
        End Property

        '///	<summary>
        '///	Liefert die Gesamtdauer der ZR-Spanne als Langtext
        '///	</summary>
        Public ReadOnly Property longRangeString As String
            Get
                Try
                    Return Format(DatumVon, "MMMM yyyy") & " - " & Format(DatumBis, "MMMM yyyy")
                Catch ex As Exception
                    sdsMessage(ex.Message)
                    Return ""
                End Try
            End Get
        End Property

        '///	<summary>
        '///	Liefert die Spanne über Months Monate, die mit dem Monat von EndDate endet (vom Monatsersten bis zum Monatsletzten).
        '///	</summary>
        Public Function getSpanFromDate(ByVal EndDate As Date, ByVal Months As Integer) As sdsDateRange
            Try
                ' Months below 1 are raised to 1, so the span always covers at least the end
                ' month.
                If Months < 1 Then Months = 1
                Dim ersterBis As New Date(EndDate.Year, EndDate.Month, 1)
                ' For example, an EndDate in mid-June with Months 3 gives a start of 1 June moved
                ' back two months, which is 1 April. The end is 1 July minus one day, which is 30
                ' June.
                Return New sdsDateRange With {.DatumVon = ersterBis.AddMonths(1 - Months),
                                              .DatumBis = ersterBis.AddMonths(1).AddDays(-1)}
            Catch ex As Exception
                sdsMessage(ex.Message)
                ' On an exception the unchanged current span is returned, so callers never receive
                ' an empty value.
                Return Me
            End Try
        End Function

        '///	<summary>
        '///	Verschiebt die Spanne um Months Monate (negativ: zurück); Beginn und Ende bleiben auf Monatsanfang und Monatsende.
        '///	</summary>
        Public Function getNextSpan(ByVal Months As Integer) As sdsDateRange
            Try
                ' Both ends are moved to the first of their month before shifting, so AddMonths
                ' never clips a day such as the 31st. The end then goes Months plus one months
                ' ahead and back one day, landing on a month's last day. For example, 1 April to
                ' 30 June shifted by 3 gives 1 July to 30 September, and by -3 gives 1 January to
                ' 31 March.
                Dim von As New Date(DatumVon.Year, DatumVon.Month, 1)
                Dim bis As New Date(DatumBis.Year, DatumBis.Month, 1)
                Return New sdsDateRange With {.DatumVon = von.AddMonths(Months),
                                              .DatumBis = bis.AddMonths(Months + 1).AddDays(-1)}
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return Me
            End Try
        End Function

        '///	<summary>
        '///	Liefert das Quartal Quartal (1 bis 4) des Jahres Jahr.
        '///	</summary>
        Public Function getQuarterSpan(ByVal Jahr As Integer, ByVal Quartal As Integer) As sdsDateRange
            Try
                ' Out-of-range quarters are clamped to 1 or 4 instead of failing.
                If Quartal < 1 Then Quartal = 1
                If Quartal > 4 Then Quartal = 4
                ' For example, quarter 3 starts in month (3-1)*3+1 = 7 and ends on 1 October minus
                ' one day, which is 30 September.
                Dim von As New Date(Jahr, (Quartal - 1) * 3 + 1, 1)
                Return New sdsDateRange With {.DatumVon = von, .DatumBis = von.AddMonths(3).AddDays(-1)}
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return Me
            End Try
        End Function

        '///	<summary>
        '///	Liefert das Quartal, in dem Datum liegt.
        '///	</summary>
        Public Function getQuarterSpan(ByVal Datum As Date) As sdsDateRange
            ' Integer division maps months to quarters; for example, May gives (5-1)\3+1 = 2.
            Return getQuarterSpan(Datum.Year, (Datum.Month - 1) \ 3 + 1)
        End Function
    End Structure

End Class
