Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Finance data export for the accountant: collects the bookings of a period (invoices and
''' cancellations split by VAT rate, optionally discounts, deductions and write-offs) with the
''' queries of SQLEngine.DATEV, assigns the revenue accounts of
''' CFG.Globale.FinanceDataExportSettings.ProceedAccountList and writes a DATEV booking batch
''' (EXTF, CSV). The settings are edited in dlgDatevCFG.
''' </summary>
Public Class frmExportFinance

    Private cd As New clsDataOperator
    Private Buchungen As DataTable

    Public Sub New()
        Me.InitializeComponent()
        Try
            ' Vorschlag: der Vormonat
            Dim first As New Date(Today.Year, Today.Month, 1)
            dtVon.Value = first.AddMonths(-1)
            dtBis.Value = first.AddDays(-1)
            Buchungen = newBuchungsTable()
            UltraGrid1.DataSource = Buchungen
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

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
        End With
        Return t
    End Function

#Region "Daten"

    ''' <summary>Revenue account for Vorgang and VAT rate; falls back to Vorgang 0.</summary>
    Private Function ErloesKonto(ByVal accounts As DataTable, ByVal Vorgang As Integer, ByVal MwSt As Double) As String
        If IsNothing(accounts) Then Return ""
        For Each v As Integer In New Integer() {Vorgang, 0}
            For Each r As DataRow In accounts.Rows
                If Not r.IsNull("Vorgang") AndAlso CInt(r("Vorgang")) = v AndAlso Not r.IsNull("MwSt") AndAlso Math.Abs(CDbl(r("MwSt")) - MwSt) < 0.001 Then
                    Return r("Konto").ToString
                End If
            Next
        Next
        Return ""
    End Function

    Private Function loadQuery(ByVal Name As String, ByVal SQL As String) As DataTable
        If String.IsNullOrEmpty(SQL) Then Return Nothing
        With cd.DataSet1.Tables
            If .Contains(Name) Then .Remove(Name)
        End With
        If Not cd.loadDaten(Name, SQL, False) Then Return Nothing
        Return cd.DataSet1.Tables(Name)
    End Function

    Private Sub addBuchung(ByVal Umsatz As Double, ByVal SH As String, ByVal Konto As String, ByVal Gegenkonto As String, ByVal Beleg As String, ByVal Datum As Object, ByVal Text As String, ByVal MwSt As Double, ByVal Vorgang As Integer)
        If Math.Round(Umsatz, 2) = 0 Then Exit Sub
        Dim r As DataRow = Buchungen.NewRow
        ' DATEV erwartet positive Beträge; das Vorzeichen steckt im Soll/Haben-Kennzeichen
        If Umsatz < 0 Then
            Umsatz = -Umsatz
            SH = If(SH = "S", "H", "S")
        End If
        r("Umsatz") = Math.Round(Umsatz, 2)
        r("SH") = SH
        r("Konto") = Konto
        r("Gegenkonto") = Gegenkonto
        r("Belegfeld1") = Beleg
        If IsDate(Datum) Then r("Belegdatum") = CDate(Datum)
        r("Buchungstext") = Strings.Left(Text, 60)
        r("MwSt") = MwSt
        r("Vorgang") = Vorgang
        Buchungen.Rows.Add(r)
    End Sub

    Private Sub loadBuchungen()
        Dim von As Date = CDate(dtVon.Value).Date
        Dim bis As Date = CDate(dtBis.Value).Date
        If bis < von Then
            Stg.sdsMessage("Das Ende des Zeitraums liegt vor seinem Beginn.", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Buchungen = newBuchungsTable()
        Dim accounts As DataTable = CFG.Globale.FinanceDataExportSettings.ProceedAccountList

        'Ausgangsrechnungen und Stornos, je MwSt-Satz
        Dim tR As DataTable = loadQuery("R", SQLEngine.DATEV.DatevStrings.Rechnungen(SQLEngine.SQLDate.Zeitraum("Datum", von, bis, False)))
        If Not IsNothing(tR) Then
            For Each r As DataRow In tR.Rows
                Dim fid As Long = CLng(r("FID"))
                Dim keyB As Integer = CInt(r("keyB"))
                Dim sums As DataTable = modFaktura.tableParam("Summen", "select MWSt, sum(Brutto) as Brutto from RArtikel where FNr=@p0 group by MWSt", fid)
                For Each s As DataRow In sums.Rows
                    Dim mw As Double = modFaktura.toDouble(s("MWSt"))
                    Dim brutto As Double = modFaktura.toDouble(s("Brutto"))
                    ' Rechnung: Debitor an Erlös (Soll); Storno kehrt die Buchung um
                    Dim sh As String = If(keyB = 0, "S", "H")
                    addBuchung(brutto, sh, r("Debitor").ToString, ErloesKonto(accounts, keyB, mw), fid.ToString, r("Datum"), r("Kunde").ToString, mw, keyB)
                Next
            Next
        End If

        'Zahlungsvorgänge mit Erlösschmälerung
        If checkPayments.Checked Then
            Dim zr As String = SQLEngine.SQLDate.Zeitraum("OPZE.Datum", von, bis, False)
            For Each q As String() In New String()() {
                    New String() {"Skonti", SQLEngine.DATEV.DatevStrings.Skonti(zr)},
                    New String() {"Ausbuchungen", SQLEngine.DATEV.DatevStrings.Ausbuchungen(zr)},
                    New String() {"Abzuege", SQLEngine.DATEV.DatevStrings.Abzüge(zr)}}
                Dim t As DataTable = loadQuery(q(0), q(1))
                If IsNothing(t) Then Continue For
                For Each r As DataRow In t.Rows
                    Dim keyB As Integer = CInt(r("keyB"))
                    Dim mw As Double = modFaktura.toDouble(r("MwSt"))
                    Dim gk As String = ""
                    If t.Columns.Contains("SK") AndAlso Not r.IsNull("SK") Then gk = r("SK").ToString
                    If gk = "" Then gk = ErloesKonto(accounts, keyB, mw)
                    ' Erlösschmälerung an Debitor (Haben beim Debitor)
                    addBuchung(modFaktura.toDouble(r("Brutto")), "H", r("Debitor").ToString, gk, r("RNR").ToString, r("Datum"), q(0) & " " & r("Kunde").ToString, mw, keyB)
                Next
            Next
        End If

        UltraGrid1.DataSource = Buchungen
        showSumme()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub showSumme()
        Dim s As Double = 0, h As Double = 0
        For Each r As DataRow In Buchungen.Rows
            If r("SH").ToString = "S" Then s += CDbl(r("Umsatz")) Else h += CDbl(r("Umsatz"))
        Next
        lblSumme.Text = Buchungen.Rows.Count.ToString & " Buchungen   Soll: " & Format(s, "n") & "   Haben: " & Format(h, "n")
    End Sub

#End Region

#Region "DATEV-Datei"

    Private Function csv(ByVal s As String) As String
        Return """" & Replace(s, """", """""") & """"
    End Function

    ''' <summary>
    ''' Writes the bookings as DATEV booking batch (EXTF format 700, category 21) in ANSI.
    ''' </summary>
    Private Sub writeDatev(ByVal FileName As String)
        Dim st As sdsConfiguration.ParameterFinanceDataExport = CFG.Globale.FinanceDataExportSettings
        Dim von As Date = CDate(dtVon.Value).Date
        Dim bis As Date = CDate(dtBis.Value).Date
        Dim de As Globalization.CultureInfo = Globalization.CultureInfo.GetCultureInfo("de-DE")
        Dim sb As New System.Text.StringBuilder

        'Kopfzeile
        Dim head As New List(Of String)
        head.Add(csv("EXTF")) : head.Add("700") : head.Add("21") : head.Add(csv("Buchungsstapel")) : head.Add("12")
        head.Add(Now.ToString("yyyyMMddHHmmssfff")) : head.Add("") : head.Add(csv(Stg.ProgrammName)) : head.Add(csv(""))
        head.Add(csv("")) : head.Add(st.DatevBeraterNummer) : head.Add(st.DatevMandantenNummer)
        head.Add(New Date(von.Year, 1, 1).ToString("yyyyMMdd")) : head.Add(st.DatevSachkontenLänge.ToString)
        head.Add(von.ToString("yyyyMMdd")) : head.Add(bis.ToString("yyyyMMdd")) : head.Add(csv(st.DatevHeaderCaption))
        head.Add(csv("")) : head.Add("1") : head.Add("0") : head.Add("0") : head.Add(csv("EUR"))
        sb.AppendLine(String.Join(";", head.ToArray))

        'Spaltenköpfe
        sb.AppendLine("Umsatz (ohne Soll/Haben-Kz);Soll/Haben-Kennzeichen;WKZ Umsatz;Kurs;Basis-Umsatz;WKZ Basis-Umsatz;Konto;Gegenkonto (ohne BU-Schlüssel);BU-Schlüssel;Belegdatum;Belegfeld 1;Belegfeld 2;Skonto;Buchungstext")

        For Each r As DataRow In Buchungen.Rows
            Dim f As New List(Of String)
            f.Add(CDbl(r("Umsatz")).ToString("0.00", de))
            f.Add(csv(r("SH").ToString))
            f.Add(csv("EUR")) : f.Add("") : f.Add("") : f.Add(csv(""))
            f.Add(r("Konto").ToString)
            f.Add(r("Gegenkonto").ToString)
            f.Add(csv(""))
            If r.IsNull("Belegdatum") Then f.Add("") Else f.Add(CDate(r("Belegdatum")).ToString("ddMM"))
            f.Add(csv(r("Belegfeld1").ToString))
            f.Add(csv(""))
            f.Add("")
            f.Add(csv(r("Buchungstext").ToString))
            sb.AppendLine(String.Join(";", f.ToArray))
        Next

        System.IO.File.WriteAllText(FileName, sb.ToString, System.Text.Encoding.GetEncoding(1252))
    End Sub

#End Region

#Region "Ereignisse"

    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click
        Try
            loadBuchungen()
        Catch ex As Exception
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
