' Loads the bookings of the chosen period into the Buchungen table, shows them in the grid and
' writes them as DATEV files. cmdLoad runs loadBuchungen. It fetches each query result through
' loadQuery, turns every row into a booking with addBuchung, and gets the accounts from
' ErloesKonto and Debitor. cmdExport runs writeDatev, which splits Buchungen by Vorgang into two
' batch files written by writeStapel under a Kopfzeile header, then writes the new debitors and
' creditors and flags them as exported. The header reads the period from the date pickers when the
' file is written, so it follows their current values, not necessarily the loaded ones.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Finance data export for the accountant: collects the bookings of a period (invoices and
''' cancellations split by VAT rate, or under cash-basis reporting the payments received; partial
''' payments, dunning fees, optionally discounts, deductions and write-offs; outgoing payments and
''' the cash book) with the queries of SQLEngine.DATEV, assigns the revenue accounts of
''' CFG.Globale.FinanceDataExportSettings.ProceedAccountList and writes DATEV booking batches
''' (EXTF, CSV) and the debitors and creditors not yet exported. The settings are edited in dlgDatevCFG.
''' </summary>
Public Class frmExportFinance

    ''' <summary>
    ''' Holds every query result as a named table in its DataSet1; loadQuery replaces a table of the
    ''' same name on each call.
    ''' </summary>
    Private cd As New clsDataOperator
    ''' <summary>
    ''' Working list of bookings, rebuilt by each load and read by the grid, showSumme and
    ''' writeDatev; Vorgang 11 marks outgoing payments and 3 the cash book.
    ''' </summary>
    Private Buchungen As DataTable

    Public Sub New()
        Me.InitializeComponent()
        Try
            ' Vorschlag: der Vormonat
            Dim first As New Date(Today.Year, Today.Month, 1)
            ' For any day in March, first is 1 March, so von becomes 1 February and bis the last
            ' day of February (28 or 29); in January the year rolls back to December.
            dtVon.Value = first.AddMonths(-1)
            dtBis.Value = first.AddDays(-1)
            ' An empty table with all columns is bound at once, so the grid layout finds its
            ' columns before the first load.
            Buchungen = newBuchungsTable()
            UltraGrid1.DataSource = Buchungen
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Column names are used by the grid layout, by writeStapel and by the Select filters on
    ''' Vorgang, so a rename must follow through all of them.
    ''' </summary>
    Private Function newBuchungsTable() As DataTable
        Dim t As New DataTable("Buchungen")
        With t.Columns
            .Add("Umsatz", GetType(Double))
            .Add("SH", GetType(String))
            .Add("Konto", GetType(String))
            .Add("Gegenkonto", GetType(String))
            .Add("Belegfeld1", GetType(String))
            .Add("Belegdatum", GetType(Date))
            .Add("Buchungstext", GetType(String))
            .Add("MwSt", GetType(Double))
            .Add("Vorgang", GetType(Integer))
            .Add("BU", GetType(String))
        End With
        Return t
    End Function

