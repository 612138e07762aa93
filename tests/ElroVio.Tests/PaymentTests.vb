Imports System.Reflection
Imports ElroVio
Imports Infragistics.Win.UltraWinToolbars

Public Class PaymentTests
    ''' <summary>Raises the manager's ToolClick for the tool with this key, as a click on the ribbon does.</summary>
    Private Shared Sub ClickTool(ByVal m As UltraToolbarsManager, ByVal key As String)
        Dim tool As ToolBase = m.Tools(key)
        Assert.NotNull(tool)
        RaiseToolClick(m, tool)
    End Sub

    ''' <summary>A Friend control or field of a form (WithEvents fields are properties).</summary>
    Private Shared Function Member(Of T)(ByVal o As Object, ByVal name As String) As T
        Return CType(TestEnv.Member(o, name), T)
    End Function

    ''' <summary>A control of a form, late bound.</summary>
    Private Shared Function Ctl(ByVal f As Object, ByVal name As String) As Object
        Return TestEnv.Member(f, name)
    End Function

    ''' <summary>Books an amount today in the open cash book (Einnahme or Ausgabe) with its text, as the entry fields and cmdAdd do.</summary>
    Private Shared Sub Book(ByVal f As Kasse, ByVal column As String, ByVal amount As Double, ByVal text As String)
        Ctl(f, "Datum").Value = Today
        Ctl(f, column).Value = amount
        Ctl(f, "Buchungstext").Text = text
        Ctl(f, "cmdAdd").PerformClick()
    End Sub

    ''' <summary>Clicks a report key of the cash book's ribbon; the editor of the text window it was written to, after no message.</summary>
    Private Shared Function CashReport(ByVal f As Kasse, ByVal key As String) As TXTextControl.TextControl
        Pump()
        ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), key)
        Pump()
        Assert.Empty(Messages)
        Return PrintTests.OpenDruck().Last.TextControl1
    End Function

    ''' <summary>
    ''' Answers, on the current UI thread, each modal dlgMessage whose text holds one of the texts with OK
    ''' (before the watcher cancels it), and closes other modal dialogs of the given types.
    ''' </summary>
    Private Shared Function Answer(ByVal okTexts() As String, ParamArray closeTypes() As Type) As Timer
        Dim t As New Timer With {.Interval = 20}
        Dim look As EventHandler = Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not f.Modal Then Continue For
                                   If TypeOf f Is dlgMessage Then
                                       Dim txt = String.Join(" ", Texts(f))
                                       If okTexts.Any(Function(x) txt.Contains(x)) Then
                                           SyncLock Messages
                                               Messages.Add("answered OK: " & txt)
                                           End SyncLock
                                           f.DialogResult = DialogResult.OK
                                       End If
                                   ElseIf closeTypes.Contains(f.GetType) Then
                                       SyncLock Messages
                                           Messages.Add("closed: " & f.GetType.Name & ": " & f.Text)
                                       End SyncLock
                                       f.DialogResult = DialogResult.Cancel
                                   End If
                               Next
                           End Sub
        ' Application.Idle runs as soon as a modal message's loop is idle, before the watcher's timer.
        AddHandler t.Tick, look
        AddHandler Application.Idle, look
        AddHandler t.Disposed, Sub() RemoveHandler Application.Idle, look
        t.Start()
        Return t
    End Function

    Private Shared Function Texts(ByVal c As Control) As List(Of String)
        Dim l As New List(Of String) From {c.Text}
        For Each ch As Control In c.Controls
            l.AddRange(Texts(ch))
        Next
        Return l
    End Function

    ''' <summary>Messages other than the answered and closed dialogs (the unexpected ones).</summary>
    Private Shared Function Unexpected(ParamArray expected() As String) As List(Of String)
        SyncLock Messages
            Return Messages.Where(Function(m) Not m.StartsWith("answered OK: ") AndAlso Not m.StartsWith("closed: ") AndAlso Not expected.Any(Function(x) m.Contains(x))).ToList()
        End SyncLock
    End Function

    ''' <summary>Closes the module windows the test opened (Stg.openForm keeps and reuses them).</summary>
    Private Shared Sub CloseModules()
        For Each m In Stg.modForms.ToList()
            m.Close()
        Next
        Stg.modForms.Clear()
    End Sub

    ''' <summary>Empties the tables these tests write, so each test starts from the schema's own rows.</summary>
    Private Shared Sub Clean()
        For Each t In {"Kasse", "KasseVorlagen", "KasseUser", "OPMahn", "OPZE", "RArtikel", "R", "KL"}
            Query("DELETE FROM " & t)
        Next
        Query("DELETE FROM StmKasseSK WHERE Konto='4401'")
    End Sub

    ''' <summary>The only outgoing payment: 119,00 to the supplier Glashütte Nord (70001) for invoice ER-4711, not on an invoice of ours.</summary>
    Private Shared Sub SupplierPayment()
        Query("DELETE FROM Zahlungen")
        Query("INSERT INTO Zahlungen (ErstDat, Betrag, Konto, SK, Kontobezeichnung, Datum, Vermerk, MWST, RNR, RDatum, Lieferant, LFNR) VALUES (@p0, 119, 2, '5400', 'Wareneingang 19 % Vorsteuer', @p0, 'Floatglas', 19, 'ER-4711', @p1, 'Glashütte Nord', '70001')", Today, Today.AddDays(-2))
    End Sub

    ''' <summary>Opens the payments module on its outgoing tab (ribbon tab Zahlungsausgang) and clicks ZA (dlgZV).</summary>
    Private Shared Function NewOutgoingPayment() As ZV
        Dim f = OpenForm(Of ZV)("ZV")
        Dim tools = Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1")
        tools.Ribbon.SelectedTab = tools.Ribbon.Tabs("Zahlungsausgang")
        Pump()
        ClickTool(tools, "ZA")
        Pump()
        Return f
    End Function

    ''' <summary>The main window's invoice list, refreshed, with the invoice active (its FID set as a click on its row sets it).</summary>
    Private Shared Function InvoiceListAt(ByVal fid As Integer) As sdsInvoiceGrid
        Stg.frmL.InvoiceDataRefresh(clsFakturaBaseData.TableFakturaModul.R)
        Pump()
        Dim grid = Member(Of sdsInvoiceGrid)(Stg.frmL, "SdsInvoiceGridR")
        grid.activeFID = fid
        Return grid
    End Function

    ''' <summary>An open invoice of a customer with the standard dunning procedure, due 30 days ago.</summary>
    Private Shared Function DueInvoice(ByVal Betrag As Double) As Integer
        Query("INSERT INTO KL (KNR, KzFirma, Firma, Strasse, PLZ, Ort, MS) VALUES (1, -1, 'Glas Müller', 'Hauptstr. 1', '12345', 'Musterstadt', 2)")
        Dim klid = CInt(Query("SELECT MAX(KLID) FROM KL").Rows(0)(0))
        Query("INSERT INTO R (ANR, ABNR, RNR, YNR, KLID, Kunde, Anschrift, Datum, ZZ, GesamtPreis, MWSTBetrag, Status, storniert, M, WorkflowID, keyB) VALUES (0, 0, 1, 1, @p0, 'Glas Müller', CONCAT('Glas Müller', CHAR(10), 'Hauptstr. 1', CHAR(10), '12345 Musterstadt'), @p1, @p2, @p3, @p4, 1, 0, -1, NULL, 0)",
              klid, Today.AddDays(-44), Today.AddDays(-30), Betrag, Math.Round(Betrag * 19 / 119, 2))
        Dim fid = CInt(Query("SELECT MAX(FID) FROM R").Rows(0)(0))
        Dim netto = Math.Round(Betrag / 1.19, 2)
        Query("INSERT INTO RArtikel (FNr, PID, Nr, Bezeichnung, ME, Anzahl, StückPreis, Netto, Brutto, MWSt, keyA, keyP) VALUES (@p0, 0, 1, 'Floatglas 4 mm', 'Stk', 1, @p1, @p1, @p2, 19, 0, 0)", fid, netto, Betrag)
        Return fid
    End Function

    Private Shared Function OpenForm(Of T As Form)(ByVal key As String) As T
        ClickTool(Member(Of UltraToolbarsManager)(Stg.frmL, "UltraToolbarsManager1"), key)
        Pump()
        Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault()
        Assert.True(f IsNot Nothing, key & " not open: " & String.Join("; ", Messages))
        Return f
    End Function

    ''' <summary>The cash book opens, an entry is saved and totalled.</summary>
    <Fact>
    Public Sub CashBookEntrySavedAndTotalled()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Assert.Empty(Messages)
                      Query("INSERT INTO StmKasseSK (Konto, Bezeichnung, MWST, aktiv) VALUES ('4401', 'Erlöse', 19, -1)")
                      ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), "Sachkonten")
                      Dim sk = Query("SELECT ID FROM StmKasseSK WHERE Konto='4401'").Rows(0)(0)
                      Ctl(f, "Datum").Value = Today
                      Ctl(f, "Einnahme").Value = 119.0
                      Ctl(f, "SK").Value = sk
                      Ctl(f, "Buchungstext").Text = "Barverkauf"
                      Ctl(f, "cmdAdd").PerformClick()
                      Pump()
                      Assert.Empty(Messages)
                      Dim k = Query("SELECT Einnahme, Ausgabe, Konto, Buchungstext, Datum FROM Kasse")
                      Assert.Equal(1, k.Rows.Count)
                      Assert.Equal(119.0, CDbl(k.Rows(0)("Einnahme")))
                      Assert.Equal(CInt(sk), CInt(k.Rows(0)("Konto")))
                      Assert.Equal("Barverkauf", k.Rows(0)("Buchungstext"))
                      ' Totalled: day, month and cash balance in the side bar, one row in the list.
                      Assert.Equal(Format(119.0, "N"), Ctl(f, "TEin").Text)
                      Assert.Equal(Format(119.0, "N"), Ctl(f, "MEnd").Text)
                      Assert.Equal(Format(119.0, "N"), Ctl(f, "KEnd").Text)
                      Assert.Equal(1, Ctl(f, "UltraGrid1").Rows.Count)
                      ' A filter that leaves one of two bookings reads "1 von 2" in the status bar
                      Ctl(f, "Einnahme").Value = 10.0
                      Ctl(f, "Buchungstext").Text = "Porto"
                      Ctl(f, "cmdAdd").PerformClick()
                      Pump()
                      Ctl(f, "UltraGrid1").DisplayLayout.Bands(0).ColumnFilters("Buchungstext").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, "Porto")
                      GetType(Kasse).GetMethod("UltraGrid1_AfterRowFilterChanged", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {Nothing, Nothing})
                      Assert.StartsWith("Buchungen: 1 von 2", CStr(Ctl(f, "UltraStatusBar1").Text))
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>How many pixels of the picture within r are dark (text).</summary>
    Private Shared Function Ink(ByVal b As Drawing.Bitmap, ByVal r As Drawing.Rectangle) As Integer
        Return (From x In Enumerable.Range(r.X, r.Width) From y In Enumerable.Range(r.Y, r.Height) Let p = b.GetPixel(x, y) Where CInt(p.R) + p.G + p.B < 384).Count
    End Function

    ''' <summary>The cash book's Kalender pane shows the month's days and weekday names; a real click on a day
    ''' makes it the active day.</summary>
    <Fact>
    Public Sub CashBookCalendarShowsItsDays()
        Clean()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Dim cal = CType(Ctl(f, "UltraMonthViewMulti1"), Control).Controls.OfType(Of MonthCalendar).Single
                      Dim day = New Date(Today.Year, Today.Month, If(Today.Day = 10, 20, 10))
                      Dim cells = (From x In Enumerable.Range(0, cal.Width) From y In Enumerable.Range(0, cal.Height) Select x, y, h = cal.HitTest(x, y)).ToList
                      Dim dayCell = cells.Where(Function(c) c.h.HitArea = MonthCalendar.HitArea.Date AndAlso c.h.Time.Date = day).ToList
                      Dim r = Drawing.Rectangle.FromLTRB(dayCell.Min(Function(c) c.x), dayCell.Min(Function(c) c.y), dayCell.Max(Function(c) c.x) + 1, dayCell.Max(Function(c) c.y) + 1)
                      Dim names = cells.Where(Function(c) c.h.HitArea = MonthCalendar.HitArea.DayOfWeek).ToList
                      Dim header = Drawing.Rectangle.FromLTRB(names.Min(Function(c) c.x), names.Min(Function(c) c.y) + 2, names.Max(Function(c) c.x) + 1, names.Max(Function(c) c.y) - 2)
                      Dim shown = Seen(cal)
                      Assert.True(Ink(shown, r) > 0, "day " & day.Day & " shown")
                      Assert.True(Ink(shown, header) > 0, "weekday names shown")
                      XClick(cal, r)
                      Assert.Equal(day, CType(Ctl(f, "UltraCalendarInfo1"), Infragistics.Win.UltraWinSchedule.UltraCalendarInfo).ActiveDay.Date)
                      Assert.Empty(Messages)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The cash book's status bar (no panels) shows its text and follows it: a booking puts
    ''' "Buchungen: 1" before the month.</summary>
    <Fact>
    Public Sub CashBookStatusBarShowsItsText()
        Clean()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Dim bar = CType(Ctl(f, "UltraStatusBar1"), Control)
                      Dim month = Ink(Seen(bar), bar.ClientRectangle)
                      Assert.True(month > 0, "month shown")
                      Ctl(f, "Einnahme").Value = 10.0
                      Ctl(f, "SK").Value = Query("SELECT ID FROM StmKasseSK WHERE Konto='4400'").Rows(0)(0)
                      Ctl(f, "Buchungstext").Text = "Porto"
                      Ctl(f, "cmdAdd").PerformClick()
                      Assert.StartsWith("Buchungen: 1 ", bar.Text)
                      Assert.True(Ink(Seen(bar), bar.ClientRectangle) > month, "count shown")
                      Assert.Empty(Messages)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A dunning run from the MW ribbon writes a dunning notice for the due invoice and prints it (dlgMahnlauf OK).</summary>
    <Fact>
    Public Sub DunningRunMade()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid = DueInvoice(595.0)
                  Dim answerer = Answer({"Mahnlauf jetzt starten"})
                  Dim printer = Drive(Of dlgMahnlauf)(Sub(d) Ctl(d, "cmdOK").PerformClick())
                  Dim since = Date.Now
                  Try
                      Dim f = OpenForm(Of MW)("MW")
                      Assert.Empty(Unexpected)
                      Assert.False(f.IsDisposed, "MW disposed after open")
                      ' The harness's watcher may see the start question before Answer does (at times Answer's timer stays still during
                      ' the question's loop): it answers it OK as well.
                      SyncLock Answers
                          Answers.Enqueue(DialogResult.OK)
                      End SyncLock
                      ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), "doML")
                      Pump()
                      Assert.Empty(Unexpected("Der Mahnlauf ist beendet.", "Mahnlauf jetzt starten"))
                      Dim m = Query("SELECT FID, Stufe, OP, MKey FROM OPMahn")
                      Assert.Equal(1, m.Rows.Count)
                      Assert.Equal(fid, CInt(m.Rows(0)("FID")))
                      Assert.Equal(1, CInt(m.Rows(0)("Stufe")))
                      Assert.Equal(595.0, CDbl(m.Rows(0)("OP")))
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgMahnlauf") AndAlso x.Contains(" - 1 Mahnungen"))
                      Dim page = PrintedPdf(since, Format(595.0, "##,##0.00"))
                      Assert.Contains("Glas Müller", page)
                      Assert.Contains("Hauptstr. 1", page)
                      Assert.Contains("Zahlungserinnerung zu Rechnung", page)
                  Finally
                      printer.Dispose()
                      answerer.Dispose()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>
    ''' Drives a modal dialog of type T once it shows: runs the action on it (on the UI thread) and
    ''' records it in Messages as "closed: ...".
    ''' </summary>
    Private Shared Function Drive(Of T As Form)(ByVal act As Action(Of T)) As Timer
        Dim tm As New Timer With {.Interval = 100}
        Dim busy As Boolean
        AddHandler tm.Tick, Sub()
                                If busy Then Exit Sub
                                Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                If f Is Nothing Then Exit Sub
                                busy = True
                                tm.Stop()
                                SyncLock Messages
                                    Messages.Add("closed: " & f.GetType.Name & ": " & f.Text)
                                End SyncLock
                                act(f)
                            End Sub
        tm.Start()
        Return tm
    End Function

    ''' <summary>A payment recorded on an invoice from the invoice list (key ZE, dlgZVOP) settles it.</summary>
    <Fact>
    Public Sub PaymentRecordedOnInvoice()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid = DueInvoice(595.0)
                  Dim driver = Drive(Of dlgZVOP)(Sub(d)
                                                     Ctl(d, "ZE").Value = 595.0
                                                     Ctl(d, "cmdZE").PerformClick()
                                                     Pump(200)
                                                     Ctl(d, "cmdExit").PerformClick()
                                                 End Sub)
                  Try
                      Dim grid = InvoiceListAt(fid)
                      Assert.Equal(CLng(fid), grid.activeFID)
                      ClickTool(Member(Of UltraToolbarsManager)(grid, "UltraToolbarsManager1"), "ZE")
                      Pump()
                      Assert.Empty(Unexpected)
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZVOP"))
                      Dim z = Query("SELECT FID, Betrag, TZID FROM OPZE")
                      Assert.Equal(1, z.Rows.Count)
                      Assert.Equal(fid, CInt(z.Rows(0)("FID")))
                      Assert.Equal(595.0, CDbl(z.Rows(0)("Betrag")))
                      Assert.NotEqual(1, CInt(Query("SELECT Status FROM R WHERE FID=@p0", fid).Rows(0)(0)))
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In dlgZVOP another invoice (its number typed into Rechnung Nr., with Return) is loaded; the sum line under its payments
    ''' shows their amount and discount (the list is bound anew after DataSource Nothing).</summary>
    <Fact>
    Public Sub PaymentSumShownForInvoiceLoadedInDialog()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid1 = DueInvoice(595.0)
                  Dim fid2 = DueInvoice(238.0)
                  Query("UPDATE R SET Status=2 WHERE FID=@p0", fid2)
                  Query("INSERT INTO OPZE (TZID, FID, Konto, Betrag, SK, Skonto, Datum, MWST, Vermerk, ErstDat) VALUES (4, @p0, 0, 100, 0, 2, @p1, 19, '', @p1)", fid2, Today)
                  Dim sums As String = Nothing
                  Dim driver = Drive(Of dlgZVOP)(Sub(d)
                                                     Pump()
                                                     Dim nr As Control = Ctl(d, "FID")
                                                     XClick(nr, nr.ClientRectangle)
                                                     XDo("key ctrl+a type " & fid2)
                                                     XDo("key Return")
                                                     Pump()
                                                     sums = String.Join("|", DocumentTests.FindControls(Of Label)(Ctl(d, "UltraGrid3")).Where(Function(l) l.Visible).Select(Function(l) l.Text))
                                                     Ctl(d, "cmdExit").PerformClick()
                                                 End Sub)
                  Try
                      ClickTool(Member(Of UltraToolbarsManager)(InvoiceListAt(fid1), "UltraToolbarsManager1"), "ZE")
                      Pump()
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZVOP"))
                      Assert.Empty(Unexpected)
                      Assert.Contains(Format(100.0, "n"), sums)
                      Assert.Contains(Format(2.0, "n"), sums)
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>dlgZVOP opened on an invoice (key ZE) shows the "Bank:" box's NullText ("- keine Angabe -") for its default 0,
    ''' as it does after a booking.</summary>
    <Fact>
    Public Sub PaymentDialogBankBoxShowsNullTextOnOpening()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid = DueInvoice(238.0)
                  Dim drawn = -1
                  Dim driver = Drive(Of dlgZVOP)(Sub(d)
                                                     Pump()
                                                     drawn = TextPixels(DocumentTests.FindControls(Of ComboBox)(Ctl(d, "Konto")).Single)
                                                     Ctl(d, "cmdExit").PerformClick()
                                                 End Sub)
                  Try
                      ClickTool(Member(Of UltraToolbarsManager)(InvoiceListAt(fid), "UltraToolbarsManager1"), "ZE")
                      Pump()
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZVOP"))
                      Assert.True(drawn > 0, "text in the Bank box: " & drawn)
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>dlgZVOP's head amounts (MinimumSize 100 wide) lie whole inside the head, each as wide as its text needs.</summary>
    <Fact>
    Public Sub PaymentDialogHeadAmountsShownWhole()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid = DueInvoice(238.0)
                  Dim cut As New List(Of String)
                  Dim driver = Drive(Of dlgZVOP)(Sub(d)
                                                     Pump()
                                                     For Each n In {"labelRBrutto", "labelROP"}
                                                         Dim l As Control = Ctl(d, n)
                                                         If l.Right > l.Parent.ClientSize.Width OrElse l.Width < TextRenderer.MeasureText(l.Text, l.Font).Width Then cut.Add(n & " '" & l.Text & "' " & l.Bounds.ToString & " in " & l.Parent.ClientSize.ToString)
                                                     Next
                                                     Ctl(d, "cmdExit").PerformClick()
                                                 End Sub)
                  Try
                      Dim grid = InvoiceListAt(fid)
                      ClickTool(Member(Of UltraToolbarsManager)(grid, "UltraToolbarsManager1"), "ZE")
                      Pump()
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZVOP"))
                      Assert.Empty(cut)
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>dlgZVOP's invoice list (ResizeAllColumns): the Status column keeps within its MaxWidth (30), the other columns fill the list.</summary>
    <Fact>
    Public Sub PaymentDialogInvoiceListStatusKeepsMaxWidth()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid = DueInvoice(238.0)
                  Dim status = 0, free = -1
                  Dim driver = Drive(Of dlgZVOP)(Sub(d)
                                                     Pump()
                                                     Ctl(d, "UltraOptionList").CheckedIndex = 2
                                                     Pump()
                                                     Dim v = DocumentTests.FindControls(Of DataGridView)(Ctl(d, "UltraGrid1")).First(Function(c) c.Visible)
                                                     status = v.Columns("Status").Width
                                                     free = v.ClientSize.Width - If(v.RowHeadersVisible, v.RowHeadersWidth, 0) - v.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width)
                                                     Ctl(d, "cmdExit").PerformClick()
                                                 End Sub)
                  Try
                      ClickTool(Member(Of UltraToolbarsManager)(InvoiceListAt(fid), "UltraToolbarsManager1"), "ZE")
                      Pump()
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZVOP"))
                      Assert.InRange(status, 25, 30)
                      Assert.InRange(free, 0, 40)
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>An open cell edit in MW's open-items list (OPL; opened by EnterEditMode, as no click opens one in this
    ''' RowSelect list) is ended before Kundenstatus (kStatus) binds the list anew: no "Data Error" message.</summary>
    <Fact>
    Public Sub OpenCellEditEndedWhenOpenItemsListIsRebound()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  DueInvoice(119.0)
                  Try
                      Dim f = OpenForm(Of MW)("MW")
                      Dim tools = Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1")
                      CType(tools.Tools("OPL"), StateButtonTool).Checked = True
                      Pump()
                      Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = Ctl(f, "UltraGrid1")
                      grid.ActiveCell = grid.Rows(0).Cells("FID")
                      Assert.True(grid.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode))
                      ClickTool(tools, "kStatus")
                      Pump()
                      Assert.Empty(Unexpected)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Dunning is suspended for the invoice active in the proposal list (MW key noM) and resumed (okM) from the suspended list (MLA).</summary>
    <Fact>
    Public Sub DunningSuspendedAndResumed()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid = DueInvoice(119.0)
                  Try
                      Dim f = OpenForm(Of MW)("MW")
                      Dim tools = Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1")
                      Dim grid = Ctl(f, "UltraGrid1")
                      Assert.Equal(1, CInt(grid.Rows.Count))
                      grid.Rows(0).Activate()
                      ClickTool(tools, "noM")
                      Pump()
                      Assert.Equal(0, CInt(Query("SELECT M FROM R WHERE FID=@p0", fid).Rows(0)(0)))
                      CType(tools.Tools("MLA"), StateButtonTool).Checked = True
                      Pump()
                      Assert.Equal(1, CInt(grid.Rows.Count))
                      grid.Rows(0).Activate()
                      ClickTool(tools, "okM")
                      Pump()
                      Assert.Equal(-1, CInt(Query("SELECT M FROM R WHERE FID=@p0", fid).Rows(0)(0)))
                      Assert.Empty(Unexpected)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The cash book's templates (tab Buchungsvorlagen), Konto (a list cell, EditAndSelectText): the first click on
    ''' its drop-down button opens the list, the wheel over the open list scrolls it (it stays open), the next click on the button
    ''' closes it; after "43" Down picks the next account and the row stays.</summary>
    <Fact>
    Public Sub CashTemplateAccountListTakesClicksWheelAndDown()
        Clean()
        Query("INSERT INTO KasseVorlagen (Buchungstext, Einnahme, Konto) VALUES ('Porto', 10, 9), ('Kfz', 30, 11)")
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Dim tabs = Member(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(f, "UltraTabControl2")
                      tabs.SelectedTab = tabs.Tabs("Vorlagen")
                      Pump()
                      Dim g = Member(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "UltraGrid2")
                      Dim v = DocumentTests.FindControls(Of DataGridView)(g).First(Function(c) c.Visible)
                      Dim konto = g.Rows(0).Cells("Konto")
                      Dim r = konto.GetUIElement().Rect
                      Dim list = g.RectangleToScreen(New Drawing.Rectangle(r.X, r.Bottom + 2, r.Width, 60))
                      Dim dropped = Function() TypeOf v.EditingControl Is ComboBox AndAlso DirectCast(v.EditingControl, ComboBox).DroppedDown
                      Dim seen As New List(Of String)
                      Dim before As Drawing.Bitmap = Nothing
                      Dim typed = ""
                      Dim shot = Function()
                                     Dim b As New Drawing.Bitmap(list.Width, list.Height)
                                     Using gr = Drawing.Graphics.FromImage(b)
                                         gr.CopyFromScreen(list.Location, Drawing.Point.Empty, list.Size)
                                     End Using
                                     Return b
                                 End Function
                      Dim differs = Function(a As Drawing.Bitmap, b As Drawing.Bitmap) Enumerable.Range(0, a.Height).Any(Function(y) Enumerable.Range(0, a.Width).Any(Function(x) a.GetPixel(x, y) <> b.GetPixel(x, y)))
                      DocumentTests.UnderLoop(g, DocumentTests.MoveToCell(g, konto, -6), "click 1", CType(Sub()
                                                                                                       seen.Add("click:" & dropped())
                                                                                                       before = shot()
                                                                                                   End Sub, Action),
                                              String.Format("mousemove {0} {1}", list.X + 40, list.Y + 30), "click 4", CType(Sub() seen.Add("wheel:" & dropped() & "," & differs(before, shot())), Action),
                                              DocumentTests.MoveToCell(g, konto, -6), "click 1", CType(Sub() seen.Add("again:" & dropped()), Action),
                                              DocumentTests.MoveToCell(g, konto, 10), "click 1", "type 43", CType(Sub() typed = konto.Text, Action), "key Down", CType(Sub() seen.Add("down:" & g.ActiveRow.Index & "," & (konto.Text <> typed)), Action))
                      Assert.Equal({"click:True", "wheel:True,True", "again:False", "down:0,True"}, seen.ToArray())
                      Assert.Empty(Messages)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The input saved as a booking template (VNeu) is booked again with cmdTemplate.</summary>
    <Fact>
    Public Sub CashBookTemplateBooked()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Ctl(f, "Ausgabe").Value = 12.5
                      Ctl(f, "Buchungstext").Text = "Porto"
                      ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager2"), "VNeu")
                      Pump()
                      Assert.Equal(1, Query("SELECT * FROM KasseVorlagen WHERE Buchungstext='Porto' AND Ausgabe=12.5").Rows.Count)
                      Ctl(f, "Einnahme").Value = 50.0
                      Ctl(f, "Buchungstext").Text = "Einlage"
                      Ctl(f, "cmdAdd").PerformClick()
                      Ctl(f, "UltraGrid2").Rows(0).Activate()
                      Ctl(f, "DatumTemplate").Value = Today
                      Ctl(f, "cmdTemplate").PerformClick()
                      Pump()
                      Assert.Empty(Messages)
                      Assert.Equal(12.5, CDbl(Query("SELECT Ausgabe FROM Kasse WHERE Buchungstext='Porto'").Rows(0)(0)))
                      Assert.Equal(Format(37.5, "N"), Ctl(f, "KEnd").Text)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The selected invoices are settled in full (grid key ZEComplete, dlgFBelegStatus OK).</summary>
    <Fact>
    Public Sub SelectedInvoicesSettled()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid1 = DueInvoice(595.0)
                  Dim fid2 = DueInvoice(119.0)
                  Dim driver = Drive(Of dlgFBelegStatus)(Sub(d)
                                                             Ctl(Ctl(d, "SdsButtonBarZahlung"), "cmdOK").PerformClick()
                                                         End Sub)
                  Try
                      Dim grid = InvoiceListAt(fid1)
                      Dim ug = Ctl(grid, "UltraGrid1")
                      For Each r In ug.Rows
                          r.Selected = True
                      Next
                      Assert.Equal(2, CInt(ug.Selected.Rows.Count))
                      ClickTool(Member(Of UltraToolbarsManager)(grid, "UltraToolbarsManager1"), "ZEComplete")
                      Pump()
                      Assert.Empty(Unexpected)
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgFBelegStatus"))
                      Dim z = Query("SELECT FID, SUM(Betrag) AS B FROM OPZE GROUP BY FID ORDER BY FID")
                      Assert.Equal(2, z.Rows.Count)
                      Assert.Equal(595.0, CDbl(z.Rows(0)("B")))
                      Assert.Equal(119.0, CDbl(z.Rows(1)("B")))
                      Assert.Equal(2, CInt(Query("SELECT COUNT(*) FROM R WHERE Status=@p0", CInt(sdsDeclarations.StatusBeleg.Erledigt)).Rows(0)(0)))
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A real right click on one of the selected invoices (for the context menu with Ausgleich) keeps both selected.</summary>
    <Fact>
    Public Sub SelectedInvoicesStaySelectedOnRightClick()
        Clean()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid1 = DueInvoice(595.0)
                  Dim fid2 = DueInvoice(119.0)
                  Try
                      Dim ug As Infragistics.Win.UltraWinGrid.UltraGrid = Ctl(InvoiceListAt(fid1), "UltraGrid1")
                      For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In ug.Rows
                          r.Selected = True
                      Next
                      Assert.Equal(2, ug.Selected.Rows.Count)
                      Dim view = ug.Controls.OfType(Of DataGridView).Single
                      Dim r0 = view.GetRowDisplayRectangle(0, True)
                      Dim p = view.PointToScreen(New Drawing.Point(r0.X + r0.Width \ 2, r0.Y + r0.Height \ 2))
                      XDo(String.Format("mousemove {0} {1} click 3", p.X, p.Y))
                      XDo("key Escape")
                      Assert.Equal(2, ug.Selected.Rows.Count)
                      Assert.Empty(Messages)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>An invoice with the cash payment term is closed; dlgCash (OK) books its payment and marks it done.</summary>
    <Fact>
    Public Sub CashPaymentOnClosingInvoice()
        Clean()
        Dim klid = DocumentTests.NewCustomer("Barkunde")
        RunUI(Sub()
                  DocumentTests.GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Dim driver = Drive(Of dlgCash)(Sub(d) Ctl(Ctl(d, "SdsButtonBarBottom1"), "cmdOK").PerformClick())
                  Try
                      Dim f = DocumentTests.NewDocument("SdsInvoiceGridR")
                      f.setKunde(New clsAdress(klid, -1), True)
                      Ctl(f, "ZZID").Value = 5
                      DocumentTests.ClickTool(f, "Speichern")
                      DocumentTests.AddArticle(f, "Floatglas 4 mm", 100)
                      DocumentTests.ClickTool(f, "Speichern")
                      Dim fid = f.BelegID
                      Assert.True(fid > 0, "FID")
                      f.Close()
                      Pump()
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgCash"))
                      ' The address panel's message belongs to another area (see DocumentTests.OtherAreas).
                      Assert.Empty(Unexpected("Layout Adressen | Key not found: AP"))
                      Dim brutto = CDbl(Query("SELECT GesamtPreis FROM R WHERE FID=@p0", fid).Rows(0)(0))
                      Assert.Equal(brutto, CDbl(Query("SELECT SUM(Betrag) FROM OPZE WHERE FID=@p0", fid).Rows(0)(0)), 2)
                      Assert.Equal(4, CInt(Query("SELECT Status FROM R WHERE FID=@p0", fid).Rows(0)(0)))
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In the payments module (key ZV) a new incoming payment (ZE, dlgZV OK) is stored and listed.</summary>
    <Fact>
    Public Sub PaymentsModuleIncomingPaymentStored()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim driver = Drive(Of dlgZV)(Sub(d)
                                                   Ctl(d, "Datum").Value = Today
                                                   Ctl(d, "Betrag").Value = 250.0
                                                   Ctl(d, "Vermerk").Value = "Zinsgutschrift"
                                                   Ctl(d, "cmdOK").PerformClick()
                                               End Sub)
                  Try
                      Dim f = OpenForm(Of ZV)("ZV")
                      Assert.Empty(Unexpected)
                      ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), "ZE")
                      Pump()
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZV"))
                      Assert.Empty(Unexpected)
                      Dim z = Query("SELECT FID, Betrag, Vermerk FROM OPZE")
                      Assert.Equal(1, z.Rows.Count)
                      Assert.Equal(0, CInt(z.Rows(0)("FID")))
                      Assert.Equal(250.0, CDbl(z.Rows(0)("Betrag")))
                      Assert.Equal("Zinsgutschrift", z.Rows(0)("Vermerk"))
                      Assert.Equal(1, CInt(Ctl(f, "UltraGrid1").Rows.Count))
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>One incoming payment without invoice (FID 0) of 250,00.</summary>
    Private Shared Sub PaymentWithoutInvoice()
        Clean()
        Query("INSERT INTO OPZE (TZID, FID, Skonto, ErstDat, Betrag, Konto, Datum, Vermerk, MWST) VALUES (0, 0, 0, @p0, 250, 2, @p0, 'Zinsgutschrift', 0)", Today)
    End Sub

    ''' <summary>How many pixels in tooltip colour the screen shows just below the pointer at p.</summary>
    Friend Shared Function TipPixels(ByVal p As Drawing.Point) As Integer
        Dim below As New Drawing.Bitmap(60, 40)
        Using gr = Drawing.Graphics.FromImage(below)
            gr.CopyFromScreen(p + New Drawing.Size(0, 20), Drawing.Point.Empty, below.Size)
        End Using
        Return (From x In Enumerable.Range(0, below.Width) From y In Enumerable.Range(0, below.Height) Where below.GetPixel(x, y).ToArgb = Drawing.SystemColors.Info.ToArgb).Count
    End Function

    ''' <summary>The mouse (real) resting on a cell of a payment without invoice in the payments module shows, just below the pointer,
    ''' the tooltip that the form sets as the row is entered ("Zahlungseingang nicht auf Rechnung."); Mono's grid showed no cell's tooltip.</summary>
    <Fact>
    Public Sub PaymentWithoutInvoiceShowsItsTooltip()
        PaymentWithoutInvoice()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of ZV)("ZV")
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Ctl(f, "UltraGrid1")
                      Dim r = g.Rows(0).Cells("Betrag").GetUIElement().Rect
                      Dim p = g.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
                      XDo(String.Format("mousemove {0} {1}", p.X, p.Y))
                      Pump(1500)
                      Dim info = TipPixels(p)
                      Assert.True(info > 300, "tooltip pixels below the pointer: " & info)
                      Assert.Equal("Zahlungseingang nicht auf Rechnung.", g.Rows(0).ToolTipText)
                      Assert.Empty(Messages)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A real double click on the row selector of a payment without invoice, its tooltip shown, hides the tooltip with
    ''' the press: it stayed on the screen the whole time dlgZV (opened by the double click) was open.</summary>
    <Fact>
    Public Sub PaymentTooltipGoneWhileItsDialogIsOpen()
        PaymentWithoutInvoice()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim p As Drawing.Point
                  Dim open = -1
                  Using driver = Drive(Of dlgZV)(Sub(d)
                                                     d.Top = p.Y + 60 ' off the place below the pointer (at 640x480 it covers it)
                                                     Pump(500)
                                                     open = TipPixels(p)
                                                     d.Close()
                                                 End Sub)
                      Try
                          Dim f = OpenForm(Of ZV)("ZV")
                          Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Ctl(f, "UltraGrid1")
                          Dim r = g.Rows(0).Cells("Betrag").GetUIElement().Parent.Rect
                          p = g.PointToScreen(New Drawing.Point(r.X + 6, r.Y + r.Height \ 2)) ' the row's selector, at its left end
                          XDo(String.Format("mousemove {0} {1}", p.X, p.Y))
                          Pump(1500)
                          Assert.True(TipPixels(p) > 300, "tooltip pixels below the pointer before the double click: " & TipPixels(p))
                          XDo("click --repeat 2 1")
                          Pump()
                          Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZV"))
                          Assert.Equal(0, open)
                          Assert.Empty(Unexpected)
                      Finally
                          CloseModules()
                          EndProgram()
                      End Try
                  End Using
              End Sub)
    End Sub

    ''' <summary>The invoice active in the dunning proposals is dunned alone (MW key doMLE, question answered OK).</summary>
    <Fact>
    Public Sub SingleInvoiceDunned()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid = DueInvoice(238.0)
                  Try
                      Dim f = OpenForm(Of MW)("MW")
                      Dim grid = Ctl(f, "UltraGrid1")
                      Assert.Equal(1, CInt(grid.Rows.Count))
                      grid.Rows(0).Activate()
                      SyncLock Answers
                          Answers.Enqueue(DialogResult.OK)
                      End SyncLock
                      ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), "doMLE")
                      Pump()
                      Assert.Contains(Messages, Function(x) x.Contains("einzeln mahnen?"))
                      Assert.Empty(Unexpected("einzeln mahnen?", "Die Mahnung wurde erfolgreich erstellt."))
                      Dim m = Query("SELECT FID, Stufe, OP FROM OPMahn")
                      Assert.Equal(1, m.Rows.Count)
                      Assert.Equal(fid, CInt(m.Rows(0)("FID")))
                      Assert.Equal(1, CInt(m.Rows(0)("Stufe")))
                      Assert.Equal(238.0, CDbl(m.Rows(0)("OP")))
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A dunning notice in the MW history is previewed with the default dunning template (cmdPreview),
    ''' edited (cmdEdit, dlgWizzard fees and interest; the notice then shows them) and deleted (cmdDelete, question answered OK).</summary>
    <Fact>
    Public Sub DunningNoticePreviewedEditedDeleted()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid = DueInvoice(238.0)
                  Dim driver As Timer = Nothing
                  Try
                      Dim f = OpenForm(Of MW)("MW")
                      Ctl(f, "UltraGrid1").Rows(0).Activate()
                      SyncLock Answers
                          Answers.Enqueue(DialogResult.OK)
                      End SyncLock
                      ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), "doMLE")
                      Pump()
                      Dim hist = Ctl(f, "UltraGrid2")
                      Assert.Equal(1, CInt(hist.Rows.Count))
                      ClearMessages()
                      ' Preview
                      hist.Rows(0).Activate()
                      Ctl(f, "cmdPreview").PerformClick()
                      Pump()
                      Assert.Empty(Unexpected)
                      Dim txt As String = Application.OpenForms.OfType(Of Druck)().Last().TextControl1.Text
                      Assert.Contains("Glas Müller", txt)
                      Assert.Contains("offener Betrag:", txt)
                      Assert.Contains(Format(238.0, "##,##0.00"), txt)
                      Assert.DoesNotContain("Mahndatum", txt)
                      ' Edit
                      driver = Drive(Of dlgWizzard)(Sub(d)
                                                        Ctl(d, "Geb").Value = 5.0
                                                        Ctl(d, "Zins").Value = 2.5
                                                        Ctl(d, "UltraButton2").PerformClick()
                                                    End Sub)
                      Ctl(f, "cmdEdit").PerformClick()
                      Pump()
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgWizzard"))
                      Assert.Empty(Unexpected)
                      Assert.Equal(5.0, CDbl(Query("SELECT Geb FROM OPMahn WHERE FID=@p0", fid).Rows(0)(0)))
                      ' the edited notice shows its fee and interest (7,50) and the open amount with them
                      Ctl(f, "cmdPreview").PerformClick()
                      Pump()
                      txt = Application.OpenForms.OfType(Of Druck)().Last().TextControl1.Text
                      Assert.Contains(Format(7.5, "n"), txt)
                      Assert.Contains(Format(245.5, "##,##0.00"), txt)
                      ' Delete
                      SyncLock Answers
                          Answers.Enqueue(DialogResult.OK)
                      End SyncLock
                      hist.Rows(0).Activate()
                      hist.Rows(0).Selected = True
                      Ctl(f, "cmdDelete").PerformClick()
                      Pump()
                      Assert.Contains(Messages, Function(x) x.Contains("endgültig löschen?"))
                      Assert.Empty(Unexpected("endgültig löschen?"))
                      Assert.Equal(0, CInt(Query("SELECT COUNT(*) FROM OPMahn").Rows(0)(0)))
                  Finally
                      If driver IsNot Nothing Then driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Clicks the key with this caption on the calculator pad (a button inside the control).</summary>
    Private Shared Sub PressKey(ByVal c As Control, ByVal caption As String)
        Dim b = DocumentTests.FindControls(Of Button)(c).First(Function(x) x.Text = caption)
        b.PerformClick()
    End Sub

    ''' <summary>The calculator in the amount field of a new payment (dlgZV, sdsCalculator) works a calculation
    ''' (120 * 3 - 10) and hands its result back (OK) to the amount, which is then stored.</summary>
    <Fact>
    Public Sub CalculatorResultHandedBack()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim shown As Double
                  Dim driver = Drive(Of dlgZV)(Sub(d)
                                                   Ctl(d, "Datum").Value = Today
                                                   Ctl(d, "Vermerk").Value = "Miete"
                                                   Dim betrag = Ctl(d, "Betrag")
                                                   betrag.ButtonsRight(0).DropDown()
                                                   Pump(100)
                                                   Dim calc As Control = Ctl(Ctl(d, "SdsCalculator1"), "UltraCalculator1")
                                                   For Each k In {"1", "2", "0", "*", "3", "=", "-", "1", "0", "="}
                                                       PressKey(calc, k)
                                                   Next
                                                   Ctl(Ctl(d, "SdsCalculator1"), "cmdClassicOK").PerformClick()
                                                   Pump(100)
                                                   shown = CDbl(betrag.Value)
                                                   Ctl(d, "cmdOK").PerformClick()
                                               End Sub)
                  Try
                      Dim f = OpenForm(Of ZV)("ZV")
                      ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), "ZE")
                      Pump()
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZV"))
                      Assert.Empty(Unexpected)
                      Assert.Equal(350.0, shown)
                      Assert.Equal(350.0, CDbl(Query("SELECT Betrag FROM OPZE WHERE Vermerk='Miete'").Rows(0)(0)))
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>On the outgoing tab of the payments module (ribbon tab Zahlungsausgang) a supplier payment (ZA, dlgZV OK)
    ''' is stored in Zahlungen and listed with its net amount.</summary>
    <Fact>
    Public Sub PaymentsModuleOutgoingPaymentStored()
        Clean()
        Query("DELETE FROM Zahlungen")
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim driver = Drive(Of dlgZV)(Sub(d)
                                                   Ctl(d, "Datum").Value = Today
                                                   Ctl(d, "Betrag").Value = 119.0
                                                   Ctl(d, "MWST").Value = 19.0
                                                   Ctl(d, "Lieferant").Text = "Glashütte Nord"
                                                   Ctl(d, "Vermerk").Value = "Floatglas"
                                                   Ctl(d, "cmdOK").PerformClick()
                                               End Sub)
                  Try
                      Dim f = NewOutgoingPayment()
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZV"))
                      Assert.Empty(Unexpected)
                      Dim z = Query("SELECT Betrag, MWST, Lieferant, Vermerk FROM Zahlungen")
                      Assert.Equal(1, z.Rows.Count)
                      Assert.Equal(119.0, CDbl(z.Rows(0)("Betrag")))
                      Assert.Equal(19.0, CDbl(z.Rows(0)("MWST")))
                      Assert.Equal("Glashütte Nord", z.Rows(0)("Lieferant"))
                      Dim g = Ctl(f, "UltraGrid2")
                      Assert.Equal(1, CInt(g.Rows.Count))
                      Assert.Equal(100.0, CDbl(g.Rows(0).Cells("Netto").Value))
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The proposal list (MVL) leaves out an invoice whose dunning is suspended (M=0); the suspended list (MLA) shows only that one.</summary>
    <Fact>
    Public Sub SuspendedInvoiceOnlyInSuspendedList()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim due = DueInvoice(119.0)
                  Dim suspended = DueInvoice(238.0)
                  Query("UPDATE R SET M=0 WHERE FID=@p0", suspended)
                  Try
                      Dim f = OpenForm(Of MW)("MW")
                      Dim grid = Ctl(f, "UltraGrid1")
                      Assert.Equal(1, CInt(grid.Rows.Count))
                      Assert.Equal(due, CInt(grid.Rows(0).Cells("FID").Value))
                      CType(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1").Tools("MLA"), StateButtonTool).Checked = True
                      Pump()
                      Assert.Equal(1, CInt(grid.Rows.Count))
                      Assert.Equal(suspended, CInt(grid.Rows(0).Cells("FID").Value))
                      Assert.Empty(Unexpected)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>"Zahlung zu Rechnung" (ZV key ZER) opens dlgZVOP without an invoice, with no error and with its defaults (date today, VAT rate).</summary>
    <Fact>
    Public Sub PaymentToInvoiceOpensWithItsDefaults()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim datum As Object = Nothing, mwst As Object = Nothing
                  Dim driver = Drive(Of dlgZVOP)(Sub(d)
                                                     datum = Ctl(d, "Datum").Value
                                                     mwst = Ctl(d, "MWST").Value
                                                     Ctl(d, "cmdExit").PerformClick()
                                                 End Sub)
                  Try
                      Dim f = OpenForm(Of ZV)("ZV")
                      ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), "ZER")
                      Pump()
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZVOP"))
                      Assert.Empty(Unexpected)
                      Assert.Equal(Today, CDate(datum))
                      Assert.Equal(CFG.Globale.MWST, CDbl(mwst))
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The cash journal (Kasse key Journal) lists the month's entries in the template's table 99, with period and totals.</summary>
    <Fact>
    Public Sub CashJournalPrinted()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Book(f, "Einnahme", 119.0, "Barverkauf")
                      Book(f, "Ausgabe", 12.5, "Porto")
                      Dim T = CashReport(f, "Journal")
                      Dim tbl = T.Tables.GetItem(99)
                      Assert.Equal(4, tbl.Rows.Count)
                      Assert.Equal("Barverkauf", tbl.Cells.GetItem(2, 6).Text)
                      Assert.Equal("Porto", tbl.Cells.GetItem(3, 6).Text)
                      Assert.Equal(Format(119.0, "N"), tbl.Cells.GetItem(4, 3).Text)
                      Assert.Equal(Format(12.5, "N"), tbl.Cells.GetItem(4, 4).Text)
                      Assert.Equal(Format(Today, "MMMM yyyy"), TxT.PlatzhalterRead(T, "Zeitraum"))
                      Assert.Contains("Saldo: " & Format(106.5, "#,##0.00"), T.Text)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The cash book's "Kassenbeleg" (Beleg) of an income shows Einzahlung, its amount, Beleg and date, that
    ''' of an expense Auszahlung and its amount, in the text window and on paper (Drucken).</summary>
    <Fact>
    Public Sub CashReceiptPrinted()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Book(f, "Einnahme", 238.0, "Barverkauf")
                      Book(f, "Ausgabe", 35.7, "Bürobedarf")
                      Dim g = Member(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "UltraGrid1")
                      For Each c In {New With {.Text = "Barverkauf", .Head = "Einzahlung", .Amount = 238.0}, New With {.Text = "Bürobedarf", .Head = "Auszahlung", .Amount = 35.7}}
                          g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Single(Function(r) r.Cells("Buchungstext").Value = c.Text)
                          Dim T = CashReport(f, "Beleg")
                          Assert.Contains(c.Head, T.Text)
                          Assert.Contains(Format(c.Amount, "n"), T.Text)
                          Assert.Contains(CStr(g.ActiveRow.Cells("Beleg").Value), T.Text)
                          Assert.Contains(Format(Today, "d"), T.Text)
                          Dim since = Date.Now
                          DocumentTests.ClickTool(PrintTests.OpenDruck().Last, "Drucken")
                          Assert.Contains(Format(c.Amount, "n"), PrintedPdf(since, c.Head))
                      Next
                      Assert.Empty(Messages)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The printed "Bildschirmliste" of the bookings (druckBL) shows each booking's Sachkonto as the grid
    ''' shows it ("4400 Erlöse 19 % USt"), not its ID.</summary>
    <Fact>
    Public Sub CashListPrintsTheAccount()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Ctl(f, "SK").Value = Query("SELECT ID FROM StmKasseSK WHERE Konto='4400'").Rows(0)(0)
                      Book(f, "Einnahme", 238.0, "Barverkauf")
                      Dim g = Member(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "UltraGrid1")
                      Assert.Equal("4400 Erlöse 19 % USt", g.Rows(0).Cells("Konto").Text)
                      Dim T = CashReport(f, "druckBL")
                      Assert.Contains("4400 Erlöse 19 % USt", T.Text)
                      Dim since = Date.Now
                      DocumentTests.ClickTool(PrintTests.OpenDruck().Last, "Drucken")
                      Assert.Contains("4400 Erlöse", PrintedPdf(since, "Barverkauf"))
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The cash book's turnover by account (UmsatzKonten) is written in the editor's standard font of 11 pt (setting 220 twips), not twenty times as large.</summary>
    <Fact>
    Public Sub CashTurnoverByAccountInStandardFont()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Book(f, "Einnahme", 119.0, "Barverkauf")
                      Dim T = CashReport(f, "UmsatzKonten")
                      T.Selection.Start = T.Text.IndexOf("Monatsumsätze")
                      T.Selection.Length = 1
                      Assert.Equal(220, T.Selection.FontSize)
                      Assert.Contains(Format(119.0, "N"), T.Text)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The cash book's "Summen" (showSum) shows the sum line at once, follows a booking and goes when clicked again.</summary>
    <Fact>
    Public Sub CashBookSumsShown()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Dim grid As Control = Ctl(f, "UltraGrid1")
                      Dim sumLine = Function() String.Join(" ", grid.Controls.OfType(Of Label).Where(Function(l) l.Visible AndAlso l.Text.Contains("Einnahme")).Select(Function(l) l.Text))
                      ' "Summen" on the cash book's ribbon, clicked as a user does
                      Dim summen = DocumentTests.ToolItems(f).First(Function(i) i.Name = "showSum")
                      Dim clickSummen = Sub()
                                            If summen.IsOnOverflow Then XClick(summen.Owner.OverflowButton.GetCurrentParent, summen.Owner.OverflowButton.Bounds)
                                            XClick(summen.GetCurrentParent, summen.Bounds)
                                        End Sub
                      Ctl(f, "Einnahme").Value = 704.0
                      Ctl(f, "Buchungstext").Text = "Barverkauf"
                      Ctl(f, "cmdAdd").PerformClick()
                      Pump()
                      clickSummen()
                      Assert.Matches("Einnahme: 704,00 +Ausgabe: 0,00", sumLine())
                      Ctl(f, "Ausgabe").Value = 12.5
                      Ctl(f, "Buchungstext").Text = "Porto"
                      Ctl(f, "cmdAdd").PerformClick()
                      Pump()
                      Assert.Matches("Einnahme: 704,00 +Ausgabe: 12,50", sumLine())
                      clickSummen()
                      Assert.Equal("", sumLine())
                      Assert.Empty(Messages)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A payment on an invoice printed from the payments module (ZV key druckB) fills the shipped payment receipt.</summary>
    <Fact>
    Public Sub PaymentReceiptPrinted()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  Dim fid = DueInvoice(119.0)
                  Query("INSERT INTO OPZE (TZID, FID, Betrag, Skonto, Datum, MWST, Vermerk) VALUES (4, @p0, 119, 0, @p1, 19, 'Überweisung')", fid, Today)
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of ZV)("ZV")
                      Dim g = Ctl(f, "UltraGrid1")
                      Assert.Equal(1, CInt(g.Rows.Count))
                      g.ActiveRow = g.Rows(0)
                      ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), "druckB")
                      Pump()
                      Assert.Empty(Unexpected)
                      Dim T = PrintTests.OpenDruck().Last.TextControl1
                      Assert.Equal("Zahlungseingang", TxT.PlatzhalterRead(T, "Zahlungsart"))
                      Assert.Contains("Glas Müller", TxT.PlatzhalterRead(T, "Anschrift"))
                      Assert.Contains(Format(119.0, "#,##0.00"), TxT.PlatzhalterRead(T, "Betrag"))
                      Assert.Equal("Überweisung", TxT.PlatzhalterRead(T, "Vermerk"))
                      Assert.Equal(Format(19.0, "N") & " %", TxT.PlatzhalterRead(T, "MWSTS"))
                      Assert.Contains("Rechnung Nr. " & TxT.PlatzhalterRead(T, "RNR") & " vom " & CStr(Today.AddDays(-44)), T.Text)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The receipts of an incoming and an outgoing payment not on an invoice (ZV, druckB, each on its
    ''' own tab) fill the shipped template for other payments with their own values and show no field names; the outgoing one
    ''' prints its VAT rate of the net amount and its ledger account with number and name.</summary>
    <Fact>
    Public Sub OtherPaymentReceiptsPrinted()
        Clean()
        SupplierPayment()
        Query("INSERT INTO OPZE (TZID, FID, Skonto, ErstDat, Betrag, Konto, Datum, Vermerk, MWST) VALUES (0, 0, 0, @p0, 250, 2, @p0, 'Zinsgutschrift', 0)", Today)
        Dim names = "Zahlungsart|Belegdatum|KLID|RNR|RDatum|Anschrift|Brutto|Objekt|Skonto|MWSTS"
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of ZV)("ZV")
                      Dim tools = Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1")
                      Dim g = Ctl(f, "UltraGrid1")
                      g.ActiveRow = g.Rows(0)
                      ClickTool(tools, "druckB")
                      Pump()
                      Dim T = PrintTests.OpenDruck().Single.TextControl1
                      Assert.Equal("Zahlungseingang", TxT.PlatzhalterRead(T, "Zahlungsart"))
                      Assert.Contains(Format(250.0, "#,##0.00"), TxT.PlatzhalterRead(T, "Betrag"))
                      Assert.Equal("Zinsgutschrift", TxT.PlatzhalterRead(T, "Vermerk"))
                      Assert.DoesNotMatch(names, T.Text)
                      PrintTests.OpenDruck().Single.Close()
                      ' The outgoing tab's payment, while the incoming tab's payment stays active in UltraGrid1.
                      tools.Ribbon.SelectedTab = tools.Ribbon.Tabs("Zahlungsausgang")
                      Pump()
                      g = Ctl(f, "UltraGrid2")
                      g.ActiveRow = g.Rows(0)
                      ClickTool(tools, "druckB")
                      Pump()
                      T = PrintTests.OpenDruck().Single.TextControl1
                      Assert.Equal("Zahlungsausgang", TxT.PlatzhalterRead(T, "Zahlungsart"))
                      Assert.Equal("ER-4711", TxT.PlatzhalterRead(T, "RNR"))
                      Assert.Equal("Glashütte Nord", TxT.PlatzhalterRead(T, "Anschrift"))
                      Assert.Equal("70001", TxT.PlatzhalterRead(T, "KLID"))
                      Assert.Contains(Format(119.0, "#,##0.00"), TxT.PlatzhalterRead(T, "Betrag"))
                      Assert.Contains("MWST " & Format(19.0, "n") & " %:", T.Text)
                      Assert.Contains("Sachkonto: 5400 Wareneingang 19 % Vorsteuer", T.Text)
                      Assert.DoesNotMatch(names, T.Text)
                      Assert.Empty(Unexpected)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Picking a supplier of an earlier outgoing payment in dlgZV (history list of the combo Lieferant)
    ''' fills LFNR with that supplier's number and shows no message.</summary>
    <Fact>
    Public Sub OutgoingPaymentSupplierFromHistoryFillsNumber()
        Clean()
        SupplierPayment()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim nr As Object = Nothing
                  Dim driver = Drive(Of dlgZV)(Sub(d)
                                                   Dim c = Ctl(d, "Lieferant")
                                                   c.SelectedRow = c.Rows(0)
                                                   nr = Ctl(d, "LFNR").Value
                                                   Ctl(d, "cmdClose").PerformClick()
                                               End Sub)
                  Try
                      NewOutgoingPayment()
                      Assert.Empty(Unexpected)
                      Assert.Equal(70001, CInt(nr))
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>dlgZVOP's drop-down "Rechnung Nr.:" shows its three number kinds in its popup, each whole and in the dialog's font; a real click on
    ''' "Jahreskennziffer" there picks it: the dialog shows the year number (YNR) and names it on the button, the popup closes.</summary>
    <Fact>
    Public Sub PaymentDialogNumberKindPickedInPopup()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid = DueInvoice(238.0)
                  Dim cut As New List(Of String)
                  Dim value As Object = Nothing, text As String = Nothing, ynr As Boolean, shown As Boolean = True
                  Dim driver = Drive(Of dlgZVOP)(Sub(d)
                                                     Pump()
                                                     Dim button As Control = Ctl(d, "UltraDropDownNR")
                                                     Dim options As Control = Ctl(d, "UltraOptionRNR")
                                                     For Each pick In {1, 0, 2}
                                                         XClick(button, New Drawing.Rectangle(button.Width - 10, 0, 10, button.Height))
                                                         Dim area = options.Parent.RectangleToScreen(options.Parent.ClientRectangle)
                                                         For Each r As Control In options.Controls
                                                             Dim at = r.RectangleToScreen(r.ClientRectangle)
                                                             If Not area.Contains(at) OrElse Not r.Font.Equals(d.Font) Then cut.Add(pick & ": " & r.Text & " " & at.ToString & " " & r.Font.SizeInPoints & " pt not in " & area.ToString)
                                                         Next
                                                         XClick(options.Controls(pick), options.Controls(pick).ClientRectangle)
                                                     Next
                                                     value = Ctl(d, "UltraOptionRNR").Value
                                                     text = button.Text
                                                     ynr = Ctl(d, "YNR").Visible
                                                     shown = Ctl(d, "UltraPopupControlContainerRNR").IsDisplayed
                                                     Ctl(d, "cmdExit").PerformClick()
                                                 End Sub)
                  Try
                      Dim grid = InvoiceListAt(fid)
                      ClickTool(Member(Of UltraToolbarsManager)(grid, "UltraToolbarsManager1"), "ZE")
                      Pump()
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZVOP"))
                      Assert.Empty(cut)
                      Assert.Equal(2, CInt(value))
                      Assert.Equal("Jahreskennziffer", text)
                      Assert.True(ynr)
                      Assert.False(shown)
                      Assert.Empty(Unexpected)
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In dlgZVOP the amount (ZE, 11,90) emptied with real keys (Ctrl+A, BackSpace) and left by a click into "Vermerk" takes
    ''' 0 (ZE is not Nullable): a click on the booking button says that no amount was given and books nothing. So does
    ''' Enter in the box, typed 5 and emptied again while it keeps the focus.</summary>
    <Fact>
    Public Sub EmptiedPaymentAmountNotBooked()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid = DueInvoice(11.9)
                  Dim shown As String = Nothing, value As Object = Nothing
                  Dim driver = Drive(Of dlgZVOP)(Sub(d)
                                                     Pump()
                                                     Dim ze As Control = Ctl(d, "ZE"), vermerk As Control = Ctl(d, "Vermerk"), book As Control = Ctl(d, "cmdZE")
                                                     XClick(ze, ze.ClientRectangle)
                                                     XDo("key ctrl+a BackSpace")
                                                     XClick(vermerk, vermerk.ClientRectangle)
                                                     shown = ze.Text
                                                     value = Ctl(d, "ZE").Value
                                                     XClick(book, book.ClientRectangle)
                                                     XClick(ze, ze.ClientRectangle)
                                                     XDo("key ctrl+a 5 ctrl+a BackSpace Return")
                                                     Pump()
                                                     Ctl(d, "cmdExit").PerformClick()
                                                 End Sub)
                  Try
                      Dim grid = InvoiceListAt(fid)
                      ClickTool(Member(Of UltraToolbarsManager)(grid, "UltraToolbarsManager1"), "ZE")
                      Pump()
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZVOP"))
                      Assert.Equal(0.0, CDbl(value))
                      Assert.Equal("0,00", shown)
                      Assert.Equal(2, Messages.Where(Function(x) x.Contains("Sie haben keinen Betrag für den Zahlungsvorgang angegeben.")).Count)
                      Assert.Equal(0, Query("SELECT FID FROM OPZE WHERE FID=@p0", fid).Rows.Count)
                      Assert.Empty(Unexpected("Sie haben keinen Betrag"))
                  Finally
                      driver.Stop()
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Opens dlgZVOP (key ZE) on the invoice fid from the invoice list, runs act on it once it shows, and closes it.</summary>
    Private Shared Sub OnInvoicePayment(ByVal fid As Integer, ByVal act As Action(Of dlgZVOP))
        Dim driver = Drive(Of dlgZVOP)(Sub(d)
                                           Pump()
                                           act(d)
                                           Pump()
                                           Ctl(d, "cmdExit").PerformClick()
                                       End Sub)
        Try
            ClickTool(Member(Of UltraToolbarsManager)(InvoiceListAt(fid), "UltraToolbarsManager1"), "ZE")
            Pump()
        Finally
            driver.Stop()
        End Try
        Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgZVOP"))
    End Sub

    ''' <summary>In dlgZVOP on an open invoice of 67,00, Skonto's ▼ drop-down "Skonto auf Teilbetrag" with Zahlung 10,00 and
    ''' Skonto 0,50 typed and its OK clicked (real input) closes and sets the amount to 10,00; Übernehmen books 10,00 + 0,50 and the
    ''' invoice stays open (Teilzahlung).</summary>
    <Fact>
    Public Sub PartPaymentWithDiscountBookedAsTyped()
        Clean()
        InProgram(Sub()
                      Dim fid = DueInvoice(67.0)
                      Dim ze As Object = Nothing, open As Boolean = True
                      Try
                          OnInvoicePayment(fid, Sub(d)
                                                    Dim skonto As Control = Ctl(d, "Skonto")
                                                    XClick(skonto, New Drawing.Rectangle(skonto.Width - 10, 0, 10, skonto.Height))
                                                    For Each box In {"PayPartZE", "PayPartSkonto", "cmdPayPart"}
                                                        XClick(Ctl(d, box), Ctl(d, box).ClientRectangle)
                                                        If box <> "cmdPayPart" Then XDo("key ctrl+a " & If(box = "PayPartZE", "1 0 comma 0 0", "0 comma 5 0"))
                                                    Next
                                                    ze = Ctl(d, "ZE").Value
                                                    open = Ctl(d, "Skonto").ButtonsRight(0).IsDroppedDown
                                                    XClick(Ctl(d, "cmdZE"), Ctl(d, "cmdZE").ClientRectangle)
                                                End Sub)
                          Assert.Equal(10.0, CDbl(ze))
                          Assert.False(open)
                          Dim z = Query("SELECT Betrag, Skonto FROM OPZE WHERE FID=@p0", fid)
                          Assert.Equal(1, z.Rows.Count)
                          Assert.Equal(10.0, CDbl(z.Rows(0)("Betrag")))
                          Assert.Equal(0.5, CDbl(z.Rows(0)("Skonto")))
                          Assert.Equal(CInt(sdsDeclarations.StatusBeleg.Teilzahlung), CInt(Query("SELECT Status FROM R WHERE FID=@p0", fid).Rows(0)(0)))
                          Assert.Empty(Unexpected)
                      Finally
                          CloseModules()
                      End Try
                  End Sub)
    End Sub

    ''' <summary>In dlgZVOP a real click on Skonto's ▼ puts the cursor in its drop-down (EditorButtonClick): "0,50" typed
    ''' at once with real keys lands in its Skonto box.</summary>
    <Fact>
    Public Sub PartPaymentDiscountTypedAtOnceAfterDropDown()
        Clean()
        InProgram(Sub()
                      Dim fid = DueInvoice(67.0)
                      Dim typed As String = Nothing
                      Try
                          OnInvoicePayment(fid, Sub(d)
                                                    Dim skonto As Control = Ctl(d, "Skonto")
                                                    XClick(skonto, New Drawing.Rectangle(skonto.Width - 10, 0, 10, skonto.Height))
                                                    XDo("key 0 comma 5 0")
                                                    typed = CType(Ctl(d, "PayPartSkonto"), Control).Text
                                                End Sub)
                          Assert.Empty(Unexpected)
                          Assert.Equal("0,50", typed)
                      Finally
                          CloseModules()
                      End Try
                  End Sub)
    End Sub

    ''' <summary>The cash book's "Umsätze nach Steuersätzen" (UmsatzMWST) builds its table with the sum rows in bold, with no
    ''' message. Exactly the rows the code selects are bold (headings, sums, balance), each wholly.</summary>
    <Fact>
    Public Sub CashTurnoverByTaxRateSumsInBold()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Book(f, "Einnahme", 119.0, "Barverkauf")
                      Book(f, "Ausgabe", 12.5, "Porto")
                      Dim T = CashReport(f, "UmsatzMWST")
                      Dim table = T.Tables.Cast(Of TXTextControl.Table).Last
                      Dim bold = Function(p As Integer)
                                     T.Selection.Start = p : T.Selection.Length = 1
                                     Return T.Selection.Bold
                                 End Function
                      ' per row, its first cell: B wholly bold, - plain, x partly bold, blank when empty
                      Dim shown = String.Concat(From r In Enumerable.Range(1, table.Rows.Count) Let c = table.Cells.GetItem(r, 1) Let n = Enumerable.Range(c.Start - 1, c.Length).Count(bold)
                                                Select If(c.Length = 0, " ", If(n = c.Length, "B", If(n = 0, "-", "x"))))
                      Assert.Equal("B-B B-B BB", shown)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The cash book's Einstellungen (dlgConfKasse) with "Steueranteil" ticked, OK: the bookings and the templates
    ''' grid show their MwSt % column at once (and hide it at once when cleared); Sachkonto and Buchungstext stand whole beside the
    ''' MwSt panel, with the Sachkonto's drop-down button on top.</summary>
    <Fact>
    Public Sub CashBookTaxSettingShownAtOnce()
        Clean()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  CFG.Globale.KasseUseTax = False
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Dim hidden = Function(g As String) CBool(Ctl(f, g).DisplayLayout.Bands(0).Columns("MWST").Hidden)
                      Dim settings = Sub(tax As Boolean)
                                         PrintTests.OnDialog(Of dlgConfKasse)(Sub(d)
                                                                                 Ctl(d, "checkMWST").Checked = tax
                                                                                 Ctl(d, "cmdOK").PerformClick()
                                                                             End Sub)
                                         ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), "Einstellungen")
                                         Pump()
                                     End Sub
                      Assert.True(hidden("UltraGrid1") AndAlso hidden("UltraGrid2"), "MwSt % hidden without tax")
                      settings(True)
                      Assert.False(hidden("UltraGrid1"), "Buchungen: MwSt % shown")
                      Assert.False(hidden("UltraGrid2"), "Buchungsvorlagen: MwSt % shown")
                      Dim panel As Control = Ctl(f, "Panel4")
                      Dim sk As Control = Ctl(f, "SK")
                      For Each c As Control In {sk, Ctl(f, "Buchungstext")}
                          Assert.True(c.Right <= panel.ClientSize.Width, c.Name & " ends at " & c.Right & ", beside the MwSt panel at " & panel.ClientSize.Width)
                      Next
                      ' What a click on the Sachkonto's drop-down button reaches: the topmost control under it.
                      Dim at = sk.PointToScreen(New Drawing.Point(sk.Width - 8, sk.Height \ 2))
                      Dim hit As Control = f
                      Do
                          Dim c = hit.GetChildAtPoint(hit.PointToClient(at))
                          If c Is Nothing Then Exit Do
                          hit = c
                      Loop
                      Assert.True(hit Is sk OrElse sk.Contains(hit), "the Sachkonto's button is under " & If(hit.Name <> "", hit.Name, hit.Parent.Name))
                      settings(False)
                      Assert.True(hidden("UltraGrid1") AndAlso hidden("UltraGrid2"), "MwSt % hidden again")
                      Assert.Empty(Messages)
                  Finally
                      CFG.Globale.KasseUseTax = False
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Where a real click in the middle of the control lands: xdotool's mousemove and click.</summary>
    Private Shared Function ClickOn(ByVal c As Control) As String
        Dim p = c.PointToScreen(New Drawing.Point(c.Width \ 2, c.Height \ 2))
        Return String.Format("mousemove {0} {1} click 1", p.X, p.Y)
    End Function

    ''' <summary>The cash book's Sachkonto box holding "Bürobedarf", emptied with real keys (a click into it, Ctrl+A,
    ''' BackSpace, Tab), then Einnahme 12,00 and a click on "Buchen": the box shows empty and has no value, and the booking is
    ''' stored without an account.</summary>
    <Fact>
    Public Sub CashBookEmptiedAccountBookedWithout()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Dim sk = CType(Ctl(f, "SK"), Infragistics.Win.UltraWinGrid.UltraCombo), einnahme As Control = Ctl(f, "Einnahme"), add As Control = Ctl(f, "cmdAdd")
                      Ctl(f, "Datum").Value = Today
                      sk.Value = Query("SELECT ID FROM StmKasseSK WHERE Konto='6815'").Rows(0)(0)
                      Ctl(f, "Buchungstext").Text = "Kopierpapier"
                      Pump()
                      Assert.Equal("Bürobedarf", sk.Text)
                      Dim changed = 0
                      AddHandler sk.ValueChanged, Sub() changed += 1
                      DocumentTests.UnderLoop(f, ClickOn(sk), "key ctrl+a", "key BackSpace", "key Tab", ClickOn(einnahme), "key ctrl+a", "type 12,00", "key Tab", ClickOn(add))
                      Pump()
                      Assert.Equal("", sk.Text)
                      Assert.Null(sk.Value)
                      Assert.Equal(1, changed)
                      Dim k = Query("SELECT Einnahme, Konto FROM Kasse")
                      Assert.Equal(1, k.Rows.Count)
                      Assert.Equal(12.0, CDbl(k.Rows(0)("Einnahme")))
                      Assert.True(IsDBNull(k.Rows(0)("Konto")), "stored without an account")
                      Assert.Empty(Messages)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>"44" typed into the cash book's Sachkonto box (it names no account of the list), Tab, Ausgabe 5,00 and a
    ''' click on "Buchen": the booking is stored without an account, as with an empty box, not with Konto 44.</summary>
    <Fact>
    Public Sub CashBookTypedNumberNamingNoAccountBookedWithout()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Ctl(f, "Datum").Value = Today
                      Pump()
                      DocumentTests.UnderLoop(f, ClickOn(Ctl(f, "SK")), "key ctrl+a", "type 44", "key Tab", ClickOn(Ctl(f, "Ausgabe")), "key ctrl+a", "type 5,00", "key Tab", ClickOn(Ctl(f, "cmdAdd")))
                      Pump()
                      Dim k = Query("SELECT Ausgabe, Konto FROM Kasse")
                      Assert.Equal(1, k.Rows.Count)
                      Assert.Equal(5.0, CDbl(k.Rows(0)("Ausgabe")))
                      Assert.True(IsDBNull(k.Rows(0)("Konto")), "stored without an account, not " & k.Rows(0)("Konto").ToString)
                      Assert.Empty(Messages)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In the cash book, a real click into the white area below Buchungstext's one text line (focus in
    ''' Sachkonto before), "Briefmarken" typed, Einnahme 12,00 and "Buchen": the text goes into Buchungstext, not into
    ''' Sachkonto, and the booking is stored with it.</summary>
    <Fact>
    Public Sub CashBookClickBelowTextLineTypesIntoBuchungstext()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Dim sk As Control = Ctl(f, "SK"), text As Control = Ctl(f, "Buchungstext"), einnahme As Control = Ctl(f, "Einnahme")
                      Ctl(f, "Datum").Value = Today
                      Pump()
                      Dim below = text.PointToScreen(New Drawing.Point(text.Width \ 2, text.Height - 6))
                      DocumentTests.UnderLoop(f, ClickOn(sk), String.Format("mousemove {0} {1} click 1", below.X, below.Y), "type Briefmarken",
                                              ClickOn(einnahme), "key ctrl+a", "type 12,00", "key Tab", ClickOn(Ctl(f, "cmdAdd")))
                      Pump()
                      Assert.Equal("", sk.Text)
                      Dim k = Query("SELECT Einnahme, Buchungstext FROM Kasse")
                      Assert.Equal(1, k.Rows.Count)
                      Assert.Equal(12.0, CDbl(k.Rows(0)("Einnahme")))
                      Assert.Equal("Briefmarken", CStr(k.Rows(0)("Buchungstext")))
                      Assert.Empty(Messages)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The list's row form opened by "Buchung bearbeiten" (Edit) takes the keys in its date at once: Tab goes on to
    ''' Einnahme, 30,00 typed there, Tab and a click on "Übernehmen" store the booking as an income of 30,00 (its expense 5,00
    ''' cleared); the first Tab went into the date box only and the amount was typed into the date.</summary>
    <Fact>
    Public Sub CashBookRowFormTakesTabbedAmount()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Book(f, "Ausgabe", 5, "Porto")
                      Pump()
                      ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), "Edit")
                      DocumentTests.UnderLoop(f, "key Tab", "key ctrl+a", "type 30,00", "key Tab", ClickOn(Ctl(f, "cmdOK")))
                      Pump()
                      Dim k = Query("SELECT Einnahme, Ausgabe FROM Kasse")
                      Assert.Equal({30.0, 0.0}, k.Rows(0).ItemArray.Select(Function(x) CDbl(x)).ToArray())
                      Assert.Empty(Messages)
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>"Monat abschließen" (a real click, the question answered OK) closes the cash book's month: the panel
    ''' names it, the button goes grey, and a booking into it is refused.</summary>
    <Fact>
    Public Sub CashBookMonthClosed()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Book(f, "Einnahme", 50.0, "Einlage")
                      Answers.Enqueue(DialogResult.OK)
                      DocumentTests.UnderLoop(f, ClickOn(Ctl(f, "cmdFix")))
                      Assert.Equal("Abgeschlossen bis einschließlich " & Format(Today, "MMMM.yyyy") & ".", CStr(Ctl(f, "UltraFormattedLinkLabel1").Value))
                      Assert.False(CBool(Ctl(f, "cmdFix").Enabled))
                      Book(f, "Einnahme", 10.0, "Porto")
                      Assert.Equal(1, Query("SELECT * FROM Kasse").Rows.Count)
                      Assert.Equal(2, Messages.Count)
                      Assert.Contains("ist abgeschlossen", Messages(1))
                  Finally
                      Query("UPDATE StmEinstellungen SET Wert=NULL WHERE Bezeichnung='fixKasse'")
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>With the stock check set to "erzwingen", the day's first booking, an expense of 119,00 typed into an empty
    ''' cash book with real keys and a click on "Buchen", is refused (the balance would be negative) and not stored.</summary>
    <Fact>
    Public Sub CashBookExpenseBelowZeroRefused()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  CFG.Globale.KasseBestandschecking = typBestandsprüfung.erzwingen
                  Try
                      Dim f = OpenForm(Of Kasse)("Kasse")
                      Ctl(f, "Datum").Value = Today
                      Pump()
                      DocumentTests.UnderLoop(f, ClickOn(Ctl(f, "Ausgabe")), "key ctrl+a", "type 119,00", "key Tab", ClickOn(Ctl(f, "Buchungstext")), "type Papier", ClickOn(Ctl(f, "cmdAdd")), "sleep 2")
                      Assert.Equal(0, Query("SELECT * FROM Kasse").Rows.Count)
                      Assert.Single(Messages)
                      Assert.Contains("Negativer Kassenbestand: -119,00", Messages(0))
                  Finally
                      CFG.Globale.KasseBestandschecking = typBestandsprüfung.aus
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A day picked in the cash book's Datum calendar (a real click on its ▼ and on the day), then Ausgabe 5,00 typed,
    ''' Buchungstext and "Buchen": the booking is stored with the day and 5,00 (the closed calendar kept the keyboard, the keys were lost).</summary>
    <Fact>
    Public Sub CashBookAmountTypedAfterPickedDayBooked()
        Clean()
        InProgram(Sub()
                      Try
                          Dim f = OpenForm(Of Kasse)("Kasse")
                          Dim datum As Control = Ctl(f, "Datum")
                          Dim day = New Date(Today.Year, Today.Month, If(Today.Day = 10, 20, 10))
                          DocumentTests.UnderLoop(f, ClickAt(datum, New Drawing.Rectangle(datum.Width - 20, 0, 20, datum.Height)), DocumentTests.PointAtDay(Function() DocumentTests.OwnCalendar(datum), Function() day), "click 1",
                                                  ClickOn(Ctl(f, "Ausgabe")), "key ctrl+a", "type 5,00", "key Tab", ClickOn(Ctl(f, "Buchungstext")), "type Porto", ClickOn(Ctl(f, "cmdAdd")))
                          Pump()
                          Dim k = Query("SELECT Datum, Ausgabe, Buchungstext FROM Kasse")
                          Assert.Empty(Messages)
                          Assert.Equal(1, k.Rows.Count)
                          Assert.Equal(day, CDate(k.Rows(0)("Datum")).Date)
                          Assert.Equal(5.0, CDbl(k.Rows(0)("Ausgabe")))
                          Assert.Equal("Porto", CStr(k.Rows(0)("Buchungstext")))
                      Finally
                          CloseModules()
                      End Try
                  End Sub)
    End Sub

    ''' <summary>Opens the cash book, picks day in its Datum calendar (real clicks on the ▼ and on the day), types keys (real keys) and hands the form to check.</summary>
    Private Shared Sub KeysAfterPickedDay(ByVal day As Date, ByVal check As Action(Of Kasse), ParamArray keys() As Object)
        InProgram(Sub()
                      Try
                          Dim f = OpenForm(Of Kasse)("Kasse")
                          Dim datum As Control = Ctl(f, "Datum")
                          DocumentTests.UnderLoop(f, New Object() {ClickAt(datum, New Drawing.Rectangle(datum.Width - 20, 0, 20, datum.Height)), DocumentTests.PointAtDay(Function() DocumentTests.OwnCalendar(datum), Function() day), "click 1"}.Concat(keys).ToArray())
                          check(f)
                      Finally
                          CloseModules()
                      End Try
                  End Sub)
    End Sub

    ''' <summary>A day picked in the cash book's Datum calendar (real clicks on its ▼ and on the day), then Ctrl+A, another
    ''' date and Tab typed with real keys: Datum takes the typed date (the focus stayed on the ▼ button, the keys were lost).</summary>
    <Fact>
    Public Sub CashBookDateTypedAfterPickedDayTaken()
        Dim day = New Date(Today.Year, Today.Month, If(Today.Day = 10, 20, 10)), typed = day.AddDays(3)
        KeysAfterPickedDay(day, Sub(f)
                                    Assert.Equal(typed, CDate(Ctl(f, "Datum").Value).Date)
                                    Assert.Empty(Messages)
                                End Sub, "key ctrl+a", "type " & typed.ToString("dd.MM.yyyy"), "key Tab")
    End Sub

    ''' <summary>A day picked in the cash book's Datum calendar, then "2,50" (meant for Ausgabe) and Tab typed with real keys:
    ''' Datum keeps the picked day and shows it again (the comma was read as a date separator: 02.05.).</summary>
    <Fact>
    Public Sub CashBookAmountTypedIntoDateNoDate()
        Dim day = New Date(Today.Year, Today.Month, If(Today.Day = 10, 20, 10))
        KeysAfterPickedDay(day, Sub(f)
                                    Assert.Equal(day, CDate(Ctl(f, "Datum").Value).Date)
                                    Assert.Equal(day.ToString("dd.MM.yyyy"), Ctl(f, "Datum").Text)
                                End Sub, "type 2,50", "key Tab")
    End Sub
End Class
