' Holds the payment-entry rows of table OPZE in the inherited DataSet1 and exposes one of them,
' rwR, as the current record. The constructor fixes the load mode dR, loads rows through loadZE
' and then selects the row with the given ZID. Single-field properties read and write rwR through
' getRowValue and setRowValue, and the total properties sum Betrag or Skonto over rows filtered by
' TZID. The view properties return fresh DataViews over the same table. speichernZE inserts a
' pending new row and saves through the inherited speichern, and setZeitraum changes Monat/Jahr
' and reloads.
Imports SDSLC
Imports SDSLC.sdsDatenbank
Imports ElroVio.SQLEngine
Imports ElroVio.SQLEngine.select
Imports ElroVio.sdsCls
Public Class clsDataZE
    Inherits clsDataOperator

#Region "Private Members"
    ''' <summary>
    ''' Period year; set from the clock in the constructor and overwritten by setZeitraum and by
    ''' loadZE in abMonat mode; read by the fürMonat query, startDate, IsActiveZeitraum and the
    ''' monthly views.
    ''' </summary>
    Private Jahr As Integer
    Private Monat As Integer
    ''' <summary>
    ''' Load mode fixed at construction; loadZE uses it to choose the query, and setZeitraum uses it
    ''' to decide whether the date is passed on.
    ''' </summary>
    Private dR As sdsDeclarations.typDataRange
    Private blDSNeu As Boolean
    ''' <summary>
    ''' Index of the current row; -1 means the table was empty and rwR is a detached new row that
    ''' speichernZE still has to add.
    ''' </summary>
    Private iAktuell As Integer
    Private strID As String
    ''' <summary>
    ''' Passed to OPZEListeARF when the table is loaded in idARF mode.
    ''' </summary>
    Private WorkflowID As Long = 0
    ''' <summary>
    ''' Name of the DataTable in DataSet1 and also the table named in the hand-built SQL in loadZE.
    ''' </summary>
    Private strTBL As String = "OPZE"
    ''' <summary>
    ''' Current row; every single-field property goes through it, and when it is Nothing the getters
    ''' return "" and the setters do nothing.
    ''' </summary>
    Private rwR As DataRow
#End Region

#Region "Public functions"
    ''' <summary>
    ''' Val is handed to loadZE, so its meaning depends on dR: a date for abMonat, an id for the id
    ''' modes, the ARF value for idARF.
    ''' </summary>
    Public Sub New(ByVal dR As sdsDeclarations.typDataRange, Optional ByVal Val As Object = Nothing, Optional ByVal ZID As String = "", Optional ByVal WorkFlow As Long = 0)
        Try

            ' Set before loadZE because the fürMonat query is built from Monat and Jahr; abMonat
            ' replaces them from Val.
            Monat = Month(Now)
            Jahr = Year(Now)
            Me.dR = dR
            WorkflowID = WorkFlow
            ' loadZE is called without ZID, so it leaves rwR Nothing when rows exist; the search
            ' below then picks the row. With an empty table the search is skipped, and the
            ' detached new row and index -1 stay in place for speichernZE.
            Call loadZE(Val)
            Me.strID = ZID

            If ZID <> "" Then
                With DataSet1.Tables(strTBL)
                    If .Rows.Count > 0 Then
                        For iAktuell = 0 To .Rows.Count - 1
                            ' The Object column value is compared with the String by late binding.
                            If .Rows(iAktuell).Item("ZID") = ZID Then
                                rwR = .Rows(iAktuell)
                                Exit For
                            End If
                        Next
                    End If
                End With
            End If
        Catch ex As Exception

            ' Errors are only shown as a message, so the object still exists with whatever state
            ' was reached.
            Stg.sdsMessage(ex.Message, , "Zahlungseingänge")

        End Try
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' getRowValue returns dates as short-date strings, and the return converts that string back to
    ''' Date implicitly.
    ''' </summary>
    Public Property BelegDatum() As Date
        Get
            Return getRowValue("Datum")
        End Get
        Set(ByVal value As Date)
            Call setRowValue("Datum", value)
        End Set
    End Property

    Public Property FID() As Long
        Get
            FID = getRowValue("FID")
        End Get
        Set(ByVal value As Long)
            Call setRowValue("FID", value)
        End Set
    End Property

    Public Property typBuchung() As Integer
        Get
            ' getRowValue yields "" for a null column or a missing current row, so that case maps
            ' to 0 here and in the numeric getters below.
            If getRowValue("TZID") = "" Then
                Return 0
            Else
                Return getRowValue("TZID")
            End If
        End Get
        Set(ByVal value As Integer)
            Call setRowValue("TZID", value)
        End Set
    End Property

    Public Property Bankkonto() As Integer
        Get
            If getRowValue("Konto") = "" Then
                Return 0
            Else
                Return getRowValue("Konto")
            End If
        End Get
        Set(ByVal value As Integer)
            Call setRowValue("Konto", value)
        End Set
    End Property

    Public Property Sachkonto() As Integer
        Get
            If getRowValue("SK") = "" Then
                Return 0
            Else
                Return getRowValue("SK")
            End If
        End Get
        Set(ByVal value As Integer)
            Call setRowValue("SK", value)
        End Set
    End Property

    Public Property SkontoBetrag() As Double
        Get
            If getRowValue("Skonto") = "" Then
                Return 0
            Else
                Return getRowValue("Skonto")
            End If
        End Get
        Set(ByVal value As Double)
            Call setRowValue("Skonto", value)
        End Set
    End Property

    Public Property Betrag() As Double
        Get
            If getRowValue("Betrag") = "" Then
                Return 0
            Else
                Return getRowValue("Betrag")
            End If
        End Get
        Set(ByVal value As Double)
            Call setRowValue("Betrag", value)
        End Set
    End Property

    Public Property MWST() As Double
        Get
            If getRowValue("MWST") = "" Then
                Return 0
            Else
                Return getRowValue("MWST")
            End If
        End Get
        Set(ByVal value As Double)
            Call setRowValue("MWST", value)
        End Set
    End Property

    Public Property Vermerk() As String
        Get
            Return getRowValue("Vermerk")
        End Get
        Set(ByVal value As String)
            Call setRowValue("Vermerk", value)
        End Set
    End Property

    Public Property ErstellDatum() As Date
        Get
            Return getRowValue("ErstDat")
        End Get
        Set(ByVal value As Date)
            Call setRowValue("ErstDat", value)
        End Set
    End Property

    ''' <summary>
    ''' ermittelt den Gesamtbetrag der einem Filter entspricht
    ''' </summary>
    ''' <param name="strFilter">Rowfilter</param>
    ''' <value>Standardfilter=TZID&lt;&gt;3</value>
    ''' <returns>Betrag</returns>
    Public ReadOnly Property GesamtAusgleich(Optional ByVal strFilter As String = "TZID<>3") As Double

        Get
            'Summe Zahlungen
            Dim strD As Object = DataSet1.Tables(strTBL).Compute("sum(Betrag)", strFilter)
            Dim dbl As Double
            If IsNumeric(strD) Then dbl = CDbl(strD)
            'Summe Skonto
            strD = DataSet1.Tables(strTBL).Compute("sum(Skonto)", strFilter)
            If IsNumeric(strD) Then dbl = dbl + strD

            Return dbl

        End Get
    End Property

    ReadOnly Property GesamtZE(ByVal IncludeDUN As Boolean) As Double
        Get
            Try
                Dim strD As Object
                Dim dbl As Double
                Dim strFilter As String
                ' True drops TZID 3 rows and sums types below 5 otherwise; False sums every type
                ' below 5, including 3.
                If IncludeDUN = True Then
                    strFilter = "TZID<>3 and TZID<5"
                Else
                    strFilter = "TZID<5"

                End If
                strD = DataSet1.Tables(strTBL).Compute("sum(Betrag)", strFilter)

                If IsNumeric(strD) Then dbl = CDbl(strD)
                Return dbl

            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return 0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Ermittelt den Gesamtbetrag aller Transaktionen mit Ausgleich der Belegposten (Kat. >6)
    ''' </summary>
    ''' <returns>Betrag</returns>
    Public ReadOnly Property GesamtAusbuchung() As Double

        Get
            Dim dbl As Double
            ' Builds a view over Tabelle with TZID above 6, the same rows as ViewAusbuchungen, and
            ' adds their Betrag one row at a time.
            Dim dv As DataView = New DataView(Tabelle)
            dv.RowFilter = "TZID>6"
            If dv.Count > 0 Then

                For z = 0 To dv.Count - 1
                    dbl = dbl + dv(z).Item("Betrag")
                Next
            End If
            Return dbl
        End Get
    End Property

    ''' <summary>
    ''' ermittelt den Gesamtbetrag der Skonti
    ''' </summary>
    ''' <returns>Betrag</returns>
    Public ReadOnly Property GesamtSkonto() As Double

        Get
            'Summe Skonto
            Dim strD As Object = DataSet1.Tables(strTBL).Compute("sum(Skonto)", "")
            Dim dbl As Double
            If IsNumeric(strD) Then dbl = CDbl(strD)

            Return dbl

        End Get

    End Property

    ''' <summary>
    ''' ermittelt den Gesamt-Betrag der Mahngebühren
    ''' </summary>
    ''' <value>Filter=TZID=3</value>
    ''' <returns>Betrag</returns>
    Public ReadOnly Property GesamtZahlungMahnkosten() As Double

        Get

            Dim dbl As Double
            ' Sums Betrag of the TZID 3 rows only, the rows that GesamtAusgleich leaves out by
            ' default.
            Dim dv As DataView = New DataView(Tabelle)
            dv.RowFilter = "TZID=3"
            If dv.Count > 0 Then

                For z = 0 To dv.Count - 1
                    dbl = dbl + dv(z).Item("Betrag")
                Next
            End If
            Return dbl

        End Get

    End Property

    ReadOnly Property startDate() As Date
        Get

            Try
                ' First day of the current period; on error Nothing becomes the default Date
                ' value.
                Dim d As New Date(Jahr, Monat, 1)
                Return d
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property


    ''' <summary>
    ''' Anzahl der geladenen Belege 
    ''' </summary>
    ''' <value>Long</value>
    ''' <returns>Anzahl</returns>
    Public ReadOnly Property AnzahlBelege() As Long
        Get
            Try

                ' Counts the rows of the loaded table, whatever their TZID or date.
                Return DataSet1.Tables(strTBL).Rows.Count
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return 0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Aktuella Position im Sinne von Belegspalte
    ''' </summary>
    ''' <value>Integer</value>
    ''' <returns>Indexposition</returns>
    Public ReadOnly Property AktuellerBelegIndex() As Integer
        Get
            Try

                ' Gives a one-based position, so the -1 used for an empty table becomes 0.
                Return iAktuell + 1
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return 0
            End Try
        End Get
    End Property
