' Nested types of a date-range user control describe the range the user picked and turn it into
' display text and database filter fragments. The sdsDateRange structure holds the start and end
' dates (DatumVon, DatumBis) and builds WHERE fragments whose syntax depends on
' CFG.Client.MainDB.DBSystem, with branches for Access, MSSQL and MySQL. RangeTypeOptions records
' which kinds of range (year, month, quarter, free from-to) the control offers, and steps forwards
' or backwards through the enabled kinds. Most members catch their own exceptions, report them
' through sdsMessage and return an empty string or a fallback value instead of passing the error
' on. Range changes reach listeners through a delegate that receives sdsDateRangeEventArgs, a
' wrapper around one sdsDateRange.
Option Strict On
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Partial Public Class sdsDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Listeners receive the new range by value inside sdsDateRangeEventArgs, so changing
    ''' e.DateSpan in a handler does not change the control's range.
    ''' </summary>
    Public Delegate Sub DateRangeChangedEventHandler(ByVal e As sdsDateRangeEventArgs)

    ''' <summary>
    ''' Values are set explicitly and 5 is not assigned, so code that stores or compares these
    ''' numbers must use the listed values as they stand.
    ''' </summary>
    Enum TypeDateRange
        Monat = 0
        Quartal = 1

        Jahr = 2
        byDatum = 3
        rollMonat = 4
        rollJahr = 6
    End Enum

    Enum TypeStatisticSequence
        YearMonths
        YearQuarters
        Quarters1
        Quarters2
        Quarters3
        Quarters4

    End Enum

    ' Strukturklasse zur Rückgabe des Zeitraums. Muß öffentlich sein!
    Partial Public Structure sdsDateRange

        Public ReadOnly Property dateRangeString() As String
            Get
                Try
                    ' Days are dropped, so a range that starts and ends in the same month shows
                    ' the same text on both sides, for example month 3 gives "03 " followed by the
                    ' four-digit year.
                    Return Format(DatumVon, "MM yyyy") & " - " & Format(DatumBis, "MM yyyy")
                Catch ex As Exception
                    sdsMessage(ex.Message)
                    Return ""
                End Try
            End Get
        End Property

        Public ReadOnly Property completeRangeString() As String
            Get
                Try
                    ' Unlike dateRangeString this keeps the day, so day 5 of month 3 renders as
                    ' "05.03 " followed by the year.
                    Return Format(DatumVon, "dd.MM yyyy") & " - " & Format(DatumBis, "dd.MM yyyy")
                Catch ex As Exception
                    sdsMessage(ex.Message)
                    Return ""
                End Try
            End Get
        End Property

        Public ReadOnly Property yearRangeYearString() As String
            Get
                Try
                    Return Me.DatumVon.Year.ToString & " - " & Me.DatumBis.Year.ToString
                Catch ex As Exception
                    sdsMessage(ex.Message)
                    Return ""
                End Try
            End Get
        End Property

        Public ReadOnly Property quartRangeYearString() As String
            Get
                Try
                    ' Only DatumVon is used, so a range that crosses a quarter boundary still
                    ' names only its first quarter; a start in month 5 gives "2. Quartal "
                    ' followed by that year.
                    Return DatePart(DateInterval.Quarter, Me.DatumVon) & ". Quartal " & Me.DatumVon.Year.ToString
                Catch ex As Exception
                    sdsMessage(ex.Message)
                    Return ""
                End Try
            End Get
        End Property


        ''' <summary>
        ''' Shifts both ends by the same number of years, and a negative count moves the range back.
        ''' DateAdd keeps the day where possible and moves February 29 to February 28 in a target
        ''' year without it. If an exception occurs, it is reported and nothing is returned
        ''' explicitly, so the caller gets the structure's default value.
        ''' </summary>
        Public Function getNextRollYearSpan(ByVal Years As Integer) As sdsDateRange
            Try
                Return New sdsDateRange With {.DatumVon = DateAdd(DateInterval.Year, CDbl(Years), DatumVon),
                                         .DatumBis = DateAdd(DateInterval.Year, CDbl(Years), DatumBis)}
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Function

        Private Function convertDatumAccess(Datum As DateTime) As String
            Try
                ' Gives month/day/year without leading zeros (day 5 of month 3 becomes "3/5/" plus
                ' the year), the month-first order that Access reads inside # date literals.
                Return Month(Datum) & "/" & Microsoft.VisualBasic.DateAndTime.Day(Datum) & "/" & Year(Datum)
            Catch ex As Exception
                sdsMessage(ex.Message, , "SQL-Zeitraumkonvertierung")
                Return ""
            End Try

        End Function

        ''' <summary>
        ''' Filters one column on the whole range. The end bound is pushed to 23:59:59 on DatumBis's
        ''' day so that records later on that last day still match. If DBSystem matches none of the
        ''' three branches, the result is an empty string and no message is shown.
        ''' </summary>
        Public Function sqlSelectZeitraum(ByVal strFeld As String) As String

            Dim sqlQuery As String = ""

            Try
                With CFG.Client.MainDB
                    If .DBSystem = typDatenbank.Access Then
                        ' The Access branch appends the time inside the closing # so the literal
                        ' reads as month/day/year 23:59:59.
                        sqlQuery = strFeld & " >=#" & convertDatumAccess(DatumVon) & "# and " & strFeld & " <=#" & convertDatumAccess(DatumBis) & " 23:59:59#"
                    ElseIf .DBSystem = typDatenbank.MSSQL Then
                        ' Both bounds are written in ISO 8601 form with a literal T and the
                        ' invariant culture, so the text does not depend on the machine's regional
                        ' settings; BETWEEN includes both ends.
                        sqlQuery = strFeld & " between '" & DatumVon.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' and '" & New DateTime(DatumBis.Year, DatumBis.Month, DatumBis.Day, 23, 59, 59).ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' "
                    ElseIf .DBSystem = typDatenbank.MySQL Then
                        ' Only the date part of DatumVon is written here, so any time it carries
                        ' is ignored and the range starts at midnight.
                        sqlQuery = strFeld & " between '" & Format(DatumVon, "yyyy-MM-dd") & "' and '" & Format(DatumBis, "yyyy-MM-dd") & " 23:59:59'"
                    End If
                End With
                Return sqlQuery
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Two-column form: the start column must be on or after DatumVon and the end column on or
        ''' before the end of DatumBis's day, so a row matches only if its own span lies inside the
        ''' range. The database branches and the empty result for any other DBSystem match the
        ''' single-column overload.
        ''' </summary>
        Public Function sqlSelectZeitraum(ByVal vonFeld As String, ByVal bisFeld As String) As String

            Dim sqlQuery As String = ""

            Try
                With CFG.Client.MainDB
                    If .DBSystem = typDatenbank.Access Then
                        sqlQuery = vonFeld & " >=#" & convertDatumAccess(DatumVon) & "# and " & bisFeld & " <=#" & convertDatumAccess(DatumBis) & " 23:59:59#"
                    ElseIf .DBSystem = typDatenbank.MSSQL Then
                        sqlQuery = vonFeld & " >= '" & DatumVon.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' and " & bisFeld & "<='" & New DateTime(DatumBis.Year, DatumBis.Month, DatumBis.Day, 23, 59, 59).ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
                    ElseIf .DBSystem = typDatenbank.MySQL Then
                        sqlQuery = vonFeld & " >='" & Format(DatumVon, "yyyy-MM-dd") & "' and " & bisFeld & " <= '" & Format(DatumBis, "yyyy-MM-dd") & " 23:59:59'"
                    End If
                End With
                Return sqlQuery

            Catch ex As Exception
                sdsMessage(ex.Message)
                Return ""
            End Try
        End Function

        Public Function RowFilterSelectZeitraum(ByVal strFeld As String) As String

            Dim sqlQuery As String = ""

            Try
                ' Dates are joined to the string by the language's implicit conversion, so their
                ' text follows the current culture rather than a fixed SQL format; the end bound
                ' again covers the whole last day.
                sqlQuery = strFeld & " >='" & DatumVon & "' and " & strFeld & " <='" & New DateTime(DatumBis.Year, DatumBis.Month, DatumBis.Day, 23, 59, 59) & "'"

                Return sqlQuery
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return ""
            End Try
        End Function

        Public Function RowFilterSelectZeitraum(ByVal vonFeld As String, ByVal bisFeld As String) As String

            Dim sqlQuery As String = ""

            Try
                ' Same rule as the single-field version, but the start and end bounds are applied
                ' to separate columns.
                sqlQuery = vonFeld & " >='" & DatumVon & "' and " & bisFeld & " <='" & New DateTime(DatumBis.Year, DatumBis.Month, DatumBis.Day, 23, 59, 59) & "'"
                Return sqlQuery

            Catch ex As Exception
                sdsMessage(ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' iPart is compared directly with the column's year, for example iPart 2024 on MSSQL gives
        ''' "datepart(yyyy,col)=2024". Any database outside the three branches gets a message and an
        ''' empty string.
        ''' </summary>
        Public Function sqlDatePartYear(ByVal ColDatum As String, ByVal iPart As Integer) As String
            Try
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    Return "datepart('yyyy'," & ColDatum & ")=" & iPart.ToString
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                    Return "datepart(yyyy," & ColDatum & ")=" & iPart.ToString
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    Return "year(" & ColDatum & ")=" & iPart.ToString
                Else
                    sdsMessage("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                    Return ""
                End If
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return ""
            End Try
        End Function

        Public Function sqlDatePartQuartal(ByVal ColDatum As String, ByVal iPart As Integer) As String
            Try
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ' The year is taken from DatumBis and iPart is only the quarter number, so
                    ' iPart 2 with a range ending in year Y selects quarter 2 of Y whatever
                    ' DatumVon is.
                    Return "datepart('yyyy'," & ColDatum & ")=" & DatumBis.Year.ToString & " and datepart('q'," & ColDatum & ")=" & iPart.ToString
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                    Return "datepart(yyyy," & ColDatum & ")=" & DatumBis.Year.ToString & " and datepart(q," & ColDatum & ")=" & iPart.ToString
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    Return "year(" & ColDatum & ")=" & DatumBis.Year.ToString & " and quarter(" & ColDatum & ")=" & iPart.ToString
                Else
                    sdsMessage("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                    Return ""
                End If
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return ""
            End Try
        End Function

        Public Function sqlDatePartMonth(ByVal ColDatum As String, ByVal iPart As Integer) As String
            Try
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ' As with quarters, the year comes from DatumBis and iPart is the month number
                    ' 1 to 12.
                    Return "datepart('yyyy'," & ColDatum & ")=" & DatumBis.Year.ToString & " and datepart('m'," & ColDatum & ")=" & iPart.ToString
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                    Return "datepart(yyyy," & ColDatum & ")=" & DatumBis.Year.ToString & " and datepart(m," & ColDatum & ")=" & iPart.ToString
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    Return "year(" & ColDatum & ")=" & DatumBis.Year.ToString & " and month(" & ColDatum & ")=" & iPart.ToString
                Else
                    sdsMessage("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                    Return ""
                End If
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return ""
            End Try
        End Function


        ''' <summary>
        ''' Selects whole years from DatumVon's year to DatumBis's year inclusive, ignoring months
        ''' and days; the years are written as quoted literals.
        ''' </summary>
        Public Function sqlDateRangeYear(ByVal strFeld As String) As String

            Dim sqlQuery As String = ""

            Try
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    sqlQuery = "datepart('yyyy'," & strFeld & ") between '" & DatumVon.Year.ToString & "' and '" & DatumBis.Year.ToString & "'"
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                    sqlQuery = "datepart(yyyy," & strFeld & ") between '" & DatumVon.Year.ToString & "' and '" & DatumBis.Year.ToString & "'"
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    sqlQuery = "year(" & strFeld & ") between '" & DatumVon.Year.ToString & "' and '" & DatumBis.Year.ToString & "'"
                Else
                    sdsMessage("Funktion steht noch nicht zur Verfügung. Bitte wenden Sie sich an den Hersteller.", MsgBoxStyle.Exclamation, "SQL Engine")
                End If
                ' After the message for an unknown database, sqlQuery is still empty, so callers
                ' get "" here too.
                Return sqlQuery
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return ""
            End Try
        End Function


    End Structure

    ''' <summary>
    ''' By default only month ranges are offered; callers enable further kinds by setting these
    ''' public fields.
    ''' </summary>
    Public Class RangeTypeOptions
        Public SupportYear As Boolean = False
        Public SupportMonth As Boolean = True
        Public SupportQuarter As Boolean = False
        Public SupportFreeRange As Boolean = False

        <Browsable(False)>
        Public ReadOnly Property TypeSelectionVisible As Boolean
            Get
                Try
                    Dim i As Integer = 0
                    If SupportYear Then i += 1
                    If SupportQuarter Then i += 1
                    If SupportMonth Then i += 1
                    If SupportFreeRange Then i += 1
                    ' The type selector is worth showing only when more than one kind is enabled;
                    ' with exactly one there is nothing to choose.
                    Return i > 1
                Catch ex As Exception
                    sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Zeitraumnavigator")
                    Return False
                End Try
            End Get
        End Property

        Public Function RangeTypeToCaption(ByVal index As TypeDateRange) As String
            Try
                If index = TypeDateRange.Jahr Then
                    Return "Jahr"
                ElseIf index = TypeDateRange.byDatum Then
                    Return "Von ... bis"
                ElseIf index = TypeDateRange.Quartal Then
                    Return "Quartal"
                Else
                    ' Monat, rollMonat and rollJahr all fall through to the caption "Monat".
                    Return "Monat"
                End If
            Catch ex As Exception
                Return CType("-Fehler-", String)
            End Try
        End Function

        ''' <summary>
        ''' The mapping is fixed: Monat and any unlisted value give 0, Quartal 1, byDatum 2 and Jahr
        ''' 3, independent of the enum's own numbers.
        ''' </summary>
        Public Function RangeTypeToSelectorTabIndex(ByVal index As TypeDateRange) As Integer
            Try
                If index = TypeDateRange.Jahr Then
                    Return 3
                ElseIf index = TypeDateRange.byDatum Then
                    Return 2
                ElseIf index = TypeDateRange.Quartal Then
                    Return 1
                Else
                    Return 0
                End If
            Catch ex As Exception
                Return CType("-Fehler-", Integer)
            End Try
        End Function

        Public Function NextSupportedType(ByVal e As TypeDateRange) As TypeDateRange
            Try
                ' The cycle order is Jahr, Monat, Quartal, byDatum, which differs from the enum's
                ' numeric order, and only enabled kinds are included.
                Dim list As New Collection(Of TypeDateRange)
                If SupportYear Then list.Add(TypeDateRange.Jahr)
                If SupportMonth Then list.Add(TypeDateRange.Monat)
                If SupportQuarter Then list.Add(TypeDateRange.Quartal)
                If SupportFreeRange Then list.Add(TypeDateRange.byDatum)

                ' If e is not enabled, IndexOf returns -1, so the next step lands on the first
                ' enabled kind. With no kind enabled, list(0) throws and the catch returns Monat.
                Dim index As Integer = list.IndexOf(e)
                ' Wraps around: from the last enabled kind the cycle starts again at the first.
                If index = list.Count - 1 Then
                    Return list(0)
                Else
                    Return list(index + 1)
                End If

            Catch ex As Exception
                sdsMessage(ex.Message)
                Return TypeDateRange.Monat
            End Try
        End Function

        Public Function PreviousSupportedType(ByVal e As TypeDateRange) As TypeDateRange
            Try
                Dim list As New Collection(Of TypeDateRange)
                If SupportYear Then list.Add(TypeDateRange.Jahr)
                If SupportMonth Then list.Add(TypeDateRange.Monat)
                If SupportQuarter Then list.Add(TypeDateRange.Quartal)
                If SupportFreeRange Then list.Add(TypeDateRange.byDatum)

                Dim index As Integer = list.IndexOf(e)
                ' Index -1 (e not enabled) and 0 both wrap to the last enabled kind. An empty list
                ' makes list(-1) throw, which the catch turns into Monat.
                If index <= 0 Then
                    Return list(list.Count - 1)
                Else
                    Return list(index - 1)
                End If

            Catch ex As Exception
                sdsMessage(ex.Message)
                Return TypeDateRange.Monat
            End Try
        End Function

    End Class

#Region "Members"

    ''' <summary>
    ''' Wraps one sdsDateRange for the change delegate; it is a structure, so every handler gets its
    ''' own copy.
    ''' </summary>
    Public Structure sdsDateRangeEventArgs

        Dim DateSpan As sdsDateRange

    End Structure

#End Region

End Class
