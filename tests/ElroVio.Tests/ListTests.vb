Imports System.Reflection
Imports ElroVio
Imports Infragistics.Win.UltraWinToolbars

''' <summary>Articles and price lists, glass extra charge, statistics, lists and finance export.</summary>
Public Class ListTests
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>Calls a (private) method of the program's object.</summary>
    Private Shared Function CallMethod(ByVal obj As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return obj.GetType.GetMethod(name, Flags).Invoke(obj, args)
    End Function

    ''' <summary>Clicks the tool with this key on the owner's toolbars manager (raises its ToolClick).</summary>
    Private Shared Sub ClickTool(ByVal owner As Object, ByVal key As String, Optional ByVal manager As String = "UltraToolbarsManager1")
        Dim m As UltraToolbarsManager = CType(Member(owner, manager), UltraToolbarsManager)
        Dim tool As ToolBase = m.Tools(key)
        Assert.NotNull(tool)
        RaiseToolClick(m, tool)
        Pump(200)
    End Sub

    Private Shared Function OpenFromRibbon(Of T As Form)(ByVal key As String) As T
        ClickTool(Stg.frmL, key)
        Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault()
        Assert.True(f IsNot Nothing, key & " not open: " & String.Join("; ", Messages))
        Return f
    End Function

    Private Shared Sub CloseAll(Of T As Form)()
        For Each f In Application.OpenForms.OfType(Of T).ToList
            f.Close()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Test data: a new customer "Glas Meier" (SeedKLID) with an open invoice (SeedOpen: 119.00 with 19 % VAT,
    ''' of today, paid with 2.00 Skonto) and a cancelled invoice (SeedStorno: 238.00, cancelled today).
    ''' </summary>
    Private Shared SeedKLID, SeedOpen, SeedStorno As Integer

    Private Shared Function NewInvoice(ByVal klid As Integer, ByVal kunde As String, ByVal brutto As Double, ByVal mwst As Double, ByVal status As Integer, ByVal storniert As Integer, Optional ByVal workflow As Integer = 0) As Integer
        Query("insert into R (ANR, ABNR, KLID, Kunde, Datum, ZZ, GesamtPreis, MWSTBetrag, Status, storniert, keyB, KzGlp) values (0, 0, @p0, @p1, @p2, @p2, @p3, @p4, @p5, @p6, 0, 0)", klid, kunde, Today, brutto, mwst, status, storniert)
        Dim fid = CInt(Query("select max(FID) from R").Rows(0)(0))
        Query("update R set RNR=@p0, YNR=@p0, WorkflowID=@p1 where FID=@p0", fid, If(workflow = 0, fid, workflow))
        Return fid
    End Function

    Private Shared Function NewKunde(ByVal firma As String) As Integer
        Query("insert into KL (KNR, KzAktiv, KzFirma, Firma, Debitor) values (1, -1, -1, @p0, 19001)", firma)
        Return CInt(Query("select max(KLID) from KL").Rows(0)(0))
    End Function

    Private Shared Sub SeedInvoices()
        SeedKLID = NewKunde("Glas Meier")
        SeedOpen = NewInvoice(SeedKLID, "Glas Meier", 119, 19, 1, 0)
        SeedStorno = NewInvoice(SeedKLID, "Glas Meier", 238, 38, 5, -1)
        Query("insert into RArtikel (FNr, Bezeichnung, MWSt, Brutto) values (@p0, 'Float 4 mm', 19, 119), (@p1, 'Float 6 mm', 19, 238)", SeedOpen, SeedStorno)
        Query("insert into RStorno (FID, Datum) values (@p0, @p1)", SeedStorno, Today)
        Query("insert into OPZE (TZID, FID, Betrag, Skonto, Datum, MWST) values (4, @p0, 100, 2, @p1, 19)", SeedOpen, Today)
    End Sub

    Private Shared Function GridOf(ByVal f As Object, Optional ByVal name As String = "UltraGrid1") As Infragistics.Win.UltraWinGrid.UltraGrid
        Return CType(Member(f, name), Infragistics.Win.UltraWinGrid.UltraGrid)
    End Function

    Private Shared Function ColumnValues(ByVal g As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal key As String) As List(Of String)
        Return g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) r.Cells(key).Value.ToString).ToList
    End Function

    ''' <summary>The open-items list (key OPL) shows the open invoice, not the cancelled one.</summary>
    <Fact>
    Public Sub OpenItemsListShown()
        RunUI(Sub()
                  SeedInvoices()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of frmStatistik)("OPL")
                      Assert.Empty(Messages)
                      Dim nr = ColumnValues(GridOf(f), "NR")
                      Assert.Contains(SeedOpen.ToString, nr)
                      Assert.DoesNotContain(SeedStorno.ToString, nr)
                  Finally
                      CloseAll(Of frmStatistik)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The invoice register (key RAB) lists the invoices of the period; the cancellation list the cancelled one,
    ''' and of two cancelled invoices of one workflow the first with its own amount, the later one less the earlier.</summary>
    <Fact>
    Public Sub InvoiceRegisterShown()
        RunUI(Sub()
                  SeedInvoices()
                  Dim first = NewInvoice(SeedKLID, "Glas Meier", 1000, 0, 5, -1)
                  Dim second = NewInvoice(SeedKLID, "Glas Meier", 1500, 0, 5, -1, first)
                  Query("insert into RStorno (FID, Datum) values (@p0, @p2), (@p1, @p2)", first, second, Today)
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of frmStatistik)("RAB")
                      Assert.Empty(Messages)
                      Assert.Equal("RAB", Member(f, "activeListe").ToString)
                      Assert.Contains(SeedOpen.ToString, ColumnValues(GridOf(f), "NR"))
                      Dim bar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar = CType(Member(f, "UltraExplorerListen"), Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
                      CallMethod(f, "UltraExplorerListen_ItemClick", bar, New Infragistics.Win.UltraWinExplorerBar.ItemEventArgs(bar.Groups("list").Items("Storno")))
                      Assert.Empty(Messages)
                      Dim st = ColumnValues(GridOf(f), "NR")
                      Assert.Contains(SeedStorno.ToString, st)
                      Assert.DoesNotContain(SeedOpen.ToString, st)
                      Dim brutto = Function(fid As Integer) CDbl(GridOf(f).Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells("NR").Value.ToString = fid.ToString).Cells("Brutto").Value)
                      Assert.Equal({1000.0, 500.0}, {brutto(first), brutto(second)})
                      CallMethod(f, "UltraExplorerListen_ItemClick", bar, New Infragistics.Win.UltraWinExplorerBar.ItemEventArgs(bar.Groups("list").Items("Zahlungsausgang")))
                      Assert.Empty(Messages)
                      Assert.NotNull(GridOf(f).DataSource)
                  Finally
                      CloseAll(Of frmStatistik)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The lists' Zeitintervall menu (Monat) narrows the outgoing-payments list (shown for the year) to the month.</summary>
    <Fact>
    Public Sub ListPeriodChosenFromIntervalMenu()
        RunUI(Sub()
                  Query("insert into Zahlungen (ErstDat, Betrag, Konto, Datum, RNR, Lieferant) values (@p0, 119, 2, @p0, 'ER-NEU', 'Glashütte Nord'), (@p0, 238, 2, @p1, 'ER-ALT', 'Glashütte Nord')", Today, New Date(Today.Year, If(Today.Month = 1, 2, 1), 1))
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of frmStatistik)("RAB")
                      Dim bar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar = CType(Member(f, "UltraExplorerListen"), Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
                      CallMethod(f, "UltraExplorerListen_ItemClick", bar, New Infragistics.Win.UltraWinExplorerBar.ItemEventArgs(bar.Groups("list").Items("Zahlungsausgang")))
                      Assert.Contains("ER-ALT", ColumnValues(GridOf(f), "RNR"))
                      ClickTool(f, "intervallLM")
                      Assert.Empty(Messages)
                      Dim rnr = ColumnValues(GridOf(f), "RNR")
                      Assert.Contains("ER-NEU", rnr)
                      Assert.DoesNotContain("ER-ALT", rnr)
                  Finally
                      Query("delete from Zahlungen where RNR in ('ER-NEU', 'ER-ALT')")
                      CloseAll(Of frmStatistik)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The Zeitintervall menu of the Berichte toolbar (Monat, key intervallRM) sets the window's one period
    ''' editor to the month, and what is shown follows (the outgoing-payments list, shown for the year).</summary>
    <Fact>
    Public Sub ReportPeriodChosenFromIntervalMenu()
        RunUI(Sub()
                  Query("insert into Zahlungen (ErstDat, Betrag, Konto, Datum, RNR, Lieferant) values (@p0, 119, 2, @p0, 'ER-NEU', 'Glashütte Nord'), (@p0, 238, 2, @p1, 'ER-ALT', 'Glashütte Nord')", Today, New Date(Today.Year, If(Today.Month = 1, 2, 1), 1))
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of frmStatistik)("RAB")
                      Dim bar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar = CType(Member(f, "UltraExplorerListen"), Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
                      CallMethod(f, "UltraExplorerListen_ItemClick", bar, New Infragistics.Win.UltraWinExplorerBar.ItemEventArgs(bar.Groups("list").Items("Zahlungsausgang")))
                      Assert.Contains("ER-ALT", ColumnValues(GridOf(f), "RNR"))
                      ClickTool(f, "intervallRM")
                      Assert.Empty(Messages)
                      Assert.Equal(sdsDateRangeEditor.TypeDateRange.Monat, CType(Member(f, "SdsDateRangeEditor1"), sdsDateRangeEditor).DateRangeType)
                      Dim rnr = ColumnValues(GridOf(f), "RNR")
                      Assert.Contains("ER-NEU", rnr)
                      Assert.DoesNotContain("ER-ALT", rnr)
                  Finally
                      Query("delete from Zahlungen where RNR in ('ER-NEU', 'ER-ALT')")
                      CloseAll(Of frmStatistik)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Von... bis... with Von after Bis (30.11. and 01.11.2026), OK: the period runs from 01.11. to 30.11.2026
    ''' and the editors and their label show it so, Von 01.11.2026 and Bis 30.11.2026.</summary>
    <Fact>
    Public Sub PeriodFromAfterToShownInOrder()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of frmStatistik)("RAB")
                      ClickTool(f, "intervallLR")
                      Dim editor As sdsDateRangeEditor = CType(Member(f, "SdsDateRangeEditor1"), sdsDateRangeEditor)
                      Dim von = Member(editor, "UltraDateTimeVon"), bis = Member(editor, "UltraDateTimeBis")
                      von.Value = New Date(2026, 11, 30)
                      bis.Value = New Date(2026, 11, 1)
                      Dim ok As Control = Member(editor, "cmdFreeOK")
                      XClick(ok, ok.ClientRectangle)
                      Assert.Empty(Messages)
                      Assert.Equal(New Date(2026, 11, 1), editor.activeDateSpan.DatumVon)
                      Assert.Equal(New Date(2026, 11, 30), editor.activeDateSpan.DatumBis)
                      Assert.Equal(New Date(2026, 11, 1), CDate(von.Value))
                      Assert.Equal(New Date(2026, 11, 30), CDate(bis.Value))
                      Assert.Equal("Sonntag 01. November 2026 - Montag 30. November 2026", CType(Member(editor, "LabelFreeRange"), Control).Text)
                  Finally
                      CloseAll(Of frmStatistik)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Chooses a customer statistic in the window's explorer bar, as its item click does.</summary>
    Private Shared Sub ShowStatistic(ByVal f As frmStatistik, ByVal st As frmStatistik.typStatistik)
        Dim bar = CType(Member(f, "UltraExplorerStatistik"), Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)
        CallMethod(f, "UltraExplorerStatistik_ItemClick", bar, New Infragistics.Win.UltraWinExplorerBar.ItemEventArgs(bar.Groups("customer").Items(CInt(st).ToString)))
    End Sub

    ''' <summary>The customer statistics (key Listen): invoice turnover and cancellations per customer, table and chart.</summary>
    <Fact>
    Public Sub CustomerStatisticShown()
        RunUI(Sub()
                  SeedInvoices()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of frmStatistik)("Listen")
                      ' net amounts, not in thousands
                      CType(Member(f, "OptionStatistikNetto"), Object).Value = True
                      CType(Member(f, "checkStatistikTE"), Object).Checked = False
                      ShowStatistic(f, frmStatistik.typStatistik.KundenRechnungsUmsatz)
                      Assert.Empty(Messages)
                      Dim customer = Function() GridOf(f).Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells("ID").Value.ToString = SeedKLID.ToString)
                      Assert.Equal("Glas Meier", customer().Cells("Kunde").Value.ToString)
                      Assert.Equal(100.0, CDbl(customer().Cells("Gesamt").Value))
                      ' The column tool "Netto" (Ansicht, Optionale Spalten) leaves the statistics net
                      Dim m = CType(Member(f, "UltraToolbarsManager1"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
                      RaiseToolClick(m, m.Tools("Netto"))
                      Assert.Equal(100.0, CDbl(customer().Cells("Gesamt").Value))
                      ShowStatistic(f, frmStatistik.typStatistik.KundenStorno)
                      Assert.Empty(Messages)
                      Assert.Equal(200.0, CDbl(customer().Cells("Gesamt").Value))
                  Finally
                      CloseAll(Of frmStatistik)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Opens the customer statistics' invoice turnover per customer (key Listen) and runs the check on its chart
    ''' (TemplateUltraChart1); no message is shown.</summary>
    Private Shared Sub WithCustomerChart(ByVal check As Action(Of Object))
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of frmStatistik)("Listen")
                      ShowStatistic(f, frmStatistik.typStatistik.KundenRechnungsUmsatz)
                      Pump()
                      check(Member(f, "TemplateUltraChart1"))
                      Assert.Empty(Messages)
                  Finally
                      CloseAll(Of frmStatistik)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The customer statistics' chart printed (its toolbar's Drucken) carries its title and the customers' names.</summary>
    <Fact>
    Public Sub PrintedChartCarriesTitleAndCustomers()
        Dim kunde = "Diagrammglas " & Now.Ticks.ToString
        NewInvoice(NewKunde(kunde), kunde, 1190000, 190000, 1, 0)
        WithCustomerChart(Sub(chart)
                              Dim since = Date.Now
                              ClickTool(chart, "print")
                              Dim page = PrintedPdf(since, kunde, "-raw")
                              Assert.Contains("Rechnungsumsatz je Kunde " & Today.Year, page)
                          End Sub)
    End Sub

    ''' <summary>The customer statistics' chart takes its room right below its toolbar and the tab of its chart types,
    ''' whose pane is unpinned (folded away): no empty docking area lies between.</summary>
    <Fact>
    Public Sub ChartTakesTheRoomOfItsFoldedChartTypes()
        WithCustomerChart(Sub(chart) Assert.Equal(CType(Member(chart, "_templateUltraChartUnpinnedTabAreaTop"), Control).Bottom, CType(Member(chart, "UltraChart1"), Control).Parent.Top))
    End Sub

    ''' <summary>The tab of the customer statistics' unpinned chart types pane, clicked, flies the pane out over the chart
    ''' at its FlyoutSize; a chart type chosen there changes the chart, and a click on the chart folds the pane again.</summary>
    <Fact>
    Public Sub ChartTypeChosenFromItsFlownOutPane()
        NewInvoice(NewKunde("Diagrammtypen Glas"), "Diagrammtypen Glas", 119, 19, 1, 0)
        WithCustomerChart(Sub(chart)
                              Dim tabs As Control = Member(chart, "_templateUltraChartUnpinnedTabAreaTop")
                              Dim pane As Control = Member(chart, "_templateUltraChartAutoHideControl")
                              Dim diagram As Control = Member(chart, "UltraChart1")
                              Dim button As Control = Member(chart, "UltraButton21")
                              XClick(tabs, New Drawing.Rectangle(0, 0, 30, tabs.Height))
                              Assert.True(pane.Visible AndAlso button.Visible)
                              Assert.Equal(New Drawing.Rectangle(tabs.Left, tabs.Bottom, tabs.Width, 154), pane.Bounds)
                              XClick(button, button.ClientRectangle)
                              Assert.Equal(button.Tag, CType(diagram, Infragistics.Win.UltraWinChart.UltraChart).ChartType)
                              Assert.True(pane.Visible)
                              ' a click on the chart below the pane
                              Dim below = diagram.PointToClient(pane.PointToScreen(New Drawing.Point(0, pane.Height)))
                              XClick(diagram, New Drawing.Rectangle(0, below.Y, diagram.Width, 20))
                              Assert.False(pane.Visible)
                          End Sub)
    End Sub

    ''' <summary>The 20 favourite chart types, moved from their tab pages into the pane (F1's new ContainerControl), are flowed
    ''' there as they come: each has a place of its own within the pane's width (UltraButton18, 25, 7 and 40 lay at one place).</summary>
    <Fact>
    Public Sub ChartTypeButtonsOfTheFlownOutPaneEachHaveTheirPlace()
        WithCustomerChart(Sub(chart)
                              Dim tabs As Control = Member(chart, "_templateUltraChartUnpinnedTabAreaTop")
                              XClick(tabs, New Drawing.Rectangle(0, 0, 30, tabs.Height))
                              Dim pane = CType(Member(chart, "UltraButton18"), Control).Parent
                              Dim buttons = pane.Controls.Cast(Of Control).ToList
                              Assert.Equal(20, buttons.Count)
                              Assert.Empty(From a In buttons From b In buttons Where a IsNot b AndAlso a.Bounds.IntersectsWith(b.Bounds) Select a.Name & "/" & b.Name)
                              Assert.Empty(From b In buttons Where b.Left < 0 OrElse b.Right > pane.ClientSize.Width Select b.Name)
                          End Sub)
    End Sub

    ''' <summary>The article manager opens the own article list.</summary>
    <Fact>
    Public Sub ArticleListOpens()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim m = OpenFromRibbon(Of mdiArtikel)("Artikel")
                      Pump(300)
                      Assert.Empty(Messages)
                      Assert.True(m.MdiChildren.OfType(Of frmArtikel).Any)
                  Finally
                      CloseAll(Of mdiArtikel)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In the own article list a product group is added and an article saved, then edited.</summary>
    <Fact>
    Public Sub ArticleAddedAndEdited()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim m = OpenFromRibbon(Of mdiArtikel)("Artikel")
                      Dim f = m.MdiChildren.OfType(Of frmArtikel).First
                      ' a new product group (the grid's add row)
                      Dim gPG As Infragistics.Win.UltraWinGrid.UltraGrid = CType(Member(f, "GridPGP"), Infragistics.Win.UltraWinGrid.UltraGrid)
                      Dim dvPG As DataView = CType(gPG.DataSource, DataView)
                      Dim rPG = dvPG.AddNew()
                      rPG("Produkt") = "Floatglas"
                      rPG.EndEdit()
                      CallMethod(f, "GridPGP_AfterRowUpdate", gPG, Nothing)
                      Assert.Empty(Messages)
                      Dim pg = Query("select ProID from Produkt where Produkt='Floatglas'")
                      Assert.Equal(1, pg.Rows.Count)
                      gPG.ActiveRow = gPG.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) r.Cells("Produkt").Value.ToString = "Floatglas")
                      Pump(100)
                      ' a new article in that group
                      CType(Member(f, "Bezeichnung"), Object).Text = "Float 4 mm"
                      CType(Member(f, "VK"), Object).Value = 25.5
                      CType(Member(f, "cmdArtikelOK"), Object).PerformClick()
                      Assert.Empty(Messages)
                      Dim a = Query("select AID, ProID, VK, WgpID from Artikel where Bezeichnung='Float 4 mm'")
                      Assert.Equal(1, a.Rows.Count)
                      Assert.Equal(CLng(pg.Rows(0)("ProID")), CLng(a.Rows(0)("ProID")))
                      Assert.Equal(25.5, CDbl(a.Rows(0)("VK")))
                      ' edited: the price changes
                      CType(Member(f, "VK"), Object).Value = 30.0
                      CType(Member(f, "cmdArtikelOK"), Object).PerformClick()
                      Assert.Empty(Messages)
                      Assert.Equal(30.0, CDbl(Query("select VK from Artikel where AID=@p0", a.Rows(0)("AID")).Rows(0)("VK")))
                      Assert.Equal(1, Query("select AID from Artikel where ProID=@p0", pg.Rows(0)("ProID")).Rows.Count)
                  Finally
                      CloseAll(Of mdiArtikel)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Runs the action once on the first open form of type T (a modal dialog the program shows).</summary>
    Private Shared Function WhenShown(Of T As Form)(ByVal action As Action(Of T)) As Windows.Forms.Timer
        Dim tm As New Windows.Forms.Timer With {.Interval = 150}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault
                                If f Is Nothing OrElse Not f.Visible Then Exit Sub
                                tm.Stop()
                                Try
                                    action(f)
                                Finally
                                    If f.Visible Then f.Close()
                                End Try
                            End Sub
        tm.Start()
        Return tm
    End Function

    ''' <summary>A saved invoice of the customer with one position (100,00) to which the glass extra charge (dlgFZR, FChild
    ''' key addZA) adds 2 x 5,00 edge work; messages before the extra charge are cleared.</summary>
    Private Shared Function InvoiceWithExtraCharge(ByVal klid As Integer) As FChild
        Dim f = DocumentTests.NewDocument("SdsInvoiceGridR")
        f.setKunde(New clsAdress(klid, -1), True)
        DocumentTests.ClickTool(f, "Speichern")
        DocumentTests.AddArticle(f, "Floatglas 4 mm", 100)
        DocumentTests.ClickTool(f, "Speichern")
        ClearMessages()
        Dim tm = WhenShown(Of dlgFZR)(Sub(d)
                                          CType(Member(d, "Bezeichnung"), Object).Text = "Kantenschliff"
                                          CType(Member(d, "Anzahl"), Object).Value = 2
                                          CType(Member(d, "Stückpreis"), Object).Value = 5
                                          CType(Member(d, "cmdOK"), Object).PerformClick()
                                      End Sub)
        DocumentTests.ClickTool(f, "addZA")
        tm.Stop()
        Return f
    End Function

    ''' <summary>A glass extra charge (2 x 5.00 edge work) is added to an article position of an invoice.</summary>
    <Fact>
    Public Sub GlassExtraChargeAddedToPosition()
        Dim klid = DocumentTests.NewCustomer("Glaserei Zuschlag")
        RunUI(Sub()
                  DocumentTests.GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim fid = InvoiceWithExtraCharge(klid).BelegID
                      Assert.Empty(Messages)
                      Dim z = Query("select Bezeichnung, Anzahl, Netto from RZuAb where FNr=@p0", fid)
                      Assert.Equal(1, z.Rows.Count)
                      Assert.StartsWith("Kantenschliff", z.Rows(0)("Bezeichnung").ToString)
                      Assert.Equal(10.0, CDbl(z.Rows(0)("Netto")), 2)
                  Finally
                      CloseAll(Of FChild)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The price lists are shown (openPL) and the chosen list opens in frmArtikel.</summary>
    <Fact>
    Public Sub PriceListChosenAndOpened()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim m = OpenFromRibbon(Of mdiArtikel)("Artikel")
                      For Each c In m.MdiChildren.OfType(Of frmArtikel).ToList
                          c.Close()
                      Next
                      Pump(100)
                      Dim shown As New List(Of String)
                      Dim tm = WhenShown(Of frmPreislisten)(Sub(d)
                                                                 Dim g = GridOf(d)
                                                                 shown.AddRange(ColumnValues(g, "Warengruppe"))
                                                                 g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) r.Cells("Warengruppe").Value.ToString = "Eigene Artikel")
                                                                 CType(Member(d, "cmdOK"), Object).PerformClick()
                                                             End Sub)
                      ClickTool(m, "openPL")
                      tm.Stop()
                      Assert.Empty(Messages)
                      Assert.Contains("Eigene Artikel", shown)
                      Dim a = m.MdiChildren.OfType(Of frmArtikel).Single
                      Assert.Equal(1L, a.WgpID)
                      Assert.Equal(typPreisliste.Zentral, a.PreislistenTyp)
                  Finally
                      CloseAll(Of mdiArtikel)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Closes the open documents and reloads the invoice list.</summary>
    Private Shared Sub CloseDocuments()
        For Each f In Application.OpenForms.OfType(Of FChild).ToList
            f.Close()
        Next
        Stg.frmL.InvoiceDataRefresh(clsFakturaBaseData.TableFakturaModul.R)
        Pump()
    End Sub

    ''' <summary>Books on the invoice FID through the list key ZE (dlgZVOP): fill sets the booking's fields, then cmdZE and cmdExit.</summary>
    Private Shared Sub BookOnInvoice(ByVal fid As Long, ByVal fill As Action(Of dlgZVOP))
        DocumentTests.SelectRow("SdsInvoiceGridR", fid)
        Dim tm = WhenShown(Of dlgZVOP)(Sub(d)
                                           fill(d)
                                           CType(Member(d, "cmdZE"), Object).PerformClick()
                                           Pump(200)
                                           CType(Member(d, "cmdExit"), Object).PerformClick()
                                       End Sub)
        ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "ZE")
        tm.Stop()
    End Sub

    ''' <summary>
    ''' Makes through the program, for a new customer, what the finance export books: an invoice (FIDs(0), 119.00) with
    ''' a dunning fee of 5.00 paid on it (dlgZVOP, type 3), an invoice of three days ago (FIDs(1), 238.00) cancelled today
    ''' (list key Storno), a progressive partial invoice (FIDs(2)) with a partial payment of 300.00 and 6.00 Skonto (dlgZVOP), and an
    ''' outgoing payment of 119.00 today for supplier invoice ER-(debitor) of two days ago (dlgZV on account 6815, creditor 70001)
    ''' and a cash book expense of 11.90 today on account 6815 (Kasse).
    ''' </summary>
    Private Shared Function MakeBookings(ByVal klid As Integer) As Long()
        Dim gridR = Member(Stg.frmL, "SdsInvoiceGridR")
        Dim r1 = DocumentTests.SavedDocument("SdsInvoiceGridR", klid, 100).BelegID
        Dim r2 = DocumentTests.SavedDocument("SdsInvoiceGridR", klid, 200).BelegID
        Query("update R set Datum=@p0 where FID=@p1", Today.AddDays(-3), r2)
        ClickTool(gridR, "addARF1")
        Dim ar = Application.OpenForms.OfType(Of FChild).Last()
        ar.setKunde(New clsAdress(klid, -1), True)
        ClickTool(ar, "Speichern")
        DocumentTests.AddArticle(ar, "Abschlag 1", 500)
        ClickTool(ar, "Speichern")
        Dim r3 = ar.BelegID
        CloseDocuments()
        DocumentTests.SelectRow("SdsInvoiceGridR", r2)
        DocumentTests.AnswerOK(1)
        ClickTool(gridR, "Storno")
        For Each p In {New Object() {r3, 4, 300.0, 6.0}, New Object() {r1, 3, 5.0, 0.0}}
            BookOnInvoice(CLng(p(0)), Sub(d)
                                          CType(Member(d, "TZID"), Object).Value = p(1)
                                          CType(Member(d, "ZE"), Object).Value = p(2)
                                          CType(Member(d, "Skonto"), Object).Value = p(3)
                                      End Sub)
        Next
        Dim zv = OpenFromRibbon(Of ZV)("ZV")
        Dim tools As UltraToolbarsManager = CType(Member(zv, "UltraToolbarsManager1"), UltraToolbarsManager)
        tools.Ribbon.SelectedTab = tools.Ribbon.Tabs("Zahlungsausgang")
        Pump()
        Dim tz = WhenShown(Of dlgZV)(Sub(d)
                                         CType(Member(d, "Datum"), Object).Value = Today
                                         CType(Member(d, "RDatum"), Object).Value = Today.AddDays(-2)
                                         CType(Member(d, "RNummer"), Object).Value = "ER-" & (klid + 10000)
                                         CType(Member(d, "Betrag"), Object).Value = 119.0
                                         CType(Member(d, "MWST"), Object).Value = 19.0
                                         CType(Member(d, "Lieferant"), Object).Text = "Glashütte " & klid
                                         CType(Member(d, "LFNR"), Object).Value = 70001
                                         CType(Member(d, "SK"), Object).Value = "6815"
                                         CType(Member(d, "cmdOK"), Object).PerformClick()
                                     End Sub)
        ClickTool(zv, "ZA")
        tz.Stop()
        Dim kasse = OpenFromRibbon(Of Kasse)("Kasse")
        CType(Member(kasse, "Datum"), Object).Value = Today
        CType(Member(kasse, "Ausgabe"), Object).Value = 11.9
        CType(Member(kasse, "SK"), Object).Value = 10
        CType(Member(kasse, "Buchungstext"), Object).Text = "Porto " & klid
        CType(Member(kasse, "cmdAdd"), Object).PerformClick()
        Pump()
        For Each m In Stg.modForms.ToList()
            m.Close()
        Next
        Stg.modForms.Clear()
        Return New Long() {r1, r2, r3}
    End Function

    ''' <summary>Runs the finance export (cmdFiskal, frmExportFinance) over the last five days and returns the booking
    ''' lines (first 11 fields) of the batch, of the batch of the outgoing payments, and the lines of the debitor/creditor file.</summary>
    Private Shared Function ExportFinance() As List(Of String)()
        CallMethod(Stg.frmL, "cmdFiskal_Click", Nothing, EventArgs.Empty)
        Pump(200)
        Dim f = Application.OpenForms.OfType(Of frmExportFinance).Single
        CType(Member(f, "dtVon"), Object).Value = Today.AddDays(-5)
        CType(Member(f, "dtBis"), Object).Value = Today.AddDays(1)
        CType(Member(f, "checkPayments"), Object).Checked = True
        CType(Member(f, "cmdLoad"), Object).PerformClick()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "lists-datev.csv")
        For Each x In IO.Directory.GetFiles(IO.Path.GetTempPath(), "lists-datev*.csv")
            IO.File.Delete(x)
        Next
        CallMethod(f, "writeDatev", file)
        CloseAll(Of frmExportFinance)()
        Dim read = Function(x As String) If(IO.File.Exists(x), IO.File.ReadAllLines(x, Text.Encoding.GetEncoding(1252)).ToList, New List(Of String))
        Dim batch = Function(x As String) read(x).Skip(2).Select(Function(l) String.Join(";", l.Split(";"c).Take(11))).ToList
        Dim other = IO.Path.ChangeExtension(file, Nothing) & "_"
        Return {read(file).Take(1).ToList, batch(file), batch(other & CFG.Globale.FinanceDataExportSettings.DatevHeaderCaptionIN & ".csv"), read(other & "Debitoren_Kreditoren.csv")}
    End Function

    ''' <summary>A booking as the DATEV file shows it: amount, S/H, account, counter account, tax key, date (ddMM) and voucher.</summary>
    Private Shared Function Booking(ByVal amount As String, ByVal sh As String, ByVal konto As Object, ByVal gegenkonto As String, ByVal bu As String, ByVal datum As Date, ByVal beleg As Object) As String
        Return amount & ";""" & sh & """;""EUR"";;;"""";" & konto.ToString & ";" & gegenkonto & ";""" & bu & """;" & datum.ToString("ddMM") & ";""" & beleg.ToString & """"
    End Function

    ''' <summary>Makes the bookings (MakeBookings, or the given maker) for a new customer and hands their FIDs and the customer's debitor
    ''' (KLID + 10000) to the check; no message but the cancellation's question may show.</summary>
    Private Shared Sub WithBookings(ByVal kunde As String, ByVal check As Action(Of Long(), Integer), Optional ByVal make As Func(Of Integer, Long()) = Nothing)
        Dim klid = DocumentTests.NewCustomer(kunde)
        RunUI(Sub()
                  DocumentTests.GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      check(If(make Is Nothing, MakeBookings(klid), make(klid)), klid + 10000)
                      Assert.Empty(Messages.Where(Function(m) Not m.Contains("stornieren?")))
                  Finally
                      CloseAll(Of frmExportFinance)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The finance export books, each with its sign, account and date, the invoices, the cancellation
    ''' (reversed on its own date), the partial payment (received down payments 3272) with its Skonto (4736), the dunning fee (7100), the cash book and, in the
    ''' batch of incoming invoices, the outgoing payment on its invoice date; the debitor is listed once, and not again.</summary>
    <Fact>
    Public Sub FinanceExportBooksEveryKind()
        WithBookings("Glaserei Datev", Sub(fid, deb)
                                           Dim files = ExportFinance()
                                           Assert.StartsWith("""EXTF"";700;21", files(0)(0))
                                           Assert.Equal({Booking("119,00", "S", deb, "4400", "", Today, fid(0)),
                                                         Booking("238,00", "S", deb, "4400", "", Today.AddDays(-3), fid(1)),
                                                         Booking("238,00", "H", deb, "4400", "", Today, fid(1)),
                                                         Booking("306,00", "S", deb, "3272", "", Today, fid(2)),
                                                         Booking("5,00", "S", deb, "7100", "", Today, fid(0)),
                                                         Booking("6,00", "H", deb, "4736", "", Today, fid(2))}, files(1).Where(Function(l) l.Contains(";" & deb & ";")))
                                           Assert.Equal({Booking("119,00", "H", 70001, "6815", "9", Today.AddDays(-2), "ER-" & deb)}, files(2).Where(Function(l) l.EndsWith("""ER-" & deb & """")))
                                           Assert.Equal({Booking("11,90", "H", 1000, "6815", "0", Today, Query("select max(Beleg) from Kasse").Rows(0)(0))}, files(1).Where(Function(l) l.Contains(";1000;")))
                                           Assert.Single(files(3).Where(Function(l) l.StartsWith(deb & ";""Glaserei Datev""")))
                                           Assert.DoesNotContain(ExportFinance()(3), Function(l) l.StartsWith(deb & ";"))
                                       End Sub)
    End Sub

    ''' <summary>An invoice whose position carries a glass extra charge (dlgFZR, 2 x 5,00) is booked in the finance
    ''' export with its whole gross total (130,90), as the invoice shows it, not with its articles' alone (119,00).</summary>
    <Fact>
    Public Sub FinanceExportBooksInvoiceWithItsExtraCharge()
        WithBookings("Glaserei Datev Zuschlag", Sub(fid, deb)
                                                    Assert.Equal(130.9, CDbl(Query("select GesamtPreis from R where FID=@p0", fid(0)).Rows(0)(0)), 2)
                                                    Assert.Equal({Booking("130,90", "S", deb, "4400", "", Today, fid(0))}, ExportFinance()(1).Where(Function(l) l.Contains(";" & deb & ";")))
                                                End Sub,
                     Function(klid)
                         Dim f = InvoiceWithExtraCharge(klid)
                         ClickTool(f, "Speichern")
                         Dim fid = CLng(f.BelegID)
                         CloseAll(Of FChild)()
                         Return {fid}
                     End Function)
    End Sub

    ''' <summary>With cash-basis reporting ticked in the DATEV settings, the export books the payments
    ''' received as revenue on their date instead of the invoices and the cancellation, and the outgoing payment on its
    ''' payment date.</summary>
    <Fact>
    Public Sub FinanceExportCashBasis()
        WithBookings("Glaserei Ist", Sub(fid, deb)
                                         CallMethod(Stg.frmL, "cmdFiskal_Click", Nothing, EventArgs.Empty)
                                         Pump(200)
                                         Dim tm = WhenShown(Of dlgDatevCFG)(Sub(d)
                                                                                CType(Member(d, "txBerater"), Object).Text = "1234"
                                                                                CType(Member(d, "txMandant"), Object).Text = "56789"
                                                                                CType(Member(d, "checkCashBasis"), Object).Checked = True
                                                                                CType(Member(d, "cmdOK"), Object).PerformClick()
                                                                            End Sub)
                                         CType(Member(Application.OpenForms.OfType(Of frmExportFinance).Single, "cmdSettings"), Object).PerformClick()
                                         tm.Stop()
                                         CloseAll(Of frmExportFinance)()
                                         Try
                                             Dim files = ExportFinance()
                                             Assert.Equal({Booking("306,00", "S", deb, "4400", "", Today, fid(2)),
                                                           Booking("5,00", "S", deb, "7100", "", Today, fid(0)),
                                                           Booking("6,00", "H", deb, "4736", "", Today, fid(2))}, files(1).Where(Function(l) l.Contains(";" & deb & ";")))
                                             Assert.Equal({Booking("119,00", "H", 70001, "6815", "9", Today, "ER-" & deb)}, files(2).Where(Function(l) l.EndsWith("""ER-" & deb & """")))
                                         Finally
                                             Dim st = CFG.Globale.FinanceDataExportSettings
                                             st.UseCashBasisReporting = False
                                             st.Save()
                                         End Try
                                     End Sub)
    End Sub

    ''' <summary>The DATEV settings entered in the export's settings dialog are stored.</summary>
    <Fact>
    Public Sub DatevSettingsStored()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      CallMethod(Stg.frmL, "cmdFiskal_Click", Nothing, EventArgs.Empty)
                      Pump(200)
                      Dim f = Application.OpenForms.OfType(Of frmExportFinance).Single
                      Dim tm = WhenShown(Of dlgDatevCFG)(Sub(d)
                                                             CType(Member(d, "txBerater"), Object).Text = "1234"
                                                             CType(Member(d, "txMandant"), Object).Text = "56789"
                                                             CType(Member(d, "cmdOK"), Object).PerformClick()
                                                         End Sub)
                      CType(Member(f, "cmdSettings"), Object).PerformClick()
                      tm.Stop()
                      Assert.Empty(Messages)
                      Assert.Equal("1234", CFG.Globale.FinanceDataExportSettings.DatevBeraterNummer)
                      Assert.True(CFG.Globale.FinanceDataExportSettings.DatevHasValidData)
                      Assert.Equal(1, Query("select ID from StmEinstellungen where K=126 and BVal is not null").Rows.Count)
                  Finally
                      CloseAll(Of frmExportFinance)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub
    ''' <summary>The price info (key PI) opens a document of type Preisinfo for a quick calculation; nothing is saved.</summary>
    <Fact>
    Public Sub PriceInfoQuickCalculation()
        RunUI(Sub()
                  DocumentTests.GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim before = Query("select count(*) from R").Rows(0)(0)
                      ClickTool(Stg.frmL, "PI")
                      Dim f = Application.OpenForms.OfType(Of FChild).Last
                      DocumentTests.AddArticle(f, "Floatglas 4 mm", 100)
                      Assert.Empty(DocumentTests.UnexpectedMessages())
                      Dim g = GridOf(f)
                      Assert.Equal(100.0, CDbl(g.ActiveRow.Cells("Netto").Value), 2)
                      Assert.Equal(before, Query("select count(*) from R").Rows(0)(0))
                  Finally
                      CloseAll(Of FChild)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub
    ''' <summary>
    ''' Rule of the customer statistics (SQLEngine.STATISTIC, MySQL form): a progressive invoice counts only its
    ''' increase over the preceding invoice of its workflow; gross and net.
    ''' </summary>
    <Fact>
    Public Sub CustomerStatisticCountsProgressiveInvoiceIncreaseOnly()
        Dim klid = NewKunde("Bau Schulz")
        Dim first = NewInvoice(klid, "Bau Schulz", 119, 19, 4, 0)
        NewInvoice(klid, "Bau Schulz", 178.5, 28.5, 1, 0, first)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of frmStatistik)("Listen")
                      Dim total = Function() CDbl(GridOf(f).Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells("ID").Value.ToString = klid.ToString).Cells("Gesamt").Value)
                      CType(Member(f, "checkStatistikTE"), Object).Checked = False
                      CType(Member(f, "OptionStatistikNetto"), Object).Value = False
                      ShowStatistic(f, frmStatistik.typStatistik.KundenRechnungsUmsatz)
                      Assert.Equal(178.5, total(), 2)
                      CType(Member(f, "OptionStatistikNetto"), Object).Value = True
                      ShowStatistic(f, frmStatistik.typStatistik.KundenRechnungsUmsatz)
                      Assert.Equal(150.0, total(), 2)
                      Assert.Empty(Messages)
                  Finally
                      CloseAll(Of frmStatistik)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>"Preis-Staffel" (cmdStaffel) of an article priced by tiers opens the tier editor (dlgArtikelVKS) with the article's tiers.</summary>
    <Fact>
    Public Sub PriceTiersOfArticleShown()
        Query("delete from ArtikelVKS")
        Query("delete from Artikel")
        Query("insert into Artikel (WgpID, ProID, Bezeichnung, MWST, VK, keyP, `keyS`, gelistet) values (1, 0, 'Float 4 mm', 19, 20, '0', 0, 1), (1, 0, 'Float 8 mm', 19, 40, '2', 1, 1)")
        Dim aid = CInt(Query("select max(AID) from Artikel").Rows(0)(0))
        Query("insert into ArtikelVKS (AID, B, H, K, PG, Preis) values (@p0, 0, 0, 10, 0, 35)", aid)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of mdiArtikel)("Artikel").MdiChildren.OfType(Of frmArtikel).First
                      GridOf(f, "GridArtikel").Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) r.Cells("Bezeichnung").Value.ToString = "Float 8 mm").Activate()
                      Pump(100)
                      Dim shown As String = Nothing
                      Dim tm = WhenShown(Of dlgArtikelVKS)(Sub(d)
                                                                Dim g = GridOf(Member(d, "SdsArtikelVKS1"), "UltraGridVKS")
                                                                shown = String.Join(";", g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) r.Cells("K").Value & "=" & r.Cells("Preis").Value))
                                                            End Sub)
                      CType(Member(f, "cmdStaffel"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      tm.Stop()
                      Assert.Empty(Messages)
                      Assert.Equal("10=35", shown)
                  Finally
                      CloseAll(Of mdiArtikel)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A list printed from frmStatistik (invoice register, key print) carries the list's title and period.</summary>
    <Fact>
    Public Sub PrintedListCarriesTitleAndPeriod()
        RunUI(Sub()
                  SeedInvoices()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of frmStatistik)("RAB")
                      Dim titel = CType(Member(f, "LabelHead"), Control).Text
                      Dim zeitraum = CType(Member(Member(f, "SdsDateRangeEditor1"), "DateRangeCaption"), Control).Text
                      Assert.NotEqual("", titel)
                      Assert.NotEqual("", zeitraum)
                      ClickTool(f, "print")
                      Pump()
                      Assert.Empty(Messages)
                      Dim T = PrintTests.OpenDruck().Last.TextControl1
                      Assert.StartsWith(titel & vbLf & zeitraum & vbLf & "Liste vom ", T.Text.Replace(vbCr, ""))
                      Assert.Contains(SeedOpen.ToString, T.Text)
                  Finally
                      CloseAll(Of Druck)()
                      CloseAll(Of frmStatistik)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A list shown in frmStatistik (invoice register, key printTXT) opens as a new document in the word processing window.</summary>
    <Fact>
    Public Sub ListExportedToTextWindow()
        RunUI(Sub()
                  SeedInvoices()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of frmStatistik)("RAB")
                      ClickTool(f, "printTXT")
                      Pump()
                      Assert.Empty(Messages)
                      Dim T = TextTests.TextWindows().Single.TextControl1
                      Dim zeitraum = CType(Member(Member(f, "SdsDateRangeEditor1"), "DateRangeCaption"), Control).Text
                      Assert.StartsWith(CType(Member(f, "LabelHead"), Control).Text & vbLf & zeitraum & vbLf, T.Text.Replace(vbCr, ""))
                      Assert.Contains(SeedOpen.ToString, T.Text)
                  Finally
                      CloseAll(Of frmStatistik)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The statistics window's period popup shows its content whole: its OK button stands within the popup
    ''' and the screen, and a real click on it takes the year and closes the popup.</summary>
    <Fact>
    Public Sub PeriodPopupShowsItsOkButtonWhole()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of frmStatistik)("RAB")
                      Dim editor = Member(f, "SdsDateRangeEditor1")
                      Dim drop As Control = Member(editor, "dropDownSelector")
                      XClick(drop, drop.ClientRectangle)
                      Pump()
                      Dim ok As Control = Member(editor, "cmdYearOK")
                      Dim shown = Drawing.Rectangle.Intersect(ok.RectangleToScreen(ok.ClientRectangle), Screen.PrimaryScreen.Bounds)
                      Dim p = ok.Parent
                      While p IsNot Nothing
                          shown.Intersect(p.RectangleToScreen(p.ClientRectangle))
                          p = p.Parent
                      End While
                      Assert.Equal(ok.RectangleToScreen(ok.ClientRectangle), shown)
                      XClick(ok, ok.ClientRectangle)
                      Assert.False(Member(editor, "UltraPopupControlSelector").IsDisplayed)
                      Assert.Empty(Messages)
                  Finally
                      CloseAll(Of frmStatistik)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Rechnungsausgangsbuch, after a click on its list, with the free span (Zeitintervall, "Von... bis...") shown.</summary>
    Private Shared Function OpenFreeSpan() As frmStatistik
        Dim f = OpenFromRibbon(Of frmStatistik)("RAB")
        XClick(GridOf(f), GridOf(f).ClientRectangle)
        ClickTool(f, "intervallLR")
        Return f
    End Function

    ''' <summary>Von... bis... after a click on the list: real clicks on the span label and on Von's ▼ keep the popup
    ''' open (it closed at once, the focus being in the window), and a day picked in Von's calendar stands in Von.</summary>
    <Fact>
    Public Sub FreeSpanPopupStaysOpenOnClicksThatPickNothing()
        InProgram(Sub()
                      Dim f = OpenFreeSpan()
                      Dim editor = Member(f, "SdsDateRangeEditor1"), von = Member(editor, "UltraDateTimeVon")
                      Dim label As Control = Member(editor, "LabelFreeRange"), button As Control = Member(Member(von, "UltraDateTimeEditor1").ButtonsRight(0), "ui")
                      Dim cal = CType(Member(von, "UltraMonthViewMulti1"), Control).Controls.OfType(Of MonthCalendar).Single
                      Dim shown = "", day As Date
                      DocumentTests.UnderLoop(f, ClickAt(label, label.ClientRectangle), ClickAt(button, button.ClientRectangle),
                                              New Action(Sub() day = cal.GetDisplayRange(True).Start.AddDays(9)),
                                              DocumentTests.PointAtDay(Function() cal, Function() day), "click 1",
                                              New Action(Sub() shown = Member(editor, "UltraPopupControlSelector").IsDisplayed & " " & von.Value))
                      Assert.Empty(Messages)
                      Assert.Equal("True " & day, shown)
                  End Sub)
    End Sub

    ''' <summary>Von... bis... once Von's calendar has dropped down and Escape closed it: a real Escape closes the popup, and so
    ''' does a real click on the list, Von as it was.</summary>
    <Fact>
    Public Sub FreeSpanPopupClosesOnEscapeAndOnAClickOutsideAfterACalendar()
        InProgram(Sub()
                      Dim f = OpenFreeSpan()
                      Dim editor = Member(f, "SdsDateRangeEditor1"), von = Member(editor, "UltraDateTimeVon"), grid = GridOf(f)
                      Dim drop = Member(von, "UltraDateTimeEditor1").ButtonsRight(0), button As Control = Member(drop, "ui"), before = von.Value
                      Dim seen As New List(Of String)
                      Dim look = New Action(Sub() seen.Add(Member(editor, "UltraPopupControlSelector").IsDisplayed & " " & drop.IsDroppedDown & " " & von.Value))
                      DocumentTests.UnderLoop(f, ClickAt(button, button.ClientRectangle), look, "key Escape", look, "key Escape", look,
                                              New Action(Sub() ClickTool(f, "intervallLR")), ClickAt(button, button.ClientRectangle), "key Escape",
                                              ClickAt(grid, New Drawing.Rectangle(grid.Width \ 2, grid.Height - 30, 2, 2)), look)
                      Assert.Empty(Messages)
                      Assert.Equal({"True True " & before, "True False " & before, "False False " & before, "False False " & before}, seen)
                  End Sub)
    End Sub

    ''' <summary>Von... bis...: a day clicked in Von's calendar closes it and the span label shows it at once; a day
    ''' before it clicked in Bis's calendar does so too, and OK (no longer under Bis's calendar) swaps the two.</summary>
    <Fact>
    Public Sub FreeSpanDayPickedClosesCalendarAndShowsInLabel()
        InProgram(Sub()
                      Dim f = OpenFreeSpan()
                      Dim editor = Member(f, "SdsDateRangeEditor1"), von = Member(editor, "UltraDateTimeVon"), bis = Member(editor, "UltraDateTimeBis")
                      Dim label As Control = Member(editor, "LabelFreeRange"), ok As Control = Member(editor, "cmdFreeOK")
                      Dim vonDrop = Member(von, "UltraDateTimeEditor1").ButtonsRight(0), bisDrop = Member(bis, "UltraDateTimeEditor1").ButtonsRight(0)
                      Dim vonButton As Control = Member(vonDrop, "ui"), bisButton As Control = Member(bisDrop, "ui")
                      Dim vonCal = CType(Member(von, "UltraMonthViewMulti1"), Control).Controls.OfType(Of MonthCalendar).Single
                      Dim bisCal = CType(Member(bis, "UltraMonthViewMulti1"), Control).Controls.OfType(Of MonthCalendar).Single
                      Dim seen As New List(Of String), vonDay, bisDay, bisBefore As Date
                      Dim look = New Action(Sub() seen.Add(vonDrop.IsDroppedDown & " " & bisDrop.IsDroppedDown & " " & label.Text))
                      DocumentTests.UnderLoop(f, ClickAt(label, label.ClientRectangle), ClickAt(vonButton, vonButton.ClientRectangle),
                                              New Action(Sub() vonDay = vonCal.GetDisplayRange(True).Start.AddDays(9)), New Action(Sub() bisBefore = CDate(bis.Value)),
                                              DocumentTests.PointAtDay(Function() vonCal, Function() vonDay), "click 1", look,
                                              ClickAt(bisButton, bisButton.ClientRectangle),
                                              New Action(Sub() bisDay = vonDay.AddDays(-7)),
                                              DocumentTests.PointAtDay(Function() bisCal, Function() bisDay), "click 1", look,
                                              ClickAt(ok, ok.ClientRectangle), look)
                      Dim shown = Function(d As Date) Format(d, "dddd") & " " & Format(d, "dd. MMMM yyyy")
                      Assert.Empty(Messages)
                      Assert.Equal({"False False " & shown(vonDay) & " - " & shown(bisBefore), "False False " & shown(vonDay) & " - " & shown(bisDay),
                                    "False False " & shown(bisDay) & " - " & shown(vonDay)}, seen)
                      Assert.False(Member(editor, "UltraPopupControlSelector").IsDisplayed)
                  End Sub)
    End Sub

    ''' <summary>Von... bis...: a click into Von, a date typed, Tab, Shift+Tab, another date typed with real keys: Von holds
    ''' the second date (the box reached by Tab had kept its caret: "03.12.205.12.2026026").</summary>
    <Fact>
    Public Sub FreeSpanBoxReachedByTabHasItsTextSelected()
        InProgram(Sub()
                      Dim f = OpenFreeSpan()
                      Dim editor = Member(f, "SdsDateRangeEditor1"), von = Member(editor, "UltraDateTimeVon"), label As Control = Member(editor, "LabelFreeRange")
                      Dim box As Control = Member(Member(von, "UltraDateTimeEditor1"), "box"), shown = ""
                      DocumentTests.UnderLoop(f, ClickAt(label, label.ClientRectangle), ClickAt(box, box.ClientRectangle), "type 03.12.2026", "key Tab", "key shift+Tab",
                                              "type 05.12.2026", New Action(Sub() shown = box.Text & " " & von.Value))
                      Assert.Empty(Messages)
                      Assert.Equal("05.12.2026 " & #12/5/2026#, shown)
                  End Sub)
    End Sub

    ''' <summary>Von... bis... by keys only: Von typed, Tab, Bis typed, Tab (past the headerless tab control
    ''' UltraTabControl2) to OK, Return presses OK: the popup closes and the caption shows the span (Return did nothing).</summary>
    <Fact>
    Public Sub FreeSpanByKeysOnly()
        InProgram(Sub()
                      Dim f = OpenFreeSpan()
                      Dim editor = Member(f, "SdsDateRangeEditor1"), box As Control = Member(Member(editor, "UltraDateTimeVon"), "UltraDateTimeEditor1")
                      DocumentTests.UnderLoop(f, ClickAt(box, New Drawing.Rectangle(5, 5, 10, 10)), "key End shift+Home", "type 03.12.2026", "key Tab", "type 05.12.2026", "key Tab", "key Return")
                      Assert.Empty(Messages)
                      Assert.False(Member(editor, "UltraPopupControlSelector").IsDisplayed)
                      Assert.Equal("03.12 2026 - 05.12 2026", CType(Member(editor, "DateRangeCaption"), Control).Text)
                  End Sub)
    End Sub

    ''' <summary>The price info's preview tab (Vorschau) shows the calculated position.</summary>
    <Fact>
    Public Sub PriceInfoShowsItsPreview()
        RunUI(Sub()
                  DocumentTests.GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      ClickTool(Stg.frmL, "PI")
                      Dim f = Application.OpenForms.OfType(Of FChild).Last
                      DocumentTests.AddArticle(f, "Floatglas 4 mm", 100)
                      Assert.Contains("Floatglas 4 mm", DocumentTests.ShowPreview(f).Text)
                      Assert.Empty(DocumentTests.UnexpectedMessages())
                  Finally
                      CloseAll(Of FChild)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>An article copied with "Artikel kopieren" (real clicks) is counted in its product group's list at once.</summary>
    <Fact>
    Public Sub CopiedArticleCountedInItsGroup()
        Query("insert into Produkt (Produkt, `keyS`) values ('Kopiergruppe', 0)")
        Dim proid = Query("select max(ProID) from Produkt").Rows(0)(0)
        Query("insert into Artikel (WgpID, ProID, Bezeichnung, VK, MWST, gelistet) values (1, @p0, 'Ornament 4 mm', 30, 19, 1)", proid)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim m = OpenFromRibbon(Of mdiArtikel)("Artikel")
                      Dim f = m.MdiChildren.OfType(Of frmArtikel).First
                      Dim gPG = GridOf(f, "GridPGP")
                      Dim row = gPG.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) r.Cells("Produkt").Value.ToString = "Kopiergruppe")
                      gPG.ActiveRow = row ' the list may hold more groups than it shows (CI's one database)
                      Pump(100)
                      Assert.Equal("Ornament 4 mm", CType(Member(f, "Bezeichnung"), Control).Text)
                      Dim item = DocumentTests.ToolItems(f).First(Function(i) i.Name = "copyArtikel" AndAlso i.Visible)
                      XClick(item.GetCurrentParent, item.Bounds)
                      Assert.Empty(Messages)
                      Assert.Equal(2, Query("select AID from Artikel where ProID=@p0", proid).Rows.Count)
                      Assert.Equal("2", row.Cells("countA").Text)
                  Finally
                      CloseAll(Of mdiArtikel)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A product group deleted with its articles moved to another group ("Produktgruppe löschen", replace)
    ''' leaves the other group counting the moved articles.</summary>
    <Fact>
    Public Sub DeletedGroupsArticlesCountedInTheirNewGroup()
        Query("insert into Produkt (Produkt, `keyS`) values ('Altgruppe', 0), ('Zielgruppe', 0)")
        Dim alt = Query("select ProID from Produkt where Produkt='Altgruppe'").Rows(0)(0)
        Dim ziel = Query("select ProID from Produkt where Produkt='Zielgruppe'").Rows(0)(0)
        Query("insert into Artikel (WgpID, ProID, Bezeichnung, VK, MWST, gelistet) values (1, @p0, 'Alt 4 mm', 30, 19, 1), (1, @p1, 'Ziel 4 mm', 30, 19, 1)", alt, ziel)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of mdiArtikel)("Artikel").MdiChildren.OfType(Of frmArtikel).First
                      Dim gPG = GridOf(f, "GridPGP")
                      Dim rowOf = Function(name As String) gPG.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) r.Cells("Produkt").Value.ToString = name)
                      gPG.ActiveRow = rowOf("Altgruppe")
                      Pump(100)
                      ClickTool(f, "delPG")
                      CType(Member(f, "comboPG"), Infragistics.Win.UltraWinGrid.UltraCombo).Value = ziel
                      Dim cmd As Control = Member(f, "cmdDelPG")
                      XClick(cmd, cmd.ClientRectangle)
                      Assert.Empty(Messages)
                      Assert.Equal(2, Query("select AID from Artikel where ProID=@p0", ziel).Rows.Count)
                      Assert.Equal("2", rowOf("Zielgruppe").Cells("countA").Text)
                  Finally
                      CloseAll(Of mdiArtikel)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>"Neue Produktgruppen anlegen" (the product groups' menu, real clicks) shows the add row at the
    ''' bottom of the groups' list; a group typed into it (real keys) and Enter is listed once, the add line is empty and takes
    ''' the next group; each is stored once, also when the user leaves the list.</summary>
    <Fact>
    Public Sub ProductGroupTypedIntoAddRowStored()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of mdiArtikel)("Artikel").MdiChildren.OfType(Of frmArtikel).First
                      Dim gPG = GridOf(f, "GridPGP")
                      Dim label As Control = Member(f, "UltraLabel1")
                      XClick(label, label.ClientRectangle)
                      Dim menu = DirectCast(Member(CType(Member(f, "UltraToolbarsManager1"), UltraToolbarsManager).Tools("popPG"), "OpenDropDowns"), List(Of ToolStripDropDown)).Last
                      Dim item = menu.Items.Cast(Of ToolStripItem).First(Function(i) i.Name = "addPG")
                      XClick(menu, item.Bounds)
                      Dim v = DocumentTests.FindControls(Of DataGridView)(gPG).First(Function(x) x.Visible)
                      Assert.Equal(gPG.Rows.Count + 1, v.RowCount)
                      Dim bar = v.Controls.OfType(Of VScrollBar).First
                      If bar.Visible Then XClick(bar, New Drawing.Rectangle(0, bar.Height - bar.Width, bar.Width, bar.Width), v.RowCount)
                      XClick(v, v.GetCellDisplayRectangle(v.Columns("Produkt").Index, v.RowCount - 1, False))
                      Dim listed = Function(p As String) gPG.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Count(Function(r) r.Cells("Produkt").Text = p)
                      XDo("type Ornamentglas")
                      XDo("key Return")
                      Assert.Equal(1, listed("Ornamentglas"))
                      Assert.Equal("", v.Rows(v.RowCount - 1).Cells("Produkt").FormattedValue)
                      XDo("type Drahtglas")
                      XDo("key Return")
                      Dim bez As Control = Member(f, "Bezeichnung")
                      XClick(bez, bez.ClientRectangle)
                      Assert.Empty(Messages)
                      For Each g In {"Ornamentglas", "Drahtglas"}
                          Assert.Equal(1, Query("select ProID from Produkt where Produkt=@p0", g).Rows.Count)
                          Assert.Equal(1, listed(g))
                      Next
                      Assert.Equal("0", gPG.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells("Produkt").Text = "Ornamentglas").Cells("countA").Text)
                  Finally
                      CloseAll(Of mdiArtikel)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The Lieferant's "neu" (the contact popup, grown to hold its children once shown) stands within the
    ''' screen's working area at its first opening (Mono placed it by its size before it grew), also with the window moved down so
    ''' far that only the popup's designer size fits below the button.</summary>
    <Fact>
    Public Sub SupplierNewPopupWithinScreenAtFirstOpening()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenFromRibbon(Of mdiArtikel)("Artikel").MdiChildren.OfType(Of frmArtikel).First
                      Dim neu As Control = Member(CType(Member(f, "Lieferant"), Object).ButtonsRight(0), "ui")
                      ' the window moved down so far that the popup at its designer size just fits below the button
                      Dim main = CType(f.TopLevelControl, Form)
                      main.Top += Screen.FromControl(neu).WorkingArea.Bottom - CType(Member(f, "UltraGroupBoxLFNR"), Control).Height - 10 - neu.RectangleToScreen(neu.ClientRectangle).Bottom
                      Pump()
                      XClick(neu, neu.ClientRectangle)
                      Dim popup As ToolStripDropDown = Member(Member(f, "UltraPopupControlContainer1"), "popup")
                      Assert.True(popup.Visible)
                      Assert.True(Screen.FromControl(popup).WorkingArea.Contains(popup.Bounds), popup.Bounds.ToString())
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Choosing a product group in the own article list shows the group's first article in the article fields.</summary>
    <Fact>
    Public Sub ProductGroupShowsItsFirstArticle()
        Query("insert into Produkt (Produkt, `keyS`) values ('Isolierglas', 0)")
        Query("insert into Produkt (Produkt, `keyS`) values ('Spiegel', 0)")
        Query("insert into Artikel (WgpID, ProID, Bezeichnung, VK) values (1, @p0, 'Spiegel 6 mm', 40)", Query("select max(ProID) from Produkt").Rows(0)(0))
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim m = OpenFromRibbon(Of mdiArtikel)("Artikel")
                      Dim f = m.MdiChildren.OfType(Of frmArtikel).First
                      Assert.Equal(GridOf(f, "GridArtikel").Rows(0).Cells("Bezeichnung").Value.ToString, CType(Member(f, "Bezeichnung"), Control).Text)
                      Dim gPG As Infragistics.Win.UltraWinGrid.UltraGrid = CType(Member(f, "GridPGP"), Infragistics.Win.UltraWinGrid.UltraGrid)
                      gPG.ActiveRow = gPG.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) r.Cells("Produkt").Value.ToString = "Spiegel")
                      Pump(100)
                      Assert.Equal("Spiegel 6 mm", CType(Member(f, "Bezeichnung"), Control).Text)
                      Assert.Empty(Messages)
                  Finally
                      CloseAll(Of mdiArtikel)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>An outgoing payment (ZV tab Zahlungsausgang, ZA) booked on a shipped expense account picked from
    ''' dlgZV's account list (Bürobedarf) is exported with that account in the batch of incoming invoices.</summary>
    <Fact>
    Public Sub OutgoingPaymentOnShippedExpenseAccountExported()
        RunUI(Sub()
                  DocumentTests.GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim zv = OpenFromRibbon(Of ZV)("ZV")
                      Dim tools As UltraToolbarsManager = CType(Member(zv, "UltraToolbarsManager1"), UltraToolbarsManager)
                      tools.Ribbon.SelectedTab = tools.Ribbon.Tabs("Zahlungsausgang")
                      Pump()
                      Dim tz = WhenShown(Of dlgZV)(Sub(d)
                                                       Dim sk = CType(Member(d, "SK"), Infragistics.Win.UltraWinGrid.UltraCombo)
                                                       sk.SelectedRow = sk.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) CStr(r.Cells("Bezeichnung").Value) = "Bürobedarf")
                                                       CType(Member(d, "Datum"), Object).Value = Today
                                                       CType(Member(d, "RDatum"), Object).Value = Today.AddDays(-1)
                                                       CType(Member(d, "RNummer"), Object).Value = "ER-2626"
                                                       CType(Member(d, "Betrag"), Object).Value = 59.5
                                                       CType(Member(d, "MWST"), Object).Value = 9.5
                                                       CType(Member(d, "Lieferant"), Object).Text = "Papier Nord"
                                                       CType(Member(d, "LFNR"), Object).Value = 70026
                                                       CType(Member(d, "cmdOK"), Object).PerformClick()
                                                   End Sub)
                      ClickTool(zv, "ZA")
                      tz.Stop()
                      CloseAll(Of ZV)()
                      Stg.modForms.Clear()
                      Dim files = ExportFinance()
                      Assert.Equal({Booking("59,50", "H", 70026, "6815", "9", Today.AddDays(-1), "ER-2626")}, files(2).Where(Function(l) l.EndsWith("""ER-2626""")))
                      Assert.DoesNotContain(Messages, Function(m) m.Contains("Papier Nord"))
                  Finally
                      CloseAll(Of frmExportFinance)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub
    ''' <summary>With cash-basis reporting an invoice paid with 585,00 and 10,00 written off (dlgZVOP, types 4 and 7)
    ''' books 585,00 revenue on the customer's debitor: the write-off reduces no revenue, as none was booked for the invoice.</summary>
    <Fact>
    Public Sub FinanceExportCashBasisBooksWhatWasReceived()
        Dim klid = DocumentTests.NewCustomer("Glaserei Ausbuchung")
        RunUI(Sub()
                  DocumentTests.GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Dim st = CFG.Globale.FinanceDataExportSettings
                  Try
                      Dim r = DocumentTests.SavedDocument("SdsInvoiceGridR", klid, 500).BelegID
                      CloseDocuments()
                      For Each p In {New Object() {4, 585.0}, New Object() {7, 10.0}}
                          BookOnInvoice(r, Sub(d)
                                               CType(Member(d, "TZID"), Object).Value = p(0)
                                               CType(Member(d, "ZE"), Object).Value = p(1)
                                           End Sub)
                      Next
                      st.UseCashBasisReporting = True
                      st.Save()
                      Dim lines = ExportFinance()(1).Where(Function(l) l.Contains(";" & (klid + 10000) & ";") AndAlso l.EndsWith("""" & r & """")).ToList
                      Assert.Equal(585.0, lines.Sum(Function(l) CDbl(l.Split(";"c)(0)) * If(l.Contains(";""S"";"), 1, -1)), 2)
                      Assert.Empty(Messages)
                  Finally
                      st.UseCashBasisReporting = False
                      st.Save()
                      CloseAll(Of frmExportFinance)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub
    ''' <summary>A deduction of 5,00 at 19 % on an invoice (dlgZVOP, type 21) on the shipped deduction account
    ''' 4700 keeps its tax key in the finance export, and the payments window (ZV) names its account on the tab Ausbuchungen.</summary>
    <Fact>
    Public Sub DeductionKeepsTaxKeyAndAccountName()
        Dim klid = DocumentTests.NewCustomer("Glaserei Abzug")
        RunUI(Sub()
                  DocumentTests.GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim r = DocumentTests.SavedDocument("SdsInvoiceGridR", klid, 100).BelegID
                      CloseDocuments()
                      BookOnInvoice(r, Sub(d)
                                           CType(Member(d, "TZID"), Object).Value = 21
                                           CType(Member(d, "ZE"), Object).Value = 5.0
                                           CType(Member(d, "MWST"), Object).Value = 19.0
                                           CType(Member(d, "SK"), Object).Value = "4700"
                                       End Sub)
                      Assert.Equal({Booking("5,00", "H", klid + 10000, "4700", "9", Today, r)}, ExportFinance()(1).Where(Function(l) l.Contains(";" & (klid + 10000) & ";4700;")))
                      Dim zv = OpenFromRibbon(Of ZV)("ZV")
                      Dim tools As UltraToolbarsManager = CType(Member(zv, "UltraToolbarsManager1"), UltraToolbarsManager)
                      tools.Ribbon.SelectedTab = tools.Ribbon.Tabs("Ausbuchungen")
                      Pump()
                      Dim g = CType(Member(zv, "UltraGrid3"), Infragistics.Win.UltraWinGrid.UltraGrid)
                      Assert.Equal({"Erlösschmälerungen"}, g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Where(Function(x) CLng(x.Cells("FID").Value) = r).Select(Function(x) x.Cells("Kontobezeichnung").Value.ToString))
                      Assert.Empty(Messages)
                  Finally
                      For Each m In Stg.modForms.ToList()
                          m.Close()
                      Next
                      Stg.modForms.Clear()
                      CloseAll(Of frmExportFinance)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The main window's offer list (a small tile) shows the same columns, column headers and row selectors
    ''' at the start as after project mode is switched on and off again.</summary>
    <Fact>
    Public Sub OfferListColumnsSameAtStartAndAfterProjectMode()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim band = GridOf(Member(Stg.frmL, "SdsInvoiceGridA")).DisplayLayout.Bands(0)
                      Dim shown = Function() String.Join(",", band.Columns.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridColumn).Where(Function(c) Not c.Hidden).Select(Function(c) c.Key)) & " " & band.ColHeadersVisible & " " & band.Override.RowSelectors.ToString
                      Dim atStart = shown()
                      Dim projects = CType(CType(Member(Stg.frmL, "UltraToolbarsManager1"), UltraToolbarsManager).Tools("showProjects"), StateButtonTool)
                      projects.Checked = True
                      Pump(200)
                      projects.Checked = False
                      Pump(200)
                      Assert.Equal(atStart, shown())
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The toolbar button of a list's "Exemplare" popup (popPrintCopies).</summary>
    Private Shared Function PrintCopiesButton(ByVal list As Control) As ToolStripDropDownItem
        Return DocumentTests.ToolItems(list).OfType(Of ToolStripDropDownItem).First(Function(i) i.Name = "popPrintCopies")
    End Function

    ''' <summary>The invoice list's "Exemplare" popup (popPrintCopies), opened from its toolbar button, shows the
    ''' copies box each time and closes when the focus leaves it (a click into the list's grid).</summary>
    <Fact>
    Public Sub PrintCopiesPopupClosesWhenGridIsClicked()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim list = Member(Stg.frmL, "SdsInvoiceGridR")
                      Dim button = PrintCopiesButton(list)
                      Dim box As Control = Member(list, "GroupBoxPrintCopies")
                      Dim shown As New List(Of Boolean)
                      For i = 1 To 2
                          button.ShowDropDown()
                          Pump()
                          shown.Add(box.Visible)
                          GridOf(list).Focus()
                          Pump()
                          shown.Add(box.Visible)
                      Next
                      Assert.Equal({True, False, True, False}, shown)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The invoice list's "Exemplare" popup, opened by clicks in the main window spread over the screen, lies
    ''' within the screen; a mouse press on the grid closes it while its copies box holds the focus, together with the overflow
    ''' list it was opened from; Escape closes it.</summary>
    <Fact>
    Public Sub PrintCopiesPopupClosesOnClickOutsideAndOnEscape()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Stg.frmL.Bounds = Screen.PrimaryScreen.WorkingArea
                      Pump()
                      Dim list = Member(Stg.frmL, "SdsInvoiceGridR")
                      Dim button = PrintCopiesButton(list)
                      Dim overflow = button.Owner.OverflowButton
                      Dim open = Sub()
                                     If button.IsOnOverflow Then XClick(overflow.GetCurrentParent, overflow.Bounds)
                                     XClick(button.GetCurrentParent, button.Bounds)
                                 End Sub
                      open()
                      Assert.True(button.DropDown.Visible)
                      Assert.True(Screen.PrimaryScreen.WorkingArea.Contains(button.DropDown.Bounds), button.DropDown.Bounds.ToString)
                      Dim box As Control = Member(Member(list, "SdsPrintCopiesDialog1"), "UltraNumericEditor1")
                      XClick(box, box.ClientRectangle)
                      XClick(GridOf(list), GridOf(list).ClientRectangle)
                      Assert.False(button.DropDown.Visible)
                      Assert.False(overflow.DropDown.Visible)
                      open()
                      XDo("key Escape")
                      Assert.False(button.DropDown.Visible)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A popup container tool's control is seen only in its popup: the copies box (GroupBoxPrintCopies) of
    ''' the offer, order and invoice lists is not shown in the main window before its popup has opened.</summary>
    <Fact>
    Public Sub PrintCopiesBoxesAreNotShownInTheMainWindow()
        RunUI(Sub()
                  StartBehindLicence()
                  Try
                      Dim boxes = {"SdsInvoiceGridA", "SdsInvoiceGridAB", "SdsInvoiceGridR"}.Select(Function(n) CType(Member(Member(Stg.frmL, n), "GroupBoxPrintCopies"), Control))
                      Assert.DoesNotContain(boxes, Function(b) b.Visible AndAlso Stg.frmL.Contains(b))
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The copies dialog's printer choice in the invoice list's "Exemplare" popup lays "Standard" and
    ''' "Auswählen" out one beside the other within the option set: each item whole in it, and a click at its caption's start
    ''' lands on that item.</summary>
    <Fact>
    Public Sub PrintCopiesPrinterChoiceItemsSideBySide()
        RunUI(Sub()
                  StartBehindLicence()
                  Try
                      Dim list = Member(Stg.frmL, "SdsInvoiceGridR")
                      PrintCopiesButton(list).ShowDropDown()
                      Pump()
                      Dim opt As Control = Member(Member(list, "SdsPrintCopiesDialog1"), "UltraOptionSet1")
                      Dim items = opt.Controls.Cast(Of Control).ToList
                      Assert.Equal({"Standard", "Auswählen"}, items.Select(Function(c) c.Text))
                      For Each c In items
                          Assert.True(opt.ClientRectangle.Contains(c.Bounds), c.Text & " " & c.Bounds.ToString & " not within " & opt.ClientSize.ToString)
                          Assert.Same(c, opt.GetChildAtPoint(New Drawing.Point(c.Left + 20, c.Top + c.Height \ 2)))
                      Next
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In the main window a click on the state-change button (the right end of the header) of the offers' and
    ''' then the orders' tile makes that tile the large one and the large one normal; after each switch every list shows its
    ''' rows, and a double-click on a row of the large list opens that document.</summary>
    <Fact>
    Public Sub TileButtonMakesListLargeAndListsShowTheirRows()
        Dim klid = DocumentTests.NewCustomer("Glaserei Kachel")
        RunUI(Sub()
                  StartBehindLicence()
                  Try
                      Dim lists = {"SdsInvoiceGridA", "SdsInvoiceGridAB", "SdsInvoiceGridR"}
                      For Each n In lists
                          DocumentTests.SavedDocument(n, klid, 50)
                      Next
                      CloseAll(Of FMDI)()
                      Stg.frmL.Bounds = Screen.PrimaryScreen.WorkingArea
                      Pump()
                      ClearMessages()
                      Dim tiles = {"UltraTileA", "UltraTileAB", "UltraTileR"}.Select(Function(n) CType(Member(Stg.frmL, n), Infragistics.Win.Misc.UltraTile)).ToList
                      For i = 0 To 1
                          XClick(tiles(i), New Drawing.Rectangle(tiles(i).Width - 20, 0, 16, 20))
                          Assert.Equal(tiles.Select(Function(t) If(t Is tiles(i), Infragistics.Win.Misc.TileState.Large, Infragistics.Win.Misc.TileState.Normal)), tiles.Select(Function(t) t.State))
                          For Each n In lists
                              Dim g = DocumentTests.ListGrid(n)
                              Dim v = DocumentTests.FindControls(Of DataGridView)(g).First(Function(x) x.Visible)
                              Assert.Equal(n & " " & g.Rows.Count, n & " " & v.RowCount)
                              Assert.True(v.DisplayedRowCount(False) > 0, n & " shows no row whole in " & v.Size.ToString)
                          Next
                          Dim view = DocumentTests.FindControls(Of DataGridView)(DocumentTests.ListGrid(lists(i))).First(Function(v) v.Visible)
                          XClick(view, view.GetRowDisplayRectangle(0, True), 2)
                          Pump(500)
                          Dim opened = Application.OpenForms.OfType(Of FChild).LastOrDefault
                          Assert.True(opened IsNot Nothing, lists(i) & ": no document opened")
                          Assert.Equal(CLng(DocumentTests.ListGrid(lists(i)).ActiveRow.Cells("FID").Value), opened.BelegID)
                          CloseAll(Of FMDI)()
                      Next
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The main window's invoice list shows its filter row under the column headers, above the rows: a real
    ''' click in the Kunde column just above the first row lands in its filter cell, and the customer's name typed there leaves
    ''' that customer's invoice alone in the list.</summary>
    <Fact>
    Public Sub FilterRowUnderHeadersFiltersTypedText()
        Dim klid = NewKunde("Filterle Glas")
        Dim fid = NewInvoice(klid, "Filterle Glas", 119, 19, 1, 0)
        NewInvoice(NewKunde("Anders Glas"), "Anders Glas", 238, 38, 1, 0)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Stg.frmL.Bounds = Screen.PrimaryScreen.WorkingArea
                      Pump()
                      Dim g = DocumentTests.ListGrid("SdsInvoiceGridR")
                      Dim view = DocumentTests.FindControls(Of DataGridView)(g).First(Function(v) v.Visible)
                      Dim column = view.GetColumnDisplayRectangle(view.Columns("Kunde").Index, False)
                      XClick(view, New Drawing.Rectangle(column.X, view.GetRowDisplayRectangle(0, False).Top - 8, column.Width, 6))
                      XDo("type Filterle")
                      Pump()
                      Assert.Equal({CLng(fid)}, g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Where(Function(r) Not r.HiddenResolved).Select(Function(r) CLng(r.Cells("FID").Value)))
                      Assert.Equal(1, view.RowCount)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>
    ''' A notch of the mouse wheel in a list scrolls its rows by the system's wheel lines (the article list); at the list's
    ''' end the first row it reports is the one shown, and a notch back moves the rows at once.
    ''' </summary>
    <Fact>
    Public Sub ListScrolledByMouseWheel()
        For i = 1 To 30
            Query("insert into Artikel (WgpID, ProID, Bezeichnung, VK, MWST, gelistet) values (1, 0, @p0, 30, 19, 1)", "Radglas " & i)
        Next
        RunUI(Sub()
                  StartBehindLicence()
                  Try
                      Dim f = OpenFromRibbon(Of mdiArtikel)("Artikel").MdiChildren.OfType(Of frmArtikel).First
                      Dim v = DocumentTests.FindControls(Of DataGridView)(GridOf(f, "GridArtikel")).First(Function(x) x.Visible AndAlso x.Rows.Count > 0)
                      XClick(v, v.GetRowDisplayRectangle(0, False))
                      XDo("click 5")
                      Pump(200)
                      Assert.Equal(SystemInformation.MouseWheelScrollLines, v.FirstDisplayedScrollingRowIndex)
                      XDo("click --repeat 60 --delay 20 5")
                      Assert.Equal(v.RowCount, v.FirstDisplayedScrollingRowIndex + v.DisplayedRowCount(False))
                      Dim lastAtEnd = v.GetRowDisplayRectangle(v.RowCount - 1, False)
                      XDo("click 4")
                      Assert.NotEqual(lastAtEnd, v.GetRowDisplayRectangle(v.RowCount - 1, False))
                  Finally
                      CloseAll(Of mdiArtikel)()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In the invoice list the mouse (real) goes from row 2's Kunde cell to its selector, over the column
    ''' headers and back to that cell: the cell is entered again (Mono still counted it hovered and entered nothing).</summary>
    <Fact>
    Public Sub InvoiceCellEnteredAgainFromSelectorOverHeaders()
        NewInvoice(NewKunde("Eintritt Eins"), "Eintritt Eins", 119, 19, 1, 0)
        NewInvoice(NewKunde("Eintritt Zwei"), "Eintritt Zwei", 238, 38, 1, 0)
        InProgram(Sub()
                      Stg.frmL.Bounds = Screen.PrimaryScreen.WorkingArea
                      Pump()
                      Dim g = DocumentTests.ListGrid("SdsInvoiceGridR")
                      Dim view = DocumentTests.FindControls(Of DataGridView)(g).First(Function(v) v.Visible)
                      Dim k = view.Columns("Kunde").Index
                      Dim entered As String = Nothing
                      AddHandler g.MouseEnterElement, Sub(s, e) entered = CType(e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell)), Infragistics.Win.UltraWinGrid.UltraGridCell)?.Text
                      For Each r In {view.GetCellDisplayRectangle(k, 1, False), view.GetCellDisplayRectangle(-1, 1, False), view.GetCellDisplayRectangle(k, -1, False), view.GetCellDisplayRectangle(k, 1, False)}
                          entered = Nothing
                          Dim p = view.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + 8))
                          XDo(String.Format("mousemove {0} {1}", p.X, p.Y))
                      Next
                      Assert.Equal(CStr(view.Rows(1).Cells(k).Value), entered)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub
End Class