#Region "Daten"

    ''' <summary>Revenue account for Vorgang and VAT rate; falls back to Vorgang 0.</summary>
    Private Function ErloesKonto(ByVal accounts As DataTable, ByVal Vorgang As Integer, ByVal MwSt As Double) As String
        If IsNothing(accounts) Then Return ""
        ' Tries the exact Vorgang first, then 0: for Vorgang 5 and 19 % a row (5, 19) wins, else
        ' (0, 19), else "". The first matching row in table order wins, rows with a null Vorgang
        ' or MwSt never match, and rates count as equal within 0.001 because they are Doubles.
        For Each v As Integer In New Integer() {Vorgang, 0}
            For Each r As DataRow In accounts.Rows
                If Not r.IsNull("Vorgang") AndAlso CInt(r("Vorgang")) = v AndAlso Not r.IsNull("MwSt") AndAlso Math.Abs(CDbl(r("MwSt")) - MwSt) < 0.001 Then
                    Return r("Konto").ToString
                End If
            Next
        Next
        ' An unmatched rate still yields a booking, with an empty Gegenkonto.
        Return ""
    End Function

    ''' <summary>
    ''' Several queries share a name (both Abschlagszahlung queries, Kasse once per month), so a
    ''' returned table stays valid only until the next loadQuery with that name. Empty SQL or a
    ''' failed load returns Nothing, and every caller then skips that query.
    ''' </summary>
    Private Function loadQuery(ByVal Name As String, ByVal SQL As String) As DataTable
        If String.IsNullOrEmpty(SQL) Then Return Nothing
        With cd.DataSet1.Tables
            If .Contains(Name) Then .Remove(Name)
        End With
        If Not cd.loadDaten(Name, SQL, False) Then Return Nothing
        Return cd.DataSet1.Tables(Name)
    End Function

    Private Sub addBuchung(ByVal Umsatz As Double, ByVal SH As String, ByVal Konto As String, ByVal Gegenkonto As String, ByVal Beleg As String, ByVal Datum As Object, ByVal Text As String, ByVal MwSt As Double, ByVal Vorgang As Integer, Optional ByVal BU As Object = Nothing)
        ' Amounts that round to 0.00, such as 0.004 or -0.004, add no row.
        If Math.Round(Umsatz, 2) = 0 Then Exit Sub
        Dim r As DataRow = Buchungen.NewRow
        ' DATEV erwartet positive Beträge; das Vorzeichen steckt im Soll/Haben-Kennzeichen
        If Umsatz < 0 Then
            ' With side "S", -119.00 becomes 119.00 on "H"; any side other than "S" turns into
            ' "S".
            Umsatz = -Umsatz
            SH = If(SH = "S", "H", "S")
        End If
        r("Umsatz") = Math.Round(Umsatz, 2)
        r("SH") = SH
        r("Konto") = Konto
        r("Gegenkonto") = Gegenkonto
        r("Belegfeld1") = Beleg
        ' A value that is not a date leaves Belegdatum null, and writeStapel then writes an empty
        ' date field.
        If IsDate(Datum) Then r("Belegdatum") = CDate(Datum)
        r("Buchungstext") = Strings.Left(Text, 60)
        r("MwSt") = MwSt
        r("Vorgang") = Vorgang
        ' Without a BU value the column stays null, which writeStapel writes as an empty quoted
        ' field.
        If Not IsNothing(BU) AndAlso Not IsDBNull(BU) Then r("BU") = BU.ToString
        Buchungen.Rows.Add(r)
    End Sub

    ''' <summary>Debitor of a query row; with a fixed number every customer books on DatevFixedFakturaAccount.</summary>
    Private Function Debitor(ByVal r As DataRow) As String
        With CFG.Globale.FinanceDataExportSettings
            ' The fixed-number setting overrides the Debitor column of every query row.
            If .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.FixedNumber Then Return .DatevFixedFakturaAccount.ToString
        End With
        Return r("Debitor").ToString
    End Function

    ''' <summary>
    ''' Builds the bookings in a fixed order: invoices and cancellations, payments received,
    ''' optional reductions, outgoing payments, then the cash book. Buchungen is replaced at the
    ''' start, and the grid is rebound and totalled only at the end.
    ''' </summary>
    Private Sub loadBuchungen()
        Dim von As Date = CDate(dtVon.Value).Date
        Dim bis As Date = CDate(dtBis.Value).Date
        ' A reversed period stops before anything is cleared, so the previous bookings stay in the
        ' grid.
        If bis < von Then
            Stg.sdsMessage("Das Ende des Zeitraums liegt vor seinem Beginn.", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Buchungen = newBuchungsTable()
        Dim st As sdsConfiguration.ParameterFinanceDataExport = CFG.Globale.FinanceDataExportSettings
        Dim accounts As DataTable = st.ProceedAccountList
        ' Period filter on the payment date, shared by the payment, dunning and reduction queries;
        ' the other queries build filters on their own date columns.
        Dim zr As String = SQLEngine.SQLDate.Zeitraum("OPZE.Datum", von, bis, False)

        'Ausgangsrechnungen und Stornos, je MwSt-Satz (bei Ist-Versteuerung statt dessen die Zahlungseingänge)
        Dim qR As New List(Of String())
        ' Under cash-basis reporting qR stays empty and the loop below adds nothing; revenue then
        ' comes from the payments received.
        If Not st.UseCashBasisReporting Then
            ' Each entry holds the table name, the SQL and the booking side: "S" for invoices, "H"
            ' for cancellations, which reverse them on the cancellation date.
            qR.Add(New String() {"R", SQLEngine.DATEV.DatevStrings.Rechnungen(SQLEngine.SQLDate.Zeitraum("Datum", von, bis, False)), "S"})
            qR.Add(New String() {"Stornos", SQLEngine.DATEV.DatevStrings.Stornos(SQLEngine.SQLDate.Zeitraum("RStorno.Datum", von, bis, False)), "H"})
        End If
        For Each q As String() In qR
            Dim tR As DataTable = loadQuery(q(0), q(1))
            If IsNothing(tR) Then Continue For
            For Each r As DataRow In tR.Rows
                ' Each row must supply FID, keyB, Datum, Kunde and, unless a fixed number is set,
                ' Debitor.
                Dim fid As Long = CLng(r("FID"))
                Dim keyB As Integer = CInt(r("keyB"))
                ' je MwSt-Satz der Gesamtpreis des Belegs: Artikel mit ihren Zuschlägen/Rabatten und die Gesamtpreisraten
                Dim sums As DataTable = New clsDataPositionen(fid.ToString, typFaktura.Rechnung).GesamtPreiseInvoice.ToTableOnMWSTInvoice.Table
                ' Adds one booking per VAT rate row of the document, with that rate's Brutto on
                ' the revenue account for keyB and the rate, and the FID as document number; a
                ' negative Brutto is flipped to the other side by addBuchung.
                For Each s As DataRow In sums.Rows
                    Dim mw As Double = modFaktura.toDouble(s("Satz"))
                    Dim brutto As Double = modFaktura.toDouble(s("Brutto"))
                    ' Rechnung: Debitor an Erlös (Soll); das Storno kehrt die Buchung zu seinem Datum um (Haben)
                    addBuchung(brutto, q(2), Debitor(r), ErloesKonto(accounts, keyB, mw), fid.ToString, r("Datum"), r("Kunde").ToString, mw, keyB)
                Next
            Next
        Next

        'Zahlungseingänge: bei Ist-Versteuerung als Erlös, sonst Abschlagszahlungen (Soll) und die mit der
        'Schlussrechnung verrechneten vorausgegangenen Abschlagszahlungen (Haben); Mahnkosten immer
        Dim qZE As New List(Of String())
        If st.UseCashBasisReporting Then
            ' Cash basis: payments received are booked as revenue with side "S".
            qZE.Add(New String() {"Zahlungseingang", SQLEngine.DATEV.DatevStrings.ZahlungseingangLieferungLeistung(zr), "S"})
        Else
            qZE.Add(New String() {"Abschlagszahlung", SQLEngine.DATEV.DatevStrings.AbschlagsZahlungen(zr), "S"})
            ' The preceding down payments settled by the final invoice are filtered on the invoice
            ' date R.Datum and booked on "H". The entry reuses the table name of the line above;
            ' loading happens inside the loop, so the first result is finished before it is
            ' replaced.
            qZE.Add(New String() {"Abschlagszahlung", SQLEngine.DATEV.DatevStrings.VorausgegangeneAbschlagsZahlungen(SQLEngine.SQLDate.Zeitraum("R.Datum", von, bis, False), bis), "H"})
        End If
        ' Dunning fees are loaded under either reporting mode.
        qZE.Add(New String() {"Mahnkosten", SQLEngine.DATEV.DatevStrings.Mahnkosten(zr), "S"})
        For Each q As String() In qZE
            Dim t As DataTable = loadQuery(q(0), q(1))
            If IsNothing(t) Then Continue For
            For Each r As DataRow In t.Rows
                Dim keyB As Integer = CInt(r("keyB"))
                Dim mw As Double = modFaktura.toDouble(r("MwSt"))
                ' The invoice number goes to Belegfeld1, and the text carries the query name, e.g.
                ' "Mahnkosten " followed by the customer.
                addBuchung(modFaktura.toDouble(r("Brutto")), q(2), Debitor(r), ErloesKonto(accounts, keyB, mw), r("RNR").ToString, r("Datum"), q(0) & " " & r("Kunde").ToString, mw, keyB)
            Next
        Next

        'Zahlungsvorgänge mit Erlösschmälerung (bei Ist-Versteuerung nur die Skonti, die der Zahlungseingang als Erlös enthält;
        'Ausbuchungen und Abzüge mindern dort keinen gebuchten Erlös)
        If checkPayments.Checked Then
            ' All three reductions are booked on "H"; under cash basis only Skonti is loaded, as
            ' the next line skips the others.
            For Each q As String() In New String()() {
                    New String() {"Skonti", SQLEngine.DATEV.DatevStrings.Skonti(zr)},
                    New String() {"Ausbuchungen", SQLEngine.DATEV.DatevStrings.Ausbuchungen(zr)},
                    New String() {"Abzuege", SQLEngine.DATEV.DatevStrings.Abzüge(zr)}}
                If st.UseCashBasisReporting AndAlso q(0) <> "Skonti" Then Continue For
                Dim t As DataTable = loadQuery(q(0), q(1))
                If IsNothing(t) Then Continue For
                For Each r As DataRow In t.Rows
                    Dim keyB As Integer = CInt(r("keyB"))
                    Dim mw As Double = modFaktura.toDouble(r("MwSt"))
                    Dim gk As String = ""
                    ' A non-empty SK column, where the query has one, gives the contra account;
                    ' otherwise the revenue account for keyB and the rate is used. The BU key
                    ' likewise comes from the U column only when the query has it.
                    If t.Columns.Contains("SK") AndAlso Not r.IsNull("SK") Then gk = r("SK").ToString
                    If gk = "" Then gk = ErloesKonto(accounts, keyB, mw)
                    ' Erlösschmälerung an Debitor (Haben beim Debitor)
                    addBuchung(modFaktura.toDouble(r("Brutto")), "H", Debitor(r), gk, r("RNR").ToString, r("Datum"), q(0) & " " & r("Kunde").ToString, mw, keyB, If(t.Columns.Contains("U"), r("U"), Nothing))
                Next
            Next
        End If

        'Zahlungsausgänge: Sachkonto der Zahlung an Kreditor; Vorgang 11 für den Stapel der Eingangsrechnungen
        Dim tZA As DataTable = loadQuery("Zahlungsausgang", SQLEngine.DATEV.DatevStrings.ZahlungsAusgang(von, bis))
        ' Vorgang 11 sends these rows to the separate batch in writeDatev; Konto is the creditor,
        ' Gegenkonto the payment's SK account, and the date is BDatum.
        If Not IsNothing(tZA) Then
            For Each r As DataRow In tZA.Rows
                Dim mw As Double = modFaktura.toDouble(r("MSATZ"))
                ' One scalar query per row looks up the BU key from the SK account and the rate.
                Dim bu As Object = modFaktura.scalarParam(SQLEngine.DATEV.DatevStrings.ZahlungsAusgangU(r("SK").ToString, mw))
                ' Das Vorzeichen steckt im Soll/Haben-Kennzeichen der Abfrage
                addBuchung(Math.Abs(modFaktura.toDouble(r("Brutto"))), r("SH").ToString, r("Kreditor").ToString, r("SK").ToString, r("RNR").ToString, r("BDatum"), r("Lieferant").ToString, mw, 11, bu)
            Next
        End If
        ' Outgoing payments returned by this query are only listed in a warning with date,
        ' supplier and amount; loading then continues.
        Dim tZAi As DataTable = loadQuery("ZahlungsausgangInvalid", SQLEngine.DATEV.DatevStrings.ZahlungsAusgangInvalid(von, bis))
        If Not IsNothing(tZAi) AndAlso tZAi.Rows.Count > 0 Then
            Dim l As New List(Of String)
            For Each r As DataRow In tZAi.Rows
                l.Add(Format(r("BDatum"), "dd.MM.yyyy") & "  " & r("Lieferant").ToString & "  " & Format(modFaktura.toDouble(r("Brutto")), "n"))
            Next
            Stg.sdsMessage("Diese Zahlungsausgänge ohne Betrag, Nettobetrag oder Sachkonto werden nicht exportiert:" & vbCrLf & String.Join(vbCrLf, l.ToArray), MsgBoxStyle.Exclamation, Me.Text)
        End If

        'Kassenbuch, je Monat des Zeitraums, auf dem Kassenkonto
        Dim monat As New Date(von.Year, von.Month, 1)
        ' monat starts on the first of von's month, so with von 15 Jan and bis 10 Mar
        ' CashBoxMonthData runs for 1 Jan, 1 Feb and 1 Mar; it receives only that date, not von or
        ' bis.
        Do While monat <= bis
            Dim tK As DataTable = loadQuery("Kasse", SQLEngine.DATEV.DatevStrings.CashBoxMonthData(monat))
            If Not IsNothing(tK) Then
                For Each r As DataRow In tK.Rows
                    ' Receipt minus expense, booked on the cash account: a receipt of 50 gives
                    ' 50.00 "S", an expense of 30 gives -30 and so 30.00 "H".
                    addBuchung(modFaktura.toDouble(r("Einnahme")) - modFaktura.toDouble(r("Ausgabe")), "S", st.DatevCashboxAccount, r("GegenKto").ToString, r("Beleg").ToString, r("Datum"), r("Buchungstext").ToString, modFaktura.toDouble(r("UST")), 3, r("U"))
                Next
            End If
            monat = monat.AddMonths(1)
        Loop

        ' Rebinding is needed because Buchungen now refers to a new table.
        UltraGrid1.DataSource = Buchungen
        showSumme()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub showSumme()
        Dim s As Double = 0, h As Double = 0
        For Each r As DataRow In Buchungen.Rows
            ' Any side other than "S" counts as Haben.
            If r("SH").ToString = "S" Then s += CDbl(r("Umsatz")) Else h += CDbl(r("Umsatz"))
        Next
        lblSumme.Text = Buchungen.Rows.Count.ToString & " Buchungen   Soll: " & Format(s, "n") & "   Haben: " & Format(h, "n")
    End Sub

#End Region

#Region "DATEV-Datei"

    Private Function csv(ByVal s As String) As String
        ' Wraps the text in quotes and doubles inner quotes: a"b becomes "a""b".
        Return """" & Replace(s, """", """""") & """"
    End Function

    ''' <summary>
    ''' Writes the bookings as DATEV booking batch (EXTF format 700, category 21) in ANSI; the outgoing
    ''' payments (Vorgang 11) go to a batch of their own captioned DatevHeaderCaptionIN next to it, the
    ''' debitors and creditors not yet exported to a master data file (category 16).
    ''' </summary>
    Private Sub writeDatev(ByVal FileName As String)
        Dim st As sdsConfiguration.ParameterFinanceDataExport = CFG.Globale.FinanceDataExportSettings
        ' Every non-11 row goes to the main file, which is written with header and column line
        ' even when no row qualifies.
        writeStapel(FileName, st.DatevHeaderCaption, Buchungen.Select("Vorgang<>11"))
        Dim za As DataRow() = Buchungen.Select("Vorgang=11")
        ' The outgoing payments file is written only when such rows exist.
        If za.Length > 0 Then writeStapel(nebenDatei(FileName, st.DatevHeaderCaptionIN), st.DatevHeaderCaptionIN, za)
        ' Runs on every export; writePersonen writes no file when it finds nothing new.
        writePersonen(nebenDatei(FileName, "Debitoren_Kreditoren"))
    End Sub

    Private Function nebenDatei(ByVal FileName As String, ByVal Zusatz As String) As String
        ' Builds a sibling file in the same folder, e.g. EXTF_x.csv with Zusatz
        ' "Debitoren_Kreditoren" gives EXTF_x_Debitoren_Kreditoren.csv.
        Return System.IO.Path.Combine(System.IO.Path.GetDirectoryName(FileName), System.IO.Path.GetFileNameWithoutExtension(FileName) & "_" & Zusatz & ".csv")
    End Function

    Private Function Kopfzeile(ByVal Kategorie As String, ByVal Name As String, ByVal Version As String, ByVal Caption As String) As String
        Dim st As sdsConfiguration.ParameterFinanceDataExport = CFG.Globale.FinanceDataExportSettings
        Dim von As Date = CDate(dtVon.Value).Date
        Dim bis As Date = CDate(dtBis.Value).Date
        Dim head As New List(Of String)
        ' Field order is fixed by position; text fields are quoted with csv and numbers are not.
        head.Add(csv("EXTF")) : head.Add("700") : head.Add(Kategorie) : head.Add(csv(Name)) : head.Add(Version)
        ' Creation time to the millisecond, e.g. 20240301143005123.
        head.Add(Now.ToString("yyyyMMddHHmmssfff")) : head.Add("") : head.Add(csv(Stg.ProgrammName)) : head.Add(csv(""))
        head.Add(csv("")) : head.Add(st.DatevBeraterNummer) : head.Add(st.DatevMandantenNummer)
        ' The fiscal year is taken as starting on 1 January of von's year, followed by the account
        ' length from the settings.
        head.Add(New Date(von.Year, 1, 1).ToString("yyyyMMdd")) : head.Add(st.DatevSachkontenLänge.ToString)
        head.Add(von.ToString("yyyyMMdd")) : head.Add(bis.ToString("yyyyMMdd")) : head.Add(csv(Caption))
        head.Add(csv("")) : head.Add("1") : head.Add("0") : head.Add("0") : head.Add(csv("EUR"))
        Return String.Join(";", head.ToArray)
    End Function

    Private Sub writeStapel(ByVal FileName As String, ByVal Caption As String, ByVal Rows As DataRow())
        Dim de As Globalization.CultureInfo = Globalization.CultureInfo.GetCultureInfo("de-DE")
        Dim sb As New System.Text.StringBuilder
        ' The category, name and version passed here must stay in step with the column line and
        ' the fields written below.
        sb.AppendLine(Kopfzeile("21", "Buchungsstapel", "12", Caption))

        'Spaltenköpfe
        sb.AppendLine("Umsatz (ohne Soll/Haben-Kz);Soll/Haben-Kennzeichen;WKZ Umsatz;Kurs;Basis-Umsatz;WKZ Basis-Umsatz;Konto;Gegenkonto (ohne BU-Schlüssel);BU-Schlüssel;Belegdatum;Belegfeld 1;Belegfeld 2;Skonto;Buchungstext")

        For Each r As DataRow In Rows
            Dim f As New List(Of String)
            ' de-DE with "0.00" gives a decimal comma and no thousands separator: 1234.5 becomes
            ' 1234,50.
            f.Add(CDbl(r("Umsatz")).ToString("0.00", de))
            f.Add(csv(r("SH").ToString))
            ' Currency, rate and base-amount fields: EUR, then three empty fields.
            f.Add(csv("EUR")) : f.Add("") : f.Add("") : f.Add(csv(""))
            ' Account numbers are written unquoted.
            f.Add(r("Konto").ToString)
            f.Add(r("Gegenkonto").ToString)
            f.Add(csv(r("BU").ToString))
            ' Only day and month go out, e.g. 28 Feb gives 2802; the year comes from the header
            ' period.
            If r.IsNull("Belegdatum") Then f.Add("") Else f.Add(CDate(r("Belegdatum")).ToString("ddMM"))
            f.Add(csv(r("Belegfeld1").ToString))
            f.Add(csv(""))
            ' The Skonto field stays empty.
            f.Add("")
            f.Add(csv(r("Buchungstext").ToString))
            ' Fourteen fields per row, matching the fourteen column names above; adding a field
            ' needs a matching column name.
            sb.AppendLine(String.Join(";", f.ToArray))
        Next

        ' Overwrites an existing file, writing in code page 1252; characters outside it cannot be
        ' kept.
        System.IO.File.WriteAllText(FileName, sb.ToString, System.Text.Encoding.GetEncoding(1252))
    End Sub

    ''' <summary>
    ''' Writes the debitors (DATEV numbering) and creditors (DATEV numbering from the contacts, or the
    ''' numbers typed in the payments) as DATEV master data and marks the debitors and contact
    ''' creditors as exported, so the next export lists only new ones.
    ''' </summary>
    Private Sub writePersonen(ByVal FileName As String)
        Dim st As sdsConfiguration.ParameterFinanceDataExport = CFG.Globale.FinanceDataExportSettings
        ' Each entry holds the table name, the SQL, the column with the account number and the
        ' statement that flags the rows as exported.
        Dim q As New List(Of String())
        ' Debitors are listed only under DATEV numbering; the fixed-number type books all
        ' customers on one account instead.
        If st.DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
            q.Add(New String() {"Debitoren", SQLEngine.DATEV.DatevStrings.DebitorList(False), "Deb", SQLEngine.DATEV.DatevStrings.DebitorSetExportFlag(False)})
        End If
        ' Creditors come from the contacts when the contact list is used with DATEV numbering, or
        ' from the payment bookings when numbers are typed in. That second list has no flag
        ' statement, so it is written on every export.
        If CFG.Globale.CreditorUseContactList AndAlso st.CreditorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
            q.Add(New String() {"Kreditoren", SQLEngine.DATEV.DatevStrings.CreditorListContacts(False), "Kred", SQLEngine.DATEV.DatevStrings.CreditorSetExportFlagContacts(False)})
        ElseIf st.CreditorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
            q.Add(New String() {"Kreditoren", SQLEngine.DATEV.DatevStrings.CreditorListPaymentBooking, "Kred", ""})
        End If
        Dim sb As New System.Text.StringBuilder
        Dim n As Integer = 0
        For Each l As String() In q
            Dim t As DataTable = loadQuery(l(0), l(1))
            If IsNothing(t) Then Continue For
            For Each r As DataRow In t.Rows
                ' Rows without an account number are skipped and not counted.
                If r.IsNull(l(2)) OrElse r(l(2)).ToString = "" Then Continue For
                ' Konto; Name (Unternehmen); Name (natürliche Person); Vorname; Adressatentyp (1 natürliche Person, 2 Unternehmen); Straße; Ort
                Dim f As New List(Of String)
                f.Add(r(l(2)).ToString)
                ' A result with a Lieferant column has only a name, written as a company (type 2)
                ' with empty street and town.
                If t.Columns.Contains("Lieferant") Then
                    f.Add(csv(r("Lieferant").ToString)) : f.Add(csv("")) : f.Add(csv("")) : f.Add("2") : f.Add(csv("")) : f.Add(csv(""))
                Else
                    ' A nonzero KzFirma writes the row as a company with Firma; otherwise it is a
                    ' natural person with surname and first name.
                    Dim firma As Boolean = modFaktura.toDouble(r("KzFirma")) <> 0
                    f.Add(csv(If(firma, r("Firma").ToString, ""))) : f.Add(csv(If(firma, "", r("Nachname").ToString))) : f.Add(csv(If(firma, "", r("Vorname").ToString)))
                    f.Add(If(firma, "2", "1")) : f.Add(csv(r("Strasse").ToString)) : f.Add(csv(r("Ort").ToString))
                End If
                sb.AppendLine(String.Join(";", f.ToArray))
                n += 1
            Next
        Next
        ' With no row written, neither the file nor the export flags are touched.
        If n = 0 Then Exit Sub
        System.IO.File.WriteAllText(FileName, Kopfzeile("16", "Debitoren/Kreditoren", "5", "") & vbCrLf &
            "Konto;Name (Adressatentyp Unternehmen);Name (Adressatentyp natürl. Person);Vorname (Adressatentyp natürl. Person);Adressatentyp;Straße;Ort" & vbCrLf & sb.ToString, System.Text.Encoding.GetEncoding(1252))
        ' The flags are set only after the file was written, so a failed write leaves the people
        ' listed for the next export.
        For Each l As String() In q
            If l(3) <> "" Then modFaktura.executeParam(l(3))
        Next
    End Sub

