Imports System.IO
Imports System.Reflection
Imports ElroVio
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' The program's start and its administration jobs: the start behind the licence
''' check, the licence check itself, connection, start values, settings, master data, refresh,
''' About and exit, each run from FListe as the user reaches it.
''' </summary>
Public Class StartTests
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic

#Region "Helpers"
    ''' <summary>The list grid (UltraGrid1) of one of FListe's document lists (R, A, AB).</summary>
    Private Shared Function ListGrid(ByVal list As String) As UltraGrid
        Return DirectCast(Member(Member(Stg.frmL, "SdsInvoiceGrid" & list), "UltraGrid1"), UltraGrid)
    End Function

    Private Shared Function ListShows(ByVal list As String, ByVal kunde As String) As Boolean
        Return ListGrid(list).Rows.Cast(Of UltraGridRow).Any(Function(r) r.Cells("Kunde").Value.ToString = kunde)
    End Function

    ''' <summary>Clicks the tool with this key on FListe's ribbon (raises its ToolClick).</summary>
    Private Shared Sub ClickTool(ByVal key As String)
        Dim m = DirectCast(Member(Stg.frmL, "UltraToolbarsManager1"), UltraToolbarsManager)
        RaiseToolClick(m, m.Tools(key))
        Pump(200)
    End Sub

    Private Shared Sub Click(ByVal obj As Object, ByVal name As String)
        CObj(Member(obj, name)).PerformClick()
    End Sub

    ''' <summary>An error of the last WhenShown answer (rethrown by Answered).</summary>
    Private Shared answerError As Exception

    ''' <summary>
    ''' Runs answer once on the first shown form of type T (the modal dialog the next step opens);
    ''' a dialog the answer leaves open is closed, an error is kept for Answered.
    ''' </summary>
    Private Shared Sub WhenShown(Of T As Form)(ByVal answer As Action(Of T))
        answerError = Nothing
        Dim h As EventHandler = Nothing
        h = Sub(s, e)
                ' the dialog on top (not while a message of its Load is open)
                Dim f = TryCast(Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible), T)
                If f Is Nothing Then Exit Sub
                RemoveHandler Application.Idle, h
                Try
                    answer(f)
                Catch ex As Exception
                    answerError = ex
                Finally
                    If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                End Try
            End Sub
        AddHandler Application.Idle, h
    End Sub

    Friend Shared Sub Answered()
        If answerError IsNot Nothing Then Throw New Exception("dialog answer failed: " & answerError.Message, answerError)
    End Sub

    ''' <summary>
    ''' Like WhenShown, with real keys (each one run of xdotool with these arguments, or with those a function gives at its turn,
    ''' at a user's pace) that the dialog's own modal loop reads as it reads a user's (Pump's DoEvents hands a key to its control
    ''' without the loop's dialog-key step): start runs first, then xdotool types while the loop runs, and answer runs from that
    ''' loop once the keys are handled.
    ''' </summary>
    Friend Shared Sub WhenShownTyped(Of T As Form)(ByVal start As Action(Of T), ByVal answer As Action(Of T), ParamArray keys() As Object)
        answerError = Nothing
        Dim typing As Threading.Tasks.Task = Nothing
        Dim typed = False
        Dim timer As New Windows.Forms.Timer With {.Interval = 500}
        AddHandler timer.Tick, Sub()
                                   Dim f = TryCast(Application.OpenForms.Cast(Of Form).LastOrDefault(Function(w) w.Visible), T)
                                   If f Is Nothing OrElse typing IsNot Nothing AndAlso Not typing.IsCompleted Then Exit Sub
                                   timer.Stop()
                                   Try
                                       If Not typed Then
                                           If typing Is Nothing Then
                                               start(f)
                                               typing = Threading.Tasks.Task.Run(Sub()
                                                                                     For Each k In keys
                                                                                         Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("xdotool", CStr(If(TypeOf k Is [Delegate], DirectCast(k, [Delegate]).DynamicInvoke(), k))) With {.UseShellExecute = False}).WaitForExit()
                                                                                         Threading.Thread.Sleep(200)
                                                                                     Next
                                                                                 End Sub)
                                           End If
                                           typed = typing.IsCompleted
                                           timer.Start()
                                           Exit Sub
                                       End If
                                       answer(f)
                                   Catch ex As Exception
                                       answerError = ex
                                   End Try
                                   If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>A real click on the tab of frmStamm that shows this text.</summary>
    Private Shared Sub ClickTab(ByVal f As frmStamm, ByVal text As String)
        Dim header = DirectCast(Member(Member(f, "UltraTabControl1"), "Header"), ToolStrip)
        XClick(header, header.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = text).Bounds)
    End Sub

    ''' <summary>Real clicks on the tab of frmStamm that shows this text, then on the cell of column col in the row whose column
    ''' byCol shows text (its middle); gives the xdotool step that clicks it again behind its text (near its right edge).</summary>
    Private Shared Function ClickCell(ByVal f As frmStamm, ByVal tab As String, ByVal col As String, ByVal byCol As String, ByVal text As String) As String
        ClickTab(f, tab)
        Dim v = DirectCast(Member(f, "GridStamm"), UltraGrid).Controls.OfType(Of DataGridView).First(Function(c) c.Visible)
        Dim i = Enumerable.Range(0, v.RowCount).First(Function(x) CStr(v.Rows(x).Cells(v.Columns(byCol).Index).FormattedValue) = text)
        Dim r = v.GetCellDisplayRectangle(v.Columns(col).Index, i, False)
        XClick(v, r)
        Return ClickAt(v, New Drawing.Rectangle(r.Right - 8, r.Y, 4, r.Height))
    End Function

    ''' <summary>An invoice row with the numbers, status, flags, kind and totals that FChild's save writes for a new one.</summary>
    Private Shared Function NewInvoice(ByVal kunde As String) As Integer
        Query("insert into R (ANR, ABNR, KLID, Kunde, Anschrift, Datum, Erstelldatum, ZZ, GesamtPreis, MWSTBetrag, Status, storniert, gebucht, M, ZAunsichtbar, KzGlp, keyB) values (0, 0, 0, @p0, @p0, @p1, now(), @p1, 119, 19, 1, 0, 0, -1, 0, 0, 0)", kunde, Today)
        Dim fid = CInt(Query("select max(FID) from R").Rows(0)(0))
        Query("update R set RNR=@p0, YNR=@p0 where FID=@p0", fid)
        Return fid
    End Function

    Private Shared Function ErrorsIn(ByVal msgs As IEnumerable(Of String)) As String
        Return String.Join(" || ", msgs)
    End Function
#End Region

    ''' <summary>Behind the licence check the start loads the offer, order and invoice lists into FListe.</summary>
    <Fact>
    Public Sub StartLoadsTheDocumentLists()
        For Each t In {"R", "A", "AB"}
            Query("insert into " & t & " (Kunde, ANR, ABNR, RNR, Objekt, Datum) values (@p0, 0, 0, 0, 'Start', now())", "Start " & t) ' ohne Anschrift, wie FChild sie bei leerem Feld speichert
        Next
        RunUI(Sub()
                  ClearMessages()
                  StartBehindLicence()
                  Try
                      Dim ds = Stg.cdFaktura.DataSet1
                      For Each t In {"R", "A", "AB"}
                          Assert.True(ds.Tables.Contains(t), t)
                          Assert.Same(ds.Tables(t), DirectCast(ListGrid(t).DataSource, DataView).Table)
                          Assert.True(ListShows(t, "Start " & t), t)
                      Next
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The licence check refuses (the stand-in never accepts): the ribbon is locked but for exit and activation, the activation dialog opens, the licensed state stays as it was.</summary>
    <Fact>
    Public Sub LicenceCheckRefusesAndLocksTheMainWindow()
        InProgram(Sub()
                      Dim before = Stg.AppFeatures
                      Dim m = DirectCast(Member(Stg.frmL, "UltraToolbarsManager1"), UltraToolbarsManager)
                      Assert.True(m.Tools("Adressen").SharedProps.Enabled)
                      GetType(FListe).Assembly.GetType("ElroVio.MyStartOperations.modActivation").GetMethod("checkAppLC", Flags).Invoke(Nothing, Nothing)
                      Pump()
                      Assert.Same(before, Stg.AppFeatures)
                      Assert.False(m.Tools("Adressen").SharedProps.Enabled)
                      Assert.True(m.Tools("Beenden").SharedProps.Enabled)
                      Assert.True(m.Tools("confSN").SharedProps.Enabled)
                      Assert.Contains(Messages, Function(x) x.Contains("Bitte erneuern Sie die Programmaktivierung."))
                      Assert.Contains(Messages, Function(x) x.StartsWith("dlgSDSREG"))
                  End Sub)
    End Sub

    ''' <summary>The ribbon's activation opens dlgSDSREG; cancelling it leaves the licensed state unchanged.</summary>
    <Fact>
    Public Sub ActivationDialogFromTheRibbon()
        InProgram(Sub()
                      Dim before = Stg.AppFeatures
                      ClickTool("confSN")
                      Assert.Same(before, Stg.AppFeatures)
                      Assert.NotEmpty(Messages)
                      Assert.All(Messages, Sub(x) Assert.StartsWith("dlgSDSREG", x))
                  End Sub)
    End Sub

    ''' <summary>The connection dialog keeps the MySQL connection and restarts the program on it; the restart runs the licence check again, which locks the main window.
    ''' The user's password holds a semicolon and an equals sign.</summary>
    <Fact>
    Public Sub DatabaseConnectionRestartsBehindTheLicenceCheck()
        For Each host In {"localhost", "127.0.0.1"}
            Query("create user if not exists 'elrovio_pw'@'" & host & "' identified by 'a;b=c'")
            Query("grant all on " & DbName & ".* to 'elrovio_pw'@'" & host & "'")
        Next
        InProgram(Sub()
                      Dim m = DirectCast(Member(Stg.frmL, "UltraToolbarsManager1"), UltraToolbarsManager)
                      Dim shownDb As String = Nothing
                      WhenShown(Of Anmeldung)(Sub(d)
                                                  shownDb = DirectCast(Member(d, "dbName"), Control).Text
                                                  DirectCast(Member(d, "Srv"), Control).Text = CFG.Client.MainDB.ServerName
                                                  DirectCast(Member(d, "User"), Control).Text = "elrovio_pw"
                                                  DirectCast(Member(d, "PWD"), Control).Text = "a;b=c"
                                                  Click(d, "UltraButton1")
                                              End Sub)
                      ClickTool("confDB")
                      Answered()
                      Assert.Equal(DbName, shownDb)
                      Assert.Equal(typDatenbank.MySQL, CFG.Client.MainDB.DBSystem)
                      Assert.Equal(DbName, CFG.Client.MainDB.ServerDatenbank)
                      Assert.Equal("elrovio_pw", CFG.Client.MainDB.ServerUser)
                      Assert.False(m.Tools("Adressen").SharedProps.Enabled)
                      Assert.Contains(Messages, Function(x) x.StartsWith("dlgSDSREG"))
                      Assert.DoesNotContain(Messages, Function(x) x.Contains("Verbindung konnte nicht"))
                  End Sub)
    End Sub

    ''' <summary>Start values: a new start value for the invoice numbers is the FID of the next invoice.</summary>
    <Fact>
    Public Sub StartValueForInvoices()
        Dim startValue As Long = CLng(Query("select ifnull(max(FID),0) + 1000 from R").Rows(0)(0))
        InProgram(Sub()
                      WhenShown(Of dlgConfID)(Sub(d)
                                                  DirectCast(Member(d, "numR"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = startValue
                                                  Click(d, "cmdR")
                                                  Click(d, "cmdExit")
                                              End Sub)
                      ClickTool("confID")
                      Answered()
                      Assert.Equal(1, Messages.Count)
                      Assert.Contains("Die Änderung war erfolgreich.", Messages(0))
                  End Sub)
        Query("insert into R (Kunde, ANR, ABNR) values ('Startwert', 0, 0)")
        Assert.Equal(startValue, CLng(Query("select FID from R where Kunde='Startwert'").Rows(0)(0)))
    End Sub

    ''' <summary>Program settings: OK stores a changed value (dunning lead days) in StmEinstellungen.</summary>
    <Fact>
    Public Sub SettingsAreStored()
        Dim days = New Random().Next(3, 60)
        InProgram(Sub()
                      WhenShown(Of dlgEinstellungen)(Sub(d)
                                                         DirectCast(Member(d, "MVorlauf"), Object).Value = days
                                                         Click(d, "cmdOK")
                                                     End Sub)
                      ClickTool("Einstellungen")
                      Answered()
                      Assert.Empty(Messages)
                  End Sub)
        Assert.Equal(days.ToString, Query("select Wert from StmEinstellungen where K=@p0", CInt(CFG.clsConfiguration.typConfiguration.MahnVorlaufTage)).Rows(0)(0).ToString)
    End Sub

    ''' <summary>The dunning interest (Verzugszins, spin buttons Always) goes a step up with the Up key, and OK stores it.</summary>
    <Fact>
    Public Sub SettingsInterestSpunUp()
        InProgram(Sub()
                      CFG.Globale.MahnVerzugszins = 5.5
                      WhenShown(Of dlgEinstellungen)(Sub(d)
                                                         Dim tabs = DirectCast(Member(d, "UltraTabControl1"), Infragistics.Win.UltraWinTabControl.UltraTabControl)
                                                         tabs.SelectedTab = tabs.Tabs(4)
                                                         Pump()
                                                         Dim z As Control = Member(d, "MZins")
                                                         z.Focus()
                                                         Pump()
                                                         XDo("key Up")
                                                         Pump()
                                                         Click(d, "cmdOK")
                                                     End Sub)
                      ClickTool("Einstellungen")
                      Answered()
                  End Sub)
        Assert.Equal("6.5", Query("select Wert from StmEinstellungen where K=@p0", CInt(CFG.clsConfiguration.typConfiguration.MahnVerzugszins)).Rows(0)(0).ToString)
    End Sub

    ''' <summary>Escape in the open list of the default payment term (Adressen) after Down puts back the item the list
    ''' opened with, and OK stores that one.</summary>
    <Fact>
    Public Sub SettingsListEscapeKeepsItemHeld()
        InProgram(Sub()
                      CFG.Globale.kontaktDefaultZahlungsZiel = 3
                      WhenShownTyped(Of dlgEinstellungen)(Sub(d)
                                                              With DirectCast(Member(d, "UltraTabControl1"), Infragistics.Win.UltraWinTabControl.UltraTabControl)
                                                                  .SelectedTab = .Tabs(3)
                                                              End With
                                                              DirectCast(Member(d, "adrZZ"), Control).Focus()
                                                              Pump()
                                                          End Sub, Sub(d) Click(d, "cmdOK"), "key alt+Down", "key Down", "key Escape")
                      ClickTool("Einstellungen")
                      Answered()
                  End Sub)
        Assert.Equal("3", Query("select Wert from StmEinstellungen where K=@p0", CInt(CFG.clsConfiguration.typConfiguration.kontaktDefaultZahlungsZiel)).Rows(0)(0).ToString)
    End Sub

    ''' <summary>The delivery note template is chosen in the settings (Drucken, Druckvorlagen): on the selected Vorlage cell
    ''' of the Lieferschein row (the column selects its cell on a click) F4 drops the template list down, the typed name and
    ''' Enter choose Lieferschein, and OK stores it for the delivery notes.</summary>
    <Fact>
    Public Sub DeliveryNoteTemplateChosenInSettings()
        Assert.Equal("Lieferschein", TemplateTypedInSettings(DBNull.Value))
    End Sub

    ''' <summary>Letters typed into the list cell that already holds a template find the first template that begins with all
    ''' letters typed so far, as from an empty cell (each letter jumped on from the item held: "Lieferschein" gave Scheck).</summary>
    <Fact>
    Public Sub TemplateTypedOverTheOneHeld()
        Assert.Equal("Lieferschein", TemplateTypedInSettings(6))
    End Sub

    ''' <summary>The Lieferschein row's Vorlage cell (holding this template) in the settings: F4, "Lieferschein" typed, Enter and
    ''' OK; the name of the template then stored for the delivery notes.</summary>
    Private Shared Function TemplateTypedInSettings(ByVal held As Object) As String
        Dim stored = ""
        InProgram(Sub()
                      Dim ls = sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Lieferschein
                      Dim p = CFG.Globale.getDefaultPrintingTemplates()
                      p.Table.Select("id=" & CInt(ls))(0)("Vorlage") = held
                      CFG.Globale.setDefaultPrintingTemplates(p.ParameterValue)
                      WhenShownTyped(Of dlgEinstellungen)(Sub(d)
                                                              Dim tabs = DirectCast(Member(d, "UltraTabControl1"), Infragistics.Win.UltraWinTabControl.UltraTabControl)
                                                              tabs.SelectedTab = tabs.Tabs(5)
                                                              Pump()
                                                              Dim g As UltraGrid = Member(d, "GridPrintTemplates")
                                                              Dim cell = g.Rows.Cast(Of UltraGridRow).SelectMany(Function(r) r.ChildBands(0).Rows.Cast(Of UltraGridRow)).First(Function(r) r.Cells("Ausdruck").Text = "Lieferschein").Cells("Vorlage")
                                                              cell.Activate()
                                                              DocumentTests.FindControls(Of DataGridView)(g).First(Function(v) v.CurrentCell IsNot Nothing AndAlso v.Columns(v.CurrentCell.ColumnIndex).Name = "Vorlage").Focus()
                                                              Pump()
                                                          End Sub,
                                                          Sub(d)
                                                              Dim ok As Control = Member(d, "cmdOK")
                                                              XClick(ok, ok.ClientRectangle)
                                                          End Sub,
                                                          "key F4", "type Lieferschein", "key Return")
                      ClickTool("Einstellungen")
                      Answered()
                      stored = CStr(Query("select Bezeichnung from StmVorlagen where ID=@p0", CLng(CFG.Globale.DefaultPrintingTemplates.getVorlageID(ls))).Rows(0)(0))
                  End Sub)
        Return stored
    End Function

    ''' <summary>The settings' info pane (txcInfo, AutoControlSize) grows to its text: the welcome text's first and last lines are in view together.</summary>
    <Fact>
    Public Sub SettingsInfoTextShownWhole()
        InProgram(Sub()
                      Dim t As TXTextControl.TextControl = Nothing
                      Dim lastLine As Integer
                      WhenShown(Of dlgEinstellungen)(Sub(d)
                                                         t = Member(d, "txcInfo")
                                                         lastLine = t.GetPositionFromCharIndex(t.TextLength - 1).Y - t.GetPositionFromCharIndex(0).Y + t.Font.Height
                                                     End Sub)
                      ClickTool("Einstellungen")
                      Answered()
                      Assert.True(t.TextLength > 100)
                      Assert.InRange(lastLine, 0, t.ClientSize.Height)
                  End Sub)
    End Sub

    ''' <summary>The settings' tab captions of two lines ("Angebot - Auftrag -", "Rechnung") stand whole in the tab strip.</summary>
    <Fact>
    Public Sub SettingsTabCaptionsOfTwoLinesShownWhole()
        InProgram(Sub()
                      Dim tab As ToolStripItem = Nothing
                      WhenShown(Of dlgEinstellungen)(Sub(d)
                                                         Dim header = DirectCast(Member(Member(d, "UltraTabControl1"), "Header"), ToolStrip)
                                                         tab = header.Items.Cast(Of ToolStripItem).First(Function(i) i.Text.EndsWith("Rechnung"))
                                                     End Sub)
                      ClickTool("Einstellungen")
                      Answered()
                      Assert.InRange(tab.GetPreferredSize(Drawing.Size.Empty).Height, 30, tab.Height)
                  End Sub)
    End Sub

    ''' <summary>The start menu (ribbon tab Start, a real click) shows the activation label (AutoSize, docked at the top, WrapText) whole,
    ''' its text wrapped in the label's width: 'Das Programm ist nicht aktiviert', not 'Das Programm ist nicht'.</summary>
    <Fact>
    Public Sub StartMenuActivationLabelShownWhole()
        InProgram(Sub()
                      Dim start = DocumentTests.ToolItems(Stg.frmL).First(Function(i) i.Name = "popMainMenu")
                      XClick(start.Owner, start.Bounds)
                      Dim l = DirectCast(Member(Stg.frmL, "LabelActivation"), Control)
                      Assert.True(l.Visible)
                      Assert.InRange(TextRenderer.MeasureText(l.Text, l.Font, New Drawing.Size(l.Width - 2, 0), TextFormatFlags.WordBreak).Height, 0, l.Height - 4)
                  End Sub)
    End Sub

    ''' <summary>The start menu's tiles (image centred at the top) show the image above the caption and the caption on the tile's
    ''' whole width: 'Textverarbeitung' in one line, not broken inside the word beside the image ('Textverarbeitu-ng').</summary>
    <Fact>
    Public Sub StartMenuTileCaptionNotBroken()
        InProgram(Sub()
                      Dim start = DocumentTests.ToolItems(Stg.frmL).First(Function(i) i.Name = "popMainMenu")
                      XClick(start.Owner, start.Bounds)
                      Dim b = DirectCast(Member(Stg.frmL, "cmdTextEditor"), Control)
                      Dim shot = Seen(b)
                      Dim textRows = Enumerable.Range(4, b.Height - 8).Where(Function(y) Enumerable.Range(4, b.Width - 8).Any(Function(x) shot.GetPixel(x, y).GetBrightness < 0.3)).ToList
                      Assert.InRange(textRows.Last - textRows.First, 1, b.Font.Height)
                  End Sub)
    End Sub

    ''' <summary>Master data: a salutation added in frmStamm's list is saved to StmAnrede.</summary>
    <Fact>
    Public Sub MasterDataRowIsSaved()
        InProgram(Sub()
                      WhenShown(Of frmStamm)(Sub(f)
                                                 Dim g = DirectCast(Member(f, "GridStamm"), UltraGrid)
                                                 Dim r = g.DisplayLayout.Bands(0).AddNew()
                                                 r.Cells("Anrede").Value = "Frau Prof."
                                                 r.Update()
                                                 f.Close()
                                             End Sub)
                      ClickTool("Stammdaten")
                      Answered()
                      Assert.Empty(Messages)
                  End Sub)
        Assert.Equal(1, Query("select count(*) from StmAnrede where Anrede='Frau Prof.'").Rows(0)(0))
    End Sub

    ''' <summary>A click on the tab Mahnverfahren shows each procedure with its dunning levels under it, no message.</summary>
    <Fact>
    Public Sub DunningProcedureShowsItsLevels()
        InProgram(Sub()
                      Dim levels As String = Nothing
                      WhenShown(Of frmStamm)(Sub(f)
                                                 ClickTab(f, "Mahnverfahren")
                                                 Dim r = DirectCast(Member(f, "GridStamm"), UltraGrid).Rows.Cast(Of UltraGridRow).First(Function(x) x.Cells("Mahnverfahren").Text = "Standard-Mahnverfahren")
                                                 levels = String.Join(",", r.ChildBands("Mahnstufe").Rows.Cast(Of UltraGridRow).Select(Function(x) x.Cells("Mahnstufe").Text))
                                             End Sub)
                      ClickTool("Stammdaten")
                      Answered()
                      Assert.Empty(Messages)
                      Assert.Equal("Zahlungserinnerung,1. Mahnung,2. Mahnung,Letzte Mahnung", levels)
                  End Sub)
    End Sub

    ''' <summary>In frmStamm's add line (keys read by the dialog's modal loop) Tab goes to the next cell, Enter
    ''' stores the new salutation at once and the add line takes the next one; Enter on the empty add line adds nothing.</summary>
    <Fact>
    Public Sub MasterDataAddLineTakesTabAndEnter()
        InProgram(Sub()
                      Dim stored As DataTable = Nothing
                      Dim last = Query("select max(AnrID) from StmAnrede").Rows(0)(0)
                      WhenShownTyped(Of frmStamm)(Sub(f)
                                                      Dim v = DirectCast(Member(f, "GridStamm"), UltraGrid).Controls.OfType(Of DataGridView).First(Function(c) c.Visible)
                                                      XClick(v, v.GetCellDisplayRectangle(v.Columns("Anrede").Index, v.RowCount - 1, False))
                                                  End Sub,
                                                  Sub(f) stored = Query("select Anrede, BriefAnrede from StmAnrede where AnrID > @p0 order by AnrID", last),
                                                  "type ""Frau Dr.""", "key Tab", "key Tab", "type --delay 20 ""Sehr geehrte Frau Dr.""", "key Return",
                                                  "type Eheleute", "key Tab", "key Tab", "type --delay 20 ""Sehr geehrte Eheleute""", "key Return", "key Return")
                      ClickTool("Stammdaten")
                      Answered()
                      Assert.Empty(Messages)
                      Assert.Equal("Frau Dr.: Sehr geehrte Frau Dr.|Eheleute: Sehr geehrte Eheleute", String.Join("|", stored.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & ": " & r(1).ToString)))
                  End Sub)
    End Sub

    ''' <summary>frmStamm's add line with the Anrede left empty (Nullable.Disallow), Tab, Tab, a Brief-Anrede, Enter: the grid's data error message is shown and nothing is stored.</summary>
    <Fact>
    Public Sub MasterDataAddLineRefusesEmptySalutation()
        InProgram(Sub()
                      WhenShown(Of frmStamm)(Sub(f)
                                                 Dim v = DirectCast(Member(f, "GridStamm"), UltraGrid).Controls.OfType(Of DataGridView).First(Function(c) c.Visible)
                                                 XClick(v, v.GetCellDisplayRectangle(v.Columns("Anrede").Index, v.RowCount - 1, False))
                                                 XDo("key Tab")
                                                 XDo("key Tab")
                                                 XDo("type --delay 20 ""Sehr geehrte Damen und Herren""")
                                                 XDo("key Return")
                                             End Sub)
                      ClickTool("Stammdaten")
                      Answered()
                      Assert.Contains(Messages, Function(m) m.Contains("Data Error"))
                      Assert.Equal(0, Query("select AnrID from StmAnrede where BriefAnrede='Sehr geehrte Damen und Herren' or Anrede is null").Rows.Count)
                  End Sub)
    End Sub

    ''' <summary>frmStamm, Sachkonten "Sonstige Konten": an account typed into the add line with its optional MWST left empty, Enter: it is stored, no data error.</summary>
    <Fact>
    Public Sub MasterDataAccountWithoutVatIsStored()
        InProgram(Sub()
                      Dim stored As DataTable = Nothing
                      WhenShownTyped(Of frmStamm)(Sub(f)
                                                      ClickTab(f, "Sachkonten")
                                                      CallByName(Member(f, "UltraOptionSK"), "CheckedIndex", CallType.Let, 1)
                                                      Application.DoEvents()
                                                      Dim v = DirectCast(Member(f, "GridStamm"), UltraGrid).Controls.OfType(Of DataGridView).First(Function(c) c.Visible)
                                                      XClick(v, v.GetCellDisplayRectangle(v.Columns("Konto").Index, v.RowCount - 1, False))
                                                  End Sub,
                                                  Sub(f) stored = Query("select MWST from StmKasseSK where Konto='6640' and Bezeichnung='Bewirtung'"),
                                                  "type 6640", "key Tab", "type Bewirtung", "key Return")
                      ClickTool("Stammdaten")
                      Answered()
                      Assert.Empty(Messages)
                      Assert.Equal(1, stored.Rows.Count)
                  End Sub)
    End Sub

    ''' <summary>frmStamm: a value typed into one tab's add line (its editor still open) and a click on the next tab's add line: that line takes the keys and stores the new title.</summary>
    <Fact>
    Public Sub MasterDataAddLineOfNextTabTakesTheKeys()
        InProgram(Sub()
                      Dim stored As DataTable = Nothing
                      WhenShown(Of frmStamm)(Sub(f)
                                                 Dim header = DirectCast(Member(Member(f, "UltraTabControl1"), "Header"), ToolStrip)
                                                 Dim g = DirectCast(Member(f, "GridStamm"), UltraGrid)
                                                 For Each t In {"Kategorie", "Titel"}
                                                     XClick(header, header.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = t).Bounds)
                                                     Dim v = g.Controls.OfType(Of DataGridView).First(Function(c) c.Visible)
                                                     If v.GetCellDisplayRectangle(0, v.RowCount - 1, False).IsEmpty Then v.FirstDisplayedScrollingRowIndex = v.RowCount - 1
                                                     XClick(v, v.GetCellDisplayRectangle(0, v.RowCount - 1, False))
                                                     XDo("type Fokus")
                                                 Next
                                                 XDo("key Tab")
                                                 XDo("type Fokustitel")
                                                 XDo("key Return")
                                                 stored = Query("select Titel from StmTitel where Kurz='Fokus'")
                                             End Sub)
                      ClickTool("Stammdaten")
                      Answered()
                      Assert.Empty(Messages)
                      Assert.Equal("Fokustitel", stored.Rows(0)(0))
                  End Sub)
    End Sub

    ''' <summary>frmStamm, Titel: a click on a stored title's cell (its editor opens: click action Edit) and Esc (it
    ''' closes), F2 (its editor opens with the caret and stays open as the key is let go), End, text typed, Enter and the dialog
    ''' closed: the changed title is stored.</summary>
    <Fact>
    Public Sub MasterDataCellOpensByF2()
        InProgram(Sub()
                      WhenShownTyped(Of frmStamm)(Sub(f) ClickCell(f, "Titel", "Titel", "Titel", "Dipl.-Ing."),
                                                  Sub(f) f.Close(),
                                                  "key Escape", "key F2", "key End", "type "" (FH)""", "key Return")
                      ClickTool("Stammdaten")
                      Answered()
                      Assert.Empty(Messages)
                      Assert.Equal("Dipl.-Ing. (FH)", Query("select Titel from StmTitel where Kurz='Dipl.-Ing.'").Rows(0)(0))
                  End Sub)
    End Sub

    ''' <summary>frmStamm, Zahlungsziele: a click on a term's Zahlungsweise cell, F2 (its list editor opens), Down (the
    ''' next item picked), F2 again and Down: the second F2 ends the edit with the picked item kept, as in a text cell, so the last
    ''' Down moves to the next row and the term is stored with the item picked.</summary>
    <Fact>
    Public Sub MasterDataListCellClosedByF2()
        Dim open As Boolean
        InProgram(Sub()
                      WhenShownTyped(Of frmStamm)(Sub(f) ClickCell(f, "Zahlungsgziele", "keyPM", "ZahlungszielText", "zahlbar sofort ohne Abzug"),
                                                  Sub(f) open = DirectCast(Member(f, "GridStamm"), UltraGrid).ActiveCell.IsInEditMode,
                                                  "key F2", "key Down", "key F2", "key Down")
                      ClickTool("Stammdaten")
                      Answered()
                      Assert.Empty(Messages)
                      Assert.False(open, "the list editor is closed")
                      Assert.Equal(1, CInt(Query("select keyPM from StmZahlungsziel where ZahlungszielText='zahlbar sofort ohne Abzug'").Rows(0)(0)))
                  End Sub)
    End Sub

    ''' <summary>frmStamm, Zahlungsziele (click action Edit): one click on the "Tage" cell (30) of a row that is not the
    ''' active one opens its editor, so End and "5" go into its text, and Down (leaving the row) stores 305.</summary>
    <Fact>
    Public Sub MasterDataCellOpensByOneClick()
        InProgram(Sub()
                      WhenShownTyped(Of frmStamm)(Sub(f) ClickCell(f, "Zahlungsgziele", "Zahlungsziel", "ZahlungszielText", "zahlbar innerhalb von 30 Tagen ohne Abzug"),
                                                  Sub(f) f.Close(),
                                                  "key End", "type 5", "key Down")
                      ClickTool("Stammdaten")
                      Answered()
                      Assert.Empty(Messages)
                      Assert.Equal(305, CInt(Query("select Zahlungsziel from StmZahlungsziel where ZZID=2").Rows(0)(0)))
                  End Sub)
    End Sub

    ''' <summary>frmStamm, Zahlungsziele (click action Edit): a click on the "Tage" cell (14), Esc (the cell stays the
    ''' current one, its editor closed), a click into it again behind its text: the caret is at the click, so "5" and Down store 145.</summary>
    <Fact>
    Public Sub MasterDataCurrentCellTakesCaretAtClick()
        Dim behind As String = Nothing
        InProgram(Sub()
                      WhenShownTyped(Of frmStamm)(Sub(f) behind = ClickCell(f, "Zahlungsgziele", "Zahlungsziel", "ZahlungszielText", "zahlbar innerhalb von 14 Tagen ohne Abzug"),
                                                  Sub(f) f.Close(),
                                                  "key Escape", Function() behind, "type 5", "key Down")
                      ClickTool("Stammdaten")
                      Answered()
                      Assert.Empty(Messages)
                      Assert.Equal(145, CInt(Query("select Zahlungsziel from StmZahlungsziel where ZZID=1").Rows(0)(0)))
                  End Sub)
    End Sub

    ''' <summary>frmStamm, Mahnverfahren: a new procedure typed into the add line, Tab (its levels' list shown while it is
    ''' the add row), Enter, a click on it, then two levels typed into the levels' add line, each with Enter: both are stored under
    ''' the new procedure and listed under it as they are added, the add line below them.</summary>
    <Fact>
    Public Sub MasterDataNewProcedureListsItsLevels()
        NewProcedureWithLevels("Neues Verfahren M", "M", True)
    End Sub

    ''' <summary>frmStamm, Mahnverfahren: a new procedure typed into the add line, Tab, and then a click straight into its levels'
    ''' add line (no Enter first) and two levels typed, each with Enter: the procedure is stored with both levels, listed under it
    ''' as they are added (the levels' list was taken before the procedure was stored: only the add line, the second level unstored).</summary>
    <Fact>
    Public Sub MasterDataNewProcedureTakesLevelsWithoutEnter()
        NewProcedureWithLevels("Verfahren ohne Enter", "O", False)
    End Sub

    ''' <summary>frmStamm, Mahnverfahren: a new procedure typed into the add line, Tab, "1" typed into "Zins ab" and, with
    ''' that cell still open, one click into its levels' add line and two levels typed, each with Enter: the procedure is stored with
    ''' both levels, listed under it (the refresh that closing the cell queues leaves the caret in the levels' add line).</summary>
    <Fact>
    Public Sub MasterDataNewProcedureTakesLevelsFromOpenInterestCell()
        NewProcedureWithLevels("Verfahren mit Zins", "Z", False, "1")
    End Sub

    ''' <summary>frmStamm, Mahnverfahren: a level typed into the levels' add line with its Bezeichnung left empty
    ''' (Tab, 3, Tab, 5, Enter) is refused once; Esc then drops it: nothing stored, closing shows no second message.</summary>
    <Fact>
    Public Sub MasterDataRefusedLevelIsDroppedByEscape()
        RefusedLevelIsDropped(False)
    End Sub

    ''' <summary>As MasterDataRefusedLevelIsDroppedByEscape, with a click into the refused line first (its cell's editor
    ''' opened): the first Esc closes the editor, the keys stay with the levels' list, the second Esc drops the line.</summary>
    <Fact>
    Public Sub MasterDataRefusedLevelIsDroppedByEscapeAfterClick()
        RefusedLevelIsDropped(True)
    End Sub

    ''' <summary>As MasterDataRefusedLevelIsDroppedByEscape, then a named level typed into the levels' add line (it still
    ''' holds the caret), Tab, 10, Tab, 7, Enter: it is stored under the procedure and listed (the dropped line's procedure is the
    ''' active row again).</summary>
    <Fact>
    Public Sub MasterDataLevelTypedAfterEscapeIsStored()
        RefusedLevelIsDropped(False, "Letzte Mahnung C15")
    End Sub

    ''' <summary>frmStamm, Mahnverfahren: Tab, 3, Tab, 5, Enter in the levels' add line (Bezeichnung left empty, refused), with click
    ''' a click into the refused line's Bezeichnung and Esc, then Esc; asserts nothing stored and the one refusal only; with level,
    ''' that typed next (Tab, 10, Tab, 7, Enter), and asserts it stored under the procedure and listed.</summary>
    Private Shared Sub RefusedLevelIsDropped(ByVal click As Boolean, Optional ByVal level As String = Nothing)
        InProgram(Sub()
                      Dim stored As DataTable = Nothing
                      Dim added As DataTable = Nothing
                      Dim shown As String = Nothing
                      Dim ms As Object = Nothing
                      Dim cell As Drawing.Point
                      Dim keys As New List(Of Object) From {"key Tab", "type 3", "key Tab", "type 5", "key Return", "key Escape"}
                      If click Then keys.InsertRange(5, {CType(Function() String.Format("mousemove {0} {1} click 1", cell.X, cell.Y), Func(Of String)), "key Escape"})
                      If level IsNot Nothing Then keys.AddRange({"type --delay 20 """ & level & """", "key Tab", "type 10", "key Tab", "type 7", "key Return"})
                      WhenShownTyped(Of frmStamm)(Sub(f)
                                                      ClickTab(f, "Mahnverfahren")
                                                      ms = DirectCast(Member(f, "GridStamm"), UltraGrid).ActiveRow.Cells("MS").Value
                                                      Dim d = DirectCast(Member(f, "GridStamm"), UltraGrid).Controls.OfType(Of DataGridView).First(Function(c) c.Visible AndAlso c.Dock = DockStyle.Bottom)
                                                      Dim r = d.GetCellDisplayRectangle(d.Columns("Mahnstufe").Index, d.RowCount - 1, False)
                                                      cell = d.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
                                                      XClick(d, r)
                                                  End Sub,
                                                  Sub(f)
                                                      Dim d = DirectCast(Member(f, "GridStamm"), UltraGrid).Controls.OfType(Of DataGridView).First(Function(c) c.Visible AndAlso c.Dock = DockStyle.Bottom)
                                                      shown = String.Join("|", Enumerable.Range(0, d.RowCount).Select(Function(i) CStr(d.Rows(i).Cells(d.Columns("Mahnstufe").Index).FormattedValue)))
                                                      stored = Query("select ID from StmMahnStufen where Mahnstufe is null or Mahnstufe=''")
                                                      added = Query("select MS, Betrag, Frist from StmMahnStufen where Mahnstufe=@p0", level)
                                                  End Sub,
                                                  keys.ToArray())
                      ClickTool("Stammdaten")
                      Answered()
                      If level IsNot Nothing Then Query("delete from StmMahnStufen where Mahnstufe=@p0", level) ' the procedure's levels as other tests expect them
                      Assert.Equal(0, stored.Rows.Count)
                      If level IsNot Nothing Then
                          Assert.Equal(ms.ToString & ": 10: 7", String.Join("|", added.Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString & ": " & x(1).ToString & ": " & x(2).ToString)))
                          Assert.Contains("|" & level & "|", "|" & shown)
                      End If
                      Assert.Equal(1, Messages.Count)
                      Assert.Contains("Data Error", Messages(0))
                  End Sub)
    End Sub

    ''' <summary>frmStamm, Mahnverfahren, with real keys and clicks in its modal loop: the procedure typed into the add line, Tab,
    ''' (with zinsAb: that typed into "Zins ab", its cell left open; with enterFirst: Enter and a click on the stored procedure), a click
    ''' into the levels' first line, levels "Stufe eins" and "Stufe zwei" (with the mark) typed, each with Enter; asserts both stored
    ''' under the procedure and listed, the add line below.</summary>
    Private Shared Sub NewProcedureWithLevels(ByVal name As String, ByVal mark As String, ByVal enterFirst As Boolean, Optional ByVal zinsAb As String = Nothing)
        InProgram(Sub()
                      Dim shown As String = Nothing
                      Dim stored As DataTable = Nothing
                      Dim procedure, level As Drawing.Point
                      Dim keys As New List(Of Object) From {"type --delay 20 """ & name & """", "key Tab"}
                      If zinsAb IsNot Nothing Then keys.Add("type " & zinsAb)
                      If enterFirst Then keys.AddRange({"key Return", CType(Function() String.Format("mousemove {0} {1} click 1", procedure.X, procedure.Y), Func(Of String))})
                      keys.AddRange({CType(Function() String.Format("mousemove {0} {1} click 1", level.X, level.Y), Func(Of String)),
                                     "type --delay 20 ""Stufe eins " & mark & """", "key Return", "type --delay 20 ""Stufe zwei " & mark & """", "key Return"})
                      WhenShownTyped(Of frmStamm)(Sub(f)
                                                      ClickTab(f, "Mahnverfahren")
                                                      Dim views = DirectCast(Member(f, "GridStamm"), UltraGrid).Controls.OfType(Of DataGridView)
                                                      Dim v = views.First(Function(c) c.Visible AndAlso c.Dock = DockStyle.Fill)
                                                      Dim d = views.First(Function(c) c.Visible AndAlso c.Dock = DockStyle.Bottom)
                                                      ' the add line, where the new procedure stays once stored; the levels' first line, their add line under a procedure without any
                                                      Dim r = v.GetCellDisplayRectangle(v.Columns("Mahnverfahren").Index, v.RowCount - 1, False)
                                                      procedure = v.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
                                                      r = d.GetCellDisplayRectangle(d.Columns("Mahnstufe").Index, 0, False)
                                                      level = d.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
                                                      XClick(v, v.GetCellDisplayRectangle(v.Columns("Mahnverfahren").Index, v.RowCount - 1, False))
                                                  End Sub,
                                                  Sub(f)
                                                      Dim d = DirectCast(Member(f, "GridStamm"), UltraGrid).Controls.OfType(Of DataGridView).First(Function(c) c.Visible AndAlso c.Dock = DockStyle.Bottom)
                                                      shown = String.Join("|", Enumerable.Range(0, d.RowCount).Select(Function(i) CStr(d.Rows(i).Cells(d.Columns("Mahnstufe").Index).FormattedValue)))
                                                      stored = Query("select Stufe, Mahnstufe from StmMahnStufen where MS=(select max(MS) from StmMahnverfahren where Mahnverfahren=@p0) order by Stufe", name)
                                                  End Sub,
                                                  keys.ToArray())
                      ClickTool("Stammdaten")
                      Answered()
                      Assert.Empty(Messages)
                      Assert.Equal("1: Stufe eins " & mark & "|2: Stufe zwei " & mark, String.Join("|", stored.Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString & ": " & x(1).ToString)))
                      Assert.Equal("Stufe eins " & mark & "|Stufe zwei " & mark & "|", shown)
                  End Sub)
    End Sub

    ''' <summary>Refresh reloads the lists from the database (a new invoice appears).</summary>
    <Fact>
    Public Sub RefreshShowsNewInvoices()
        InProgram(Sub()
                      NewInvoice("Neu nach Start")
                      Assert.False(ListShows("R", "Neu nach Start"))
                      ClickTool("Aktualisieren")
                      Assert.True(ListShows("R", "Neu nach Start"))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>After Aktualisieren the invoice the user had picked (not the list's first) is the active row again, no message.</summary>
    <Fact>
    Public Sub RefreshKeepsThePickedInvoiceActive()
        Dim picked = NewInvoice("Gewählt vor Aktualisieren")
        NewInvoice("Neuer als die gewählte")
        InProgram(Sub()
                      ListGrid("R").ActiveRow = ListGrid("R").Rows.Cast(Of UltraGridRow).First(Function(r) r.Cells("FID").Value.ToString = picked.ToString)
                      Pump()
                      ClickTool("Aktualisieren")
                      Assert.Equal(picked.ToString, ListGrid("R").ActiveRow.Cells("FID").Value.ToString)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>FListe's main menu bar (Main, IsMainMenuBar) wraps its tools to a further row where the window is too narrow for
    ''' one, as the library's main menu bar does: each of its shown tools lies whole on the shown bar, and a real click on Daten
    ''' aktualisieren (dropped from the bar before) shows a new invoice.</summary>
    <Fact>
    Public Sub MainBarShowsEachToolAtTheWindowsWidth()
        InProgram(Sub()
                      Dim area = DirectCast(Member(Stg.frmL, "_MasterPanel_Toolbars_Dock_Area_Top"), Control)
                      Dim bar = area.Controls.OfType(Of ToolStrip).Single(Function(s) s.Name = "toolbar_Main")
                      Dim m = DirectCast(Member(Stg.frmL, "UltraToolbarsManager1"), UltraToolbarsManager)
                      For Each t In m.Toolbars("Main").Tools.Cast(Of ToolBase).Where(Function(x) x.SharedProps.Visible)
                          Dim item = bar.Items(t.Key)
                          Assert.True(item.Visible AndAlso bar.ClientRectangle.Contains(item.Bounds) AndAlso area.ClientRectangle.Contains(bar.Bounds), t.Key & " " & item.Bounds.ToString & " " & bar.Bounds.ToString)
                      Next
                      NewInvoice("Neu über die Leiste")
                      XClick(bar, bar.Items("Aktualisieren").Bounds)
                      Assert.True(ListShows("R", "Neu über die Leiste"))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>At 1400x900 the main bar wraps into two rows; the tooltip of "Projekte", shown below the pointer over "Daten aktualisieren"
    ''' in the second row, takes no click: the first real click there refreshes the list.</summary>
    <Fact>
    Public Sub ToolTipOverToolTakesNoClick()
        InProgram(Sub()
                      Stg.frmL.WindowState = FormWindowState.Normal
                      Stg.frmL.Bounds = New Drawing.Rectangle(0, 0, 1400, 900)
                      Pump()
                      Dim bar = DirectCast(Member(Stg.frmL, "_MasterPanel_Toolbars_Dock_Area_Top"), Control).Controls.OfType(Of ToolStrip).Single(Function(s) s.Name = "toolbar_Main")
                      Dim moveTo = Function(key As String)
                                       Dim r = bar.Items(key).Bounds
                                       Dim p = bar.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
                                       Return "mousemove " & p.X & " " & p.Y
                                   End Function
                      NewInvoice("Unter dem Tooltip")
                      DocumentTests.UnderLoop(Stg.frmL, moveTo("showProjects"), "sleep 1", moveTo("Aktualisieren") & " click 1")
                      Assert.True(ListShows("R", "Unter dem Tooltip"))
                  End Sub)
    End Sub

    ''' <summary>With a period window of 3 months: after a real click on ▲ the period popup still shows its seven
    ''' ranges and its ▼ bar whole, and a real click on a range picks it and reloads the lists for it.</summary>
    <Fact>
    Public Sub PeriodPopupShowsItsRangesAfterAStep()
        Query("insert into StmEinstellungen (K, Wert) values (@p0, '3')", CInt(CFG.clsConfiguration.typConfiguration.ZeitraumFenster))
        Try
            InProgram(Sub()
                          Dim editor = DirectCast(Member(Stg.frmL, "SdsDateRangeEditor1"), sdsDateRangeEditor)
                          Dim drop As Control = Member(editor, "dropDownSelector"), up As Control = Member(editor, "rangeUp")
                          XClick(drop, drop.ClientRectangle)
                          XClick(up, up.ClientRectangle)
                          For Each n In {"r0", "r1", "r2", "r3", "r4", "r5", "r6", "rangeDown"}
                              Dim c As Control = Member(editor, n), r = c.RectangleToScreen(c.ClientRectangle), shown = r
                              Dim p = c.Parent
                              While p IsNot Nothing
                                  shown.Intersect(p.RectangleToScreen(p.ClientRectangle))
                                  p = p.Parent
                              End While
                              Assert.True(c.Visible AndAlso shown = r, n & " shows " & shown.ToString & " of " & r.ToString)
                          Next
                          Dim span = Member(editor, "collZR")(3), r3 As Control = Member(editor, "r3")
                          Query("update R set Datum=@p0 where FID=@p1", span.DatumVon.AddDays(1), NewInvoice("Im gewählten Zeitraum"))
                          XClick(r3, r3.ClientRectangle)
                          Assert.False(Member(editor, "UltraPopupControlRange").IsDisplayed)
                          Assert.Equal(span.DatumVon, editor.activeDateSpan.DatumVon)
                          Assert.True(ListShows("R", "Im gewählten Zeitraum"))
                          Assert.Empty(Messages)
                      End Sub)
        Finally
            Query("delete from StmEinstellungen where K=@p0", CInt(CFG.clsConfiguration.typConfiguration.ZeitraumFenster))
        End Try
    End Sub

    ''' <summary>About shows the program's name and version.</summary>
    <Fact>
    Public Sub AboutShowsTheProgram()
        InProgram(Sub()
                      Dim shown As String = Nothing
                      WhenShown(Of dlgAbout)(Sub(d)
                                                 shown = DirectCast(Member(d, "LabelApplication"), Control).Text & " " & DirectCast(Member(d, "LabelVersion"), Control).Text & "|" & DirectCast(Member(d, "LabelCompetence"), Control).Text & "|" & DirectCast(Member(d, "LabelEdition"), Control).Visible
                                                 d.Close()
                                             End Sub)
                      Click(Stg.frmL, "cmdInfo")
                      Answered()
                      Assert.StartsWith("ElroVio Version ", shown)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>About's feature lines (AutoSize, MaximumSize width) wrap in that width and show whole: 'Angebot und Auftrag: … in' goes on with 'Aufträge oder Rechnungen'.</summary>
    <Fact>
    Public Sub AboutFeatureTextShownWhole()
        InProgram(Sub()
                      Dim l As Control = Nothing
                      WhenShown(Of dlgAbout)(Sub(d) l = DirectCast(Member(d, "UltraLabel6"), Control))
                      Click(Stg.frmL, "cmdInfo")
                      Answered()
                      Assert.InRange(TextRenderer.MeasureText(l.Text, l.Font, New Drawing.Size(l.Width - 4, 0), TextFormatFlags.WordBreak).Height, 20, l.Height)
                  End Sub)
    End Sub

    ''' <summary>About's image label (AutoSize, no text) is as wide as its image and leaves the copyright beside it whole ('Zaldato', not 'aldato').</summary>
    <Fact>
    Public Sub AboutCopyrightNotCovered()
        InProgram(Sub()
                      Dim icon, text As Drawing.Rectangle
                      WhenShown(Of dlgAbout)(Sub(d)
                                                 icon = DirectCast(Member(d, "UltraLabel2"), Control).Bounds
                                                 text = DirectCast(Member(d, "LabelCytarex"), Control).Bounds
                                             End Sub)
                      Click(Stg.frmL, "cmdInfo")
                      Answered()
                      Assert.False(icon.IntersectsWith(text), icon.ToString & " " & text.ToString)
                  End Sub)
    End Sub

    ''' <summary>Exit through the ribbon closes the main window and writes the workstation settings (CFG7.xml).</summary>
    <Fact>
    Public Sub ExitWritesTheSettings()
        InProgram(Sub()
                      Dim file As New FileInfo(CFG.Client.FileName)
                      If file.Exists Then file.Delete()
                      ClickTool("Beenden")
                      Assert.True(Stg.frmL.IsDisposed OrElse Not Stg.frmL.Visible)
                      Assert.True(IO.File.Exists(CFG.Client.FileName))
                      Assert.Contains(DbName, IO.File.ReadAllText(CFG.Client.FileName))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>The data folder is changed (cfgAppDataDIR, dlgDataDIR: a new folder, OK); at exit the settings (CFG7.xml) are written there.</summary>
    <Fact>
    Public Sub ChangedDataFolderKeepsTheSettings()
        ' the program's My.Settings (ClientDataDirectory), which dlgDataDIR saves; the test restores it
        Dim settings = DirectCast(GetType(Stg).Assembly.GetType("ElroVio.My.MySettings").GetProperty("Default", Flags).GetValue(Nothing, Nothing), System.Configuration.ApplicationSettingsBase)
        Dim before = settings("ClientDataDirectory")
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "elrovio-test-data2-" & DbName)).FullName
        File.Delete(Path.Combine(dir, CFG.clsClientConfiguration.FileNameCFG))
        Try
            InProgram(Sub()
                          WhenShown(Of dlgDataDIR)(Sub(d)
                                                       DirectCast(Member(d, "SDSDataPath"), Control).Text = dir
                                                       Click(d, "cmdOK")
                                                   End Sub)
                          Click(Stg.frmL, "cfgAppDataDIR")
                          Answered()
                          ClickTool("Beenden")
                          Assert.Empty(Messages)
                      End Sub)
            Assert.True(File.Exists(Path.Combine(dir, CFG.clsClientConfiguration.FileNameCFG)), "settings written in the new data folder")
        Finally
            settings("ClientDataDirectory") = before
            settings.Save()
        End Try
    End Sub

    ''' <summary>The data folder is changed twice; a setting changed in between (the cash book's Enter key, Kasse, Einstellungen, dlgConfKasse) is carried into the second new folder.</summary>
    <Fact>
    Public Sub SecondDataFolderChangeKeepsTheChangedSetting()
        Dim settings = DirectCast(GetType(Stg).Assembly.GetType("ElroVio.My.MySettings").GetProperty("Default", Flags).GetValue(Nothing, Nothing), System.Configuration.ApplicationSettingsBase)
        Dim before = settings("ClientDataDirectory")
        Dim dirs = {"3", "4"}.Select(Function(n) Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "elrovio-test-data" & n & "-" & DbName)).FullName).ToArray
        For Each d In dirs
            File.Delete(Path.Combine(d, CFG.clsClientConfiguration.FileNameCFG))
        Next
        Dim active = GetType(Stg).GetField("ActiveDataDirectory", Flags)
        Try
            InProgram(Sub()
                          active.SetValue(Nothing, Path.GetDirectoryName(CFG.Client.FileName)) ' the start folder, as Stg.Main keeps it
                          Dim changeTo = Sub(d As String)
                                             WhenShown(Of dlgDataDIR)(Sub(dlg)
                                                                          DirectCast(Member(dlg, "SDSDataPath"), Control).Text = d
                                                                          Click(dlg, "cmdOK")
                                                                      End Sub)
                                             Click(Stg.frmL, "cfgAppDataDIR")
                                             Answered()
                                         End Sub
                          changeTo(dirs(0))
                          Dim enterKey = Not CFG.User.KasseSaveByEnterKey
                          ClickTool("Kasse")
                          Dim kasse = Application.OpenForms.OfType(Of Kasse).Single
                          WhenShown(Of dlgConfKasse)(Sub(d)
                                                         DirectCast(Member(d, "CheckMultiLine"), Object).Checked = enterKey
                                                         Click(d, "cmdOK")
                                                     End Sub)
                          Dim tm = DirectCast(Member(kasse, "UltraToolbarsManager1"), UltraToolbarsManager)
                          RaiseToolClick(tm, tm.Tools("Einstellungen"))
                          Answered()
                          kasse.Close()
                          changeTo(dirs(1))
                          Assert.Equal(enterKey, CFG.User.KasseSaveByEnterKey)
                          Assert.Empty(Messages)
                      End Sub)
        Finally
            active.SetValue(Nothing, "")
            settings("ClientDataDirectory") = before
            settings.Save()
        End Try
    End Sub
End Class
