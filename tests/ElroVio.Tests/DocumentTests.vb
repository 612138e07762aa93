Imports System.Reflection
Imports ElroVio
Imports Infragistics.Win.UltraWinGrid

''' <summary>Offers, orders and invoices (jobs J28-J47): FListe's document lists and FChild, behind the licence check.</summary>
Public Class DocumentTests
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>A member of the program's object, also a Friend one (designer fields, WithEvents properties).</summary>
    Friend Shared Function Member(ByVal obj As Object, ByVal name As String) As Object
        Dim t = obj.GetType
        While t IsNot Nothing
            Dim p = t.GetProperty(name, Flags Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(obj)
            Dim f = t.GetField(name, Flags Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(obj)
            t = t.BaseType
        End While
        Throw New MissingMemberException(obj.GetType.Name, name)
    End Function

    ''' <summary>Clicks the tool with this key on the form's or control's toolbar manager (raises its ToolClick).</summary>
    Friend Shared Sub ClickTool(ByVal owner As Object, ByVal key As String, Optional ByVal manager As String = "UltraToolbarsManager1")
        Dim m As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager = Member(owner, manager)
        Dim raise = GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("RaiseToolClick", Flags)
        raise.Invoke(m, New Object() {m.Tools(key)})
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

    ''' <summary>Messages of the FMDI frame's price-list and address panels, open items of other areas (articles: the
    ''' reserved word KEYS in SQLStrings.ProduktGruppen; addresses: the AP band of GridAdressen). Remove when fixed.</summary>
    Private Shared ReadOnly OtherAreas As String() = {"dlgMessage: Daten abfragen | You have an error in your SQL syntax; check the manual that corresponds to your MariaDB server version for the right syntax to use near 'keyS",
                                                      "dlgMessage: Produktgruppen | DataTable must be set prior to using DataView.",
                                                      "dlgMessage: Layout Adressen | Key not found: AP"}

    Friend Shared Function UnexpectedMessages() As List(Of String)
        SyncLock Messages
            Return Messages.Where(Function(m) Not OtherAreas.Any(Function(o) m.StartsWith(o))).ToList()
        End SyncLock
    End Function

    Friend Shared Function ListGrid(ByVal gridName As String) As UltraGrid
        Return Member(Member(Stg.frmL, gridName), "UltraGrid1")
    End Function

    ''' <summary>Issue 7 / J29: behind the licence check a new invoice with two positions is saved through FListe and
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

    ''' <summary>J29: a new offer and a new order are stored with their position in A/AArtikel and AB/ABArtikel.</summary>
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

    ''' <summary>J30: the invoice list's addR tool "Abschlagsrechnung" (Tag 1) makes an invoice of type keyB 1.</summary>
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

    ''' <summary>J31: a double click on a row of the invoice list opens that invoice with its positions.</summary>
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

    ''' <summary>J32: in a stored invoice a position's net amount is changed, one position deleted and one moved down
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
End Class
