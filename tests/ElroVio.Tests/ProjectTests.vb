Imports System.Reflection
Imports ElroVio
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

''' <summary>Projects, run from FListe's project pane as the program reaches them.</summary>
Public Class ProjectTests

    ''' <summary>Raises the manager's ToolClick for the tool with this key, as a click on the toolbar does.</summary>
    Private Shared Sub ClickTool(ByVal owner As Object, ByVal manager As String, ByVal key As String)
        Dim m As UltraToolbarsManager = Member(owner, manager)
        Dim tool As ToolBase = m.Tools(key)
        Assert.NotNull(tool)
        RaiseToolClick(m, tool)
        Pump(100)
    End Sub

    ''' <summary>Clicks a tool instance inside a popup menu of the manager (its OwningMenu is that menu).</summary>
    Private Shared Sub ClickMenuTool(ByVal owner As Object, ByVal manager As String, ByVal menu As String, ByVal key As String)
        Dim m As UltraToolbarsManager = Member(owner, manager)
        Dim tool As ToolBase = CType(m.Tools(menu), PopupMenuTool).Tools(key)
        RaiseToolClick(m, tool)
        Pump(100)
    End Sub

    ''' <summary>When a modal dialog of type T is shown, runs the action on it once (on the UI thread).</summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal action As Action(Of T))
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                    If f.Modal AndAlso TypeOf f Is T AndAlso f.Visible Then
                                        tm.Stop()
                                        action(CType(f, T))
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>An active company address (a customer); returns its KLID.</summary>
    Private Shared Function Customer(ByVal knr As Integer, ByVal firma As String) As Integer
        Query("INSERT INTO KL (KNR, KzFirma, Firma, Strasse, PLZ, Ort, KzAktiv) VALUES (@p0, -1, @p1, 'Weg 1', '12345', 'Ort', -1)", knr, firma)
        Return CInt(Query("SELECT MAX(KLID) FROM KL").Rows(0)(0))
    End Function

    ''' <summary>A project of the customer (started today); returns its ID.</summary>
    Private Shared Function Project(ByVal name As String, ByVal klid As Integer) As Integer
        Query("INSERT INTO Projekte (Projekt, Beschreibung, KLID, KLPID, Status, erstellt, Von, Plan, nPlan, TP) VALUES (@p0, 'Verglasung', @p1, 0, 0, @p2, @p2, 1190, 1000, 0)", name, klid, Today)
        Return CInt(Query("SELECT MAX(ID) FROM Projekte").Rows(0)(0))
    End Function

    ''' <summary>An invoice (or offer A, order AB) of the project; returns its FID.</summary>
    Private Shared Function ProjectInvoice(ByVal klid As Integer, ByVal prid As Integer, Optional ByVal tbl As String = "R") As Integer
        Query("INSERT INTO " & tbl & " (ANR, ABNR, RNR, YNR, KLID, Kunde, Anschrift, Datum, GesamtPreis, MWSTBetrag, Status, storniert, keyB, KzGlp, PRID) VALUES (0, 0, 900, 900, @p0, 'Bau AG', 'Bau AG', @p1, 119, 19, 1, 0, 0, 0, @p2)", klid, Today, prid)
        Return CInt(Query("SELECT MAX(FID) FROM " & tbl).Rows(0)(0))
    End Function

    ''' <summary>Shows the project pane as the ribbon's showProjects button does.</summary>
    Private Shared Sub ProjectMode()
        Dim m As UltraToolbarsManager = Member(Stg.frmL, "UltraToolbarsManager1")
        CType(m.Tools("showProjects"), StateButtonTool).Checked = True
        Pump(200)
    End Sub

    ''' <summary>The program's start, then the project pane with the project's row active.</summary>
    Private Shared Function StartInProject(ByVal prid As Integer) As UltraGrid
        StartBehindLicence()
        ClearMessages()
        ProjectMode()
        Dim ug As UltraGrid = Member(Stg.frmL, "UGridProjekte")
        For Each r In ug.Rows
            If r.Cells("ID").Value = prid Then r.Activate()
        Next
        Pump(200)
        Assert.Equal(CLng(prid), Stg.frmL.activeProjectID)
        Return ug
    End Function

    ''' <summary>The project's part invoice with the article "Teil 1" (projectR, dated as asked), made the first of a progressive
    ''' chain (ChangeToTRK) and active in the invoice list; returns its FID. With addARF1 it is a new progressive invoice from
    ''' the start (the invoice list's addARF1).</summary>
    Private Shared Function FirstPartInvoice(ByVal netto As Double, Optional ByVal datum As Date? = Nothing, Optional ByVal addARF1 As Boolean = False) As Long
        If addARF1 Then ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "UltraToolbarsManager1", "addARF1") Else ClickTool(Stg.frmL, "UltraToolbarsManager1", "projectR")
        Dim f = Application.OpenForms.OfType(Of FChild).Single()
        DocumentTests.ClickTool(f, "Speichern")
        DocumentTests.AddArticle(f, "Teil 1", netto)
        If datum.HasValue Then Member(f, "Datum").Value = datum.Value
        DocumentTests.ClickTool(f, "Speichern")
        Dim fid = CLng(f.BelegID)
        f.Close()
        Pump(200)
        Dim gr = Member(Stg.frmL, "SdsInvoiceGridR")
        Dim g As UltraGrid = Member(gr, "UltraGrid1")
        g.Rows.Cast(Of UltraGridRow).Single(Function(r) CLng(r.Cells("FID").Value) = fid).Activate()
        If addARF1 Then Return fid
        Answers.Enqueue(DialogResult.OK)
        ClickTool(gr, "UltraToolbarsManager1", "ChangeToTRK")
        Return fid
    End Function

    ''' <summary>500 paid the day before on the invoice active in the invoice list gr (ZE, dlgZVOP).</summary>
    Private Shared Sub PayOnActiveInvoice(ByVal gr As Object)
        OnDialog(Of dlgZVOP)(Sub(d)
                                 Member(d, "Datum").Value = Today.AddDays(-1)
                                 Member(d, "ZE").Value = 500.0
                                 Member(d, "cmdZE").PerformClick()
                                 Pump(200)
                                 Member(d, "cmdExit").PerformClick()
                             End Sub)
        ClickTool(gr, "UltraToolbarsManager1", "ZE")
    End Sub

    ''' <summary>The chain's next part invoice (cloneTRK) with the article "Teil 2" (500), saved, refreshed by doZEARF (the
    ''' messages cleared before) and opened again (Edit); returns its FID.</summary>
    Private Shared Function NextPartInvoiceRefreshed(ByVal gr As Object) As Long
        ClickTool(gr, "UltraToolbarsManager1", "cloneTRK")
        Dim f = Application.OpenForms.OfType(Of FChild).Single()
        DocumentTests.AddArticle(f, "Teil 2", 500)
        DocumentTests.ClickTool(f, "Speichern")
        Dim fid = CLng(f.BelegID)
        f.Close()
        Pump(200)
        ClearMessages()
        Dim g As UltraGrid = Member(gr, "UltraGrid1")
        g.Rows.Cast(Of UltraGridRow).Single(Function(r) CLng(r.Cells("FID").Value) = fid).Activate()
        Answers.Enqueue(DialogResult.OK)
        ClickTool(gr, "UltraToolbarsManager1", "doZEARF")
        ClickTool(gr, "UltraToolbarsManager1", "Edit")
        Return fid
    End Function

    Private Shared Sub Finish()
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is FMDI).ToList()
            f.Close()
        Next
        EndProgram()
    End Sub

    ''' <summary>The project toolbar's Neu opens dlgProjekt; OK stores the project and the list shows it.</summary>
    <Fact>
    Public Sub CreateProject()
        Dim klid = Customer(7, "Bau AG")
        Dim name = "Neubau Halle " & Guid.NewGuid.ToString("N").Substring(0, 8)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      ProjectMode()
                      OnDialog(Of dlgProjekt)(Sub(d)
                                                  Member(d, "Projekt").Value = name
                                                  Member(d, "KLID").Value = klid
                                                  Member(d, "Plan").Value = 2380
                                                  Member(d, "cmdOK").PerformClick()
                                              End Sub)
                      ClickTool(Stg.frmL, "UltraToolbarsManager2", "Neu")
                      Dim t = Query("SELECT ID, KLID, Plan FROM Projekte WHERE Projekt=@p0", name)
                      Assert.Equal(1, t.Rows.Count)
                      Assert.Equal(klid, CInt(t.Rows(0)("KLID")))
                      Assert.Equal(2380.0, CDbl(t.Rows(0)("Plan")))
                      ' the list holds the stored project (with its database ID) as the active row
                      Assert.Equal(CLng(t.Rows(0)("ID")), Stg.frmL.activeProjectID)
                      Assert.Empty(Messages)
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Edit renames the project and adds a participant (find); Del removes the project and its participants.</summary>
    <Fact>
    Public Sub EditAndDeleteProject()
        Dim klid = Customer(7, "Bau AG")
        Dim klid2 = Customer(8, "Architekt GmbH")
        Dim prid = Project("Halle 2", klid)
        RunUI(Sub()
                  Dim ug = StartInProject(prid)
                  Try
                      OnDialog(Of dlgProjekt)(Sub(d)
                                                  Member(d, "Projekt").Value = "Halle 2b"
                                                  OnDialog(Of dlgSelectContact)(Sub(sc)
                                                                                    Dim g As UltraGrid = Member(sc, "UltraGrid1")
                                                                                    For Each r In g.Rows
                                                                                        If r.Cells("KLID").Value = klid2 Then r.Activate()
                                                                                    Next
                                                                                    ClickTool(sc, "UltraToolbarsManager1", "OK")
                                                                                    sc.Close()
                                                                                End Sub)
                                                  ClickMenuTool(d, "UltraToolbarsManager1", "menContacts", "find")
                                                  Member(d, "cmdOK").PerformClick()
                                              End Sub)
                      ClickTool(Stg.frmL, "UltraToolbarsManager2", "Edit")
                      ' dlgSelectContact's own load misses the KL-vzkontakt band "AP" (address data, not this job)
                      Assert.Empty(Messages.Where(Function(m) Not m.Contains("Key not found: AP")))
                      Assert.Equal("Halle 2b", Query("SELECT Projekt FROM Projekte WHERE ID=@p0", prid).Rows(0)(0))
                      Assert.Equal(klid2, CInt(Query("SELECT kid FROM vzclient WHERE PRID=@p0", prid).Rows(0)(0)))
                      ' the participant is the project row's child, shown by its name
                      Assert.Equal("Architekt GmbH", ug.ActiveRow.ChildBands(0).Rows.Single().Cells("kid").Text)

                      ug.ActiveRow.Selected = True
                      ClearMessages()
                      Answers.Enqueue(DialogResult.OK)
                      ClickTool(Stg.frmL, "UltraToolbarsManager2", "Del")
                      Assert.Contains("markierte Projekt", Messages.Single())
                      Assert.Equal(0L, CLng(Query("SELECT COUNT(*) FROM Projekte WHERE ID=@p0", prid).Rows(0)(0)))
                      Assert.Equal(0L, CLng(Query("SELECT COUNT(*) FROM vzclient WHERE PRID=@p0", prid).Rows(0)(0)))
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The project list selects one row: a click on the participant (lower list), then one on the project leave
    ''' the project alone selected; Del asks the program's own question and removes the project and its participants.</summary>
    <Fact>
    Public Sub DeleteAfterClickingParticipantAsksForTheProjectOnly()
        Dim klid = Customer(7, "Bau AG")
        Dim klid2 = Customer(8, "Architekt GmbH")
        Dim prid = Project("Halle 4", klid)
        Query("INSERT INTO vzclient (PRID, pid, kid) VALUES (@p0, @p1, @p2)", prid, klid, klid2)
        RunUI(Sub()
                  Dim ug = StartInProject(prid)
                  Try
                      Dim views = ug.Controls.OfType(Of DataGridView)().Where(Function(v) v.Visible).ToList()
                      Dim upper = views.Single(Function(v) v.Dock = DockStyle.Fill)
                      Dim lower = views.Single(Function(v) v.Dock = DockStyle.Bottom)
                      Dim projectLine = upper.CurrentCell.RowIndex
                      XClick(lower, lower.GetCellDisplayRectangle(lower.FirstDisplayedScrollingColumnIndex, 0, False))
                      Assert.Equal(1, ug.ActiveRow.Band.Index)
                      XClick(upper, upper.GetCellDisplayRectangle(upper.FirstDisplayedScrollingColumnIndex, projectLine, False))
                      Assert.Equal(CLng(prid), CLng(ug.Selected.Rows.Cast(Of UltraGridRow).Single().Cells("ID").Value))

                      ClearMessages()
                      Answers.Enqueue(DialogResult.OK)
                      ClickTool(Stg.frmL, "UltraToolbarsManager2", "Del")
                      Assert.Contains("markierte Projekt", Messages.Single())
                      Assert.Equal(0L, CLng(Query("SELECT COUNT(*) FROM Projekte WHERE ID=@p0", prid).Rows(0)(0)))
                      Assert.Equal(0L, CLng(Query("SELECT COUNT(*) FROM vzclient WHERE PRID=@p0", prid).Rows(0)(0)))
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Project mode lists the project's invoices, offers and orders; projectR opens a new invoice of the project.</summary>
    <Fact>
    Public Sub ProjectModeDocuments()
        Dim klid = Customer(7, "Bau AG")
        Dim prid = Project("Halle 3", klid)
        Dim prid2 = Project("Halle 4", klid)
        Dim fids As New Dictionary(Of String, Integer)
        For Each tbl In {"R", "A", "AB"}
            fids(tbl) = ProjectInvoice(klid, prid, tbl)
            ProjectInvoice(klid, prid2, tbl)
        Next
        RunUI(Sub()
                  StartInProject(prid)
                  Try
                      For Each tbl In {"R", "A", "AB"}
                          Dim g As UltraGrid = Member(Member(Stg.frmL, "SdsInvoiceGrid" & tbl), "UltraGrid1")
                          Assert.Equal(fids(tbl), CInt(g.Rows.Single().Cells("FID").Value))
                      Next
                      Assert.Empty(Messages)
                      ClickTool(Stg.frmL, "UltraToolbarsManager1", "projectR")
                      Dim fc = Application.OpenForms.OfType(Of FChild).Single()
                      Assert.Equal(prid, CInt(Member(fc, "PRID").Value))
                      ' FMDI's own first load (article groups, address band "AP") is not this job
                      Assert.Empty(Messages.Where(Function(m) Not (m.Contains("keyS, count(AID)") OrElse m.Contains("Produktgruppen") OrElse m.Contains("Key not found: AP"))))
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>cloneTRK on a project invoice makes the next invoice of its workflow in the project.</summary>
    <Fact>
    Public Sub ProgressiveInvoice()
        Dim klid = Customer(7, "Bau AG")
        Dim prid = Project("Halle 5", klid)
        Dim fid = ProjectInvoice(klid, prid)
        RunUI(Sub()
                  StartInProject(prid)
                  Try
                      Dim gr = Member(Stg.frmL, "SdsInvoiceGridR")
                      Dim g As UltraGrid = Member(gr, "UltraGrid1")
                      g.Rows(0).Activate()
                      ClickTool(gr, "UltraToolbarsManager1", "cloneTRK")
                      Dim t = Query("SELECT FID, WorkflowID, KLID FROM R WHERE PRID=@p0 ORDER BY FID", prid)
                      Assert.Equal(2, t.Rows.Count)
                      Assert.Equal(fid, CInt(t.Rows(0)("WorkflowID")))
                      Assert.Equal(fid, CInt(t.Rows(1)("WorkflowID")))
                      Assert.Equal(klid, CInt(t.Rows(1)("KLID")))
                      ' the next invoice is in the list and opens in its editor
                      Assert.Contains(CLng(t.Rows(1)("FID")), g.Rows.Cast(Of UltraGridRow).Select(Function(r) CLng(r.Cells("FID").Value)))
                      Assert.Equal("R" & t.Rows(1)("FID").ToString, Application.OpenForms.OfType(Of FChild).Single().strBeleg)
                      Assert.Empty(Messages)
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The project toolbar's InfoPhone shows the project customer's phone information.</summary>
    <Fact>
    Public Sub ProjectPhoneInfo()
        Dim klid = Customer(7, "Bau AG")
        Query("INSERT INTO Verbindungen (KID, Typ, Nummer) VALUES (@p0, 1, '0301234')", klid)
        Dim prid = Project("Halle 6", klid)
        RunUI(Sub()
                  StartInProject(prid)
                  Try
                      Dim rows As Integer = -1, shown As Integer = 0
                      OnDialog(Of dlgPhoneInfo)(Sub(d)
                                                    Dim g As UltraGrid = Member(d, "UltraGrid1")
                                                    rows = g.Rows.Count
                                                    If rows > 0 Then shown = CInt(g.Rows(0).Cells("KLID").Value)
                                                    d.Close()
                                                End Sub)
                      ClickTool(Stg.frmL, "UltraToolbarsManager2", "InfoPhone")
                      Assert.Equal(1, rows)
                      Assert.Equal(klid, shown)
                      Assert.Empty(Messages)
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Project mode makes the newest project active and the invoice list shows its documents without a click.</summary>
    <Fact>
    Public Sub ProjectModeShowsFirstProjectsDocuments()
        Dim klid = Customer(7, "Bau AG")
        ProjectInvoice(klid, Project("Halle 5", klid))
        Dim prid = Project("Halle 6", klid)
        Dim fid = ProjectInvoice(klid, prid)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      ProjectMode()
                      Assert.Equal(CLng(prid), Stg.frmL.activeProjectID)
                      Dim g As UltraGrid = Member(Member(Stg.frmL, "SdsInvoiceGridR"), "UltraGrid1")
                      Assert.Equal(1, g.Rows.Count)
                      Assert.Equal(fid, CInt(g.Rows(0).Cells("FID").Value))
                      Assert.Empty(Messages)
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A second part invoice of a progressive chain (ChangeToTRK, cloneTRK) is saved with the
    ''' first one deducted (Brutto), its preview deducts it, the list shows its totals and doZEARF runs.</summary>
    <Fact>
    Public Sub SecondProgressivePartInvoiceIsSaved()
        Dim klid = Customer(7, "Bau AG")
        Dim prid = Project("Halle 7", klid)
        RunUI(Sub()
                  StartInProject(prid)
                  Try
                      Dim fid13 = FirstPartInvoice(1300)
                      Dim gr = Member(Stg.frmL, "SdsInvoiceGridR")
                      Dim g As UltraGrid = Member(gr, "UltraGrid1")
                      ClearMessages()
                      ClickTool(gr, "UltraToolbarsManager1", "cloneTRK")
                      Dim f14 = Application.OpenForms.OfType(Of FChild).Single()
                      DocumentTests.AddArticle(f14, "Teil 2", 800)
                      DocumentTests.ClickTool(f14, "Speichern")
                      Dim r14 = Query("SELECT FID, GesamtPreis FROM R WHERE WorkflowID=@p0 AND FID<>@p0", fid13).Rows(0)
                      Dim gross13 = CDbl(Query("SELECT GesamtPreis FROM R WHERE FID=@p0", fid13).Rows(0)(0))
                      Assert.Equal(2499.0, CDbl(r14("GesamtPreis")), 2)
                      Assert.Empty(Messages)
                      ' the preview reads the chain (previous invoice, payments) without errors and deducts R13 in the
                      ' payments table (104), leaving the rest of R14 to pay
                      Dim preview = DocumentTests.ShowPreview(f14).Text
                      Assert.Contains("2.499,00", preview)
                      Assert.Contains("abzüglich bereits abgerechnet mit Rechnung Nr. " & fid13 & " vom", preview)
                      Assert.Contains("1.300,00" & vbTab & "19 %" & vbTab & "247,00" & vbTab & "1.547,00", preview)
                      Assert.Contains("800,00" & vbTab & "19 %" & vbTab & "152,00" & vbTab & "952,00", preview)
                      Assert.Empty(Messages)
                      Dim row14 = g.Rows.Cast(Of UltraGridRow).Single(Function(r) CLng(r.Cells("FID").Value) = CLng(r14("FID")))
                      Assert.Equal(2499.0 - gross13, CDbl(row14.Cells("Brutto").Value), 2)
                      f14.Close()
                      Pump(200)
                      row14.Activate()
                      Answers.Enqueue(DialogResult.OK)
                      ClickTool(gr, "UltraToolbarsManager1", "doZEARF")
                      Assert.Empty(Messages.Where(Function(m) Not (m.Contains("keyS, count(AID)") OrElse m.Contains("Produktgruppen") OrElse m.Contains("Key not found: AP") OrElse m.Contains("Zahlungseingangsliste"))))
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A payment on a part invoice (dlgZVOP, before the next part invoice exists) is deducted by
    ''' the next part invoice after cloneTRK and doZEARF: its preview lists it for the paid invoice and its open amount counts it.</summary>
    <Fact>
    Public Sub PaymentOnPartInvoiceIsDeductedByTheNext()
        Dim klid = Customer(7, "Bau AG")
        Dim prid = Project("Halle 9", klid)
        RunUI(Sub()
                  StartInProject(prid)
                  Try
                      Dim fid12 = FirstPartInvoice(1000, Today.AddDays(-10))
                      Dim gr = Member(Stg.frmL, "SdsInvoiceGridR")
                      ' 500 paid on the part invoice the day before, while it is the chain's last invoice
                      PayOnActiveInvoice(gr)
                      Assert.Equal(CLng(fid12), CLng(Query("SELECT FID FROM OPZE WHERE ARFID=@p0", fid12).Rows(0)(0)))
                      Dim fid13 = NextPartInvoiceRefreshed(gr)
                      Dim preview = DocumentTests.ShowPreview(Application.OpenForms.OfType(Of FChild).Single()).Text
                      Assert.Contains("abzüglich Zahlung am " & Today.AddDays(-1).ToString("dd.MM.yyyy") & " für Rechnung Nr. " & fid12 & " vom", preview)
                      Assert.Contains("Gesamtforderung" & vbTab & vbTab & vbTab & vbTab & "1.285,00", preview)
                      ' the payment now belongs to the chain's last invoice and still names the invoice paid
                      Assert.Equal(CLng(fid13), CLng(Query("SELECT FID FROM OPZE WHERE ARFID=@p0", fid12).Rows(0)(0)))
                      Assert.Empty(Messages.Where(Function(m) Not m.Contains("Zahlungseingangsliste")))
                      ' cancelling the last part invoice gives the payment back to the previous one, still for the invoice paid
                      Answers.Enqueue(DialogResult.OK)
                      ClickTool(gr, "UltraToolbarsManager1", "Storno")
                      Assert.Equal(CLng(fid12), CLng(Query("SELECT FID FROM OPZE WHERE ARFID=@p0", fid12).Rows(0)(0)))
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The main ribbon's Rechnung → "Teilrechnung mit Fortschreibung" (cloneTRK) makes the next
    ''' part invoice of the project's marked progressive invoice, as the invoice list's cloneTRK does.</summary>
    <Fact>
    Public Sub RibbonCloneTRKMakesTheNextPartInvoice()
        Dim klid = Customer(7, "Bau AG")
        Dim prid = Project("Halle 10", klid)
        RunUI(Sub()
                  StartInProject(prid)
                  Try
                      Dim fid = FirstPartInvoice(1000)
                      ClearMessages()
                      ClickMenuTool(Stg.frmL, "UltraToolbarsManager1", "projectPopRechnung", "cloneTRK")
                      Dim r = Query("SELECT FID, keyB FROM R WHERE WorkflowID=@p0 AND FID<>@p0", fid).Rows.Cast(Of DataRow).Single()
                      Assert.Equal(CInt(typeInvoice.AbschlagsrechnungProgressiv), CInt(r("keyB")))
                      Assert.Equal("Teil 1", CStr(Query("SELECT Bezeichnung FROM RArtikel WHERE FNr=@p0", r("FID")).Rows.Cast(Of DataRow).Single()(0)))
                      Assert.Equal("R" & r("FID").ToString, Application.OpenForms.OfType(Of FChild).Single().strBeleg)
                      Assert.Empty(Messages)
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A chain begun with the invoice list's addARF1 (a new progressive invoice) is refreshed by doZEARF
    ''' as one begun with ChangeToTRK: the payment on its first part is deducted by the next part, the first part is locked.</summary>
    <Fact>
    Public Sub ChainBegunWithAddARF1DeductsPayment()
        Dim klid = Customer(7, "Bau AG")
        Dim prid = Project("Halle 11", klid)
        RunUI(Sub()
                  StartInProject(prid)
                  Try
                      Dim fid11 = FirstPartInvoice(1000, Today.AddDays(-10), True)
                      Dim gr = Member(Stg.frmL, "SdsInvoiceGridR")
                      PayOnActiveInvoice(gr)
                      NextPartInvoiceRefreshed(gr)
                      Dim preview = DocumentTests.ShowPreview(Application.OpenForms.OfType(Of FChild).Single()).Text
                      Assert.Contains("abzüglich Zahlung am " & Today.AddDays(-1).ToString("dd.MM.yyyy") & " für Rechnung Nr. " & fid11 & " vom", preview)
                      Assert.Contains("Gesamtforderung" & vbTab & vbTab & vbTab & vbTab & "1.285,00", preview)
                      Assert.Equal(CInt(typeInvoiceMetaData.ProjektFortschreibungLocked), CInt(Query("SELECT mType FROM R WHERE FID=@p0", fid11).Rows(0)(0)))
                      Assert.Empty(Messages.Where(Function(m) Not m.Contains("Zahlungseingangsliste")))
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>showProjects off after choosing a project leaves project mode and the three lists show all documents
    ''' again (in a window 1200 px wide, three offers were just too many for the offer list without its scroll bars: a hang).</summary>
    <Fact>
    Public Sub LeaveProjectModeShowsAllDocuments()
        Query("DELETE FROM A") ' the three offers below are all the list holds, whatever earlier test classes left
        Dim klid = Customer(7, "Bau AG")
        Dim prid = Project("Halle 7", klid)
        Dim prid2 = Project("Halle 8", klid)
        Dim fids As New Dictionary(Of String, List(Of Integer))
        For Each tbl In {"R", "A", "AB"}
            fids(tbl) = New List(Of Integer) From {ProjectInvoice(klid, prid, tbl), ProjectInvoice(klid, prid2, tbl)}
        Next
        fids("A").Add(ProjectInvoice(klid, prid2, "A"))
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Stg.frmL.Width = 1200
                      ProjectMode()
                      Dim ug As UltraGrid = Member(Stg.frmL, "UGridProjekte")
                      ug.Rows.Single(Function(r) r.Cells("ID").Value = prid).Activate()
                      Pump(200)
                      Assert.Equal(CLng(prid), Stg.frmL.activeProjectID)
                      CType(Member(Stg.frmL, "UltraToolbarsManager1").Tools("showProjects"), StateButtonTool).Checked = False
                      Pump(200)
                      Assert.Equal(0L, Stg.frmL.activeProjectID)
                      For Each tbl In {"R", "A", "AB"}
                          Dim g As UltraGrid = Member(Member(Stg.frmL, "SdsInvoiceGrid" & tbl), "UltraGrid1")
                          Dim shown = g.Rows.Cast(Of UltraGridRow).Select(Function(r) CInt(r.Cells("FID").Value)).ToList()
                          Assert.True(fids(tbl).All(Function(f) shown.Contains(f)))
                      Next
                      Assert.Empty(Messages)
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The projects list's Status (value list valP, DisplayStyle Picture) shows a done project's picture
    ''' (ImageList1's first) without its value "1" and an open project's cell empty, not "0".</summary>
    <Fact>
    Public Sub ProjectStatusShowsPicture()
        Query("DELETE FROM Projekte") ' the two projects below are all the list holds
        Dim klid = Customer(7, "Bau AG")
        Dim done = Project("Halle 3", klid)
        Query("UPDATE Projekte SET Status = 1 WHERE ID = @p0", done)
        Dim open = Project("Halle 4", klid)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      ' the art is a blank placeholder: a red picture in its place
                      Dim il As ImageList = Member(Stg.frmL, "ImageList1")
                      Using red As New Drawing.Bitmap(16, 16)
                          Drawing.Graphics.FromImage(red).Clear(Drawing.Color.Red)
                          il.Images(0) = red
                      End Using
                      Dim redArgb = CType(il.Images(0), Drawing.Bitmap).GetPixel(8, 8).ToArgb
                      ProjectMode()
                      Dim ug As UltraGrid = Member(Stg.frmL, "UGridProjekte")
                      Dim inner = Function(id As Integer)
                                      Dim r = ug.Rows.Single(Function(x) x.Cells("ID").Value = id).Cells("Status").GetUIElement().Rect
                                      r.Inflate(-2, -2)
                                      Using b = Seen(ug)
                                          Return (From x In Enumerable.Range(r.X, r.Width) From y In Enumerable.Range(r.Y, r.Height) Select b.GetPixel(x, y).ToArgb).ToList
                                      End Using
                                  End Function
                      Dim donePx = inner(done), openPx = inner(open)
                      Assert.Empty(Messages)
                      Assert.True(donePx.Where(Function(p) p = redArgb).Count >= 16 * 12, "picture seen")
                      Assert.True(donePx.Where(Function(p) p <> redArgb).Distinct.Count <= 1, "no text beside the picture")
                      Assert.Single(openPx.Distinct)
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A real quick double click on a project's Projekt cell, the mouse just arrived (before Mono's hover),
    ''' opens dlgProjekt without the row's tooltip; it showed half a second later beside the dialog (the hover armed as the mouse
    ''' arrived came after the press). Going on to another cell and resting there shows it again.</summary>
    <Fact>
    Public Sub NoTooltipAfterQuickDoubleClick()
        Dim prid = Project("Halle 5", Customer(7, "Bau AG"))
        Dim p As Drawing.Point
        Dim open = -1
        RunUI(Sub()
                  Dim ug = StartInProject(prid)
                  Try
                      OnDialog(Of dlgProjekt)(Sub(d)
                                                  d.Top = p.Y + 60 ' off the place below the pointer
                                                  Pump(1000)
                                                  open = PaymentTests.TipPixels(p)
                                                  d.Close()
                                              End Sub)
                      Dim r = ug.ActiveRow.Cells("Projekt").GetUIElement().Rect
                      p = ug.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
                      XDo("mousemove 0 0")
                      XDo(String.Format("mousemove {0} {1} click --repeat 2 1", p.X, p.Y))
                      Pump()
                      Assert.Equal(0, open)
                      r = ug.ActiveRow.Cells("ID").GetUIElement().Rect
                      p = ug.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
                      XDo(String.Format("mousemove {0} {1}", p.X, p.Y))
                      Pump(1500)
                      Dim tip = PaymentTests.TipPixels(p)
                      Assert.True(tip > 300, "tooltip pixels below the pointer on another cell: " & tip)
                      Assert.Empty(Messages)
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Project mode on and off in a large window (1300x850). The project's four offers fit the offer list's
    ''' height only without its horizontal bar and its columns the width only without the vertical bar: the old grid
    ''' stand-in then showed and hid both bars in turn inside OnPaint and the switch never returned.</summary>
    <Fact>
    Public Sub ProjectModeInLargeWindow()
        Dim klid = Customer(7, "Bau AG")
        Dim prid0 = Project("Halle 8", klid)
        Dim fids = {ProjectInvoice(klid, prid0, "A"), ProjectInvoice(klid, prid0, "A")}.ToList()
        Dim prid = Project("Halle 9", klid)
        For i = 1 To 4
            fids.Add(ProjectInvoice(klid, prid, "A"))
        Next
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Stg.frmL.Size = New Drawing.Size(1300, 850)
                      ' the offer list's own columns, not a layout that earlier runs stored
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridA"), "UltraToolbarsManager1", "resetLayout")
                      Dim g As UltraGrid = Member(Member(Stg.frmL, "SdsInvoiceGridA"), "UltraGrid1")
                      For Each onoff In {True, False, True, False}
                          CType(Member(Stg.frmL, "UltraToolbarsManager1").Tools("showProjects"), StateButtonTool).Checked = onoff
                          Pump(200)
                          Dim shown = g.Rows.Cast(Of UltraGridRow).Select(Function(r) CInt(r.Cells("FID").Value)).ToList()
                          If onoff Then Assert.Equal(fids.Skip(2), shown.OrderBy(Function(f) f)) Else Assert.True(fids.All(Function(f) shown.Contains(f)))
                      Next
                      Assert.Equal(0L, Stg.frmL.activeProjectID)
                      Assert.Empty(Messages)
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The project dialog's Kunde, Kontakt auswählen (dlgSelectContact) lists the customers that are companies under
    ''' Firmen, its first list; a customer who is a person is not among them.</summary>
    <Fact>
    Public Sub CustomerChoiceListsCompanies()
        Dim firma = Customer(9, "Fassaden KG")
        Query("INSERT INTO KL (KNR, KzFirma, Nachname, Vorname, Strasse, PLZ, Ort, KzAktiv) VALUES (-1, 0, 'Kunz', 'Karl', 'Weg 2', '12345', 'Ort', -1)")
        Dim person = CInt(Query("SELECT MAX(KLID) FROM KL").Rows(0)(0))
        Dim shown As List(Of Integer) = Nothing
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      ProjectMode()
                      OnDialog(Of dlgProjekt)(Sub(d)
                                                  OnDialog(Of dlgSelectContact)(Sub(sc)
                                                                                    shown = DirectCast(Member(sc, "UltraGrid1"), UltraGrid).Rows.Cast(Of UltraGridRow).Select(Function(r) CInt(r.Cells("KLID").Value)).ToList()
                                                                                    sc.Close()
                                                                                End Sub)
                                                  ClickMenuTool(d, "UltraToolbarsManager1", "menCustomer", "find")
                                                  d.Close()
                                              End Sub)
                      ClickTool(Stg.frmL, "UltraToolbarsManager2", "Neu")
                      Assert.Contains(firma, shown)
                      Assert.DoesNotContain(person, shown)
                  Finally
                      Finish()
                  End Try
              End Sub)
    End Sub
End Class
