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
End Class
