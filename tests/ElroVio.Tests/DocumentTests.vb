Imports System.Reflection
Imports ElroVio
Imports Infragistics.Win.UltraWinGrid

''' <summary>Offers, orders and invoices: FListe's document lists and FChild, behind the licence check.</summary>
Public Class DocumentTests
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>Clicks the tool with this key on the form's or control's toolbar manager (raises its ToolClick).</summary>
    Friend Shared Sub ClickTool(ByVal owner As Object, ByVal key As String, Optional ByVal manager As String = "UltraToolbarsManager1")
        Dim m As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager = Member(owner, manager)
        RaiseToolClick(m, m.Tools(key))
        Pump(100)
    End Sub

    ''' <summary>Types text into a grid cell as the user does (edit mode, editor text), leaving the cell in edit mode.</summary>
    Friend Shared Sub TypeIntoCell(ByVal grid As UltraGrid, ByVal cell As UltraGridCell, ByVal text As String)
        cell.Activate()
        grid.PerformAction(UltraGridAction.EnterEditMode)
        Dim dgv = FindControls(Of DataGridView)(grid).First(Function(v) v.IsCurrentCellInEditMode)
        dgv.EditingControl.Text = text
        Pump(50)
    End Sub

    Friend Shared Function FindControls(Of T As Control)(ByVal parent As Control) As List(Of T)
        Dim l As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then l.Add(CType(c, T))
            l.AddRange(FindControls(Of T)(c))
        Next
        Return l
    End Function

    ''' <summary>The items of every tool strip on the control (the toolbars stand-in's bars and menus).</summary>
    Friend Shared Function ToolItems(ByVal parent As Control) As List(Of ToolStripItem)
        Return FindControls(Of ToolStrip)(parent).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).ToList
    End Function

    Friend Shared Function NewCustomer(ByVal name As String) As Integer
        Query("INSERT INTO KL (KNR, KzFirma, Firma, Nachname, Strasse, PLZ, Ort, KzAktiv, ErstDat) VALUES (-1, -1, @p0, @p0, 'Hauptstr. 1', '12345', 'Glasstadt', -1, NOW())", name)
        Return CInt(Query("SELECT MAX(KLID) FROM KL").Rows(0)(0))
    End Function

    ''' <summary>Opens a new document from FListe's list of that type (grid key Neu) and returns its FChild.</summary>
    Friend Shared Function NewDocument(ByVal gridName As String) As FChild
        ClickTool(Member(Stg.frmL, gridName), "Neu")
        Return Application.OpenForms.OfType(Of FChild).Last()
    End Function

    ''' <summary>Adds a blank article row (FChild key addRowA) with a text and its net amount typed into the grid.</summary>
    Friend Shared Sub AddArticle(ByVal f As FChild, ByVal text As String, ByVal netto As Double)
        Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Member(f, "UltraTabControl1")
        tabs.SelectedTab = tabs.Tabs(2)
        Pump(50)
        ClickTool(f, "addRowA")
        Dim grid As UltraGrid = Member(f, "UltraGrid1")
        Dim row = grid.ActiveRow
        TypeIntoCell(grid, row.Cells("Bezeichnung"), text)
        TypeIntoCell(grid, row.Cells("Netto"), netto.ToString(Globalization.CultureInfo.CurrentCulture))
        grid.UpdateData()
        Pump(50)
    End Sub

    ''' <summary>The program is written for a German system (dates as dd.MM.yyyy, decimal comma).</summary>
    Friend Shared Sub GermanCulture()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("de-DE")
    End Sub

    ''' <summary>Messages of other areas that the document jobs may meet and that are excused here (none left: the
    ''' price-list and address panels of the FMDI frame now open without one). Add an entry only with its cause.</summary>
    Private Shared ReadOnly OtherAreas As String() = {}

    Friend Shared Function UnexpectedMessages() As List(Of String)
        SyncLock Messages
            Return Messages.Where(Function(m) Not OtherAreas.Any(Function(o) m.StartsWith(o))).ToList()
        End SyncLock
    End Function

    Friend Shared Function ListGrid(ByVal gridName As String) As UltraGrid
        Return Member(Member(Stg.frmL, gridName), "UltraGrid1")
    End Function

    ''' <summary>Behind the licence check a new invoice with two positions is saved through FListe and
    ''' FChild, read back with its net, VAT and gross totals, and found in the invoice list FListe loads.</summary>
    <Fact>
    Public Sub InvoiceWithTwoPositionsIsStoredWithTotalsAndListed()
        Dim klid = NewCustomer("Glaserei Test")
        RunUI(Sub()
                  GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = NewDocument("SdsInvoiceGridR")
                      f.setKunde(New clsAdress(klid, -1), True)
                      ClickTool(f, "Speichern")
                      AddArticle(f, "Floatglas 4 mm", 100)
                      AddArticle(f, "Isolierglas", 50.5)
                      ClickTool(f, "Speichern")
                      Dim fid = f.BelegID
                      Assert.True(fid > 0, "FID")
                      Dim r = Query("SELECT GesamtPreis, MWSTBetrag, KLID, Status FROM R WHERE FID=@p0", fid).Rows(0)
                      Dim a = Query("SELECT COUNT(*), SUM(Netto), SUM(Brutto) FROM RArtikel WHERE FNr=@p0", fid).Rows(0)
                      Assert.Equal(2L, CLng(a(0)))
                      Assert.Equal(150.5, CDbl(a(1)), 2)
                      Dim mwst = CFG.Globale.MWST
                      Assert.Equal(Math.Round(150.5 * (1 + mwst / 100), 2), CDbl(r("GesamtPreis")), 2)
                      Assert.Equal(Math.Round(150.5 * mwst / 100, 2), CDbl(r("MWSTBetrag")), 2)
                      Assert.Equal(150.5, CDbl(r("GesamtPreis")) - CDbl(r("MWSTBetrag")), 2)
                      Assert.Equal(klid, CInt(r("KLID")))
                      Assert.Contains(ListGrid("SdsInvoiceGridR").Rows.Cast(Of UltraGridRow), Function(x) CLng(x.Cells("FID").Value) = fid)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The first save of a new invoice adds its row to the invoice list at once: the list's count
    ''' label follows and the new row is the active one.</summary>
    <Fact>
    Public Sub SavedNewInvoiceIsCountedAndActiveInList()
        Dim klid = NewCustomer("Glaserei Zaehlen")
        RunUI(Sub()
                  StartBehindLicence()
                  Try
                      Dim g = ListGrid("SdsInvoiceGridR")
                      Dim n = g.Rows.Count
                      Dim f = NewDocument("SdsInvoiceGridR")
                      f.setKunde(New clsAdress(klid, -1), True)
                      ClickTool(f, "Speichern")
                      Assert.Equal(n + 1, g.Rows.Count)
                      Assert.StartsWith((n + 1).ToString & " ", Member(Member(Stg.frmL, "SdsInvoiceGridR"), "LabelAnzahl").Text)
                      Assert.Equal(f.BelegID, CLng(g.ActiveRow.Cells("FID").Value))
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Makes a saved document of the list's type (grid SdsInvoiceGridA/AB/R) with positions of these net amounts.</summary>
    Friend Shared Function SavedDocument(ByVal gridName As String, ByVal klid As Integer, ParamArray netto() As Double) As FChild
        Dim f = NewDocument(gridName)
        f.setKunde(New clsAdress(klid, -1), True)
        ClickTool(f, "Speichern")
        For i = 0 To netto.Length - 1
            AddArticle(f, "Position " & (i + 1).ToString, netto(i))
        Next
        ClickTool(f, "Speichern")
        Return f
    End Function

    ''' <summary>Makes this row of the list grid active and selected, as a click on it does.</summary>
    Friend Shared Function SelectRow(ByVal gridName As String, ByVal fid As Long) As UltraGridRow
        Dim g = ListGrid(gridName)
        Dim row = g.Rows.Cast(Of UltraGridRow).First(Function(x) CLng(x.Cells("FID").Value) = fid)
        g.Selected.Rows.Clear()
        g.ActiveRow = row
        g.Selected.Rows.Add(row)
        Pump(100)
        Return row
    End Function

    ''' <summary>A new offer and a new order are stored with their position in A/AArtikel and AB/ABArtikel.</summary>
    <Fact>
    Public Sub OfferAndOrderAreStoredWithTheirPositions()
        Dim klid = NewCustomer("Glaserei Angebot")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim a = SavedDocument("SdsInvoiceGridA", klid, 80)
                      Dim ab = SavedDocument("SdsInvoiceGridAB", klid, 120, 30)
                      Assert.True(a.BelegID > 0 AndAlso ab.BelegID > 0)
                      Assert.Equal(klid, CInt(Query("SELECT KLID FROM A WHERE FID=@p0", a.BelegID).Rows(0)(0)))
                      Assert.Equal(80.0, CDbl(Query("SELECT SUM(Netto) FROM AArtikel WHERE FNr=@p0", a.BelegID).Rows(0)(0)), 2)
                      Assert.Equal(150.0, CDbl(Query("SELECT SUM(Netto) FROM ABArtikel WHERE FNr=@p0", ab.BelegID).Rows(0)(0)), 2)
                      Dim mwst = CFG.Globale.MWST
                      Assert.Equal(Math.Round(150 * (1 + mwst / 100), 2), CDbl(Query("SELECT GesamtPreis FROM AB WHERE FID=@p0", ab.BelegID).Rows(0)(0)), 2)
                      Assert.Contains(ListGrid("SdsInvoiceGridA").Rows.Cast(Of UltraGridRow), Function(x) CLng(x.Cells("FID").Value) = a.BelegID)
                      Assert.Contains(ListGrid("SdsInvoiceGridAB").Rows.Cast(Of UltraGridRow), Function(x) CLng(x.Cells("FID").Value) = ab.BelegID)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The invoice list's addR tool "Abschlagsrechnung" (Tag 1) makes an invoice of type keyB 1.</summary>
    <Fact>
    Public Sub DownPaymentInvoiceKeepsItsType()
        Dim klid = NewCustomer("Glaserei Abschlag")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "addAR")
                      Dim f = Application.OpenForms.OfType(Of FChild).Last()
                      f.setKunde(New clsAdress(klid, -1), True)
                      ClickTool(f, "Speichern")
                      AddArticle(f, "Abschlag 1", 1000)
                      ClickTool(f, "Speichern")
                      Assert.True(f.BelegID > 0)
                      Assert.Equal(CInt(typeInvoice.Abschlagsrechnung), CInt(Query("SELECT keyB FROM R WHERE FID=@p0", f.BelegID).Rows(0)(0)))
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A new offer (key Neu) takes the settings' delivery text for offers and their net calculation switched
    ''' off, and stores them; a new invoice shows the current month as its delivery.</summary>
    <Fact>
    Public Sub NewDocumentsTakeTheDeliveryAndNetDefaultsOfTheSettings()
        Dim klid = NewCustomer("Glaserei Vorgabe")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Dim oldText = CFG.Globale.textLieferungAusführungAngebot
                  Dim oldNetto = CFG.Globale.BelegCalcNetto
                  Try
                      CFG.Globale.textLieferungAusführungAngebot = "Lieferung in KW 12"
                      CFG.Globale.BelegCalcNetto = False
                      Dim a = NewDocument("SdsInvoiceGridA")
                      Assert.Equal("Lieferung in KW 12", DirectCast(Member(a, "Lieferung"), Control).Text)
                      Assert.False(CBool(Member(a, "optCalcNetto").Value))
                      a.setKunde(New clsAdress(klid, -1), True)
                      ClickTool(a, "Speichern")
                      Dim row = Query("SELECT Lieferung, calcnetto FROM A WHERE FID=@p0", a.BelegID).Rows(0)
                      Assert.Equal("Lieferung in KW 12", row("Lieferung"))
                      Assert.Equal(0, CInt(row("calcnetto")))
                      Dim r = NewDocument("SdsInvoiceGridR")
                      Assert.Equal(Format(Today, "MMMM"), DirectCast(Member(r, "Lieferung"), Control).Text)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      CFG.Globale.textLieferungAusführungAngebot = oldText
                      CFG.Globale.BelegCalcNetto = oldNetto
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A double click on a row of the invoice list opens that invoice with its positions.</summary>
    <Fact>
    Public Sub DoubleClickOpensTheStoredInvoice()
        Dim klid = NewCustomer("Glaserei Oeffnen")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 70, 30)
                      Dim fid = f.BelegID
                      f.Close()
                      Pump(200)
                      Dim row = SelectRow("SdsInvoiceGridR", fid)
                      Dim g = ListGrid("SdsInvoiceGridR")
                      Dim view = FindControls(Of DataGridView)(g).First(Function(v) v.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Selected))
                      Dim idx = view.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Selected).Index
                      GetType(DataGridView).GetMethod("OnCellDoubleClick", Flags).Invoke(view, New Object() {New DataGridViewCellEventArgs(0, idx)})
                      Pump(300)
                      Dim opened = Application.OpenForms.OfType(Of FChild).Last()
                      Assert.Equal(fid, opened.BelegID)
                      Dim pos As UltraGrid = Member(opened, "UltraGrid1")
                      Assert.Equal(2, pos.Rows.Count)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In a stored invoice a position's net amount is changed, one position deleted and one moved down
    ''' (FChild keys Delete and Ab); after Speichern the rows and the invoice totals follow.</summary>
    <Fact>
    Public Sub EditedPositionsAndTotalsAreStored()
        Dim klid = NewCustomer("Glaserei Positionen")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 100, 50, 25)
                      Dim fid = f.BelegID
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      Dim rowOf = Function(t As String) grid.Rows.Cast(Of UltraGridRow).First(Function(x) CStr(x.Cells("Bezeichnung").Value) = t)
                      TypeIntoCell(grid, rowOf("Position 2").Cells("Netto"), "60")
                      grid.UpdateData()
                      Pump(50)
                      Dim r3 = rowOf("Position 3")
                      grid.ActiveRow = r3
                      grid.Selected.Rows.Clear()
                      grid.Selected.Rows.Add(r3)
                      SyncLock Answers
                          Answers.Enqueue(DialogResult.OK)
                      End SyncLock
                      ClickTool(f, "Delete")
                      Pump(400)
                      grid.ActiveRow = rowOf("Position 1")
                      ClickTool(f, "Ab")
                      ClickTool(f, "Speichern")
                      Dim a = Query("SELECT Bezeichnung, Nr, Netto FROM RArtikel WHERE FNr=@p0 ORDER BY Nr", fid)
                      Assert.Equal(2, a.Rows.Count)
                      Assert.Equal("Position 2", CStr(a.Rows(0)("Bezeichnung")))
                      Assert.Equal(60.0, CDbl(a.Rows(0)("Netto")), 2)
                      Assert.Equal("Position 1", CStr(a.Rows(1)("Bezeichnung")))
                      Dim mwst = CFG.Globale.MWST
                      Assert.Equal(Math.Round(160 * (1 + mwst / 100), 2), CDbl(Query("SELECT GesamtPreis FROM R WHERE FID=@p0", fid).Rows(0)(0)), 2)
                      Assert.Equal(1, Messages.Where(Function(m) m.Contains("1 Zeile endgültig löschen?")).Count)
                      Assert.Empty(UnexpectedMessages().Where(Function(m) Not m.Contains("1 Zeile endgültig löschen?")))
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Answers the program's next questions with OK.</summary>
    Friend Shared Sub AnswerOK(ByVal count As Integer)
        SyncLock Answers
            For i = 1 To count
                Answers.Enqueue(DialogResult.OK)
            Next
        End SyncLock
    End Sub

    ''' <summary>An offer becomes an order (list key cloneA), the order an invoice (cloneR), the invoice is copied
    ''' (copy); each new document keeps the customer and positions and links back to its source.</summary>
    <Fact>
    Public Sub OfferIsConvertedToOrderAndInvoiceAndCopied()
        Dim klid = NewCustomer("Glaserei Wandeln")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim a = SavedDocument("SdsInvoiceGridA", klid, 40, 60)
                      Dim aFid = a.BelegID
                      a.Close()
                      SelectRow("SdsInvoiceGridA", aFid)
                      AnswerOK(1)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridA"), "cloneA")
                      Dim ab = Query("SELECT FID, KLID FROM AB WHERE ANR=@p0", aFid)
                      Assert.Equal(1, ab.Rows.Count)
                      Dim abFid = CLng(ab.Rows(0)("FID"))
                      Assert.Equal(klid, CInt(ab.Rows(0)("KLID")))
                      Assert.Equal(100.0, CDbl(Query("SELECT SUM(Netto) FROM ABArtikel WHERE FNr=@p0", abFid).Rows(0)(0)), 2)
                      Assert.Equal(abFid, Application.OpenForms.OfType(Of FChild).Last().BelegID)
                      SelectRow("SdsInvoiceGridAB", abFid)
                      AnswerOK(1)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridAB"), "cloneR")
                      Dim r = Query("SELECT FID FROM R WHERE ABNR=@p0", abFid)
                      Assert.Equal(1, r.Rows.Count)
                      Dim rFid = CLng(r.Rows(0)("FID"))
                      Assert.Equal(2L, CLng(Query("SELECT COUNT(*) FROM RArtikel WHERE FNr=@p0", rFid).Rows(0)(0)))
                      SelectRow("SdsInvoiceGridR", rFid)
                      AnswerOK(1)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "copy")
                      Dim c = Query("SELECT FID FROM R WHERE KLID=@p0 AND FID<>@p1", klid, rFid)
                      Assert.Equal(1, c.Rows.Count)
                      Assert.Equal(100.0, CDbl(Query("SELECT SUM(Netto) FROM RArtikel WHERE FNr=@p0", c.Rows(0)(0)).Rows(0)(0)), 2)
                      Assert.Equal(3, Messages.Where(Function(m) m.Contains("wandeln?") OrElse m.Contains("Kopie des markierten Belegs")).Count)
                      Assert.Empty(UnexpectedMessages().Where(Function(m) Not m.Contains("wandeln?") AndAlso Not m.Contains("Kopie des markierten Belegs")))
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Runs act on the dialog of type F as soon as the program shows it (a modal dialog blocks the caller).</summary>
    Private Shared Sub OnDialog(Of F As Form)(ByVal act As Action(Of F))
        Dim tm As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim dlg = Application.OpenForms.OfType(Of F)().FirstOrDefault(Function(x) x.Visible AndAlso x.IsHandleCreated)
                                If dlg Is Nothing Then Exit Sub
                                tm.Stop()
                                act(dlg)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Two selected offers get the status Erledigt (4) through the list key Status and dlgFBelegStatus.</summary>
    <Fact>
    Public Sub StatusOfSelectedOffersIsSet()
        Dim klid = NewCustomer("Glaserei Status")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim a1 = SavedDocument("SdsInvoiceGridA", klid, 10).BelegID
                      Dim a2 = SavedDocument("SdsInvoiceGridA", klid, 20).BelegID
                      Dim g = ListGrid("SdsInvoiceGridA")
                      SelectRow("SdsInvoiceGridA", a1)
                      g.Selected.Rows.Add(g.Rows.Cast(Of UltraGridRow).First(Function(x) CLng(x.Cells("FID").Value) = a2))
                      OnDialog(Of dlgFBelegStatus)(Sub(d)
                                                       CType(Member(d, "UltraOptionSetStatus"), Infragistics.Win.UltraWinEditors.UltraOptionSet).Value = CShort(4)
                                                       CType(Member(Member(d, "SdsButtonBarStatus"), "cmdOK"), Control).Select()
                                                       CType(Member(Member(d, "SdsButtonBarStatus"), "cmdOK"), Object).PerformClick()
                                                   End Sub)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridA"), "Status")
                      Pump(200)
                      Dim st = Query("SELECT Status FROM A WHERE FID IN (@p0, @p1)", a1, a2)
                      Assert.Equal(2, st.Rows.Count)
                      Assert.All(st.Rows.Cast(Of DataRow), Sub(x) Assert.Equal(4, CInt(x(0))))
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The list key Storno cancels an open invoice: status 5, storniert, and an RStorno row.</summary>
    <Fact>
    Public Sub InvoiceIsCancelled()
        Dim klid = NewCustomer("Glaserei Storno")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim fid = SavedDocument("SdsInvoiceGridR", klid, 90).BelegID
                      SelectRow("SdsInvoiceGridR", fid)
                      AnswerOK(1)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "Storno")
                      Dim r = Query("SELECT Status, storniert FROM R WHERE FID=@p0", fid).Rows(0)
                      Assert.Equal(5, CInt(r("Status")))
                      Assert.Equal(-1, CInt(r("storniert")))
                      Assert.Equal(1L, CLng(Query("SELECT COUNT(*) FROM RStorno WHERE FID=@p0", fid).Rows(0)(0)))
                      Assert.Equal({"dlgMessage: ElroVio | Wollen Sie die Rechnung Nr.: " & fid & "  stornieren?"}, UnexpectedMessages().Select(Function(m) m.Split({" | Ignorieren"}, StringSplitOptions.None)(0)).ToArray())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The list key del deletes an open invoice with its positions after the question.</summary>
    <Fact>
    Public Sub InvoiceIsDeletedWithItsPositions()
        Dim klid = NewCustomer("Glaserei Loeschen")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 90, 10)
                      Dim fid = f.BelegID
                      f.Close()
                      Pump(100)
                      SelectRow("SdsInvoiceGridR", fid)
                      AnswerOK(1)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "del")
                      Pump(200)
                      Assert.Equal(0L, CLng(Query("SELECT COUNT(*) FROM R WHERE FID=@p0", fid).Rows(0)(0)))
                      Assert.Equal(0L, CLng(Query("SELECT COUNT(*) FROM RArtikel WHERE FNr=@p0", fid).Rows(0)(0)))
                      Assert.DoesNotContain(ListGrid("SdsInvoiceGridR").Rows.Cast(Of UltraGridRow), Function(x) CLng(x.Cells("FID").Value) = fid)
                      Assert.Single(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Two selected offers of one customer go through the list key multiCloneR into dlgInvoiceMultiClone,
    ''' which makes one invoice holding the positions of both, with its totals stored.</summary>
    <Fact>
    Public Sub CollectiveInvoiceCoversSeveralOffers()
        Dim klid = NewCustomer("Glaserei Sammel")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim a1 = SavedDocument("SdsInvoiceGridA", klid, 10, 15).BelegID
                      Dim a2 = SavedDocument("SdsInvoiceGridA", klid, 75).BelegID
                      Dim g = ListGrid("SdsInvoiceGridA")
                      SelectRow("SdsInvoiceGridA", a1)
                      g.Selected.Rows.Add(g.Rows.Cast(Of UltraGridRow).First(Function(x) CLng(x.Cells("FID").Value) = a2))
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridA"), "multiCloneR")
                      Dim dlg = Application.OpenForms.OfType(Of dlgInvoiceMultiClone).Single()
                      SyncLock Answers
                          Answers.Enqueue(DialogResult.Yes)
                      End SyncLock
                      CType(Member(dlg, "cmdCreate"), Object).PerformClick()
                      Pump(300)
                      Dim r = Query("SELECT FID, GesamtPreis FROM R WHERE KLID=@p0", klid)
                      Assert.Equal(1, r.Rows.Count)
                      Dim a = Query("SELECT COUNT(*), SUM(Netto) FROM RArtikel WHERE FNr=@p0", r.Rows(0)("FID")).Rows(0)
                      Assert.Equal(3L, CLng(a(0)))
                      Assert.Equal(100.0, CDbl(a(1)), 2)
                      Assert.Equal(Math.Round(100 * (1 + CFG.Globale.MWST / 100), 2), CDbl(r.Rows(0)("GesamtPreis")), 2)
                      ' as a single conversion: each offer is done (Status 4) and links the invoice, so it can't be billed again
                      Dim rfid = CLng(r.Rows(0)("FID"))
                      Assert.Equal({4L, 4L}, ListGrid("SdsInvoiceGridA").Rows.Cast(Of UltraGridRow).Where(Function(x) CLng(x.Cells("RNR").Value) = rfid).Select(Function(x) CLng(x.Cells("Status").Value)).ToArray())
                      Assert.Equal({4L, 4L}, Query("SELECT Status FROM A WHERE RNR=@p0", rfid).Rows.Cast(Of DataRow).Select(Function(x) CLng(x(0))).ToArray())
                      Assert.Equal({"dlgMessage: Sammelrechnung erstellen | Soll aus den 2 Belegen jetzt eine Rechnung erstellt werden?"}, UnexpectedMessages().Select(Function(m) m.Split({" | Ignorieren", " | Ja"}, StringSplitOptions.None)(0)).ToArray())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The invoice list's project tools: projectNrSet (dlgInput) assigns a project number, projectNrSearch
    ''' (dlgSelectionGrid's project list) another one, projectNrRemove clears it; each lands in R.PRID.</summary>
    <Fact>
    Public Sub ProjectNumberIsAssignedFoundAndRemoved()
        Dim klid = NewCustomer("Glaserei Projekt")
        Dim p1, p2 As Integer
        For Each n In {"Neubau Nord", "Halle Sued"}
            Query("INSERT INTO Projekte (Projekt, KLID, KLPID, Status, erstellt, Von, TP) VALUES (@p0, @p1, 0, 0, @p2, @p2, 0)", n, klid, Today)
        Next
        p1 = CInt(Query("SELECT ID FROM Projekte WHERE Projekt='Neubau Nord'").Rows(0)(0))
        p2 = CInt(Query("SELECT ID FROM Projekte WHERE Projekt='Halle Sued'").Rows(0)(0))
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim fid = SavedDocument("SdsInvoiceGridR", klid, 55).BelegID
                      Dim prid = Function() CLng(Query("SELECT PRID FROM R WHERE FID=@p0", fid).Rows(0)(0))
                      SelectRow("SdsInvoiceGridR", fid)
                      OnDialog(Of dlgInput)(Sub(d)
                                                CType(Member(d, "Betrag"), Object).Value = p1
                                                CType(Member(d, "cmdOK"), Object).PerformClick()
                                            End Sub)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "projectNrSet")
                      Assert.Equal(CLng(p1), prid())
                      SelectRow("SdsInvoiceGridR", fid)
                      OnDialog(Of dlgSelectionGrid)(Sub(d)
                                                        Pump(200)
                                                        Dim g As UltraGrid = Member(d, "UltraGrid1")
                                                        g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(x) CInt(x.Cells("ID").Value) = p2)
                                                        CType(Member(d, "cmdOK"), Object).PerformClick()
                                                    End Sub)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "projectNrSearch")
                      Assert.Equal(CLng(p2), prid())
                      SelectRow("SdsInvoiceGridR", fid)
                      AnswerOK(1)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "projectNrRemove")
                      Assert.Equal(0L, prid())
                      Assert.Equal({"dlgMessage: ElroVio | Möchten Sie die Projektzuordnung für 1 ausgewählte Belege jetzt endgültig entfernen?"}, UnexpectedMessages().Select(Function(m) m.Split({" | Ignorieren"}, StringSplitOptions.None)(0)).ToArray())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The invoice list's exportXLS writes the list to the .xls file chosen in the save dialog, and
    ''' druckBLall shows it as a printable list.</summary>
    <Fact>
    Public Sub InvoiceListIsExportedAndPrinted()
        Dim klid = NewCustomer("Export Glaserei Kante")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath, "docs2-rechnungen.xls")
        IO.File.Delete(file)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      SavedDocument("SdsInvoiceGridR", klid, 33).Close()
                      Pump(100)
                      TextTests.OnFileDialog(file)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "exportXLS")
                      Pump(300)
                      Assert.True(IO.File.Exists(file), "xls written")
                      Dim bytes = IO.File.ReadAllBytes(file)
                      Assert.Equal(&HD0, CInt(bytes(0)))
                      Assert.Contains("Export Glaserei Kante", Text.Encoding.GetEncoding(28591).GetString(bytes))
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "druckBLall")
                      Pump(300)
                      Dim d = Application.OpenForms.OfType(Of Druck)().Last
                      Assert.Contains("Export Glaserei Kante", d.TextControl1.Text)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The document lists stay read-only after a restart. Closing the main window stores the list's
    ''' layout (FListe_FormClosed: saveLayoutGrid and the settings), the next start builds the lists from it; a click on
    ''' the selected row's customer cell opens no editor there, so typing changes no document.</summary>
    <Fact>
    Public Sub DocumentListStaysReadOnlyAfterRestart()
        Dim klid = NewCustomer("Glaserei Neustart")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim fid = SavedDocument("SdsInvoiceGridR", klid, 40).BelegID
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "resetLayout")
                      CallByName(Member(Stg.frmL, "SdsInvoiceGridR"), "saveLayoutGrid", CallType.Method)
                      CFG.User.SaveToExit()
                      CFG.Client.speichern()
                      EndProgram()
                      StartBehindLicence()
                      Dim cell = SelectRow("SdsInvoiceGridR", fid).Cells("Kunde")
                      Dim kunde = CStr(cell.Value)
                      Dim grid = ListGrid("SdsInvoiceGridR")
                      XClick(grid, cell.GetUIElement().Rect)
                      Threading.Thread.Sleep(SystemInformation.DoubleClickTime + 100)
                      XClick(grid, cell.GetUIElement().Rect)
                      XDo("type --delay 30 Falsch")
                      XDo("key Return")
                      grid.UpdateData()
                      Assert.Equal(kunde, CStr(cell.Value))
                      Assert.Equal(kunde, CStr(Query("SELECT Kunde FROM R WHERE FID=@p0", fid).Rows(0)(0)))
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Rules the document jobs rest on: a cancelled invoice can be neither cancelled again nor deleted; an offer
    ''' without positions is not converted; a collective invoice takes documents of one customer only; an open document
    ''' is not opened twice (list key Edit).</summary>
    <Fact>
    Public Sub DocumentRulesRefuseWhatTheyMust()
        Dim klid = NewCustomer("Glaserei Regeln")
        Dim other = NewCustomer("Glaserei Fremd")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim gridR = Member(Stg.frmL, "SdsInvoiceGridR")
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 20)
                      Dim fid = f.BelegID
                      f.Close()
                      Pump(100)
                      SelectRow("SdsInvoiceGridR", fid)
                      ClickTool(gridR, "Edit")
                      SelectRow("SdsInvoiceGridR", fid)
                      ClickTool(gridR, "Edit")
                      Assert.Equal(1, Application.OpenForms.OfType(Of FChild).Where(Function(x) x.BelegID = fid).Count)
                      SelectRow("SdsInvoiceGridR", fid)
                      AnswerOK(1)
                      ClickTool(gridR, "Storno")
                      ClearMessages()
                      SelectRow("SdsInvoiceGridR", fid)
                      ClickTool(gridR, "Storno")
                      SelectRow("SdsInvoiceGridR", fid)
                      ClickTool(gridR, "del")
                      Pump(200)
                      Assert.Equal(1L, CLng(Query("SELECT COUNT(*) FROM RStorno WHERE FID=@p0", fid).Rows(0)(0)))
                      Assert.Equal(1L, CLng(Query("SELECT COUNT(*) FROM R WHERE FID=@p0", fid).Rows(0)(0)))
                      Dim empty = SavedDocument("SdsInvoiceGridA", klid).BelegID
                      SelectRow("SdsInvoiceGridA", empty)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridA"), "cloneA")
                      Assert.Equal(0L, CLng(Query("SELECT COUNT(*) FROM AB WHERE ANR=@p0", empty).Rows(0)(0)))
                      Dim a1 = SavedDocument("SdsInvoiceGridA", klid, 10).BelegID
                      Dim a2 = SavedDocument("SdsInvoiceGridA", other, 10).BelegID
                      Dim g = ListGrid("SdsInvoiceGridA")
                      SelectRow("SdsInvoiceGridA", a1)
                      g.Selected.Rows.Add(g.Rows.Cast(Of UltraGridRow).First(Function(x) CLng(x.Cells("FID").Value) = a2))
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridA"), "multiCloneR")
                      Assert.Equal(1, CType(Member(Application.OpenForms.OfType(Of dlgInvoiceMultiClone).Single(), "UltraGrid1"), UltraGrid).Rows.Count)
                      Dim texts = UnexpectedMessages().Select(Function(m) m.Split({" | Ignorieren"}, StringSplitOptions.None)(0)).ToArray()
                      Assert.Equal({"dlgMessage: ElroVio | Die Rechnung ist bereits storniert.",
                                    "dlgMessage: ElroVio | Der Beleg kann nicht mehr gelöscht werden (Status).",
                                    "dlgMessage: ElroVio | Der Beleg enthält noch keine Artikelpositionen und kann nicht fortgeschrieben werden.",
                                    "dlgMessage: Sammelrechnung erstellen | Eine Sammelrechnung kann nur Belege desselben Kunden enthalten."}, texts)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Selects the document window's preview tab (Vorschau, key D), as a click on it does; returns the preview.</summary>
    Friend Shared Function ShowPreview(ByVal f As FChild) As TXTextControl.TextControl
        Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Member(f, "UltraTabControl1")
        tabs.SelectedTab = tabs.Tabs("D")
        Pump(100)
        Return Member(f, "TextControl1")
    End Function

    ''' <summary>The preview tab of a new invoice shows its printout, and so does the preview of
    ''' the invoice opened again from the list (key Edit); the program lives on.</summary>
    <Fact>
    Public Sub NewAndOpenedInvoiceShowTheirPreview()
        Dim klid = NewCustomer("Glaserei Vorschau")
        RunUI(Sub()
                  GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim saved = SavedDocument("SdsInvoiceGridR", klid, 80)
                      Dim T = ShowPreview(saved)
                      Assert.Contains("Position 1", T.Text)
                      Assert.True(T.Text.IndexOf("Position 1") < T.Text.IndexOf("Zahlungsziel"), "positions above the payment terms")
                      Dim fid = saved.BelegID
                      saved.Close()
                      Pump(200)
                      SelectRow("SdsInvoiceGridR", fid)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridR"), "Edit")
                      Dim f = Application.OpenForms.OfType(Of FChild).Last()
                      Assert.Equal(fid, f.BelegID)
                      Assert.Contains("Position 1", ShowPreview(f).Text)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The address of a new offer for a customer abroad ends with the country's name (KL.Land holds the StmLKZ
    ''' ID that the contact dialog stores), not with the ID; a customer in the own country (Deutschland) gets no country line.</summary>
    <Fact>
    Public Sub DocumentAddressNamesTheCountry()
        Dim abroad = NewCustomer("Glas Wien GmbH")
        Query("UPDATE KL SET Land='2' WHERE KLID=@p0", abroad)
        Dim home = NewCustomer("Glas Berlin GmbH")
        Query("UPDATE KL SET Land='1' WHERE KLID=@p0", home)
        Dim lastLines As New List(Of String)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      For Each k In {abroad, home}
                          Dim f = NewDocument("SdsInvoiceGridA")
                          f.setKunde(New clsAdress(k, -1), True)
                          ClickTool(f, "Speichern")
                          lastLines.Add(CStr(Query("SELECT Anschrift FROM A WHERE FID=@p0", f.BelegID).Rows(0)(0)).Split(CChar(vbLf)).Last.Trim)
                          f.Close()
                          Pump(100)
                      Next
                      Assert.Equal({"Österreich", "12345 Glasstadt"}, lastLines.ToArray)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In a new offer's express customer the company "Glasbau Weber GmbH", then
    ''' "> Ansprechpartner", Herr "Weber, Jan" (Funktion Einkauf), OK: he is stored as the company's contact person
    ''' (vzkontakt row, no customer number, his salutation), the saved offer names both, and the express customer of
    ''' the offer opened again reads him as the company's contact person.</summary>
    <Fact>
    Public Sub ExpressCustomerStoresItsContactPerson()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = NewDocument("SdsInvoiceGridA")
                      CType(Member(f, "cmdExpressCustomer"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Dim tc = Member(f, "TemplateCustomer")
                      Member(tc, "Firma").Text = "Glasbau Weber GmbH"
                      CType(Member(f, "cmdCustomerExpressGo"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Pump(100)
                      Dim tp = Member(f, "TemplateContactPerson")
                      Member(tp, "AnrID").Value = 2
                      Member(tp, "Nachname").Text = "Weber"
                      Member(tp, "Vorname").Text = "Jan"
                      Member(tp, "Strasse").Text = "Einkauf"
                      CType(Member(f, "cmdCustomerExpressOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      ClickTool(f, "Speichern")
                      Dim firm = CLng(tc.ContactID), person = CLng(tp.ContactID)
                      Dim kl = Query("SELECT KNR, AnrID, KzFirma FROM KL WHERE KLID=@p0", person).Rows(0)
                      Assert.Equal({0L, 2L, 0L}, {CLng(kl(0)), CLng(kl(1)), CLng(kl(2))})
                      Assert.Equal("Einkauf", CStr(Query("SELECT Anmerkung FROM vzkontakt WHERE KID=@p0 AND RID=@p1 AND TypR=1", person, firm).Rows(0)(0)))
                      Dim a = Query("SELECT KLID, KLPID, Anschrift FROM A WHERE FID=@p0", f.BelegID).Rows(0)
                      Assert.Equal({firm, person}, {CLng(a(0)), CLng(a(1))})
                      Assert.Contains("Herr Jan Weber", CStr(a(2)))
                      Dim fid = f.BelegID
                      f.Close()
                      Pump(200)
                      SelectRow("SdsInvoiceGridA", fid)
                      ClickTool(Member(Stg.frmL, "SdsInvoiceGridA"), "Edit")
                      f = Application.OpenForms.OfType(Of FChild).Last()
                      CType(Member(f, "cmdExpressCustomer"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      tp = Member(f, "TemplateContactPerson")
                      Assert.Equal({person, firm}, {CLng(tp.ContactID), CLng(Member(tp, "ParentID"))})
                      Assert.Equal({"Weber", "Einkauf"}, {CStr(Member(tp, "Nachname").Text), CStr(Member(tp, "Strasse").Text)})
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The express customer's popup (Schnellkunde, popCustomerExpress) closed by its OK gives the keys back: after the
    ''' document is saved and closed, Down in the offer list is taken by the list (the closed popup kept Mono's keyboard capture,
    ''' and once disposed with the document every key in the main window failed with "Cannot access a disposed object"); so
    ''' after a document closed with its popup still open.</summary>
    <Fact>
    Public Sub ExpressCustomerPopupGivesKeysBack()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = NewDocument("SdsInvoiceGridA")
                      CType(Member(f, "cmdExpressCustomer"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Member(Member(f, "TemplateCustomer"), "Firma").Text = "Glasbau Tasten GmbH"
                      CType(Member(f, "cmdCustomerExpressOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      ClickTool(f, "Speichern")
                      f.Close()
                      Pump(200)
                      UnderLoop(ListGrid("SdsInvoiceGridA"), "key Down")
                      f = NewDocument("SdsInvoiceGridA")
                      CType(Member(f, "cmdExpressCustomer"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      f.Close()
                      Pump(200)
                      UnderLoop(ListGrid("SdsInvoiceGridA"), "key Up")
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In the express customer popup of a new offer the contact template's tools "Konditionen" and "Details" open
    ''' their groups (named by ControlName, they sit on the template, which has no form inside the popup); a status and a Land picked
    ''' in Details by real clicks and keys are stored with the new contact on the popup's OK. Up/Down move in an open list
    ''' there (Land: the second country; Zahlungsziel: two below the preset, in its list sorted by text descending). Escape in
    ''' an open list (Anrede on the Firma tab, Status in Details) closes only the list: the popup and the group stay open, the Firma typed
    ''' is kept; a second Escape closes the group and hands the focus back into the popup.</summary>
    <Fact>
    Public Sub ExpressCustomerDetailsStoredWithContact()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = NewDocument("SdsInvoiceGridA")
                      Dim t As templateKontakt = Member(f, "TemplateCustomer")
                      Dim btn As Control = Member(f, "cmdExpressCustomer"), firma As Control = Member(t, "Firma"), ok As Control = Member(f, "cmdCustomerExpressOK")
                      Dim anr As UltraCombo = Member(t, "AnrID"), st As UltraCombo = Member(t, "kStatus"), land As Control = Member(t, "Land"), zz As Control = Member(t, "ZZID"), kond = ToolItems(t).First(Function(i) i.Text = "Konditionen"), details = ToolItems(t).First(Function(i) i.Text = "Details")
                      Dim opened As New List(Of String), lists As New List(Of String)
                      UnderLoop(f, ClickAt(btn, btn.ClientRectangle))
                      ' the lists' places are known once their groups are open; the next loop clicks them
                      ' Escape in an open list closes only the list (Anrede: in the popup's own area; Status: in a group), not the popup or group
                      UnderLoop(f, ClickAt(firma, firma.ClientRectangle), "type ""Glasbau Details GmbH""", ClickAt(anr, New Drawing.Rectangle(0, 0, anr.Width - 25, anr.Height)), "key Escape",
                                CType(Sub() If CType(Member(f, "popCustomerExpress"), Infragistics.Win.Misc.UltraPopupControlContainer).IsDisplayed AndAlso Not anr.IsDroppedDown Then opened.Add("Firma"), Action), ClickAt(kond.Owner, kond.Bounds), CType(Sub() If CType(Member(t, "UltraGroupConditions"), Control).Visible Then opened.Add("Konditionen"), Action),
                                CType(Sub() lists.Add(ClickAt(zz, New Drawing.Rectangle(0, 0, zz.Width - 25, zz.Height))), Action), "key Escape",
                                ClickAt(details.Owner, details.Bounds), CType(Sub()
                                                                           If CType(Member(t, "UltraGroupDetails"), Control).Visible Then opened.Add("Details")
                                                                           lists.AddRange({ClickAt(st, New Drawing.Rectangle(0, 0, st.Width - 25, st.Height)), ClickAt(land, New Drawing.Rectangle(0, 0, land.Width - 25, land.Height))})
                                                                       End Sub, Action), "key Escape")
                      UnderLoop(f, ClickAt(kond.Owner, kond.Bounds), lists(0), "key Down Down Return", "key Escape",
                                ClickAt(details.Owner, details.Bounds), lists(1), "key Escape",
                                CType(Sub() If CType(Member(t, "UltraGroupDetails"), Control).Visible AndAlso Not st.IsDroppedDown Then opened.Add("Details"), Action), "key Escape",
                                CType(Sub() If Not st.ContainsFocus Then opened.Add("back"), Action), ClickAt(details.Owner, details.Bounds), lists(1), "key End Return", lists(2), "key Home Down Return", ClickAt(ok, ok.ClientRectangle))
                      Assert.Equal("Firma|Konditionen|Details|Details|back", String.Join("|", opened))
                      Dim kl = Query("SELECT S.Bezeichnung, L.Land, K.ZZID FROM KL K LEFT JOIN StmEinstellungen S ON S.K=10 AND S.ID=K.kStatus LEFT JOIN StmLKZ L ON L.ID=K.Land WHERE K.Firma='Glasbau Details GmbH'").Rows(0)
                      Assert.Equal("Interessent|Dänemark|5", String.Join("|", kl.ItemArray)) ' Barzahlung, below 14 Tage and 10 Tage Skonto
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The express popup that entering the empty Anschrift opens, closed by Escape, stays closed and the keys
    ''' reach Anschrift; the editor stays in edit mode while the popup (F2) has the focus, and leaves it once for Datum.</summary>
    <Fact>
    Public Sub ExpressPopupClosedByEscapeFromEmptyAddress()
        InProgram(Sub()
                      Dim f = NewDocument("SdsInvoiceGridA")
                      f.MdiParent.Bounds = Screen.PrimaryScreen.Bounds ' Datum in sight (the popup covers Objekt)
                      Dim a As Infragistics.Win.UltraWinEditors.UltraTextEditor = Member(f, "Anschrift"), d As Control = Member(f, "Datum"), pop As Infragistics.Win.Misc.UltraPopupControlContainer = Member(f, "popCustomerExpress")
                      Dim shown = ""
                      AddHandler a.AfterEnterEditMode, Sub() shown &= "in "
                      AddHandler a.AfterExitEditMode, Sub() shown &= "out "
                      Dim see = New Action(Sub() shown &= pop.IsDisplayed & " ")
                      UnderLoop(f, ClickAt(a, a.ClientRectangle), see, "key Escape", see, "type Glas", see, "key F2", see, ClickAt(d, d.ClientRectangle), see)
                      Assert.Empty(UnexpectedMessages())
                      Assert.Equal("in True False False True out False ", shown)
                      Assert.Equal("Glas", a.Text)
                  End Sub)
    End Sub

    ''' <summary>In the express popup that a click into a new offer's empty Anschrift opens, on the Person tab, Details
    ''' open and Geburtstag's calendar dropped by its ▼: Escape closes only the calendar (Details stayed with the calendar alone on
    ''' screen), a second Escape closes Details, the popup stays.</summary>
    <Fact>
    Public Sub ExpressDetailsEscapeClosesBirthdayCalendarFirst()
        InProgram(Sub()
                      Dim f = NewDocument("SdsInvoiceGridA")
                      Dim a As Control = Member(f, "Anschrift"), t As templateKontakt = Member(f, "TemplateCustomer"), group As Control = Member(t, "UltraGroupDetails")
                      Dim items = ToolItems(t), person = items.First(Function(i) i.Text = "Person"), details = items.First(Function(i) i.Text = "Details")
                      Dim g = Member(t, "Geburtstag"), drop As Control = Member(g, "dropButton"), pop As Infragistics.Win.Misc.UltraPopupControlContainer = Member(f, "popCustomerExpress")
                      Dim seen As New List(Of String)
                      Dim look = New Action(Sub() seen.Add(pop.IsDisplayed & " " & group.Visible & " " & (Member(g, "popup") IsNot Nothing AndAlso CType(Member(g, "popup"), Control).Visible)))
                      UnderLoop(f, ClickAt(a, a.ClientRectangle)) ' the tools' places are known once the popup is open
                      UnderLoop(f, ClickAt(person.Owner, person.Bounds), ClickAt(details.Owner, details.Bounds),
                                New Action(Sub() XDo(ClickAt(drop, drop.ClientRectangle).Replace(" click 1", ""))), "click 1", look, "key Escape", look, "key Escape", look)
                      Assert.Empty(UnexpectedMessages())
                      Assert.Equal({"True True True", "True True False", "True False False"}, seen)
                  End Sub)
    End Sub

    ''' <summary>In a new offer a click into the empty Anschrift opens the express popup; the company typed and saved by
    ''' Return in Ort, then "> Ansprechpartner", Nachname "Sommer", Anrede "Frau" picked, OK: she is stored as the company's contact
    ''' person (vzkontakt row, no Geburtstag), as through the button alone.</summary>
    <Fact>
    Public Sub ExpressContactPersonAfterReturnLinkedToCompany()
        InProgram(Sub()
                      Dim ids = ExpressPersonAfterReturnInOrt("Sommer", Nothing)
                      Assert.Equal("Sommer|3|", String.Join("|", Query("SELECT Nachname, AnrID, Geburtstag FROM KL WHERE KLID=@p0", ids(0)).Rows(0).ItemArray))
                      Assert.Equal(1L, CLng(Query("SELECT COUNT(*) FROM vzkontakt WHERE KID=@p0 AND RID=@p1 AND TypR=1", ids(0), ids(1)).Rows(0)(0)))
                      Assert.Empty(UnexpectedMessages())
                  End Sub)
    End Sub

    ''' <summary>As above, but Vorname "Vera" typed and Return in Vorname (which saves her) before OK: she is stored as
    ''' the company's contact person (vzkontakt row, no Geburtstag), not alone with today as Geburtstag.</summary>
    <Fact>
    Public Sub ExpressContactPersonSavedByReturnAfterReturnLinked()
        InProgram(Sub()
                      Dim ids = ExpressPersonAfterReturnInOrt("Ruder", "Vera")
                      Assert.Equal("Ruder|Vera|", String.Join("|", Query("SELECT Nachname, Vorname, Geburtstag FROM KL WHERE KLID=@p0", ids(0)).Rows(0).ItemArray))
                      Assert.Equal(1L, CLng(Query("SELECT COUNT(*) FROM vzkontakt WHERE KID=@p0 AND RID=@p1 AND TypR=1", ids(0), ids(1)).Rows(0)(0)))
                      Assert.Empty(UnexpectedMessages())
                  End Sub)
    End Sub

    ''' <summary>In the express popup that a click into a new offer's empty Anschrift opens, Firma, Tab, Zusatz, Tab, Strasse, Tab,
    ''' PLZ, Tab, Ort typed with real keys, OK: each text is stored in its own field (the popup holding Mono's keyboard ate each Tab, Firma took all).</summary>
    <Fact>
    Public Sub ExpressPopupTabMovesAmongItsFields()
        InProgram(Sub()
                      Dim f = NewDocument("SdsInvoiceGridA")
                      Dim a As Control = Member(f, "Anschrift"), firma As Control = Member(Member(f, "TemplateCustomer"), "Firma"), ok As Control = Member(f, "cmdCustomerExpressOK")
                      UnderLoop(f, ClickAt(a, a.ClientRectangle))
                      UnderLoop(f, ClickAt(firma, firma.ClientRectangle), "type ""Glaserei Tab Eins""", "key Tab", "type Hof", "key Tab", "type ""Tabweg 1""", "key Tab", "type 99084", "key Tab", "type Erfurt", ClickAt(ok, ok.ClientRectangle))
                      Assert.Equal("Glaserei Tab Eins|Hof|Tabweg 1|99084|Erfurt", String.Join("|", Query("SELECT Firma, Zusatz, Strasse, PLZ, Ort FROM KL WHERE Firma LIKE 'Glaserei Tab Eins%'").Rows(0).ItemArray))
                      Assert.Empty(UnexpectedMessages())
                  End Sub)
    End Sub

    ''' <summary>In a new offer a click into the empty Anschrift opens the express popup; the company typed and saved by Return in Ort,
    ''' then "> Ansprechpartner", the Nachname typed, Anrede "Frau" picked, the Vorname (if any) typed and Return in it, OK. Gives
    ''' the IDs of the person and the company.</summary>
    Private Shared Function ExpressPersonAfterReturnInOrt(ByVal nachname As String, ByVal vorname As String) As Long()
        Dim f = NewDocument("SdsInvoiceGridA")
        Dim a As Control = Member(f, "Anschrift"), tc As templateKontakt = Member(f, "TemplateCustomer"), tp As templateKontakt = Member(f, "TemplateContactPerson")
        Dim go As Control = Member(f, "cmdCustomerExpressGo"), ok As Control = Member(f, "cmdCustomerExpressOK"), anr As Control = Member(tp, "AnrID")
        Dim at = Function(c As Control) ClickAt(c, c.ClientRectangle)
        UnderLoop(f, at(a))
        Dim steps As New List(Of Object) From {at(Member(tc, "Firma")), "type ""Glasbau Enter GmbH""", at(Member(tc, "Strasse")), "type ""Glasweg 1""", at(Member(tc, "PLZ")), "type 12345", at(Member(tc, "Ort")), "type Glasstadt", "key Return", at(go),
                                               CType(Function() at(Member(tp, "Nachname")), Func(Of String)), "type " & nachname, CType(Function() ClickAt(anr, New Drawing.Rectangle(0, 0, anr.Width - 25, anr.Height)), Func(Of String)), "key Down Down Return"}
        If vorname IsNot Nothing Then steps.AddRange({CType(Function() at(Member(tp, "Vorname")), Func(Of String)), "type " & vorname, "key Return"})
        steps.Add(at(ok))
        UnderLoop(f, steps.ToArray())
        Return {tp.ContactID, tc.ContactID}
    End Function

    ''' <summary>The document frame's pane Preislisten (FMDI) showing the product's articles: its article list (GridArtikel).</summary>
    Private Shared Function PriceListPane(ByVal proid As Integer) As UltraGrid
        Dim m = Application.OpenForms.OfType(Of FMDI).Last()
        Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Member(m, "UltraTabControl1")
        tabs.SelectedTab = tabs.Tabs("Artikel")
        CType(Member(m, "ComboProdukt"), UltraCombo).Value = proid
        Pump(200)
        Return Member(m, "GridArtikel")
    End Function

    ''' <summary>In the document frame's pane Preislisten the article list (FMDI.GridArtikel) shows the chosen
    ''' product's articles by their name, the ID columns hidden.</summary>
    <Fact>
    Public Sub PriceListPaneShowsArticlesByName()
        Query("INSERT INTO Produkt (Produkt, `keyS`) VALUES ('Preisliste Bereich', 0)")
        Dim proid = CInt(Query("SELECT MAX(ProID) FROM Produkt").Rows(0)(0))
        Query("INSERT INTO Artikel (WgpID, ProID, Bezeichnung, ME, EK, VK, MWST, gelistet, keyZ, keyA, `keyS`, keyP, Datum) VALUES (1, @p0, 'Floatglas 4 mm klar', 'm²', 10, 20, 19, 1, 0, 0, 0, '0', CURDATE())", proid)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      NewDocument("SdsInvoiceGridR")
                      Dim g = PriceListPane(proid)
                      Dim shown = g.DisplayLayout.Bands(0).Columns.Cast(Of UltraGridColumn).Where(Function(c) Not c.Hidden).Select(Function(c) c.Key).ToList()
                      Assert.Equal("Bezeichnung", shown.First())
                      Assert.DoesNotContain("AID", shown)
                      Assert.DoesNotContain("WgpID", shown)
                      Assert.DoesNotContain("ProID", shown)
                      Assert.Equal("Floatglas 4 mm klar", g.Rows(0).Cells("Bezeichnung").Text)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A real double-click in the area r of the control c, the program's events running between its two clicks
    ''' (as under the program's message loop; XClick's clicks both come in before the first is handled).</summary>
    Private Shared Sub XDoubleClickLive(ByVal c As Control, ByVal r As Drawing.Rectangle)
        Dim p = c.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
        XDo(String.Format("mousemove {0} {1}", p.X, p.Y))
        Using x = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("xdotool", "click --repeat 2 --delay 150 1") With {.UseShellExecute = False})
            While Not x.HasExited
                Application.DoEvents()
                Threading.Thread.Sleep(5)
            End While
        End Using
        Pump()
    End Sub

    ''' <summary>A user's double-click on an article in the pane Preislisten adds it as a position of the
    ''' open document (FMDI.GridArtikel_DoubleClickRow), also when the first click has opened the cell's editor. The keys
    ''' then go to the new position's Anzahl, which newArtikelRow puts in edit (FChild.8); the price list's article keeps its name.</summary>
    <Fact>
    Public Sub DoubleClickOnPriceListArticleAddsPosition()
        Query("INSERT INTO Produkt (Produkt, `keyS`) VALUES ('Doppelklick Bereich', 0)")
        Dim proid = CInt(Query("SELECT MAX(ProID) FROM Produkt").Rows(0)(0))
        Query("INSERT INTO Artikel (WgpID, ProID, Bezeichnung, ME, EK, VK, MWST, gelistet, keyZ, keyA, `keyS`, keyP, Datum) VALUES (1, @p0, 'Float 6 mm Doppelklick', 'm²', 10, 20, 19, 1, 0, 0, 0, '0', CURDATE())", proid)
        Dim klid = NewCustomer("Glaserei Doppelklick")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = NewDocument("SdsInvoiceGridR")
                      f.setKunde(New clsAdress(klid, -1), True)
                      ClickTool(f, "Speichern")
                      Dim ftabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Member(f, "UltraTabControl1")
                      ftabs.SelectedTab = ftabs.Tabs(2)
                      Dim g = PriceListPane(proid)
                      XDoubleClickLive(g, g.Rows(0).Cells("Bezeichnung").GetUIElement().Rect)
                      Dim pos As UltraGrid = Member(f, "UltraGrid1")
                      Assert.Equal({"Float 6 mm Doppelklick"}, pos.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Bezeichnung").Value)).ToArray())
                      XDo("type 3")
                      Assert.Equal("3", pos.Rows(0).Cells("Anzahl").Text)
                      Assert.Equal("Float 6 mm Doppelklick", g.Rows(0).Cells("Bezeichnung").Text)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>These articles (a new product's) in the pane Preislisten of a new invoice, the window moved until they are seen,
    ''' and the mouse (real) resting on the first till its info (popInfo, after the delay set under Extras) has opened. Gives the document
    ''' frame, its popInfo and where each article's name is on the screen.</summary>
    Private Shared Function PriceListInfoOpened(ByVal ParamArray names As String()) As (m As FMDI, pop As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool, at As Func(Of Integer, Drawing.Rectangle))
        Query("INSERT INTO Produkt (Produkt, `keyS`) VALUES ('Info Bereich', 0)")
        Dim proid = CInt(Query("SELECT MAX(ProID) FROM Produkt").Rows(0)(0))
        For Each n In names
            Query("INSERT INTO Artikel (WgpID, ProID, Bezeichnung, ME, EK, VK, MWST, gelistet, keyZ, keyA, `keyS`, keyP, Datum) VALUES (1, @p0, @p1, 'm²', 10, 20, 19, 1, 0, 0, 0, '0', CURDATE())", proid, n)
        Next
        NewDocument("SdsInvoiceGridR")
        Dim m = Application.OpenForms.OfType(Of FMDI).Last()
        Dim g = PriceListPane(proid)
        Dim at = Function(i As Integer) g.RectangleToScreen(g.Rows(i).Cells("Bezeichnung").GetUIElement().Rect)
        ' the window may be larger than the test's screen: it is moved until the articles are seen
        Dim last = at(names.Length - 1)
        m.Location += New Drawing.Size(Math.Min(0, Screen.PrimaryScreen.WorkingArea.Right - 10 - last.Right), Math.Min(0, Screen.PrimaryScreen.WorkingArea.Bottom - 10 - last.Bottom))
        Pump()
        XDo(String.Format("mousemove {0} {1}", at(0).X + 20, at(0).Y + at(0).Height \ 2))
        Pump(3000)
        Return (m, CType(Member(m, "UltraToolbarsManager1"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools("popInfo"), at)
    End Function

    ''' <summary>The mouse (real) resting on an article of the pane Preislisten shows its info (popInfo, after the delay
    ''' set under Extras) by the pointer; it stays open while the mouse rests there and closes as the mouse goes to the next article.</summary>
    <Fact>
    Public Sub PriceListArticleRestedOnShowsInfoTillMouseMoves()
        InProgram(Sub()
                      Dim p = PriceListInfoOpened("Hover Floatglas 4 mm", "Hover Floatglas 6 mm")
                      Assert.True(p.pop.IsOpen)
                      Assert.StartsWith("Hover Floatglas 4 mm", CType(Member(p.m, "infoLabel"), Control).Text)
                      XDo(String.Format("mousemove {0} {1}", p.at(1).X + 20, p.at(1).Y + p.at(1).Height \ 2))
                      Assert.False(p.pop.IsOpen)
                      Assert.Empty(UnexpectedMessages())
                  End Sub)
    End Sub

    ''' <summary>The info of an article of the pane Preislisten, opened by the mouse (real) resting on it, stays open while
    ''' the mouse moves a little right and down within its cell: it opens a cursor's height below the pointer, not in its way.</summary>
    <Fact>
    Public Sub PriceListInfoStaysAsMouseMovesWithinArticle()
        InProgram(Sub()
                      Dim p = PriceListInfoOpened("Weg Floatglas 4 mm")
                      Assert.True(p.pop.IsOpen)
                      XDo(String.Format("mousemove {0} {1}", p.at(0).X + 50, p.at(0).Y + p.at(0).Height \ 2 + 3))
                      Dim stayed = p.pop.IsOpen
                      For n = 1 To 20
                          Pump(100)
                          stayed = stayed AndAlso p.pop.IsOpen
                      Next
                      Assert.True(stayed)
                      Assert.Empty(UnexpectedMessages())
                  End Sub)
    End Sub

    ''' <summary>F2 typed in a position's cell while editing it ends the edit, keeping the text, and adds a new
    ''' position (FChild.UltraGrid1_KeyUp), as F2 on a cell not in edit does. The new position stands at once at its
    ''' place by Nr, after the position typed in.</summary>
    <Fact>
    Public Sub F2WhileTypingInPositionAddsRow()
        Dim klid = NewCustomer("Glaserei F2")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = NewDocument("SdsInvoiceGridR")
                      f.setKunde(New clsAdress(klid, -1), True)
                      ClickTool(f, "Speichern")
                      Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Member(f, "UltraTabControl1")
                      tabs.SelectedTab = tabs.Tabs(2)
                      Pump(50)
                      ClickTool(f, "addRowA")
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      Dim typed = grid.Rows(0)
                      XClick(grid, typed.Cells("Bezeichnung").GetUIElement().Rect)
                      XDo("type --delay 30 Klarglas")
                      XDo("key F2")
                      Assert.Equal(2, grid.Rows.Count)
                      Assert.Equal("Klarglas", CStr(typed.Cells("Bezeichnung").Value))
                      Assert.Equal({"Klarglas", "Neu"}, grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Bezeichnung").Value)).ToArray())
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A position's text (Bezeichnung, a multi-line cell) typed with Enter between its lines keeps both lines, as the
    ''' library's multi-line editor takes Enter: "Isolierglas", Enter, "Ug 1,1", Tab gives the two-line text, stored in RArtikel.</summary>
    <Fact>
    Public Sub PositionTextTakesEnterAsNewLine()
        Dim klid = NewCustomer("Glaserei Zeilen")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 10)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      Dim pos = grid.Rows(0)
                      UnderLoop(grid, MoveToCell(grid, pos.Cells("Bezeichnung"), 5), "click 1", "type Isolierglas", "key Return", "type ""Ug 1,1""", "key Tab")
                      ClickTool(f, "Speichern")
                      Dim lines = Function(t As Object) CStr(t).Split({vbCrLf, vbLf}, StringSplitOptions.None)
                      Assert.Equal({"Isolierglas", "Ug 1,1"}, lines(pos.Cells("Bezeichnung").Value))
                      Assert.Equal({"Isolierglas", "Ug 1,1"}, lines(Query("SELECT Bezeichnung FROM RArtikel WHERE FNr=@p0", f.BelegID).Rows(0)(0)))
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Shift+Tab in a position goes back to the previous cell that takes edits, as Tab goes on to the next: a new row's
    ''' quantity typed into its open Anzahl editor (F2), Shift+Tab, Shift+Tab, its text typed into Bezeichnung; both are kept.</summary>
    <Fact>
    Public Sub ShiftTabGoesBackInPosition()
        Dim klid = NewCustomer("Glaserei Zurueck")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 10)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      UnderLoop(grid, MoveToCell(grid, grid.Rows(0).Cells("Bezeichnung"), 5), "click 1", "key F2", "type 3", "key shift+Tab", "key shift+Tab", "type Klarglas", "key Tab")
                      Dim added = grid.Rows(1)
                      Assert.Equal("Klarglas", CStr(added.Cells("Bezeichnung").Value))
                      Assert.Equal(3.0, CDbl(added.Cells("Anzahl").Value), 2)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A real click on the button part of the ribbon's "Artikel-Zeile (F2)" (a segmented menu tool, its arrow
    ''' holding "Artikel-Zeile einfügen") adds a position, as its tooltip says; it opened the menu only.</summary>
    <Fact>
    Public Sub ClickOnArticleLineButtonAddsPosition()
        Dim klid = NewCustomer("Glaserei Zeilenknopf")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = NewDocument("SdsInvoiceGridR")
                      f.setKunde(New clsAdress(klid, -1), True)
                      ClickTool(f, "Speichern")
                      Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Member(f, "UltraTabControl1")
                      tabs.SelectedTab = tabs.Tabs(2)
                      Pump(50)
                      Dim item = ToolItems(f.MdiParent).Single(Function(i) i.Name = "addRowA" AndAlso i.Visible)
                      XClick(item.Owner, New Drawing.Rectangle(item.Bounds.X, item.Bounds.Y, item.Bounds.Width \ 2, item.Bounds.Height))
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      Assert.Equal({"Neu"}, grid.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Bezeichnung").Value)).ToArray())
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In the price info a pane of 100 x 50 cm whose Anzahl is changed to 2 shows 1 m² and 6 lfm (FChild.calcAufmass
    ''' on the cell's change): the running metres took the Anzahl before the change (1).</summary>
    <Fact>
    Public Sub PriceInfoShowsPerimeterOfAllPanes()
        RunUI(Sub()
                  GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      ClickTool(Stg.frmL, "PI")
                      Dim f = Application.OpenForms.OfType(Of FChild).Last
                      ClickTool(f, "addRowA")
                      ClickTool(f, "showAufmass")
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      Dim row = grid.Rows(0)
                      TypeIntoCell(grid, row.Cells("Breite"), "100")
                      TypeIntoCell(grid, row.Cells("Höhe"), "50")
                      TypeIntoCell(grid, row.Cells("Anzahl"), "2")
                      grid.UpdateData()
                      Pump(50)
                      Assert.Equal("1,00 m2", CType(Member(f, "InfoFläche"), Control).Text)
                      Assert.Equal("6,00 lfm", CType(Member(f, "InfoUmfang"), Control).Text)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The ribbon's Volumen (CalcVolume) opens dlgFChildVolume with the volume of a pane of the document, and its
    ''' OK adds the volume article; the dialog's data (clsDataPositionen.ToVolumeData) failed with "Unbound reference in the
    ''' aggregate expression" (the copied articles kept their sums over the surcharges). With sizes rounded up to multiples of 3
    ''' (UseCalc3) a height of 1001 counts as 1002 (it counted as 1005).</summary>
    <Fact>
    Public Sub VolumeDialogAddsVolumeArticle()
        Dim klid = NewCustomer("Glaserei Volumen")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      CFG.Globale.VolumeCalculation = New sdsConfiguration.ParameterVolumeCalculation With {.UseCalc3 = True}
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 80)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      With grid.Rows(0)
                          .Cells("Breite").Value = 999
                          .Cells("Höhe").Value = 1001
                          .Cells("Dicke").Value = 4
                          .Cells("Anzahl").Value = 2
                      End With
                      grid.UpdateData()
                      Dim vol As Double = 0
                      OnDialog(Of dlgFChildVolume)(Sub(d)
                                                       vol = CDbl(CType(Member(d, "Anzahl"), Object).Value)
                                                       CType(Member(d, "cmdOK"), Object).PerformClick()
                                                       CType(Member(d, "cmdClose"), Object).PerformClick()
                                                   End Sub)
                      ClickTool(f, "CalcVolume")
                      Pump(200)
                      Assert.Equal(Math.Round(2 * 999 * 1002 * 4 * 2.5 / 1000000, 2), vol)
                      Assert.Equal(2, grid.Rows.Count)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      CFG.Globale.VolumeCalculation = New sdsConfiguration.ParameterVolumeCalculation
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In the price info's positions grid F3 typed while the new position's Anzahl is edited (as F2 leaves it) opens the
    ''' blank article (dlgEditA, FChild.UltraGrid1_KeyUp): the grid gets the key's KeyUp from the cell's editor.</summary>
    <Fact>
    Public Sub F3WhileTypingInPriceInfoOpensBlankArticle()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      ClickTool(Stg.frmL, "PI")
                      Dim grid As UltraGrid = Member(Application.OpenForms.OfType(Of FChild).Last, "UltraGrid1")
                      XClick(grid, New Drawing.Rectangle(200, 60, 10, 10))
                      XDo("key F2")
                      XDo("type 2")
                      Dim shown = False
                      Dim tm As New Windows.Forms.Timer With {.Interval = 150}
                      AddHandler tm.Tick, Sub()
                                              Dim d = Application.OpenForms.OfType(Of dlgEditA).FirstOrDefault
                                              If d Is Nothing OrElse Not d.Visible Then Exit Sub
                                              shown = True
                                              d.Close()
                                          End Sub
                      tm.Start()
                      XDo("key F3")
                      Pump(500)
                      tm.Stop()
                      Assert.True(shown, "dlgEditA")
                      Assert.Equal(2.0, CDbl(grid.Rows(0).Cells("Anzahl").Value), 2)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The document editor's delivery-date popup (Lieferung) shows its whole month within the month view:
    ''' a real double-click on a Sunday inserts it, a click on the next-month arrow shows the next month.</summary>
    <Fact>
    Public Sub DeliveryCalendarShowsWholeMonth()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = NewDocument("SdsInvoiceGridR")
                      Dim lief As Control = Member(f, "Lieferung")
                      ' A new invoice shows the current month there; emptied, the double-click puts the day in alone.
                      lief.Text = ""
                      XClick(lief, New Drawing.Rectangle(lief.Width - 10, 0, 10, lief.Height))
                      Pump()
                      Dim cal = DeliveryCalendar(f)
                      Dim first = cal.GetDisplayRange(True).Start
                      Dim sunday = first.AddDays(7 + (7 - CInt(first.DayOfWeek)) Mod 7)
                      Dim at = Function(area As MonthCalendar.HitArea, d As Date) CalendarArea(cal, area, d)
                      XClick(cal, at(MonthCalendar.HitArea.Date, sunday), 2)
                      Pump()
                      Assert.Equal(Of Date?)(sunday, CType(Member(f, "UltraCalendarInfo1"), Infragistics.Win.UltraWinSchedule.UltraCalendarInfo).ActiveDay?.Date)
                      Assert.Equal(CType(Member(f, "LabelFormatLieferung"), Control).Text, lief.Text)
                      XClick(cal, at(MonthCalendar.HitArea.NextMonthButton, Nothing))
                      Pump()
                      Assert.Equal(first.AddMonths(1), cal.GetDisplayRange(True).Start)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The month calendar within the delivery-date popup (UltraMonthViewMulti1).</summary>
    Private Shared Function DeliveryCalendar(ByVal f As FChild) As MonthCalendar
        Return CType(Member(f, "UltraMonthViewMulti1"), Control).Controls.OfType(Of MonthCalendar).Single
    End Function

    ''' <summary>An UnderLoop step that moves the mouse onto the day of the calendar, both read as its turn comes (the click is a step
    ''' of its own, "click 1").</summary>
    Friend Shared Function PointAtDay(ByVal cal As Func(Of MonthCalendar), ByVal day As Func(Of Date)) As Action
        Return Sub() XDo(ClickAt(cal(), CalendarArea(cal(), MonthCalendar.HitArea.Date, day())).Replace(" click 1", ""))
    End Function

    ''' <summary>The calendar a date editor's own ▼ shows (while shown).</summary>
    Friend Shared Function OwnCalendar(ByVal editor As Object) As MonthCalendar
        Return CType(CType(CType(Member(editor, "popup"), ToolStripDropDown).Items(0), ToolStripControlHost).Control, MonthCalendar)
    End Function

    ''' <summary>Where the calendar shows this area (for a date area: the day d), by its own hit test.</summary>
    Friend Shared Function CalendarArea(ByVal cal As MonthCalendar, ByVal area As MonthCalendar.HitArea, ByVal d As Date) As Drawing.Rectangle
        Dim c = (From x In Enumerable.Range(0, cal.Width) From y In Enumerable.Range(0, cal.Height) Let h = cal.HitTest(x, y)
                 Where h.HitArea = area AndAlso (area <> MonthCalendar.HitArea.Date OrElse h.Time.Date = d) Select x, y).ToList
        Return Drawing.Rectangle.FromLTRB(c.Min(Function(p) p.x), c.Min(Function(p) p.y), c.Max(Function(p) p.x) + 1, c.Max(Function(p) p.y) + 1)
    End Function

    ''' <summary>The delivery-date popup shows its group (UGroupLieferung) whole: each shown control within its container,
    ''' the OK row and all six format options; real clicks on "KW", on a day and on OK put "KW &lt;week&gt; &lt;year&gt;" into Lieferung,
    ''' and Speichern stores it.</summary>
    <Fact>
    Public Sub DeliveryPopupTakesCalendarWeek()
        Dim klid = NewCustomer("Glaserei Lieferwoche")
        RunUI(Sub()
                  GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = NewDocument("SdsInvoiceGridR")
                      f.setKunde(New clsAdress(klid, -1), True)
                      Dim lief As Control = Member(f, "Lieferung")
                      XClick(lief, New Drawing.Rectangle(lief.Width - 10, 0, 10, lief.Height))
                      Dim group As Control = Member(f, "UGroupLieferung")
                      Dim cut = (From c In FindControls(Of Control)(group.Parent) Where c.Visible AndAlso
                                 Not c.Parent.RectangleToScreen(c.Parent.ClientRectangle).Contains(c.RectangleToScreen(c.ClientRectangle)) Select c.Name & " " & c.Text).ToList
                      Assert.Empty(cut)
                      Dim kw = CType(Member(f, "UltraOptionFormatLieferung"), Control).Controls.Cast(Of Control).Single(Function(c) c.Text = "KW")
                      XClick(kw, kw.ClientRectangle)
                      Dim cal = DeliveryCalendar(f)
                      Dim day = cal.GetDisplayRange(True).Start.AddDays(10)
                      XClick(cal, CalendarArea(cal, MonthCalendar.HitArea.Date, day))
                      Dim ok As Control = Member(f, "cmdLieferungOK")
                      XClick(ok, ok.ClientRectangle)
                      Dim week = "KW " & New Globalization.CultureInfo("de-DE").Calendar.GetWeekOfYear(day, Globalization.CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday) & " " & day.Year
                      Assert.Equal(week, lief.Text)
                      ClickTool(f, "Speichern")
                      Assert.Equal(week, CStr(Query("SELECT Lieferung FROM R WHERE FID=@p0", f.BelegID).Rows(0)(0)))
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>With no room below its box (the program's window moved down until Lieferung ends 60 px above the
    ''' screen's foot), the delivery-date popup opens above the box, whole on the screen, as Windows drop-downs do.</summary>
    <Fact>
    Public Sub DeliveryPopupOpensAboveWithoutRoomBelow()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = NewDocument("SdsInvoiceGridR")
                      Dim lief As Control = Member(f, "Lieferung")
                      Dim scr = Screen.FromControl(lief).Bounds
                      f.MdiParent.Top += scr.Bottom - 60 - lief.RectangleToScreen(lief.ClientRectangle).Bottom
                      Pump()
                      XClick(lief, New Drawing.Rectangle(lief.Width - 10, 0, 10, lief.Height))
                      Dim box = lief.RectangleToScreen(lief.ClientRectangle), popup = CType(Member(f, "UGroupLieferung"), Control).Parent.Bounds
                      Assert.True(scr.Contains(popup), popup.ToString)
                      Assert.Equal(box.Top, popup.Bottom)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A new offer (Zahlungsziel 14 days): a day picked by real clicks in Datum's own calendar (its ▼) counts as
    ''' the user's edit, as a typed date does: Fälligkeit (ZZ) follows, Datum plus the term's days (it stayed as it was).</summary>
    <Fact>
    Public Sub DueDateFollowsDayPickedInDatumCalendar()
        InProgram(Sub()
                      Dim f = NewDocument("SdsInvoiceGridA")
                      f.MdiParent.Bounds = Screen.PrimaryScreen.Bounds ' Datum stands at the right of Kopfdaten, beyond the window's first size
                      Pump()
                      Dim datum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor = Member(f, "Datum"), button As Control = Member(datum, "dropButton")
                      Dim was = CDate(datum.Value), day = New Date(was.Year, was.Month, If(was.Day = 10, 12, 10))
                      UnderLoop(f, ClickAt(button, button.ClientRectangle), PointAtDay(Function() OwnCalendar(datum), Function() day), "click 1")
                      Dim days = CInt(CType(Member(f, "ZZID"), UltraCombo).ActiveRow.Cells("Zahlungsziel").Value)
                      Assert.Equal(14, days)
                      Assert.Equal(day & " " & day.AddDays(days), CStr(datum.Value) & " " & CStr(Member(Member(f, "ZZ"), "Value")))
                      Assert.Empty(UnexpectedMessages())
                  End Sub)
    End Sub

    ''' <summary>Runs a message loop (Application.Run with the window of this control as its main form, as the program runs its main
    ''' window) while the steps run in turn: a String is one run of xdotool with these arguments (at a user's pace; a Func(Of String) gives
    ''' them as its turn comes, for a control shown only by then), an Action runs on the UI thread between them. The loop's end is
    ''' posted to its main form (Mono posts it to its first thread's window without one).</summary>
    Friend Shared Sub UnderLoop(ByVal window As Control, ParamArray steps() As Object)
        Dim ctx As New ApplicationContext(CType(window.TopLevelControl, Form))
        Dim i = 0
        Dim typing As Threading.Tasks.Task = Nothing
        Dim err As Exception = Nothing
        Dim t As New Timer With {.Interval = 150}
        Dim modalBefore = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
        AddHandler t.Tick, Sub()
                               If typing IsNot Nothing AndAlso Not typing.IsCompleted Then Exit Sub
                               ' a message that the last step opened late (a loaded machine) would take the exit in its own loop, and this one would wait for ever
                               If i >= steps.Length AndAlso Application.OpenForms.Cast(Of Form).Any(Function(x) x.Modal AndAlso Not modalBefore.Contains(x)) Then Exit Sub
                               If i >= steps.Length OrElse err IsNot Nothing Then t.Stop() : ctx.ExitThread() : Exit Sub
                               Dim s = steps(i)
                               i += 1
                               If TypeOf s Is Func(Of String) Then s = CType(s, Func(Of String))()
                               If TypeOf s Is String Then
                                   typing = Threading.Tasks.Task.Run(Sub()
                                                                         Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("xdotool", CStr(s)) With {.UseShellExecute = False}).WaitForExit()
                                                                         Threading.Thread.Sleep(300)
                                                                     End Sub)
                               Else
                                   Try
                                       CType(s, Action)()
                                   Catch ex As Exception
                                       err = ex
                                   End Try
                               End If
                           End Sub
        t.Start()
        Application.Run(ctx)
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>xdotool's move to a point of a grid cell: dx from its left edge (its drop-down button lies at the right), half its height.</summary>
    Friend Shared Function MoveToCell(ByVal grid As UltraGrid, ByVal cell As UltraGridCell, ByVal dx As Integer) As String
        Dim r = cell.GetUIElement().Rect
        Dim p = grid.PointToScreen(New Drawing.Point(r.X + If(dx < 0, r.Width + dx, dx), r.Y + r.Height \ 2))
        Return String.Format("mousemove {0} {1}", p.X, p.Y)
    End Function

    ''' <summary>A position's MWST (a list cell the user edits, click action Default): a click on its drop-down button,
    ''' F4 and Alt+Down each open its list; Up and Down in the open list move in the list and the row stays.</summary>
    <Fact>
    Public Sub VatListOpensByButtonF4AndAltDown()
        Dim klid = NewCustomer("Glaserei MWST-Liste")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 10, 20)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      Dim v = FindControls(Of DataGridView)(grid).First(Function(c) c.Visible)
                      Dim first = grid.Rows(0)
                      Dim seen As New List(Of String)
                      Dim see = Function(tag As String) CType(Sub()
                                                                 Dim cb = TryCast(v.EditingControl, ComboBox)
                                                                 seen.Add(tag & ":" & (cb IsNot Nothing AndAlso cb.DroppedDown).ToString & "," & If(cb Is Nothing, "", cb.Text) & "," & grid.ActiveRow.Index)
                                                             End Sub, Action)
                      UnderLoop(grid, MoveToCell(grid, first.Cells("Bezeichnung"), 5), "click 1", "key Escape",
                                MoveToCell(grid, first.Cells("MWSt"), -6), "click 1", see("button"), "key Up", see("up"), "key Down", see("down"),
                                "key Escape", "key Escape", "key F4", see("F4"), "key Escape", "key Escape", "key alt+Down", see("altdown"), "key Escape", "key Escape")
                      Assert.Equal({"button:True,19,00 %,0", "up:True,7,00 %,0", "down:True,19,00 %,0", "F4:True,19,00 %,0", "altdown:True,19,00 %,0"}, seen.ToArray())
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A position's MWST changed by the user raises CellChange, so FChild recomputes its Brutto: Netto 10,00 at 19 %,
    ''' "7" Tab gives 10,70, then F4, "0", Return gives 10,00, on screen and in RArtikel.</summary>
    <Fact>
    Public Sub VatPickRecomputesGross()
        Dim klid = NewCustomer("Glaserei MWST-Brutto")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 10)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      Dim pos = grid.Rows(0)
                      Dim at7 As Object = Nothing
                      UnderLoop(grid, MoveToCell(grid, pos.Cells("MWSt"), 5), "click 1", "type 7", "key Tab", CType(Sub() at7 = pos.Cells("Brutto").Value, Action),
                                MoveToCell(grid, pos.Cells("MWSt"), 5), "click 1", "key Escape", "key F4", "type 0", "key Return")
                      Assert.Equal(10.7, CDbl(at7), 2)
                      Assert.Equal(0.0, CDbl(pos.Cells("MWSt").Value), 2)
                      Assert.Equal(10.0, CDbl(pos.Cells("Brutto").Value), 2)
                      Assert.Equal(10.0, CDbl(Query("SELECT Brutto FROM RArtikel WHERE FNr=@p0", f.BelegID).Rows(0)(0)), 2)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Esc in a position's MWST list puts back the rate the cell had as its edit began, as in a text cell, and
    ''' FChild recomputes from it: 19 %, a click on its button, Up (7 %: Brutto 10,70), Esc, Esc gives 19 % and 11,90 again, on
    ''' screen and in RArtikel (stored as the next row is clicked).</summary>
    <Fact>
    Public Sub VatEscPutsBackRateAndGross()
        Dim klid = NewCustomer("Glaserei MWST-Esc")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 10, 20)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      Dim pos = grid.Rows(0)
                      Dim at7 As Object = Nothing
                      UnderLoop(grid, MoveToCell(grid, pos.Cells("MWSt"), -6), "click 1", "key Up", CType(Sub() at7 = pos.Cells("Brutto").Value, Action), "key Escape", "key Escape",
                                MoveToCell(grid, grid.Rows(1).Cells("Bezeichnung"), 5), "click 1")
                      Assert.Equal(10.7, CDbl(at7), 2)
                      Assert.Equal("19,00 %", pos.Cells("MWSt").Text)
                      Assert.Equal("11,90", pos.Cells("Brutto").Text)
                      Dim stored = Query("SELECT MWSt, Brutto FROM RArtikel WHERE FNr=@p0 AND Bezeichnung='Position 1'", f.BelegID).Rows(0)
                      Assert.Equal(19.0, CDbl(stored(0)), 2)
                      Assert.Equal(11.9, CDbl(stored(1)), 2)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>On a position's MWST selected by a click (not in edit), Alt+Down opens its list with the keys in it: Up, Up,
    ''' Down move in the list (the row stays) and Return takes 7 %, so Netto 10,00 gives Brutto 10,70, on screen and in RArtikel.</summary>
    <Fact>
    Public Sub VatListKeysAfterAltDownOnSelectedCell()
        Dim klid = NewCustomer("Glaserei MWST-Tasten")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 10, 20)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      Dim pos = grid.Rows(0)
                      Dim seen = ""
                      UnderLoop(grid, MoveToCell(grid, pos.Cells("MWSt"), 5), "click 1", "key alt+Down", "key Up", "key Up", "key Down",
                                CType(Sub() seen = pos.Cells("MWSt").Text & "," & grid.ActiveRow.Index, Action), "key Return")
                      Assert.Equal("7,00 %,0", seen)
                      Assert.Equal(7.0, CDbl(pos.Cells("MWSt").Value), 2)
                      Assert.Equal(10.7, CDbl(pos.Cells("Brutto").Value), 2)
                      Assert.Equal(10.7, CDbl(Query("SELECT Brutto FROM RArtikel WHERE FNr=@p0 AND Netto=10", f.BelegID).Rows(0)(0)), 2)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>One click is never a double click. A click on position 2's MWST cell, one on its drop-down
    ''' button, 7 % picked by a click (the editor stays open), then one click in the middle of position 1's MWST cell; then a double
    ''' click on position 2's MWST cell (its list opens), 19 % picked, and again one click on position 1's MWST cell: that row is
    ''' active, no position dialog (dlgEditA) opens and none of the single clicks raises DoubleClickRow (Mono hands the view's press
    ''' on to a list editor that it shows, which took it as a double click's second press; and the double click's button-up went to
    ''' the list, so Mono counted the view's next press as a double click's too).</summary>
    <Fact>
    Public Sub VatPickThenOneClickOnOtherRowOpensNoDialog()
        Dim klid = NewCustomer("Glaserei MWST-Klick")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 10, 20)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      Dim v = FindControls(Of DataGridView)(grid).First(Function(c) c.Visible)
                      Dim first = grid.Rows(0).Cells("MWSt"), second = grid.Rows(1).Cells("MWSt")
                      Dim doubles = 0, opened = False, counted = True
                      AddHandler grid.DoubleClickRow, Sub() If counted Then doubles += 1
                      Dim pick = Function(item As Integer) CType(Function() As String
                                                                     Dim cb = CType(v.EditingControl, ComboBox)
                                                                     Dim p = cb.PointToScreen(New Drawing.Point(10, cb.Height + cb.ItemHeight * (2 * item + 1) \ 2))
                                                                     Return String.Format("mousemove {0} {1} click 1", p.X, p.Y)
                                                                 End Function, Func(Of String))
                      Dim closeOpened As Action = Sub()
                                                      For Each d In Application.OpenForms.OfType(Of dlgEditA).ToList
                                                          opened = True
                                                          d.Close()
                                                      Next
                                                  End Sub
                      Dim middle = MoveToCell(grid, first, first.GetUIElement().Rect.Width \ 2)
                      UnderLoop(grid, MoveToCell(grid, second, 5), "click 1", MoveToCell(grid, second, -6), "click 1", pick(1), middle, "click 1", closeOpened,
                                CType(Sub() counted = False, Action), MoveToCell(grid, second, 5), "click --repeat 2 --delay 80 1", pick(2),
                                CType(Sub() counted = True, Action), middle, "click 1", closeOpened)
                      Assert.False(opened, "dlgEditA")
                      Assert.Equal(0, doubles)
                      Assert.Equal(19.0, CDbl(second.Value), 2)
                      Assert.Equal(0, grid.ActiveRow.Index)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A real double click on a position's row selector (the cell at the row's left end) opens that position's
    ''' dialog (dlgEditA), as a double click on one of its cells does (the row's DoubleClickRow, area RowSelector).</summary>
    <Fact>
    Public Sub DoubleClickOnRowSelectorOpensPosition()
        Dim klid = NewCustomer("Glaserei Zeilenkopf")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 100, 50)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      Dim v = FindControls(Of DataGridView)(grid).First(Function(c) c.Visible AndAlso c.Dock = DockStyle.Fill)
                      Dim shown As String = Nothing
                      OnDialog(Of dlgEditA)(Sub(d)
                                                shown = CStr(CType(Member(d, "rwEdit"), UltraGridRow).Cells("Bezeichnung").Value)
                                                d.Close()
                                            End Sub)
                      XClick(v, v.GetCellDisplayRectangle(-1, 1, False), 2)
                      Pump(300)
                      Assert.Equal("Position 2", shown)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A real click on a position's row selector (the cell at the row's left end) selects that row and makes it the
    ''' active row, as the library does: the active row (where paste, Nach oben/unten and Zuschlag/Rabatt act) stayed the old one.</summary>
    <Fact>
    Public Sub ClickOnRowSelectorActivatesRow()
        Dim klid = NewCustomer("Glaserei Zeilenwahl")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 100, 50, 25)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      grid.ActiveRow = grid.Rows(2)
                      Pump(50)
                      Dim v = FindControls(Of DataGridView)(grid).First(Function(c) c.Visible AndAlso c.Dock = DockStyle.Fill)
                      XClick(v, v.GetCellDisplayRectangle(-1, 0, False))
                      Assert.Equal({"Position 1"}, grid.Selected.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Bezeichnung").Value)).ToArray())
                      Assert.Equal("Position 1", CStr(grid.ActiveRow.Cells("Bezeichnung").Value))
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A surcharge (Zuschlag/Rabatt, dlgFZR) added to a position made in the same session is listed under that position at
    ''' once (its child list was taken while the position's key was not yet given by the save).</summary>
    <Fact>
    Public Sub SurchargeOfNewPositionIsListedUnderIt()
        Dim klid = NewCustomer("Glaserei Neuzuschlag")
        RunUI(Sub()
                  GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = NewDocument("SdsInvoiceGridR")
                      f.setKunde(New clsAdress(klid, -1), True)
                      ClickTool(f, "Speichern")
                      AddArticle(f, "Floatglas 4 mm", 100)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      OnDialog(Of dlgFZR)(Sub(d)
                                              CType(Member(d, "Bezeichnung"), Object).Text = "Kantenschliff"
                                              CType(Member(d, "Anzahl"), Object).Value = 2
                                              CType(Member(d, "Stückpreis"), Object).Value = 5
                                              CType(Member(d, "cmdOK"), Object).PerformClick()
                                              If d.Visible Then d.Close()
                                          End Sub)
                      ClickTool(f, "addZA")
                      Pump(200)
                      Dim v = FindControls(Of DataGridView)(grid).First(Function(c) c.Visible AndAlso c.Dock = DockStyle.Bottom)
                      Dim shown = Enumerable.Range(0, v.RowCount).Select(Function(i) CStr(v.Rows(i).Cells(v.Columns("Bezeichnung").Index).FormattedValue)).ToArray()
                      Assert.Equal(1, CInt(Query("select count(*) from RZuAb where FNr=@p0", f.BelegID).Rows(0)(0)))
                      Assert.Equal(1, shown.Length)
                      Assert.StartsWith("Kantenschliff", shown(0))
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In dlgFZR the mouse (real) resting on the selector of a listed surcharge with a remark shows the remark
    ''' (popInfo) by the pointer, over the rows below; it closes as the mouse leaves that row, so a double click on the next row's
    ''' selector picks that row.</summary>
    <Fact>
    Public Sub SurchargeRemarkClosesAsMouseLeavesItsRow()
        Query("INSERT INTO ZuAbschlag (Bezeichnung, Bemerkung, Betrag, keyz) VALUES ('Bemerkt Facette', 'Facette bis 10 mm', 5, 0), ('Bemerkt Kantenschliff', '', 7, 0)")
        Dim klid = NewCustomer("Glaserei Bemerkung")
        RunUI(Sub()
                  GermanCulture()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = NewDocument("SdsInvoiceGridR")
                      f.setKunde(New clsAdress(klid, -1), True)
                      ClickTool(f, "Speichern")
                      AddArticle(f, "Floatglas 4 mm", 100)
                      Dim picked As String = Nothing, opened As Boolean, open As Boolean = True
                      OnDialog(Of dlgFZR)(Sub(d)
                                              Dim g As UltraGrid = Member(d, "UltraGrid1")
                                              Dim v = FindControls(Of DataGridView)(g).First(Function(c) c.Visible AndAlso c.Dock = DockStyle.Fill)
                                              Dim i = g.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("Bezeichnung").Value) = "Bemerkt Facette").Index
                                              ' the window may be larger than the test's screen: it is moved until the rows are seen
                                              Dim sel = Function(n As Integer) v.RectangleToScreen(v.GetCellDisplayRectangle(-1, n, False))
                                              d.Location += New Drawing.Size(Math.Max(0, 10 - sel(i).X), Math.Min(0, Screen.PrimaryScreen.WorkingArea.Bottom - 10 - sel(i + 1).Bottom))
                                              Pump()
                                              XDo(String.Format("mousemove {0} {1}", sel(i).X + 3, sel(i).Y + sel(i).Height \ 2))
                                              Pump(1500)
                                              Dim pop As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = CType(Member(d, "UltraToolbarsManager1"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools("popInfo")
                                              opened = pop.IsOpen
                                              XDo(String.Format("mousemove {0} {1}", sel(i + 1).X + sel(i + 1).Width \ 2, sel(i + 1).Y + sel(i + 1).Height \ 2))
                                              open = pop.IsOpen
                                              XClick(v, v.GetCellDisplayRectangle(-1, i + 1, False), 2)
                                              picked = CType(Member(d, "Bezeichnung"), Control).Text
                                              d.Close()
                                          End Sub)
                      ClickTool(f, "addZA")
                      Assert.True(opened)
                      Assert.False(open)
                      Assert.Equal("Bemerkt Kantenschliff", picked)
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A blank article (Blanko-Artikel, dlgEditA) of 2 Stk. at 120,00 is listed and stored with Anzahl 2 and Netto
    ''' 240,00: FChild sets the values on the new row whose Anzahl editor newArtikelRow left open, and the edit's end put back 1.</summary>
    <Fact>
    Public Sub BlankArticleKeepsItsQuantity()
        Dim klid = NewCustomer("Glaserei Blanko")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = SavedDocument("SdsInvoiceGridA", klid, 10)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      OnDialog(Of dlgEditA)(Sub(d)
                                                CType(Member(d, "Anzahl"), Object).Value = 2
                                                CType(Member(d, "pStückNetto"), Object).Value = 120
                                                CType(Member(d, "Netto"), Object).Value = 240
                                                CType(Member(d, "cmdOK"), Object).PerformClick()
                                            End Sub)
                      ClickTool(f, "addBlankoA")
                      Pump(200)
                      Dim row = grid.Rows(1)
                      Assert.Equal("2,00", row.Cells("Anzahl").Text)
                      Assert.Equal("240,00", row.Cells("Netto").Text)
                      ClickTool(f, "Speichern")
                      Dim a = Query("SELECT Anzahl, StückPreis, Netto FROM AArtikel WHERE FNr=@p0 AND Nr=2", f.BelegID).Rows(0)
                      Assert.Equal({2.0, 120.0, 240.0}, a.ItemArray.Select(Function(x) CDbl(x)).ToArray())
                      Assert.Empty(UnexpectedMessages())
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Adds the picture file png to the document's first position as the user does: row tool "Grafik hinzufügen" (addPicA),
    ''' frmPIC: Öffnen, the file, OK.</summary>
    Private Shared Sub AddPictureToFirstPosition(ByVal f As FChild, ByVal png As String)
        Dim grid As UltraGrid = Member(f, "UltraGrid1")
        grid.ActiveRow = grid.Rows(0)
        OnDialog(Of frmPIC)(Sub(d)
                                TextTests.OnFileDialog(png)
                                CType(Member(d, "cmd3"), Object).PerformClick()
                                Pump()
                                CType(Member(d, "cmd1"), Object).PerformClick()
                            End Sub)
        ClickTool(f, "addPicA")
        Pump(200)
    End Sub

    ''' <summary>A picture added to an article position (row tool "Grafik hinzufügen", frmPIC: Öffnen, a PNG, OK) is stored
    ''' in imgR and shows in the Bild column at once, with no message; "Grafik löschen" removes it from imgR and hides the column again
    ''' (the positions' article rows carry Bild, the number of their pictures, as the clipboard's rows do).</summary>
    <Fact>
    Public Sub PictureOfPositionIsAddedAndDeleted()
        Dim klid = NewCustomer("Glaserei Bild")
        Dim png = IO.Path.Combine(IO.Path.GetTempPath, "position136.png")
        Using b As New Drawing.Bitmap(40, 30)
            b.Save(png, Drawing.Imaging.ImageFormat.Png)
        End Using
        InProgram(Sub()
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 100, 50)
                      Dim grid As UltraGrid = Member(f, "UltraGrid1")
                      AddPictureToFirstPosition(f, png)
                      Dim aid = CLng(grid.ActiveRow.Cells("AID").Value)
                      Assert.Equal(1L, CLng(Query("SELECT COUNT(*) FROM imgR WHERE refa=@p0", aid).Rows(0)(0)))
                      Assert.False(grid.DisplayLayout.Bands("Artikel").Columns("Img").Hidden)
                      ClickTool(f, "delPicA")
                      Assert.Equal(0L, CLng(Query("SELECT COUNT(*) FROM imgR WHERE refa=@p0", aid).Rows(0)(0)))
                      Assert.True(grid.DisplayLayout.Bands("Artikel").Columns("Img").Hidden)
                      Assert.Empty(UnexpectedMessages())
                  End Sub)
    End Sub

    ''' <summary>An invoice whose position 1 has a picture (Grafik hinzufügen) prints from the list's Drucken with the
    ''' picture in position 1's row: below its text and above position 2's (the print puts it at the end of the row's cell).</summary>
    <Fact>
    Public Sub PictureOfPositionIsPrintedInItsRow()
        Dim kunde = "Bilddruck " & (DateTime.Now.Ticks Mod 100000000).ToString
        Dim klid = NewCustomer(kunde)
        Dim png = IO.Path.Combine(IO.Path.GetTempPath, "position139.png")
        Using b As New Drawing.Bitmap(40, 30), g = Drawing.Graphics.FromImage(b)
            g.Clear(Drawing.Color.Red)
            b.Save(png, Drawing.Imaging.ImageFormat.Png)
        End Using
        InProgram(Sub()
                      Dim f = SavedDocument("SdsInvoiceGridR", klid, 100, 50)
                      AddPictureToFirstPosition(f, png)
                      Dim list = Member(Stg.frmL, "SdsInvoiceGridR")
                      PrintTests.ActivateRow(list, f.BelegID)
                      Dim since = Date.Now.AddSeconds(-1)
                      ClickTool(list, "Drucken")
                      Assert.Contains("Position 2", PrintedPdf(since, kunde))
                      Dim xml = PrintedPdfXml(since, kunde)
                      Dim top = Function(word As String) CInt(Text.RegularExpressions.Regex.Match(xml, "<text top=""(\d+)""[^>]*>" & word).Groups(1).Value)
                      Dim img = Text.RegularExpressions.Regex.Match(xml, "<image top=""(\d+)"" left=""\d+"" width=""\d+"" height=""(\d+)""")
                      Assert.True(img.Success, "picture printed")
                      Assert.InRange(CInt(img.Groups(1).Value), top("Position 1") + 1, top("Position 2") - CInt(img.Groups(2).Value))
                      Assert.Empty(UnexpectedMessages())
                  End Sub)
    End Sub
End Class