#End Region

#Region "Ereignisse"

    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click
        Try
            loadBuchungen()
        Catch ex As Exception
            ' loadBuchungen set the wait cursor, and the exception skipped its reset.
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub cmdSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettings.Click
        Try
            Dim dlg As New dlgDatevCFG
            dlg.ShowDialog(Me)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        Try
            ' Export needs loaded bookings and valid DATEV settings, checked in this order.
            If Buchungen.Rows.Count = 0 Then
                Stg.sdsMessage("Bitte laden Sie zuerst die Buchungen des Zeitraums.", MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End If
            If Not CFG.Globale.FinanceDataExportSettings.DatevHasValidData Then
                Stg.sdsMessage("Bitte tragen Sie zuerst Berater- und Mandantennummer in den DATEV-Einstellungen ein.", MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End If
            Using dlg As New SaveFileDialog
                dlg.Title = "DATEV-Buchungsstapel speichern"
                dlg.Filter = "DATEV-Datei (*.csv)|*.csv"
                ' Suggested name from the pickers' current dates, e.g.
                ' EXTF_Buchungsstapel_20240201_20240229.csv.
                dlg.FileName = "EXTF_Buchungsstapel_" & CDate(dtVon.Value).ToString("yyyyMMdd") & "_" & CDate(dtBis.Value).ToString("yyyyMMdd") & ".csv"
                If dlg.ShowDialog(Me) = DialogResult.OK Then
                    writeDatev(dlg.FileName)
                    Stg.sdsMessage("Die DATEV-Datei wurde erstellt:" & vbCrLf & dlg.FileName, MsgBoxStyle.Information, Me.Text)
                End If
            End Using
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            ' Every column is made read-only, and Vorgang is hidden because it serves only for
            ' splitting the batches.
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, True)
            With e.Layout.Bands(0)
                For Each clm As UltraGridColumn In .Columns
                    clm.CellActivation = Activation.NoEdit
                Next
                .Columns("Umsatz").Format = "n"
                .Columns("Umsatz").CellAppearance.TextHAlign = HAlign.Right
                .Columns("SH").Header.Caption = "S/H"
                .Columns("Belegfeld1").Header.Caption = "Beleg"
                .Columns("Belegdatum").Header.Caption = "Datum"
                .Columns("Belegdatum").Format = "dd.MM.yyyy"
                .Columns("Vorgang").Hidden = True
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

#End Region

End Class
