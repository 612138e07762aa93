' Loads the outgoing payments of table Zahlungen into the inherited DataSet1 in one of three ways:
' a single payment by its Beleg, the payments of one month, or all of them. It then adds computed
' net and rate columns. The constructor and setZeitraum set the month and then call loadZA, and
' ViewZAMonth filters by that same month.
Imports ElroVio.SQLEngine
''' <summary>
''' Die Zahlungsausgänge (Tabelle Zahlungen), wie clsDataZE für die Eingänge: geladen für einen
''' Monat (fürMonat), alle oder eine ID.
''' </summary>
Public Class clsDataZA
    Inherits clsDataOperator

    ''' <summary>
    ''' Month and year of the range. They start at the current date and change only through
    ''' setZeitraum.
    ''' </summary>
    Private Jahr As Integer
    Private Monat As Integer
    ''' <summary>
    ''' Only fürMonat limits the query to one month; any other range loads the whole table.
    ''' </summary>
    Private dR As sdsDeclarations.typDataRange
    Private Const strTBL As String = "Zahlungen"

    Public Sub New(ByVal dR As sdsDeclarations.typDataRange, Optional ByVal Val As Object = Nothing, Optional ByVal ID As String = "")
        Try
            Monat = Month(Now)
            Jahr = Year(Now)
            Me.dR = dR
            loadZA(Val, ID)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Zahlungsausgänge")
        End Try
    End Sub

    Private Sub loadZA(Optional ByVal Val As Object = Nothing, Optional ByVal ID As String = "")
        ' A numeric ID takes priority and loads only that Beleg; an empty or non-numeric ID falls
        ' through to the range.
        If ID <> "" And IsNumeric(ID) Then
            modFaktura.fillParam(DataSet1, strTBL, "select * from Zahlungen where Beleg=@p0", CLng(ID))
        ElseIf dR = sdsDeclarations.typDataRange.fürMonat Then
            ' Half-open range from the first of the month to the first of the next, so any time on
            ' the last day is included.
            Dim von As New Date(Jahr, Monat, 1)
            modFaktura.fillParam(DataSet1, strTBL, "select * from Zahlungen where Datum>=@p0 and Datum<@p1", von, von.AddMonths(1))
        Else
            loadDaten(strTBL)
        End If
        ' Netto and the rate (mwstp) are shown and summed in the ZV list, derived as dlgZV does.
        With DataSet1.Tables(strTBL).Columns
            ' Added only once, because loadZA runs again on every setZeitraum and a duplicate
            ' column name throws.
            If Not .Contains("Netto") Then .Add("Netto", GetType(Double), "Betrag - ISNULL(MWST, 0)")
            ' Rate in percent of the net amount: Betrag 119 with MWST 19 gives Netto 100 and mwstp
            ' 19. A missing MWST counts as 0, and a Netto of 0 gives rate 0 instead of a division
            ' by zero.
            If Not .Contains("mwstp") Then .Add("mwstp", GetType(Double), "IIF(Betrag - ISNULL(MWST, 0) = 0, 0, ISNULL(MWST, 0) * 100 / (Betrag - ISNULL(MWST, 0)))")
        End With
        With DataSet1.Tables(strTBL).Columns("Beleg")
            ' New rows get keys -1, -2, … counting down until they are saved.
            .AutoIncrement = True
            .AutoIncrementSeed = -1
            .AutoIncrementStep = -1
        End With
    End Sub

    Public Sub setZeitraum(ByVal datum As Date)
        Try
            Monat = datum.Month
            Jahr = datum.Year
            ' Only the month and year of datum count; loadZA reloads without an ID.
            loadZA()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Public ReadOnly Property Tabelle() As DataTable
        Get
            Return DataSet1.Tables(strTBL)
        End Get
    End Property

    Public ReadOnly Property ViewZAMonth() As DataView
        Get
            ' The same half-open month as loadZA; when all payments are loaded, this view narrows
            ' them. Only deletions are allowed through it.
            Dim d As New Date(Jahr, Monat, 1)
            Dim dv As New DataView(DataSet1.Tables(strTBL))
            dv.AllowNew = False
            dv.AllowEdit = False
            dv.AllowDelete = True
            dv.RowFilter = "Datum >=" & SQLDate.DateToRowFilterString(d) & " and Datum <" & SQLDate.DateToRowFilterString(d.AddMonths(1))
            Return dv
        End Get
    End Property

    ''' <summary>Die bisher verwendeten Lieferanten (Spalte L) mit ihrer Nummer (LFNR, die dlgZV übernimmt) für die Auswahl</summary>
    Public ReadOnly Property viewLieferanten() As DataView
        Get
            ' A separate operator keeps the list out of DataSet1, and the query runs on every
            ' read.
            Dim op As New clsDataOperator
            op.loadDaten("L", "select distinct Lieferant as L, LFNR from Zahlungen where Lieferant is not null order by Lieferant")
            Return New DataView(op.DataSet1.Tables("L"))
        End Get
    End Property

    Public Function speichernZahlungen() As Boolean
        Return speichern(strTBL, "Beleg")
    End Function
End Class
