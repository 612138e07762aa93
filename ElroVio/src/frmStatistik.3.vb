' Shows either one of four lists or a per-customer statistic in the same grid, UltraGrid1, and
' draws the largest statistic entries in TemplateUltraChart1. Load fills both explorer bars and
' sets up the chart and the date-range editor, then opens the list chosen through the constructor.
' Item clicks call showListe or showStatistik, and each records what it shows in activeListe or
' activeStatistik. A date-range change or a layout reset can then reload the same view. Both views
' share the heading label and the row count, and isLoading stops reloads while the form is still
' initializing.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' Listen (Offene Posten, Rechnungsausgangsbuch, Stornos, Zahlungsausgang) und Kundenstatistiken
''' (SQLEngine.STATISTIC) mit Diagramm (templateUltraChart). Die Listen kommen über clsDataListen,
''' die Statistik über clsDataStatistik; der Zeitraum über SdsDateRangeEditor1.
''' </summary>
Partial Public Class frmStatistik
    Inherits System.Windows.Forms.Form

    ''' <summary>Liste bzw. Auswertung, mit der das Formular startet (Schlüssel Listen, OPL, RAB).</summary>
    Private startModul As typProgrammModul = typProgrammModul.Statistik
    ''' <summary>
    ''' Last list shown; it is reloaded on a date change or layout reset whenever activeStatistik is
    ''' -1.
    ''' </summary>
    Private activeListe As typListe = typListe.OPListe
    ''' <summary>
    ''' -1 means a list is on screen: showListe sets it back to -1, showStatistik stores the
    ''' statistic ID, and reload code tests for &gt;= 0.
    ''' </summary>
    Private activeStatistik As Integer = -1

    ''' <summary>
    ''' Without a module, startModul stays Statistik, so Load opens the open-items list.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>Öffnet das Formular mit der Liste des Programmmoduls (StatistikeOPL, StatistikRAB).</summary>
    Public Sub New(ByVal Modul As typProgrammModul)
        InitializeComponent()
        ' Only StatistikRAB changes the starting list; Load opens OPListe for every other value.
        startModul = Modul
    End Sub

#Region "Formular"
    Private Sub frmStatistik_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' While this is True, DateRangeChanged exits at once, so initializing the date editor
            ' does not load any data before the explorer bars are filled.
            isLoading = True
            cdL = New clsDataListen
            cdS = New clsDataStatistik

            ' Listen
            Dim gL As UltraExplorerBarGroup = UltraExplorerListen.Groups("list")
            gL.Items.Clear()
            ' Item keys are the enum member names, because ItemClick turns them back into typListe
            ' with Enum.Parse.
            gL.Items.Add(typListe.OPListe.ToString, "Offene Posten")
            gL.Items.Add(typListe.RAB.ToString, "Rechnungsausgangsbuch")
            gL.Items.Add(typListe.Storno.ToString, "Stornierte Rechnungen")
            gL.Items.Add(typListe.Zahlungsausgang.ToString, "Zahlungsausgang")

            ' Kundenstatistiken (SQLEngine.STATISTIC)
            TStatistik = New clsStatistikList
            ' Only these two statistics are offered here; showStatistik treats every ID other than
            ' KundenStorno as invoice turnover.
            TStatistik.addStatistik(typStatistik.KundenRechnungsUmsatz, "Rechnungsumsatz je Kunde")
            TStatistik.addStatistik(typStatistik.KundenStorno, "Stornos je Kunde")
            Dim gS As UltraExplorerBarGroup = UltraExplorerStatistik.Groups("customer")
            gS.Items.Clear()
            For Each rw As DataRow In TStatistik.Rows
                ' The key is the numeric ID as text, which ItemClick converts back with CInt after
                ' an IsNumeric check.
                gS.Items.Add(CStr(rw("ID")), CStr(rw("Bezeichnung")))
            Next

            ' Same value as the fallback that showStatistik uses when TOP is empty or not
            ' positive.
            statistikTOP.Value = 20
            TemplateUltraChart1.initialChartSettings()
            SdsDateRangeEditor1.CMDButtonNavImage = CFG.User.DateRangeEditorNavigatorImage
            SdsDateRangeEditor1.initializeDateRangeEditor(False)
            ' Cleared before the first load, so that later date changes reload the active view.
            isLoading = False

            If startModul = typProgrammModul.StatistikRAB Then
                showListe(typListe.RAB)
            Else
                showListe(typListe.OPListe)
            End If
        Catch ex As Exception
            ' Reset here as well, so that a failed load does not leave date changes blocked for
            ' the life of the form.
            isLoading = False
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Listen - Berichte - Statistik")
        End Try
    End Sub

    Private Sub frmStatistik_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Try
            Stg.closeForm(Me)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SdsDateRangeEditor1_DateRangeChanged(ByVal e As sdsDateRangeEditor.sdsDateRangeEventArgs) Handles SdsDateRangeEditor1.DateRangeChanged
        Try
            If isLoading Then Exit Sub
            ' Reloads whichever view is active with the new span, so the heading and data follow
            ' the editor.
            If activeStatistik >= 0 Then
                showStatistik(activeStatistik)
            Else
                showListe(activeListe)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zeitraum")
        End Try
    End Sub