#End Region

    Public Sub setZeitraum(ByVal datum As Date)

        Try
            ' Monat and Jahr are set first because the reload builds its query from them.
            Monat = datum.Month
            Jahr = datum.Year
            ' Only abMonat needs the date as Val, since loadZE reads the period and the lower
            ' bound from it; the other modes reload with no value.
            If dR = sdsDeclarations.typDataRange.abMonat Then
                Call loadZE(datum)
            Else
                Call loadZE()
            End If
        Catch ex As Exception

            Stg.sdsMessage(ex.Message)

        End Try

    End Sub

    Public Function IsActiveZeitraum(ByVal M As Integer, ByVal J As Integer) As Boolean

        Try
            ' True only when both month and year match the loaded period.
            If M = Monat And J = Jahr Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception

            Stg.sdsMessage(ex.Message, , "Zeitraum vergleichen")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Laden anhand der in der Klasse gesetzten Lademethode sdsDeclaration.typDataRange
    ''' </summary>
    ''' <param name="Val">Param muss je nach Lademethode einen Wert beinhalten.</param>
    ''' <remarks>Monat Modul muss im Instantiierungsprozess gesetzt sein.</remarks>
    Public Sub loadZE(Optional ByVal Val As Object = Nothing, Optional ByVal ZID As String = "")

        Try
            Dim strTMP As String = ""
            Dim strTMP1 As String
            Dim s As sdsConfiguration.InvoiceNumberFormat

            ' DataSet.Clear empties every table of DataSet1 but keeps their columns, so calculated
            ' columns added on an earlier load are still present afterwards.
            If (DataSet1.Tables.Contains(strTBL)) Then DataSet1.Clear()

            If dR = sdsDeclarations.typDataRange.fürMonat Then
                strTMP = SQLEngine.Payments.DataPayments.ZEMonth(Monat, Jahr)

            ElseIf dR = sdsDeclarations.typDataRange.abMonat Then

                ' Val must be a date here; the period becomes its month and year, and the rows
                ' dated on or after it are selected.
                Monat = Month(Val)
                Jahr = Year(Val)
                strTMP1 = SQLEngine.SQLDate.VergleichDatum("Datum", Val, ElroVio.sdsDeclarations.typVergleich.GrößerGleich)
                strTMP = "select * from OPZE where " & strTMP1


            ElseIf dR = sdsDeclarations.typDataRange.idZahlung Then
                ' CLng turns Val into a number before it is joined into the SQL text.
                strTMP = "select * from OPZE where ZID=" & CLng(Val).ToString
            ElseIf dR = sdsDeclarations.typDataRange.idRechnung Then
                ' Selects the payments whose FID or whose ARFID equals the given id.
                strTMP = "select * from OPZE where FID=" & CLng(Val).ToString & " or ARFID=" & CLng(Val).ToString

            ElseIf dR = sdsDeclarations.typDataRange.idARF Then
                strTMP = SQLEngine.SQLStrings.OPZEListeARF(WorkflowID, Val)

            End If

            Call loadDaten(strTBL, strTMP, False)

            If dR = sdsDeclarations.typDataRange.fürMonat Then
                With DataSet1.Tables(strTBL)
                    ' Calculated column: TZID null or 0 shows SK, 20 shows "-", 21 shows SK, and
                    ' every other type shows "autom."; TZID 7, for example, shows "autom.". The
                    ' Contains check is needed because columns survive the Clear above.
                    If .Columns.Contains("SKNR") = False Then .Columns.Add("SKNR", GetType(String), "iif(isnull(TZID,0)=0,SK,iif(TZID=20,'-',iif(TZID=21,SK,'autom.')))")

                    s = CFG.Globale.BelegNrFormatFaktura
                    ' Formatted number columns are added only when all three format settings are
                    ' on, and only in fürMonat mode; their expressions come from the configured
                    ' format applied to FID, YNR and RNR.
                    If s.R And _
                        s.UseInLists And _
                        s.ListFormattingModel = sdsConfiguration.InvoiceNumberFormat.ListFormatting.CalcedColumn Then

                        If .Columns.Contains("FIDF") = False Then .Columns.Add("FIDF", GetType(String), s.ToColumnFormatExpression("FID"))
                        If .Columns.Contains("JNR") = False Then .Columns.Add("JNR", GetType(String), s.ToColumnFormatExpression("YNR"))
                        If .Columns.Contains("RNRF") = False Then .Columns.Add("RNRF", GetType(String), s.ToColumnFormatExpression("RNR"))
                    End If
                End With
            End If

            With DataSet1.Tables(strTBL)
                ' Resets the current row before choosing a new one, so no row from the old load
                ' stays current.
                Me.rwR = Nothing
                If .Rows.Count = 0 Then
                    Me.iAktuell = -1
                    ' NewRow takes the table schema but stays detached, so setters can fill it
                    ' before speichernZE adds it.
                    Me.rwR = .NewRow
                ElseIf ZID <> "" Then
                    For iAktuell = 0 To .Rows.Count - 1
                        If .Rows(iAktuell).Item("ZID") = ZID Then
                            rwR = .Rows(iAktuell)
                            Exit For
                        End If
                    Next
                Else
                    ' Without ZID the index points at the first row, but rwR stays Nothing, so the
                    ' field properties read empty values until a row is chosen.
                    Me.iAktuell = 0
                End If

            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try

    End Sub

    Public Function speichernZE(Optional ByVal rw As DataRow = Nothing, Optional ByVal alle As Boolean = False) As Boolean

        Try

            If alle = False Then
                ' Adds the pending new row once and records its real index, so a second call does
                ' not add it again.
                If iAktuell = -1 Then
                    DataSet1.Tables(strTBL).Rows.Add(Me.rwR)
                    iAktuell = DataSet1.Tables(strTBL).Rows.IndexOf(Me.rwR)
                End If

                If Not rw Is Nothing Then
                    ' A detached row passed by the caller is added first, and EndEdit then commits
                    ' its pending edits so the save sees them.
                    If rw.RowState = DataRowState.Detached Then DataSet1.Tables(strTBL).Rows.Add(rw)
                    rw.EndEdit()
                End If

            End If

            ' Saves the table through the inherited speichern with ZID as the key column; with
            ' alle True only this save runs.
            Return Me.speichern(strTBL, "ZID", True)


        Catch ex As Exception

            Stg.sdsMessage(ex.Message)
            Return False
        End Try

    End Function

    Private Function getRowValue(ByVal strName As String) As Object

        Try

            If Not rwR Is Nothing Then
                ' Null and a missing current row both come back as "", which the numeric
                ' properties turn into 0.
                If rwR.IsNull(strName) Then
                    Return ""
                ElseIf IsDate(rwR(strName)) Then
                    Return Format(rwR(strName), "d")
                Else
                    Return rwR(strName)

                End If
            Else
                Return ""
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return Nothing

        End Try

    End Function

    Private Sub setRowValue(ByVal strName As String, ByVal Val As Object)
        Try

            ' With no current row the value is dropped silently; column errors are shown with the
            ' column name as the message title.
            If Not Me.rwR Is Nothing Then rwR(strName) = Val

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , strName)

        End Try

    End Sub

    Public ReadOnly Property Tabelle() As DataTable
        Get
            Try
                ' Also the source for the loops in GesamtAusbuchung and GesamtZahlungMahnkosten.
                Return DataSet1.Tables(strTBL)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Gibt eine sortierte DataView zurück
    ''' </summary>
    ''' <value>Add</value>
    ''' <value>Delete</value>
    ''' <value>Edit</value>
    ''' <returns>Dataview</returns>
    ''' <remarks>kann nur lesend bearbeitet werden(Edit,Add=False) und löschen</remarks>
    Public ReadOnly Property ViewAlle(Optional ByVal add As Boolean = False, Optional ByVal del As Boolean = True, Optional ByVal edit As Boolean = False) As DataView
        Get
            Try
                ' Each call returns a new view, sorted newest date first, whose edit flags come
                ' from the arguments.
                Dim dv As DataView = New DataView(DataSet1.Tables(strTBL))
                With dv
                    .AllowNew = add
                    .AllowEdit = edit
                    .AllowDelete = del
                    .Sort = "Datum desc"
                End With
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Gibt eine DataView auf den Hauptbetragsdaten zurück
    ''' </summary>
    ''' <value>Add</value>
    ''' <value>Delete</value>
    ''' <value>Edit</value>
    ''' <returns>Dataview</returns>
    ''' <remarks>kann nur lesend bearbeitet werden(Edit,Add=False) und löschen</remarks>
    Public ReadOnly Property ViewZE(Optional ByVal add As Boolean = False, Optional ByVal del As Boolean = True, Optional ByVal edit As Boolean = False) As DataView
        Get

            Try
                Dim dv As DataView = New DataView(DataSet1.Tables(strTBL))
                With dv
                    .AllowNew = add
                    .AllowEdit = edit
                    .AllowDelete = del
                    ' TZID below 7 selects the main payment rows, the complement of
                    ' ViewAusbuchungen for rows that have a type.
                    .RowFilter = "TZID<7"
                End With
                Return dv
            Catch ex As Exception

                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Gibt eine DataView auf den Hauptbetragsdaten zurück im Monat
    ''' </summary>
    ''' <returns>Dataview</returns>
    ''' <remarks>kann nur lesend bearbeitet werden(Edit,Add=False) und löschen</remarks>
    Public ReadOnly Property ViewZEMonth() As DataView
        Get

            Try
                Dim dv As DataView = New DataView(DataSet1.Tables(strTBL))
                With dv
                    .AllowNew = False
                    .AllowEdit = False
                    .AllowDelete = True
                    ' The range runs from the first day of the period up to, but not including,
                    ' the first day of the next month; DateAdd carries over the year, so Monat 12
                    ' ends at month 1 of the next year.
                    Dim d As New Date(Jahr, Monat, 1)
                    .RowFilter = "TZID<7 and Datum >=" & SQLEngine.SQLDate.DateToRowFilterString(d) & " and Datum <" & SQLEngine.SQLDate.DateToRowFilterString(DateAdd(DateInterval.Month, 1, d))

                End With
                Return dv
            Catch ex As Exception

                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Gibt eine Dataview auf die Ausbuchungen zurück
    ''' </summary>
    ''' <value>Add</value>
    ''' <value>Delete</value>
    ''' <value>Edit</value>
    ''' <returns>Dataview</returns>
    ''' <remarks>kann nur lesend bearbeitet werden(Edit,Add=False) und löschen</remarks>
    Public ReadOnly Property ViewAusbuchungen(Optional ByVal add As Boolean = False, Optional ByVal del As Boolean = True, Optional ByVal edit As Boolean = False) As DataView
        Get

            Try
                Dim dv As DataView = New DataView(DataSet1.Tables(strTBL))
                With dv
                    .AllowNew = add
                    .AllowEdit = edit
                    .AllowDelete = del
                    ' TZID above 6 selects the write-off rows that GesamtAusbuchung adds up.
                    .RowFilter = "TZID>6"
                End With
                Return dv
            Catch ex As Exception

                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Gibt eine Dataview auf die Ausbuchungen im Monat zurück, bezogen auf das gesetzte Monat und Jahr der Klasse
    ''' </summary>
    ''' <returns>Dataview</returns>
    ''' <remarks>kann nur lesend bearbeitet werden(Edit,Add=False) und löschen</remarks>
    Public ReadOnly Property ViewAusbuchungenMonth() As DataView
        Get

            Try
                Dim dv As DataView = New DataView(DataSet1.Tables(strTBL))
                With dv
                    .AllowNew = False
                    .AllowEdit = False
                    .AllowDelete = True
                    Dim d As New Date(Jahr, Monat, 1)
                    ' Same half-open month range as ViewZEMonth, applied to the write-off rows.
                    .RowFilter = "TZID>6 and Datum >=" & SQLEngine.SQLDate.DateToRowFilterString(d) & " and Datum <" & SQLEngine.SQLDate.DateToRowFilterString(DateAdd(DateInterval.Month, 1, d))

                End With
                Return dv
            Catch ex As Exception

                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property

End Class
