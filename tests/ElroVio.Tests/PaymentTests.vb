Imports System.Reflection
Imports ElroVio
Imports Infragistics.Win.UltraWinToolbars

Public Class PaymentTests
    ''' <summary>Raises the manager's ToolClick for the tool with this key, as a click on the ribbon does.</summary>
    Private Shared Sub ClickTool(ByVal m As UltraToolbarsManager, ByVal key As String)
        Dim tool As ToolBase = m.Tools(key)
        Assert.NotNull(tool)
        GetType(UltraToolbarsManager).GetMethod("RaiseToolClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m, New Object() {tool})
    End Sub

    ''' <summary>A Friend control or field of a form (WithEvents fields are properties).</summary>
    Private Shared Function Member(Of T)(ByVal o As Object, ByVal name As String) As T
        Dim f = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        Dim p = o.GetType.GetProperty(name, f)
        If p IsNot Nothing Then Return CType(p.GetValue(o), T)
        Return CType(o.GetType.GetField(name, f).GetValue(o), T)
    End Function

    ''' <summary>A control of a form, late bound.</summary>
    Private Shared Function Ctl(ByVal f As Object, ByVal name As String) As Object
        Return Member(Of Object)(f, name)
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
        Query("DELETE FROM StmKasseSK WHERE Konto='4400'")
    End Sub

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

    ''' <summary>J67: the cash book opens, an entry is saved and totalled.</summary>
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
                      Query("INSERT INTO StmKasseSK (Konto, Bezeichnung, MWST, aktiv) VALUES ('4400', 'Erlöse', 19, -1)")
                      ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), "Sachkonten")
                      Dim sk = Query("SELECT ID FROM StmKasseSK WHERE Konto='4400'").Rows(0)(0)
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
                  Finally
                      CloseModules()
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>J64: a dunning run from the MW ribbon writes a dunning notice for the due invoice.</summary>
    <Fact>
    Public Sub DunningRunMade()
        Clean()
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  ClearMessages()
                  Dim fid = DueInvoice(595.0)
                  Dim answerer = Answer({"Mahnlauf jetzt starten"}, GetType(dlgMahnlauf))
                  Try
                      Dim f = OpenForm(Of MW)("MW")
                      Assert.Empty(Unexpected)
                      Assert.False(f.IsDisposed, "MW disposed after open")
                      ' The harness's watcher may cancel the start question before Answer sees it; then the run is started again.
                      For attempt = 1 To 3
                          ClickTool(Member(Of UltraToolbarsManager)(f, "UltraToolbarsManager1"), "doML")
                          Pump()
                          If CInt(Query("SELECT COUNT(*) FROM OPMahn").Rows(0)(0)) > 0 Then Exit For
                      Next
                      Assert.Empty(Unexpected("Der Mahnlauf ist beendet.", "Mahnlauf jetzt starten"))
                      Dim m = Query("SELECT FID, Stufe, OP, MKey FROM OPMahn")
                      Assert.Equal(1, m.Rows.Count)
                      Assert.Equal(fid, CInt(m.Rows(0)("FID")))
                      Assert.Equal(1, CInt(m.Rows(0)("Stufe")))
                      Assert.Equal(595.0, CDbl(m.Rows(0)("OP")))
                      Assert.Contains(Messages, Function(x) x.StartsWith("closed: dlgMahnlauf") AndAlso x.Contains(" - 1 Mahnungen"))
                  Finally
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

    ''' <summary>J58: a payment recorded on an invoice from the invoice list (key ZE, dlgZVOP) settles it.</summary>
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
                      Stg.frmL.InvoiceDataRefresh(clsFakturaBaseData.TableFakturaModul.R)
                      Pump()
                      Dim grid = Member(Of sdsInvoiceGrid)(Stg.frmL, "SdsInvoiceGridR")
                      grid.activeFID = fid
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

    ''' <summary>J63: dunning is suspended for the invoice active in the proposal list (MW key noM) and resumed (okM) from the suspended list (MLA).</summary>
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

    ''' <summary>J67 templates: the input saved as a booking template (VNeu) is booked again with cmdTemplate.</summary>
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
End Class