#End Region

#Region "Listen"
    Private Sub UltraExplorerListen_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerListen.ItemClick
        Try
            ' An unknown key makes Enum.Parse throw; the Catch reports it and the shown view stays
            ' as it was.
            showListe(CType([Enum].Parse(GetType(typListe), e.Item.Key), typListe))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Liste")
        End Try
    End Sub

    ''' <summary>Lädt eine Liste in UltraGrid1 (Seite Listen).</summary>
    Private Sub showListe(ByVal L As typListe)
        ' Each case builds the SQL and heading; the open-items list ignores the date span, while
        ' the other three lists read ZR.
        Try
            Cursor.Current = Cursors.WaitCursor
            activeListe = L
            activeStatistik = -1
            Dim strSQL As String = ""
            Dim strHead As String = ""
            ' Stays empty except for the payment list, whose SQL uses the @p0/@p1 parameters.
            Dim prm() As Object = {}
            Dim ZR As sdsDateRangeEditor.sdsDateRange = SdsDateRangeEditor1.activeDateSpan
            Select Case L
                Case typListe.OPListe
                    strSQL = SQLEngine.FAKTURA.DataFAKTURA.OPL(True)
                    strHead = "Offene Posten"
                Case typListe.RAB
                    strSQL = SQLEngine.FAKTURA.DataFAKTURA.RAB(ZR)
                    strHead = "Rechnungsausgangsbuch " & ZR.dateRangeString
                Case typListe.Storno
                    strSQL = SQLEngine.FAKTURA.DataFAKTURA.STORNO(ZR)
                    strHead = "Stornierte Rechnungen " & ZR.dateRangeString
                Case typListe.Zahlungsausgang
                    strSQL = "select * from Zahlungen where Datum>=@p0 and Datum<@p1"
                    ' The upper bound is the day after DatumBis and is exclusive. A span ending on
                    ' the last day of a quarter thus includes payments at any time on that day, up
                    ' to but not including midnight of the next.
                    prm = New Object() {ZR.DatumVon.Date, ZR.DatumBis.Date.AddDays(1)}
                    strHead = "Zahlungsausgang " & ZR.dateRangeString
            End Select
            ' The grid is unbound first, so a typListe value without a case leaves strSQL empty
            ' and shows an empty grid.
            UltraGrid1.DataSource = Nothing
            If strSQL <> "" Then UltraGrid1.DataSource = cdL.Liste(L.ToString, strSQL, prm)
            LabelHead.Text = strHead
            ' Switches to the first tab so the freshly loaded grid is visible.
            UltraTabControl1.Tabs(0).Selected = True
            countListe()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Liste laden")
        End Try
    End Sub

    Private Sub countListe()
        ' Runs after every load and after every filter change, so the label always follows the
        ' rows the filter leaves visible.
        LabelAnzahl.Text = countGridFilteredRows(UltraGrid1, UltraGrid1.Rows.Count, "Anzahl: ")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            ' Runs for every data source bound to UltraGrid1, so lists and statistic tables get
            ' the same formatting.
            StandardGridLayout(e.Layout, AutoFitStyle.None, True)
            With e.Layout.Bands(0)
                For i As Integer = 0 To .Columns.Count - 1
                    standardCellFormat(.Columns(i), True)
                    Select Case .Columns(i).Key
                        ' Amount columns get two decimals and are right-aligned; for example,
                        ' 1234.5 shows as 1,234.50, with the separators of the current culture.
                        Case "Brutto", "MWST", "OP", "Betrag", "Gesamt", "Netto"
                            .Columns(i).Format = "#,##0.00"
                            .Columns(i).CellAppearance.TextHAlign = HAlign.Right
                        ' Hidden by default; the toolbar keys colAnschrift and colkeyB can toggle
                        ' the first two back on.
                        Case "Anschrift", "keyB", "PRID"
                            .Columns(i).Hidden = True
                        Case "NR"
                            .Columns(i).Header.Caption = "R-Nr."
                    End Select
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Layout Liste")
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        countListe()
    End Sub
#End Region

#Region "Statistik"
    Private Sub UltraExplorerStatistik_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerStatistik.ItemClick
        Try
            ' Non-numeric keys are ignored, so clicking such an item changes nothing.
            If IsNumeric(e.Item.Key) Then showStatistik(CInt(e.Item.Key))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Statistik")
        End Try
    End Sub

    ''' <summary>
    ''' Kundenstatistik für die Jahre des Zeitraums: Summe je Kunde (Abfrage aus
    ''' SQLEngine.STATISTIC), nach Betrag absteigend, die TOP-n im Diagramm.
    ''' </summary>
    Private Sub showStatistik(ByVal ID As Integer)
        Try
            Cursor.Current = Cursors.WaitCursor
            activeStatistik = ID
            Dim ZR As sdsDateRangeEditor.sdsDateRange = SdsDateRangeEditor1.activeDateSpan
            ' OptionStatistikNetto chooses whether the query sums net or gross amounts.
            Dim UseNetto As Boolean = CBool(OptionStatistikNetto.Value)
            Dim strSQL As String
            Dim strHead As String
            If ID = typStatistik.KundenStorno Then
                ' Only the years of the span reach the query, so a span from March of one year to
                ' February of the next covers both full years.
                strSQL = SQLEngine.STATISTIC.DataStatistics.CustomerStornoValue(UseNetto, ZR.DatumVon.Year, ZR.DatumBis.Year)
                strHead = "Stornos je Kunde"
            Else
                strSQL = SQLEngine.STATISTIC.DataStatistics.CustomerInvoiceValue(UseNetto, ZR.DatumVon.Year, ZR.DatumBis.Year)
                strHead = "Rechnungsumsatz je Kunde"
            End If
            strHead &= " " & ZR.DatumVon.Year.ToString
            ' Within one year the heading ends with that year; across years it ends with "von -
            ' bis".
            If ZR.DatumBis.Year <> ZR.DatumVon.Year Then strHead &= " - " & ZR.DatumBis.Year.ToString

            ' When loading fails, nothing on screen is changed.
            If Not cdS.loadStatistik(strSQL) Then Exit Sub
            Dim tbl As DataTable = cdS.Tabelle
            ' The customer name is added after the query. Each ID is looked up as KLID in the KL
            ' table, and the ID text is used when no customer matches.
            If Not tbl.Columns.Contains("Kunde") Then tbl.Columns.Add("Kunde", GetType(String))
            For Each rw As DataRow In tbl.Rows
                Dim rwsK() As DataRow = Stg.cdFaktura.DataSet1.Tables(tableNames.KL).Select("KLID=" & CLng(rw("ID")).ToString)
                If rwsK.Length > 0 Then rw("Kunde") = rwsK(0)("Bezeichnung").ToString Else rw("Kunde") = rw("ID").ToString
                ' In thousands mode Gesamt is divided by 1000 and rounded to two places, so
                ' 12345.678 becomes 12.35.
                If checkStatistikTE.Checked AndAlso IsNumeric(rw("Gesamt")) Then rw("Gesamt") = Math.Round(CDbl(rw("Gesamt")) / 1000, 2)
            Next
            Dim dv As New DataView(tbl)
            ' Descending order puts the largest sums first, so the chart loop below takes the top
            ' customers straight from the view.
            dv.Sort = "Gesamt desc"

            ' Tabelle: alle Kunden; Diagramm: die ersten TOP-n
            UltraGrid1.DataSource = dv
            LabelHead.Text = strHead
            UltraTabControl1.Tabs(0).Selected = True
            countListe()

            Dim top As Integer = 20
            ' Falls back to 20 when TOP is empty, non-numeric, zero or negative.
            If IsNumeric(statistikTOP.Value) AndAlso CInt(statistikTOP.Value) > 0 Then top = CInt(statistikTOP.Value)
            Dim tChart As New DataTable("Chart")
            tChart.Columns.Add("ID", GetType(Long))
            ' The value column is named after the heading, so the chart labels its data with the
            ' same text.
            tChart.Columns.Add(strHead, GetType(Double))
            Dim cSeries As New Collection
            ' Math.Min limits the loop to the rows present: with top 20 and 7 customers, 7 rows
            ' are charted, and none for an empty result.
            For i As Integer = 0 To Math.Min(top, dv.Count) - 1
                ' A non-numeric Gesamt, such as DBNull, is charted as 0.
                tChart.Rows.Add(CLng(dv(i)("ID")), If(IsNumeric(dv(i)("Gesamt")), CDbl(dv(i)("Gesamt")), 0.0))
                ' Maps each chart ID to its customer name; Collection.Add throws on a duplicate
                ' key, so each ID must appear only once in the result.
                cSeries.Add(dv(i)("Kunde").ToString, CStr(dv(i)("ID")))
            Next
            ' Tells the chart that the values were already divided by 1000 above.
            TemplateUltraChart1.showInThousand = checkStatistikTE.Checked
            TemplateUltraChart1.showChart(New DataView(tChart), cSeries, strHead)
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Statistik laden")
        End Try
    End Sub
#End Region

#Region "Menü"
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "print"
                    ' Prints the grid as shown, under the current heading and date-range caption.
                    druckBildschirmListe(UltraGrid1, LabelHead.Text, SdsDateRangeEditor1.DateRangeCaption.Text, False)
                Case "printXLS"
                    Dim X As New InvoiceListExcelExporter
                    X.exportExcel(UltraGrid1, "Mappe1", True)
                Case "printTXT"
                    Dim V As New PrintingTemplates
                    V.getTemplateBildschirmListe()
                    TextDocumentNew(V.Vorlage)
                    ' Assumes that TextDocumentNew leaves a Druck as the active child of mdiText;
                    ' otherwise CType throws and the Catch reports it.
                    druckBildschirmListeTXT(UltraGrid1, CType(mdiText.ActiveMdiChild, Druck).TextControl1, LabelHead.Text, SdsDateRangeEditor1.DateRangeCaption.Text, False)
                Case "intervallLY", "intervallRY", "intervallSY"
                    SdsDateRangeEditor1.DateRangeType = sdsDateRangeEditor.TypeDateRange.Jahr
                Case "intervallLQ", "intervallRQ", "intervallSQ"
                    SdsDateRangeEditor1.DateRangeType = sdsDateRangeEditor.TypeDateRange.Quartal
                Case "intervallLM", "intervallRM", "intervallSM"
                    SdsDateRangeEditor1.DateRangeType = sdsDateRangeEditor.TypeDateRange.Monat
                Case "intervallLR"
                    SdsDateRangeEditor1.DateRangeType = sdsDateRangeEditor.TypeDateRange.byDatum
                Case "first"
                    UltraGrid1.PerformAction(UltraGridAction.FirstRowInBand)
                Case "last"
                    UltraGrid1.PerformAction(UltraGridAction.LastRowInBand)
                Case "colAnschrift", "colDebitor", "colFällig", "colKNR", "colkeyB", "Netto"
                    ' Removing the "col" prefix gives the column key; for example, "colFällig"
                    ' becomes "Fällig", while "Netto" is used as is. Columns that the current data
                    ' source lacks are skipped.
                    Dim col As String = If(e.Tool.Key = "Netto", e.Tool.Key, e.Tool.Key.Substring(3))
                    With UltraGrid1.DisplayLayout.Bands(0)
                        If .Columns.Exists(col) Then .Columns(col).Hidden = Not .Columns(col).Hidden
                    End With
                Case "resetLayoutListen"
                    ' After the reset, the active view is reloaded so that its data is bound again
                    ' and InitializeLayout reapplies the formats.
                    UltraGrid1.ResetDisplayLayout()
                    If activeStatistik >= 0 Then showStatistik(activeStatistik) Else showListe(activeListe)
                Case "Beenden"
                    Me.Close()
            End Select
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Listen - Statistik")
        End Try
    End Sub
#End Region

    Partial Private Class InvoiceListExcelExporter
        ''' <summary>
        ''' Creates a new grid exporter and takes BNF from CFG.Globale.BelegNrFormatFaktura before
        ''' printXLS calls exportExcel.
        ''' </summary>
        Public Sub New()
            UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            BNF = CFG.Globale.BelegNrFormatFaktura
        End Sub
    End Class

End Class
