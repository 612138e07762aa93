Imports System.Reflection
Imports ElroVio
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Addresses and CRM: the address list (Adressen, opened from FListe's ribbon),
''' the contact dialog (dlgKontakt) and the list's commands, run from the program's start.
''' </summary>
Public Class AddressTests
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

#Region "Helpers"
    ''' <summary>Clicks a tool of a form's toolbars manager: its ToolClick handler gets the tool.</summary>
    Private Shared Sub ClickTool(ByVal frm As Object, ByVal key As String)
        Dim tm As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager = Member(frm, "UltraToolbarsManager1")
        Dim tool = tm.Tools(key)
        frm.GetType.GetMethod("UltraToolbarsManager1_ToolClick", Flags).Invoke(frm, New Object() {tm, New Infragistics.Win.UltraWinToolbars.ToolClickEventArgs(tool, Nothing)})
    End Sub

    ''' <summary>
    ''' Runs answer once on the first shown form of type T that fits (a modal dialog the next step
    ''' opens). The harness's watcher closes program messages itself, so this is for the program's dialogs.
    ''' </summary>
    Private Shared Sub WhenShown(Of T As Form)(ByVal answer As Action(Of T), Optional ByVal fits As Func(Of T, Boolean) = Nothing)
        Dim w As New Watch
        w.Check = Function()
                      Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso x.Modal AndAlso (fits Is Nothing OrElse fits(x)))
                      If f Is Nothing Then Return False
                      w.Remove()
                      answer(f)
                      Return True
                  End Function
        w.Add()
    End Sub

    ''' <summary>Answers the next row edit template that holds the editor T (sdsProxyAnsprechpartner, sdsProxyPhones).</summary>
    Private Shared Sub WhenEditor(Of T As Control)(ByVal answer As Action(Of T))
        WhenShown(Of Form)(fits:=Function(f) Descendants(f).OfType(Of T).Any, answer:=Sub(f) answer(Descendants(f).OfType(Of T).First))
    End Sub

    ''' <summary>Answers the next phone editor (sdsProxyPhones): the number in the number box it shows, the address in
    ''' Internet where given and shown, then OK.</summary>
    Private Shared Sub WhenPhoneEditor(ByVal number As String, Optional ByVal internet As String = Nothing)
        WhenEditor(Of sdsProxyPhones)(Sub(p)
                                          For Each box In {"Nummer", "NummerMask", "Internet"}
                                              If box = "Internet" AndAlso internet Is Nothing Then Continue For
                                              Dim c As Control = Member(p, box)
                                              If c.Visible Then c.Text = If(box = "Internet", internet, number)
                                          Next
                                          DirectCast(Member(p, "cmdOK"), Control).GetType.GetMethod("PerformClick").Invoke(Member(p, "cmdOK"), Nothing)
                                      End Sub)
    End Sub

    ''' <summary>Looks for the dialog when the loop turns idle and on a fast timer.</summary>
    Private Class Watch
        Public Check As Func(Of Boolean)
        Private busy As Boolean
        Private ReadOnly timer As New Windows.Forms.Timer With {.Interval = 5}
        Public Sub Add()
            Pending.Add(Me)
            AddHandler Application.Idle, AddressOf Look
            AddHandler timer.Tick, AddressOf Look
            timer.Start()
        End Sub
        Public Sub Remove()
            Pending.Remove(Me)
            timer.Stop()
            RemoveHandler Application.Idle, AddressOf Look
        End Sub
        Private Sub Look(ByVal sender As Object, ByVal e As EventArgs)
            If busy Then Exit Sub
            busy = True
            Try
                Check()
            Finally
                busy = False
            End Try
        End Sub
    End Class

    Private Shared ReadOnly Pending As New List(Of Watch)

    ''' <summary>
    ''' Clicks a drop-down button of a form as a user can, only while it shows (else False), and in the menu
    ''' it opens the item of this tool key.
    ''' </summary>
    Private Shared Function ClickMenuItem(ByVal frm As Form, ByVal button As String, ByVal key As String) As Boolean
        Dim b As Infragistics.Win.Misc.UltraDropDownButton = Member(frm, button)
        If Not b.Visible Then Return False
        b.PerformClick()
        Pump()
        Dim tm As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager = Member(frm, "UltraToolbarsManager1")
        Dim menu = DirectCast(Member(tm.Tools(CStr(b.PopupItemKey)), "OpenDropDowns"), List(Of ToolStripDropDown)).Single
        Dim item = menu.Items.Find(key, True).Single
        menu.Close()
        item.PerformClick()
        Return True
    End Function

    ''' <summary>A double click on a row of the grid, as the grid's view gets it from the mouse.</summary>
    Private Shared Sub DoubleClickRow(ByVal grid As UltraGrid, ByVal row As UltraGridRow)
        For Each v In Descendants(grid).OfType(Of DataGridView)()
            Dim i = CInt(v.GetType.GetMethod("RowIndexOf").Invoke(v, New Object() {row}))
            If i >= 0 Then
                Dim col = v.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
                GetType(DataGridView).GetMethod("OnCellDoubleClick", Flags).Invoke(v, New Object() {New DataGridViewCellEventArgs(If(col Is Nothing, -1, col.Index), i)})
                Exit Sub
            End If
        Next
        Throw New Exception("row not shown: " & String.Join(";", Descendants(grid).Select(Function(c) c.GetType.Name & "/" & c.Visible & "/" & If(TypeOf c Is DataGridView, DirectCast(c, DataGridView).RowCount, -1))) & " rows=" & grid.Rows.Count & " h=" & grid.IsHandleCreated)
    End Sub

    Private Shared Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        Dim l As New List(Of Control)
        For Each ch As Control In c.Controls
            l.Add(ch)
            l.AddRange(Descendants(ch))
        Next
        Return l
    End Function

    Private Shared Function OpenAddressList() As Adressen
        ClickTool(Stg.frmL, "Adressen")
        Pump()
        Dim frm = Application.OpenForms.OfType(Of Adressen).FirstOrDefault
        Assert.NotNull(frm)
        Return frm
    End Function

    Private Shared Function Grid(ByVal frm As Adressen) As UltraGrid
        Return DirectCast(Member(frm, "UltraGrid1"), UltraGrid)
    End Function

    Private Shared Function RowOf(ByVal frm As Adressen, ByVal klid As Long) As UltraGridRow
        Return Grid(frm).Rows.FirstOrDefault(Function(r) CLng(r.Cells("KLID").Value) = klid)
    End Function

    Private Shared Function NewCompany(ByVal firma As String) As Long
        Query("INSERT INTO KL (KzFirma, Firma, Strasse, PLZ, Ort, KzAktiv, KNR, LFNr, KzR, ZZID, MS, KatA, PG, ZuAb, ErstDat) VALUES (-1, @p0, 'Hauptstr. 1', '12345', 'Glasstadt', -1, -1, 0, -1, 1, 1, 1, 1, 0, NOW())", firma)
        Return CLng(Query("SELECT MAX(KLID) FROM KL").Rows(0)(0))
    End Function

    Private Shared Function NewPerson(ByVal vorname As String, ByVal nachname As String) As Long
        Query("INSERT INTO KL (KzFirma, Vorname, Nachname, Strasse, PLZ, Ort, KzAktiv, KNR, LFNr, KzR, ZZID, MS, KatA, PG, ZuAb, ErstDat) VALUES (0, @p0, @p1, 'Nebenweg 2', '12345', 'Glasstadt', -1, 0, 0, -1, 1, 1, 1, 1, 0, NOW())", vorname, nachname)
        Return CLng(Query("SELECT MAX(KLID) FROM KL").Rows(0)(0))
    End Function

    ''' <summary>Answers the next file dialog (Mono's DialogForm) with this file name and its Save/Open button.</summary>
    Private Shared Sub WhenFileDialog(ByVal fileName As String)
        WhenShown(Of Form)(fits:=Function(f) f.GetType.Name = "DialogForm", answer:=Sub(f)
                                                                                     Descendants(f).OfType(Of ComboBox).Last(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                                                                                     Descendants(f).OfType(Of Button).First(Function(b) b.Text.Contains("Save") OrElse b.Text.Contains("Open")).PerformClick()
                                                                                 End Sub)
    End Sub

    ''' <summary>Makes a favourite list (FAV key addFavGroup, its name typed into dlgInput).</summary>
    Private Shared Sub NewFavouriteList(ByVal frm As Adressen, ByVal name As String)
        WhenShown(Of dlgInput)(Sub(d)
                                   DirectCast(Member(d, "Bezeichnung"), Control).Text = name
                                   DirectCast(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                               End Sub)
        ClickTool(frm, "addFavGroup")
        Pump()
    End Sub

    ''' <summary>Starts the program behind the licence check, runs the test, ends the program.</summary>
    Private Shared Sub InProgram(ByVal body As Action)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      body()
                  Finally
                      For Each w In Pending.ToList()
                          w.Remove()
                      Next
                      For Each f In Application.OpenForms.OfType(Of Adressen).ToList()
                          f.Close()
                      Next
                      EndProgram()
                  End Try
              End Sub)
    End Sub
#End Region

    ''' <summary>The ribbon's Adressen key opens the address list with the rows of KL.</summary>
    <Fact>
    Public Sub AddressListShowsRows()
        Dim klid = NewCompany("Glas Test GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Assert.NotNull(RowOf(frm, klid))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>A double click on a row opens that contact in dlgKontakt.</summary>
    <Fact>
    Public Sub DoubleClickOpensContact()
        Dim klid = NewCompany("Fenster Doppel KG")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Dim shownFirma As String = Nothing
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   shownFirma = DirectCast(Member(d, "Firma"), Control).Text
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      DoubleClickRow(Grid(frm), RowOf(frm, klid))
                      Assert.Equal("Fenster Doppel KG", shownFirma)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>A real double-click (xdotool) on the active contact of the list (RowSelect) opens it in dlgKontakt
    ''' and starts no cell edit.</summary>
    <Fact>
    Public Sub DoubleClickOnActiveRowOpensContact()
        Dim klid = NewCompany("Glas Aktiv OHG")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Pump()
                      Dim v = Descendants(Grid(frm)).OfType(Of DataGridView).First
                      Dim shownFirma As String = Nothing
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   shownFirma = DirectCast(Member(d, "Firma"), Control).Text
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      XClick(v, v.GetCellDisplayRectangle(v.CurrentCell.ColumnIndex, v.CurrentCell.RowIndex, False), 2)
                      Assert.Equal("Glas Aktiv OHG", shownFirma)
                      Assert.False(v.IsCurrentCellInEditMode)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>newKontakt opens dlgKontakt; its OK saves a company with a customer flag into KL and the list shows it.</summary>
    <Fact>
    Public Sub CreateCompanyThroughTheDialog()
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   DirectCast(Member(d, "Firma"), Control).Text = "Neue Glaserei AG"
                                                   DirectCast(Member(d, "Ort"), Control).Text = "Spiegelberg"
                                                   DirectCast(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "newKontakt")
                      Pump()
                      Dim t = Query("SELECT KLID, KzFirma, KNR, Ort, KzAktiv FROM KL WHERE Firma='Neue Glaserei AG'")
                      Assert.Equal(1, t.Rows.Count)
                      Assert.NotEqual(0, CInt(t.Rows(0)("KzFirma")))
                      Assert.NotEqual(0, CInt(t.Rows(0)("KNR")))
                      Assert.NotEqual(0, CInt(t.Rows(0)("KzAktiv")))
                      Assert.Equal("Spiegelberg", t.Rows(0)("Ort"))
                      Assert.NotNull(RowOf(frm, CLng(t.Rows(0)("KLID"))))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub
    ''' <summary>editKontakt opens the active contact; a changed street is saved by OK.</summary>
    <Fact>
    Public Sub EditContactThroughTheDialog()
        Dim klid = NewCompany("Aender Glas KG")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   DirectCast(Member(d, "Strasse"), Control).Text = "Neuer Weg 7"
                                                   DirectCast(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Assert.Equal("Neuer Weg 7", Query("SELECT Strasse FROM KL WHERE KLID=@p0", klid).Rows(0)(0))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>The Phone tool newPhone adds a phone number to the active contact through the phone edit template (Verbindungen).</summary>
    <Fact>
    Public Sub AddPhoneToContact()
        Dim klid = NewCompany("Telefon Glas GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Pump()
                      WhenPhoneEditor("0221 123456")
                      ClickTool(frm, "newPhone")
                      Pump()
                      Dim t = Query("SELECT Typ, Nummer FROM Verbindungen WHERE KID=@p0", klid)
                      Assert.Equal(1, t.Rows.Count)
                      Assert.Equal(0, CInt(t.Rows(0)("Typ")))
                      Assert.Contains("123456", t.Rows(0)("Nummer").ToString)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>delKontakt asks, and after OK the contact is gone from KL and from the list.</summary>
    <Fact>
    Public Sub DeleteContact()
        Dim klid = NewCompany("Loesch Glas OHG")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Answers.Enqueue(DialogResult.OK)
                      ClickTool(frm, "delKontakt")
                      Pump()
                      Assert.Equal(0, CInt(Query("SELECT COUNT(*) FROM KL WHERE KLID=@p0", klid).Rows(0)(0)))
                      Assert.Null(RowOf(frm, klid))
                      Assert.Single(Messages)
                      Assert.Contains("endgültig löschen", Messages(0))
                  End Sub)
    End Sub

    ''' <summary>deaktivKontakt clears KzAktiv after OK; in the inactive list aktivKontakt sets it again.</summary>
    <Fact>
    Public Sub DeactivateAndReactivateContact()
        Dim klid = NewCompany("Ruhe Glas GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Answers.Enqueue(DialogResult.OK)
                      ClickTool(frm, "deaktivKontakt")
                      Pump()
                      Assert.Equal(0, CInt(Query("SELECT KzAktiv FROM KL WHERE KLID=@p0", klid).Rows(0)(0)))
                      Assert.Null(RowOf(frm, klid))
                      DirectCast(Member(frm, "optAktive"), Infragistics.Win.UltraWinEditors.UltraOptionSet).Value = 0
                      Pump()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Answers.Enqueue(DialogResult.OK)
                      ClickTool(frm, "aktivKontakt")
                      Pump()
                      Assert.NotEqual(0, CInt(Query("SELECT KzAktiv FROM KL WHERE KLID=@p0", klid).Rows(0)(0)))
                      Assert.Equal(2, Messages.Count)
                      Assert.Contains("deaktivieren", Messages(0))
                      Assert.Contains("aktivieren", Messages(1))
                  End Sub)
    End Sub

    ''' <summary>addAP links a person to the active company through dlgSelectionGrid (row and note, cmdAP); GridAP shows it and cmdDelAP with Yes removes only the link.</summary>
    <Fact>
    Public Sub AddAndRemoveContactPerson()
        Dim klid = NewCompany("Partner Glas AG")
        Dim kid = NewPerson("Erika", "Muster")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Pump()
                      WhenShown(Of dlgSelectionGrid)(Sub(d)
                                                         Dim g As UltraGrid = Member(d, "UltraGrid1")
                                                         g.ActiveRow = g.Rows.First(Function(r) CLng(r.Cells("KLID").Value) = kid)
                                                         DirectCast(Member(d, "UltraTextEditor1"), Control).Text = "Einkauf"
                                                         DirectCast(Member(d, "cmdAP"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                     End Sub)
                      ClickTool(frm, "addAP")
                      Pump()
                      Dim t = Query("SELECT KID, Anmerkung FROM vzkontakt WHERE RID=@p0", klid)
                      Assert.Equal(1, t.Rows.Count)
                      Assert.Equal(kid, CLng(t.Rows(0)("KID")))
                      Assert.Equal("Einkauf", t.Rows(0)("Anmerkung"))
                      Dim ap As UltraGrid = Member(frm, "GridAP")
                      Assert.Equal(1, ap.Rows.Count)
                      ap.ActiveRow = ap.Rows(0)
                      ap.ActiveRow.Selected = True
                      Answers.Enqueue(DialogResult.Yes)
                      DirectCast(Member(frm, "cmdDelAP"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Pump()
                      Assert.Equal(0, CInt(Query("SELECT COUNT(*) FROM vzkontakt WHERE RID=@p0", klid).Rows(0)(0)))
                      Assert.Equal(1, CInt(Query("SELECT COUNT(*) FROM KL WHERE KLID=@p0", kid).Rows(0)(0)))
                      Assert.Single(Messages)
                  End Sub)
    End Sub

    ''' <summary>
    ''' Opens the address list, makes the favourite list of this name (addFavGroup, dlgInput), adds these contacts to it
    ''' by a double click with FavEnabled and prints it (cmdFavPrint); returns the window with the phone list.
    ''' </summary>
    Private Shared Function PrintedFavourites(ByVal list As String, ParamArray klids() As Long) As Druck
        Dim frm = OpenAddressList()
        NewFavouriteList(frm, list)
        Dim gid = CLng(Query("SELECT ID FROM StmEinstellungen WHERE K=12 AND Bezeichnung=@p0", list).Rows(0)(0))
        DirectCast(Member(frm, "FavEnabled"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = True
        For Each klid In klids
            DoubleClickRow(Grid(frm), RowOf(frm, klid))
            Pump()
            Assert.Equal(1, CInt(Query("SELECT COUNT(*) FROM libphonefavs WHERE gid=@p0 AND cid=@p1", gid, klid).Rows(0)(0)))
        Next
        DirectCast(Member(frm, "cmdFavPrint"), Infragistics.Win.Misc.UltraButton).PerformClick()
        Pump()
        Return Application.OpenForms.OfType(Of Druck)().Last
    End Function

    ''' <summary>addFavGroup makes a favourite list (dlgInput); with FavEnabled a double click adds the contact; cmdFavPrint shows the phone list with it.</summary>
    <Fact>
    Public Sub PhoneFavouriteListAddContactAndPrint()
        Dim klid = NewCompany("Favorit Glas KG")
        Query("INSERT INTO Verbindungen (KID, Typ, Nummer) VALUES (@p0, 0, '0221 998877')", klid)
        InProgram(Sub()
                      Dim d2 = PrintedFavourites("Glaser Köln", klid)
                      Assert.Contains("Favorit Glas KG", d2.TextControl1.Text)
                      Assert.Contains("998877", d2.TextControl1.Text)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>mergeDuplicate on the kept contact, a double click on the duplicate, cmdMergeNext and cmdMerge move invoices, contact persons and phones to it and delete the duplicate; with only "Bankverbindungen
    ''' übertragen" cleared the phones follow their own box "Angaben zu Telefon ... übertragen" and the bank account is deleted.</summary>
    <Fact>
    Public Sub MergeDuplicateContact()
        Dim keep = NewCompany("Doppel Glas GmbH")
        Dim dup = NewCompany("Doppel Glas GmbH alt")
        Dim kid = NewPerson("Max", "Doppel")
        Query("INSERT INTO R (KLID, Kunde, Anschrift, ANR, ABNR, Datum) VALUES (@p0, 'Doppel Glas GmbH alt', 'Doppel Glas GmbH alt', 0, 0, NOW())", dup)
        Query("INSERT INTO vzkontakt (KID, RID, TypR) VALUES (@p0, @p1, 1)", kid, dup)
        Query("INSERT INTO Verbindungen (KID, Typ, Nummer) VALUES (@p0, 0, '0800 111')", dup)
        Query("INSERT INTO vzbank (KID, Bank) VALUES (@p0, 'Altbank')", dup)
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, keep)
                      ClickTool(frm, "mergeDuplicate")
                      Pump()
                      DoubleClickRow(Grid(frm), RowOf(frm, dup))
                      Pump()
                      DirectCast(Member(frm, "cmdMergeNext"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      ' only "Bankverbindungen übertragen" cleared: the phone follows its own box, the bank account is deleted
                      DirectCast(Member(frm, "UltraCheckMergeBank"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = False
                      DirectCast(Member(frm, "cmdMerge"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Pump()
                      Assert.Equal(0, CInt(Query("SELECT COUNT(*) FROM KL WHERE KLID=@p0", dup).Rows(0)(0)))
                      Assert.Equal(keep, CLng(Query("SELECT KLID FROM R WHERE Kunde='Doppel Glas GmbH alt'").Rows(0)(0)))
                      Assert.Equal(keep, CLng(Query("SELECT RID FROM vzkontakt WHERE KID=@p0", kid).Rows(0)(0)))
                      Assert.Equal(keep, CLng(Query("SELECT KID FROM Verbindungen WHERE Nummer='0800 111'").Rows(0)(0)))
                      Assert.Equal(0, CInt(Query("SELECT COUNT(*) FROM vzbank WHERE Bank='Altbank'").Rows(0)(0)))
                      Assert.Null(RowOf(frm, dup))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>exportXLS writes the shown address list to the .xls file chosen in the save dialog; printList shows it as a printable list.</summary>
    <Fact>
    Public Sub ExportAndPrintAddressList()
        Dim klid = NewCompany("Export Glas AG")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath, "addr2-adressen.xls")
        IO.File.Delete(file)
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      WhenFileDialog(file)
                      ClickTool(frm, "exportXLS")
                      Pump()
                      Assert.True(IO.File.Exists(file), "xls written")
                      Dim bytes = IO.File.ReadAllBytes(file)
                      Assert.Equal(&HD0, CInt(bytes(0)))
                      Assert.Contains("Export Glas AG", Text.Encoding.GetEncoding(28591).GetString(bytes))
                      ClickTool(frm, "printList")
                      Pump()
                      Dim d = Application.OpenForms.OfType(Of Druck)().Last
                      Assert.Contains("Export Glas AG", d.TextControl1.Text)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>The key letter writes a letter to the active contact from the letter template, its address filled in.</summary>
    <Fact>
    Public Sub LetterToContact()
        Dim klid = NewCompany("Brief Glas GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim before = Application.OpenForms.OfType(Of Druck)().Count
                      ClickTool(frm, "letter")
                      Pump()
                      Assert.Equal(before + 1, Application.OpenForms.OfType(Of Druck)().Count)
                      Dim T = Application.OpenForms.OfType(Of Druck)().Last.TextControl1
                      Dim anschrift = TxT.PlatzhalterRead(T, "Anschrift")
                      Assert.Contains("Brief Glas GmbH", anschrift)
                      Assert.Contains("Hauptstr. 1", anschrift)
                      Assert.Contains("12345 Glasstadt", anschrift)
                      Assert.Contains("Mit freundlichen Grüßen", T.Text)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>Printlabel opens the label printer for the active contact; with a label layout added (dlgLabel) a double click on a label puts the address on it.</summary>
    <Fact>
    Public Sub PrintAddressLabel()
        Dim klid = NewCompany("Etikett Glas OHG")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      ClickTool(frm, "printlabel")
                      Pump()
                      Dim lp = Application.OpenForms.OfType(Of frmLabelPrint)().Single
                      WhenShown(Of dlgLabel)(Sub(d)
                                                 Member(d, "EtikettName").Text = "Zweckform 2x4"
                                                 Dim sizes As New Dictionary(Of String, Integer) From {{"PaperMarginL", 5}, {"PaperMarginT", 10}, {"Spalten", 2}, {"Zeilen", 4}, {"EtikettB", 100}, {"EtikettH", 60}, {"RTop", 3}, {"RLeft", 3}, {"RRight", 3}, {"RBottom", 3}}
                                                 For Each kv In sizes
                                                     Member(d, kv.Key).Value = kv.Value
                                                 Next
                                                 DirectCast(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                             End Sub)
                      ClickTool(lp, "add")
                      Pump()
                      Dim T As TXTextControl.TextControl = Member(lp, "TextControl1")
                      Assert.Equal(8, T.TextFrames.Count)
                      Dim frame = T.TextFrames.Cast(Of TXTextControl.TextFrame).First
                      T.GetType.GetMethod("RaiseTextFrameDoubleClicked", Flags).Invoke(T, New Object() {frame})
                      Assert.Contains("Etikett Glas OHG", frame.Text)
                      Assert.Contains("12345 Glasstadt", frame.Text)
                      Assert.Equal(1, CInt(Query("SELECT COUNT(*) FROM StmVorlagen WHERE Bezeichnung='Zweckform 2x4' AND TypCopy=3 AND TmplData IS NOT NULL").Rows(0)(0)))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>In the contact dialog (editKontakt) the status menu menStatus lists the contact states; a chosen state is saved to KL.kStatus by OK.</summary>
    <Fact>
    Public Sub ChangeCustomerStatus()
        Dim klid = NewCompany("Status Glas KG")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim captions As String = Nothing
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   captions = StatusMenu(d)
                                                   ClickTool(d, "S2")
                                                   DirectCast(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Assert.Equal("Aktiver Kunde|Gesperrt|Interessent|Status zurücksetzen", captions)
                      Assert.Equal(2, CInt(Query("SELECT kStatus FROM KL WHERE KLID=@p0", klid).Rows(0)(0)))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>The captions of dlgKontakt's status menu menStatus as its opening fills it.</summary>
    Private Shared Function StatusMenu(ByVal d As dlgKontakt) As String
        Dim tm As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager = Member(d, "UltraToolbarsManager1")
        Dim menu = tm.Tools("menStatus")
        d.GetType.GetMethod("UltraToolbarsManager1_BeforeToolDropdown", Flags).Invoke(d, New Object() {tm, New Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs(menu)})
        Return String.Join("|", Enumerable.Cast(Of Infragistics.Win.UltraWinToolbars.ToolBase)(CType(CType(menu, Object).Tools, IEnumerable)).Select(Function(t) t.SharedProps.Caption))
    End Function

    ''' <summary>frmStamm's Status tab (FListe's button stmContactStatus) lists the contact states by their names; a state added
    ''' there (stored with its name in Bezeichnung) is listed by that name in dlgKontakt's status menu.</summary>
    <Fact>
    Public Sub StatusAddedInMasterDataShownByName()
        Dim klid = NewCompany("Barzahler Glas KG")
        Try
            InProgram(Sub()
                          Dim listed As String = Nothing, captions As String = Nothing
                          WhenShown(Of frmStamm)(Sub(f)
                                                     Dim g = DirectCast(Member(f, "GridStamm"), UltraGrid)
                                                     listed = String.Join("|", g.Rows.Cast(Of UltraGridRow).Select(Function(r) r.Cells("Bezeichnung").Text))
                                                     Dim n = g.DisplayLayout.Bands(0).AddNew()
                                                     n.Cells("Bezeichnung").Value = "Barzahler Probe"
                                                     n.Update()
                                                     f.Close()
                                                 End Sub)
                          DirectCast(Member(Stg.frmL, "stmContactStatus"), Infragistics.Win.Misc.UltraButton).PerformClick()
                          Pump()
                          Dim frm = OpenAddressList()
                          Grid(frm).ActiveRow = RowOf(frm, klid)
                          WhenShown(Of dlgKontakt)(Sub(d)
                                                       captions = StatusMenu(d)
                                                       DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                   End Sub)
                          ClickTool(frm, "editKontakt")
                          Pump()
                          Assert.Equal("Aktiver Kunde|Gesperrt|Interessent", listed)
                          Assert.Equal("Aktiver Kunde|Barzahler Probe|Gesperrt|Interessent|Status zurücksetzen", captions)
                          Assert.Empty(Messages)
                      End Sub)
        Finally
            Query("DELETE FROM StmEinstellungen WHERE K=10 AND Bezeichnung='Barzahler Probe'")
        End Try
    End Sub

    ''' <summary>Opens dlgKontaktStatus from the invoice list's kStatus tool for an invoice of the contact; `answer` acts in the dialog.</summary>
    Private Shared Sub InContactStatusDialog(ByVal klid As Long, ByVal answer As Action(Of dlgKontaktStatus))
        Query("INSERT INTO R (KLID, Kunde, Anschrift, ANR, ABNR, Datum) VALUES (@p0, 'Status KG', 'Status KG', 0, 0, NOW())", klid)
        Stg.frmL.InvoiceDataRefresh(clsFakturaBaseData.TableFakturaModul.R)
        Pump()
        Dim grid As sdsInvoiceGrid = Member(Stg.frmL, "SdsInvoiceGridR")
        grid.activeFID = CLng(Query("SELECT MAX(FID) FROM R").Rows(0)(0))
        WhenShown(answer)
        ClickTool(grid, "kStatus")
        Pump()
    End Sub

    ''' <summary>The invoice list's kStatus opens dlgKontaktStatus for the invoice's contact; its list starts with the null entry
    ''' "- Standard -": picked by real keys (Home in the opened list, Return) and OK, the contact has no status (KL.kStatus NULL).</summary>
    <Fact>
    Public Sub ContactStatusDialogStandardClearsStatus()
        Dim klid = NewCompany("Standard Status KG")
        Query("UPDATE KL SET kStatus=2 WHERE KLID=@p0", klid)
        InProgram(Sub()
                      InContactStatusDialog(klid, Sub(d)
                                                      Dim uc As UltraCombo = Member(d, "UltraCombo1")
                                                      XClick(uc, New Drawing.Rectangle(0, 0, uc.Width - 25, uc.Height))
                                                      XDo("key Home Return")
                                                      Dim ok As Control = Member(Member(d, "SdsButtonBarBottom1"), "cmdOK")
                                                      XClick(ok, ok.ClientRectangle)
                                                  End Sub)
                      Assert.IsType(Of DBNull)(Query("SELECT kStatus FROM KL WHERE KLID=@p0", klid).Rows(0)(0))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>dlgKontaktStatus for a contact without status (kStatus NULL) shows its combo's NullText "- Standard -":
    ''' the combo's edit area (left of its button) holds drawn text, not only its background.</summary>
    <Fact>
    Public Sub ContactStatusDialogShowsStandardForNoStatus()
        Dim klid = NewCompany("Ohne Status KG")
        Dim drawn = -1
        InProgram(Sub()
                      InContactStatusDialog(klid, Sub(d)
                                                      drawn = TextPixels(DocumentTests.FindControls(Of ComboBox)(Member(d, "UltraCombo1")).Single)
                                                      d.Close()
                                                  End Sub)
                      Assert.True(drawn > 0, "text in the edit area: " & drawn)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>"add contacts" (addFavContact) on a favourite list shows the contacts page (first tab) with the active addresses, without an error.</summary>
    <Fact>
    Public Sub AddContactsToFavouriteListShowsTheContacts()
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      NewFavouriteList(frm, "Glaser Aachen")
                      ClickTool(frm, "addFavContact")
                      Pump()
                      Assert.Empty(Messages)
                      Assert.Equal(0, DirectCast(Member(frm, "UltraTabControl1"), Infragistics.Win.UltraWinTabControl.UltraTabControl).SelectedTab.Index)
                      Assert.Equal(1, CInt(DirectCast(Member(frm, "optAktive"), Infragistics.Win.UltraWinEditors.UltraOptionSet).Value))
                  End Sub)
    End Sub

    ''' <summary>In the phone list of two favourites each row holds its contact's name over its place.</summary>
    <Fact>
    Public Sub PhoneListShowsEveryFavouriteInItsRow()
        Dim first = NewCompany("Erste Glas KG")
        Dim second = NewCompany("Zweite Glas GmbH")
        Query("UPDATE KL SET Strasse='Domplatz 3', PLZ='50667', Ort='Köln' WHERE KLID=@p0", second)
        InProgram(Sub()
                      Dim tb = PrintedFavourites("Glaser Bonn", first, second).TextControl1.Tables.GetItem(199)
                      Assert.Equal(2, tb.Rows.Count)
                      Assert.Equal("Erste Glas KG (Glasstadt)" & vbCrLf & "Hauptstr. 1, 12345 Glasstadt", tb.Cells.GetItem(1, 1).Text)
                      Assert.Equal("Zweite Glas GmbH (Köln)" & vbCrLf & "Domplatz 3, 50667 Köln", tb.Cells.GetItem(2, 1).Text)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>With no favourite list yet, a double click with FavEnabled asks to make one; the list named in dlgInput
    ''' is chosen and takes the contact, without an error (the contact went to no list: "Object reference not set").</summary>
    <Fact>
    Public Sub FirstFavouriteListMadeOnDoubleClickTakesTheContact()
        Dim klid = NewCompany("Erstfavorit Glas KG")
        Query("DELETE FROM libphonefavs")
        Query("DELETE FROM StmEinstellungen WHERE K=12")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      DirectCast(Member(frm, "FavEnabled"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = True
                      WhenShown(Of dlgInput)(Sub(d)
                                                 DirectCast(Member(d, "Bezeichnung"), Control).Text = "Glaser Trier"
                                                 DirectCast(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                             End Sub)
                      Answers.Enqueue(DialogResult.Yes)
                      DoubleClickRow(Grid(frm), RowOf(frm, klid))
                      Pump()
                      Dim gid = CLng(Query("SELECT ID FROM StmEinstellungen WHERE K=12 AND Bezeichnung='Glaser Trier'").Rows(0)(0))
                      Assert.Equal(gid.ToString, String.Join(",", Query("SELECT gid FROM libphonefavs WHERE cid=@p0", klid).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)))
                      Assert.Equal(gid, CLng(DirectCast(Member(frm, "UltraComboFAV"), UltraCombo).Value))
                      Assert.Single(Messages)
                      Assert.Contains("keine Favoritenlisten", Messages(0))
                  End Sub)
    End Sub

    ''' <summary>A company's linked contact person shows in GridAP's AP column with its note (GridConverterAP), not "-Fehler-".</summary>
    <Fact>
    Public Sub ContactPersonShowsItsNote()
        Dim klid = NewCompany("Anzeige Glas AG")
        Dim kid = NewPerson("Hans", "Zeiger")
        Query("INSERT INTO vzkontakt (KID, RID, TypR, Anmerkung) VALUES (@p0, @p1, 1, 'Verkauf')", kid, klid)
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Pump()
                      Dim ap As UltraGrid = Member(frm, "GridAP")
                      Assert.Equal(1, ap.Rows.Count)
                      Dim shown = ap.Rows(0).Cells("AP").Text
                      Assert.DoesNotContain("-Fehler-", shown)
                      Assert.Contains("(Verkauf)", shown)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>newAP creates a contact person in the edit template; cmdEditAP on the same row opens it again with its name.</summary>
    <Fact>
    Public Sub EditContactPersonAfterCreating()
        Dim klid = NewCompany("Vorlage Glas GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Pump()
                      WhenEditor(Of sdsProxyAnsprechpartner)(Sub(proxy)
                                             DirectCast(Member(proxy, "Nachname"), Control).Text = "Neumann"
                                             DirectCast(Member(proxy, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                         End Sub)
                      ClickTool(frm, "newAP")
                      Pump()
                      Dim shownName As String = Nothing
                      WhenEditor(Of sdsProxyAnsprechpartner)(Sub(proxy)
                                             shownName = DirectCast(Member(proxy, "Nachname"), Control).Text
                                             DirectCast(Member(proxy, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                         End Sub)
                      DirectCast(Member(frm, "cmdEditAP"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Pump()
                      Assert.Equal("Neumann", shownName)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>The address list keeps its filter row when it is closed and opened again (its layout is saved on closing and loaded on opening).</summary>
    <Fact>
    Public Sub FilterRowAfterReopen()
        InProgram(Sub()
                      Dim filterBoxes = Function(f As Adressen) Descendants(Grid(f)).OfType(Of TextBox).Count(Function(t) t.Visible AndAlso t.BackColor = Drawing.SystemColors.Info)
                      Dim frm = OpenAddressList()
                      Assert.NotEqual(0, filterBoxes(frm))
                      frm.Close()
                      Pump()
                      frm = OpenAddressList()
                      Assert.NotEqual(0, filterBoxes(frm))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>Deactivating a company chosen in the list (selected row) removes its contact-person links from vzkontakt.</summary>
    <Fact>
    Public Sub DeactivateSelectedContactRemovesContactPersons()
        Dim klid = NewCompany("Ruhe Partner Glas KG")
        Dim kid = NewPerson("Rita", "Ruhig")
        Query("INSERT INTO vzkontakt (KID, RID, TypR, Anmerkung) VALUES (@p0, @p1, 1, 'Verkauf')", kid, klid)
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      RowOf(frm, klid).Selected = True
                      Answers.Enqueue(DialogResult.OK)
                      ClickTool(frm, "deaktivKontakt")
                      Pump()
                      Assert.Equal(0, CInt(Query("SELECT KzAktiv FROM KL WHERE KLID=@p0", klid).Rows(0)(0)))
                      Assert.Equal(0, CInt(Query("SELECT COUNT(*) FROM vzkontakt WHERE RID=@p0", klid).Rows(0)(0)))
                      Assert.Single(Messages)
                      Assert.Contains("Ansprechpartner-Zuordnungen", Messages(0))
                  End Sub)
    End Sub

    ''' <summary>A new person (dlgKontakt's person tab, newAP's contact person) without a birthday keeps Geburtstag empty (NULL), not today.</summary>
    <Fact>
    Public Sub NewPersonsHaveNoBirthday()
        Dim klid = NewCompany("Geburt Glas GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Member(d, "UltraTabControl2")
                                                   tabs.SelectedTab = tabs.Tabs(1)
                                                   DirectCast(Member(d, "Nachname"), Control).Text = "Ohnetag"
                                                   DirectCast(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "newKontakt")
                      Pump()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Pump()
                      WhenEditor(Of sdsProxyAnsprechpartner)(Sub(proxy)
                                             DirectCast(Member(proxy, "Nachname"), Control).Text = "Ohnedatum"
                                             DirectCast(Member(proxy, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                         End Sub)
                      ClickTool(frm, "newAP")
                      Pump()
                      For Each name In {"Ohnetag", "Ohnedatum"}
                          Dim t = Query("SELECT Geburtstag FROM KL WHERE Nachname=@p0", name)
                          Assert.Equal(1, t.Rows.Count)
                          Assert.True(IsDBNull(t.Rows(0)(0)), name & ": " & t.Rows(0)(0).ToString)
                      Next
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>In dlgKontakt (editKontakt on a company) addAP lists the persons and links the chosen one; newAP stores a new person linked to the company (a cancelled newAP leaves nothing) and editVzK shows it again; no link without a person is stored.</summary>
    <Fact>
    Public Sub ContactDialogContactPersonTools()
        Dim klid = NewCompany("Dialog Partner Glas KG")
        Dim kid = NewPerson("Udo", "Auswahl")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim shownName As String = Nothing
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   WhenShown(Of dlgSelectionGrid)(Sub(s)
                                                                                      Dim g As UltraGrid = Member(s, "UltraGrid1")
                                                                                      g.ActiveRow = g.Rows.FirstOrDefault(Function(r) CLng(r.Cells("KLID").Value) = kid)
                                                                                      If g.ActiveRow Is Nothing Then s.Close() Else DirectCast(Member(s, "cmdAP"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                                                  End Sub)
                                                   ClickTool(d, "addAP")
                                                   Pump()
                                                   WhenEditor(Of sdsProxyAnsprechpartner)(Sub(p) DirectCast(Member(p, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick())
                                                   ClickTool(d, "newAP")
                                                   Pump()
                                                   WhenEditor(Of sdsProxyAnsprechpartner)(Sub(p)
                                                                                              DirectCast(Member(p, "Nachname"), Control).Text = "Dialogneu"
                                                                                              DirectCast(Member(p, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                                                          End Sub)
                                                   ClickTool(d, "newAP")
                                                   Pump()
                                                   Dim ap As UltraGrid = Member(d, "GridAP")
                                                   ap.ActiveRow = ap.Rows.LastOrDefault
                                                   WhenEditor(Of sdsProxyAnsprechpartner)(Sub(p)
                                                                                              shownName = DirectCast(Member(p, "Nachname"), Control).Text
                                                                                              DirectCast(Member(p, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                                                          End Sub)
                                                   ClickTool(d, "editVzK")
                                                   Pump()
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Assert.Equal("Dialogneu", shownName)
                      Dim t = Query("SELECT k.Nachname FROM vzkontakt v LEFT JOIN KL k ON k.KLID=v.KID WHERE v.RID=@p0 ORDER BY v.ID", klid)
                      Assert.Equal({"Auswahl", "Dialogneu"}, t.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>dlgKontakt's phone and mail tools open the phone editor and store the entry in Verbindungen; its phone grid hides the raw ID and KID columns.</summary>
    <Fact>
    Public Sub ContactDialogPhoneAndMailTools()
        Dim klid = NewCompany("Dialog Telefon Glas GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim phones As UltraGrid = Nothing
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   phones = Member(d, "GridPhone")
                                                   For Each tool In {"Phone", "Mail"}
                                                       WhenPhoneEditor("0221 987654", "info@dialog-glas.de")
                                                       ClickTool(d, tool)
                                                       Pump()
                                                   Next
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Dim t = Query("SELECT Typ, CONCAT(IFNULL(Nummer,''), IFNULL(Internet,'')) FROM Verbindungen WHERE KID=@p0 ORDER BY Typ", klid)
                      Assert.Equal({"0:0221 987654", "3:info@dialog-glas.de"}, t.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & ":" & r(1).ToString))
                      Assert.True(phones.DisplayLayout.Bands(0).Columns("ID").Hidden AndAlso phones.DisplayLayout.Bands(0).Columns("KID").Hidden)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>For a saved company dlgKontakt shows its phone and contact-person buttons (ddPhone, cmdAddAP); their menus' tools Fax and newAP store a fax number and a new contact person.</summary>
    <Fact>
    Public Sub ContactDialogToolButtonsShow()
        Dim klid = NewCompany("Knopf Glas GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim clicked As New List(Of Boolean)
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   WhenPhoneEditor("0221 555666")
                                                   clicked.Add(ClickMenuItem(d, "ddPhone", "Fax"))
                                                   Pump()
                                                   WhenEditor(Of sdsProxyAnsprechpartner)(Sub(p)
                                                                                              DirectCast(Member(p, "Nachname"), Control).Text = "Knopfneu"
                                                                                              DirectCast(Member(p, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                                                          End Sub)
                                                   OpenDetailsGroup(d, "AP")
                                                   clicked.Add(ClickMenuItem(d, "cmdAddAP", "newAP"))
                                                   Pump()
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Assert.Equal({True, True}, clicked)
                      Assert.Equal("2:0221 555666", String.Join(";", Query("SELECT Typ, Nummer FROM Verbindungen WHERE KID=@p0", klid).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & ":" & r(1).ToString)))
                      Assert.Equal("Knopfneu", Query("SELECT k.Nachname FROM vzkontakt v JOIN KL k ON k.KLID=v.KID WHERE v.RID=@p0", klid).Rows(0)(0))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>dlgKontakt's GridAP shows a contact person as Adressen's list does: the name with the note, no raw IDs.</summary>
    <Fact>
    Public Sub ContactDialogListsContactPersonNames()
        Dim klid = NewCompany("Namen Glas KG")
        Dim kid = NewPerson("Nina", "Namhaft")
        Query("INSERT INTO vzkontakt (KID, RID, TypR, Anmerkung) VALUES (@p0, @p1, 1, 'Technik')", kid, klid)
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim shown As String = Nothing
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   Dim ap As UltraGrid = Member(d, "GridAP")
                                                   shown = String.Join("|", ap.DisplayLayout.Bands(0).Columns.Cast(Of UltraGridColumn).Where(Function(c) Not c.Hidden).Select(Function(c) ap.Rows(0).Cells(c.Key).Text))
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Assert.Equal("Namhaft, Nina" & vbNewLine & "(Technik)", shown)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>A phone entry deleted in dlgKontakt (ddPhone's del, Yes) is gone from Verbindungen at once.</summary>
    <Fact>
    Public Sub ContactDialogDeletesPhoneAtOnce()
        Dim klid = NewCompany("Weg Telefon Glas OHG")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim stored As Integer = -1
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   WhenPhoneEditor("0221 111222")
                                                   ClickMenuItem(d, "ddPhone", "Phone")
                                                   Pump()
                                                   Dim phones As UltraGrid = Member(d, "GridPhone")
                                                   phones.ActiveRow = phones.Rows(0)
                                                   phones.ActiveRow.Selected = True
                                                   Answers.Enqueue(DialogResult.Yes)
                                                   ClickMenuItem(d, "ddPhone", "del")
                                                   Pump()
                                                   stored = CInt(Query("SELECT COUNT(*) FROM Verbindungen WHERE KID=@p0", klid).Rows(0)(0))
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Assert.Equal(0, stored)
                      Assert.Equal(0, CInt(Query("SELECT COUNT(*) FROM Verbindungen WHERE KID=@p0", klid).Rows(0)(0)))
                      Assert.Single(Messages)
                  End Sub)
    End Sub

    ''' <summary>A new company with an e-mail entry (Typ 3) and a fax entry (Typ 2) in Verbindungen.</summary>
    Private Shared Function CompanyWithMailAndFax(ByVal name As String, ByVal mail As String, ByVal fax As String) As Long
        Dim klid = NewCompany(name)
        Query("INSERT INTO Verbindungen (KID, Typ, Internet) VALUES (@p0, 3, @p1)", klid, mail)
        Query("INSERT INTO Verbindungen (KID, Typ, Nummer) VALUES (@p0, 2, @p1)", klid, fax)
        Return klid
    End Function

    ''' <summary>dlgKontakt's phone list is sorted by Typ. A real double-click on a fax entry's Typ cell opens its list; Down, Down
    ''' show "E-Mail:" and "Homepage:" (past the e-mail entry's place) while the row keeps its place and the edit stays open; Esc puts back
    ''' "Fax:", and OK stores the entry as a fax. The double-click comes while the dialog is busy (as on a loaded machine): its clicks wait in
    ''' the queue, and the one that opens the list picks no item (it picked "Telefon:").</summary>
    <Fact>
    Public Sub ContactDialogPhoneTypeEscPutsBackFax()
        Dim klid = CompanyWithMailAndFax("Fax Typ Glas GmbH", "info@faxtyp-glas.de", "0221 2222")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim d As dlgKontakt = Nothing, v As DataGridView = Nothing, seen As New List(Of String)
                      Dim see = Function() As String
                                    d.Invoke(Sub() seen.Add(If(v.EditingControl Is Nothing, "", v.EditingControl.Text) & "," & v.CurrentCell.RowIndex & "," & String.Join(";", Enumerable.Range(0, v.RowCount).Select(Function(i) v.Rows(i).Cells(v.CurrentCell.ColumnIndex).FormattedValue))))
                                    Return "sleep 0.1"
                                End Function
                      StartTests.WhenShownTyped(Of dlgKontakt)(Sub(f)
                                                                   d = f
                                                                   Dim phones As UltraGrid = Member(d, "GridPhone")
                                                                   v = DocumentTests.FindControls(Of DataGridView)(phones).First(Function(c) c.Visible)
                                                                   Dim fax = DocumentTests.MoveToCell(phones, phones.Rows.First(Function(r) r.Cells("Nummer").Text = "0221 2222").Cells("Typ"), 5) & " click --repeat 2 1"
                                                                   Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("xdotool", fax) With {.UseShellExecute = False}).WaitForExit()
                                                               End Sub,
                                                               Sub(f)
                                                                   Dim ok As Control = Member(f, "cmdOK")
                                                                   XClick(ok, ok.ClientRectangle)
                                                               End Sub,
                                                               "sleep 0.5", see, "key Down", see, "key Down", see, "key Escape", see)
                      ClickTool(frm, "editKontakt")
                      StartTests.Answered()
                      Assert.Equal({"Fax:,0,Fax:;E-Mail:", "E-Mail:,0,E-Mail:;E-Mail:", "Homepage:,0,Homepage:;E-Mail:", ",0,Fax:;E-Mail:"}, seen.ToArray)
                      Assert.Equal("2", Query("SELECT Typ FROM Verbindungen WHERE KID=@p0 AND Nummer='0221 2222'", klid).Rows(0)(0).ToString)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>In dlgKontakt's phone list (sorted by Typ) a fax entry's Typ cell, Down, Down, Return: the entry, now "Homepage:",
    ''' takes its sorted place below the e-mail entry and stays the active and selected row (a Bearbeiten or Löschen right after acts on it).</summary>
    <Fact>
    Public Sub ContactDialogPhoneTypeChangedRowStaysActive()
        Dim fax = "", seen = ""
        Dim klid = CompanyWithMailAndFax("Homepage Typ Glas GmbH", "info@hptyp-glas.de", "0221 3333")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      StartTests.WhenShownTyped(Of dlgKontakt)(Sub(d)
                                                                   Dim phones As UltraGrid = Member(d, "GridPhone")
                                                                   fax = DocumentTests.MoveToCell(phones, phones.Rows.First(Function(r) r.Cells("Nummer").Text = "0221 3333").Cells("Typ"), 5) & " click --repeat 2 1"
                                                               End Sub,
                                                               Sub(d)
                                                                   Dim phones As UltraGrid = Member(d, "GridPhone")
                                                                   seen = phones.ActiveRow.Cells("Nummer").Text & "," & phones.ActiveRow.Index & "," & String.Join(";", phones.Selected.Rows.Cast(Of UltraGridRow).Select(Function(r) r.Cells("Nummer").Text))
                                                                   Dim ok As Control = Member(d, "cmdOK")
                                                                   XClick(ok, ok.ClientRectangle)
                                                               End Sub,
                                                               Function() fax, "key Down", "key Down", "key Return")
                      ClickTool(frm, "editKontakt")
                      StartTests.Answered()
                      Assert.Equal("0221 3333,1,0221 3333", seen)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>A click on the header of a group of dlgKontakt's details bar (a Listbar: it shows the selected group).</summary>
    Private Shared Sub OpenDetailsGroup(ByVal d As dlgKontakt, ByVal key As String)
        DocumentTests.FindControls(Of Button)(Member(d, "UltraExplorerBarDetails")).Single(Function(c) c.Name = "group_" & key).PerformClick()
        Pump()
    End Sub

    ''' <summary>In dlgKontakt (editKontakt on a company) GroupToolsBank's Neu opens templateGridRowBank (BLZ empty: it stays open, nothing stored), Bearbeiten edits the active account, Löschen deletes the selected one (Yes); each step is in vzbank at once, and the dialog opened again lists the account by its Bezeichnung.</summary>
    <Fact>
    Public Sub ContactDialogBankAccounts()
        Dim klid = NewCompany("Konto Glas GmbH")
        Dim inBank = Function() String.Join(";", Query("SELECT Bank, BLZ, Konto FROM vzbank WHERE KID=@p0 ORDER BY ID", klid).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & "/" & r(1).ToString & "/" & r(2).ToString))
        Dim enter = Sub(p As sdsProxyBank, boxes As String)
                        For Each kv In boxes.Split("|"c)
                            DirectCast(Member(p, kv.Split("="c)(0)), Control).Text = kv.Split("="c)(1)
                        Next
                        DirectCast(Member(p, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                    End Sub
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim seen As New List(Of String)
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   Dim bank As UltraGrid = Member(d, "GridBank")
                                                   Dim click = Sub(name As String)
                                                                   Dim b As Infragistics.Win.Misc.UltraButton = Member(d, name)
                                                                   If b.Visible Then b.PerformClick()
                                                                   Pump()
                                                                   seen.Add(inBank())
                                                               End Sub
                                                   WhenEditor(Of sdsProxyBank)(Sub(p)
                                                                                   enter(p, "Bank=Glasbank|Konto=4711")
                                                                                   seen.Add(p.FindForm.Visible & ":" & inBank())
                                                                                   enter(p, "BLZ=37050198")
                                                                               End Sub)
                                                   OpenDetailsGroup(d, "Bank")
                                                   click("cmdBankNeu")
                                                   WhenEditor(Of sdsProxyBank)(Sub(p) enter(p, "Bemerkungen=Privat|Bank=Sparkasse|BLZ=37050299|Konto=999"))
                                                   click("cmdBankNeu")
                                                   bank.ActiveRow = bank.Rows.FirstOrDefault
                                                   WhenEditor(Of sdsProxyBank)(Sub(p) enter(p, "Konto=4712"))
                                                   click("cmdBankEdit")
                                                   bank.ActiveRow = bank.Rows.LastOrDefault
                                                   If bank.ActiveRow IsNot Nothing Then bank.ActiveRow.Selected = True
                                                   Answers.Enqueue(DialogResult.Yes)
                                                   click("cmdBankDel")
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   Dim bank As UltraGrid = Member(d, "GridBank")
                                                   seen.Add(String.Join("|", bank.Rows.SelectMany(Function(r) bank.DisplayLayout.Bands(0).Columns.Cast(Of UltraGridColumn).Where(Function(c) Not c.Hidden).Select(Function(c) r.Cells(c.Key).Text))))
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Assert.Equal({"True:", "Glasbank/37050198/4711", "Glasbank/37050198/4711;Sparkasse/37050299/999", "Glasbank/37050198/4712;Sparkasse/37050299/999", "Glasbank/37050198/4712", "Glasbank"}, seen)
                      Assert.Single(Messages)
                  End Sub)
    End Sub

    ''' <summary>For a new contact (newKontakt) a click on each "save first" label stores the contact without closing dlgKontakt and shows the phone, contact-person and bank tools in place of the labels (cmdNext then starts the next new contact).</summary>
    <Fact>
    Public Sub ContactDialogSaveLabelStoresNewContact()
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Dim seen As New List(Of String)
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   For Each label In {"LabelSavePhone", "LabelSaveAP", "LabelSaveBank"}
                                                       OpenDetailsGroup(d, label.Substring(9))
                                                       DirectCast(Member(d, "Firma"), Control).Text = "Etikett " & label
                                                       Dim l As Control = Member(d, label)
                                                       If l.Visible Then GetType(Control).GetMethod("OnClick", Flags).Invoke(l, New Object() {EventArgs.Empty})
                                                       Pump()
                                                       seen.Add(d.Visible & ":" & Query("SELECT COUNT(*) FROM KL WHERE Firma=@p0", "Etikett " & label).Rows(0)(0).ToString & ":" & String.Join(",", {label, "GroupTools" & label.Substring(9)}.Select(Function(c) DirectCast(Member(d, c), Control).Visible)))
                                                       DirectCast(Member(d, "cmdNext"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                   Next
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "newKontakt")
                      Pump()
                      Assert.Equal(Enumerable.Repeat("True:1:False,True", 3), seen)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>dlgKontakt's Status menu (from its toolbar button StatusIMG) closes by Escape, by a press in the Firma box
    ''' and by picking Interessent, each by real clicks and keys, and each time the next click on its button opens it again. Its other
    ''' button, the drop-down menStatus, opens it as well, filled on opening, without a rebuild of the toolbars (which crashed the program).</summary>
    <Fact>
    Public Sub ContactDialogStatusMenuOpensAgainAfterClosing()
        Dim klid = NewCompany("Status Glas GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim seen As New List(Of Boolean)
                      Dim status As Object = Nothing
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   Dim tm As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager = Member(d, "UltraToolbarsManager1")
                                                   Dim menu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = tm.Tools("menStatus")
                                                   Dim firma As Control = Member(d, "Firma")
                                                   Dim items = DocumentTests.ToolItems(d)
                                                   Dim img = items.First(Function(i) i.Name = "StatusIMG"), men = items.First(Function(i) i.Name = "menStatus")
                                                   Dim open = Sub(button As ToolStripItem)
                                                                  XClick(button.GetCurrentParent, button.Bounds)
                                                                  seen.Add(menu.IsOpen)
                                                              End Sub
                                                   open(img)
                                                   XDo("key Escape")
                                                   seen.Add(menu.IsOpen)
                                                   open(img)
                                                   XClick(firma, firma.ClientRectangle)
                                                   seen.Add(menu.IsOpen)
                                                   open(men)
                                                   Dim item = DirectCast(Member(menu, "OpenDropDowns"), List(Of ToolStripDropDown)).Last.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = "Interessent")
                                                   XClick(item.GetCurrentParent, item.Bounds)
                                                   seen.Add(menu.IsOpen)
                                                   status = DirectCast(Member(d, "kStatus"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value
                                                   open(men)
                                                   XDo("key Escape")
                                                   seen.Add(menu.IsOpen)
                                                   open(img)
                                                   XDo("key Escape")
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Assert.Equal({True, False, True, False, True, False, True, False, True}, seen)
                      Assert.Equal(CInt(Query("SELECT ID FROM StmEinstellungen WHERE K=10 AND Bezeichnung='Interessent'").Rows(0)(0)), CInt(status))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>Of dlgKontakt's contact types Firma and Person on its main menu bar the checked one is drawn framed (pressed):
    ''' Firma for a company, Person after a real click on Person.</summary>
    <Fact>
    Public Sub ContactDialogShowsCheckedContactType()
        Dim klid = NewCompany("Rahmen Glas GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim seen As New List(Of String)
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   Dim items = DocumentTests.ToolItems(d)
                                                   Dim firma = items.First(Function(i) i.Name = "STBF"), person = items.First(Function(i) i.Name = "STBP")
                                                   Dim look = Sub()
                                                                  XDo("mousemove 0 0")
                                                                  seen.Add(Framed(firma) & ":" & Framed(person))
                                                              End Sub
                                                   look()
                                                   XClick(person.GetCurrentParent, person.Bounds)
                                                   look()
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Assert.Equal({"True:False", "False:True"}, seen)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>A real click on the item of this tool key on a form's toolbars (not in a menu); then the pointer moves off.</summary>
    Private Shared Sub XClickTool(ByVal frm As Form, ByVal key As String)
        Dim item = DocumentTests.ToolItems(frm).First(Function(i) i.Name = key AndAlso i.Visible)
        XClick(item.GetCurrentParent, item.Bounds)
        XDo("mousemove 0 0")
        Pump()
    End Sub

    ''' <summary>How dlgKontakt shows its contact type: Firma and Person drawn framed, the selected tab (0 company, 1 person).</summary>
    Private Shared Function ContactType(ByVal d As dlgKontakt) As String
        Dim items = DocumentTests.ToolItems(d)
        XDo("mousemove 0 0")
        Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Member(d, "UltraTabControl2")
        Return Framed(items.First(Function(i) i.Name = "STBF")) & ":" & Framed(items.First(Function(i) i.Name = "STBP")) & ":" & tabs.ActiveTab.Index
    End Function

    ''' <summary>A person (Herr) opened by a real double-click in Adressen's Personen list shows Person checked, not Firma,
    ''' on its person tab; a real click on Firma still switches to the company tab; the salutation stays.</summary>
    <Fact>
    Public Sub ContactDialogShowsPersonChecked()
        Dim kid = NewPerson("Paula", "Personal")
        Query("UPDATE KL SET AnrID=2 WHERE KLID=@p0", kid)
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      XClickTool(frm, "Personen")
                      Grid(frm).ActiveRow = RowOf(frm, kid)
                      Pump()
                      Dim v = Descendants(Grid(frm)).OfType(Of DataGridView).First
                      Dim seen As New List(Of String)
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   Dim salutation As Control = Member(d, "AnrID")
                                                   seen.Add(ContactType(d) & ":" & salutation.Text)
                                                   XClickTool(d, "STBF")
                                                   seen.Add(ContactType(d) & ":" & salutation.Text)
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      XClick(v, v.GetCellDisplayRectangle(v.CurrentCell.ColumnIndex, v.CurrentCell.RowIndex, False), 2)
                      Pump()
                      Assert.Equal({"False:True:1:Herr", "True:False:0:Herr"}, seen)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>"Neuer Kontakt" (a real click) while Adressen shows its Personen list opens a new contact with Person
    ''' checked, not Firma, on the person tab.</summary>
    <Fact>
    Public Sub NewContactFromPersonListShowsPersonChecked()
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      XClickTool(frm, "Personen")
                      Dim seen As String = Nothing
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   seen = ContactType(d)
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      XClickTool(frm, "newKontakt")
                      Assert.Equal("False:True:1", seen)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>"Neuer Kontakt" (real clicks) offers the salutation that a click on Person gives a new contact
    ''' (Familie) from the Personen list, and OK stores it with the person; from the Firmen list it offers Firma.</summary>
    <Fact>
    Public Sub NewContactOffersSalutationOfItsList()
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Dim seen As New List(Of String)
                      For Each list In {"Personen", "Firmen"}
                          XClickTool(frm, list)
                          WhenShown(Of dlgKontakt)(Sub(d)
                                                       seen.Add(DirectCast(Member(d, "AnrID"), Control).Text)
                                                       DirectCast(Member(d, If(list = "Firmen", "Firma", "Nachname")), Control).Text = "Anredeprobe " & list
                                                       DirectCast(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                   End Sub)
                          XClickTool(frm, "newKontakt")
                          Pump()
                      Next
                      Assert.Equal({"Familie", "Firma"}, seen)
                      Dim t = Query("SELECT KzFirma, AnrID FROM KL WHERE Nachname='Anredeprobe Personen'")
                      Assert.Equal("0:4", t.Rows.Cast(Of DataRow).Single()(0) & ":" & t.Rows(0)(1))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>A salutation added in frmStamm with Firma left unticked is stored with keyF 0 and
    ''' dlgKontakt's new contact person (newAP) offers it.</summary>
    <Fact>
    Public Sub NewSalutationIsOfferedForContactPersons()
        Dim klid = NewCompany("Anrede Partner Glas KG")
        InProgram(Sub()
                      WhenShown(Of frmStamm)(Sub(f)
                                                 Dim r = DirectCast(Member(f, "GridStamm"), UltraGrid).DisplayLayout.Bands(0).AddNew()
                                                 r.Cells("Anrede").Value = "Herr Professor"
                                                 r.Update()
                                                 f.Close()
                                             End Sub)
                      ClickTool(Stg.frmL, "Stammdaten")
                      Pump()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim offered As New List(Of String)
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   WhenEditor(Of sdsProxyAnsprechpartner)(Sub(p)
                                                                                              offered.AddRange(DirectCast(Member(p, "AnrID"), UltraCombo).Rows.Cast(Of UltraGridRow).Select(Function(r) r.Cells("Anrede").Text))
                                                                                              DirectCast(Member(p, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                                                          End Sub)
                                                   ClickTool(d, "newAP")
                                                   Pump()
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Assert.Equal("0", Query("SELECT keyF FROM StmAnrede WHERE Anrede='Herr Professor'").Rows(0)(0).ToString)
                      Assert.Contains("Herr Professor", offered)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>dlgKontakt's category (KatA, a drop-down list): after a real click opens its list and Down picks an entry, Tab closes the
    ''' list and goes on to Kategorie 2 (KatB), which then takes the typed text; the list stayed open and kept the keys.</summary>
    <Fact>
    Public Sub ContactDialogCategoryListClosesOnTab()
        Dim klid = NewCompany("Kategorie Tab GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Dim dropped = True, katB = ""
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   OpenDetailsGroup(d, "Profil")
                                                   Dim ka As Control = Member(d, "KatA")
                                                   XClick(ka, New Drawing.Rectangle(0, 0, ka.Width - 25, ka.Height))
                                                   XDo("key Down")
                                                   XDo("key Tab")
                                                   XDo("type Glaserei")
                                                   dropped = DocumentTests.FindControls(Of ComboBox)(ka).Single.DroppedDown
                                                   katB = DirectCast(Member(d, "KatB"), Control).Text
                                                   DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "editKontakt")
                      Pump()
                      Assert.False(dropped)
                      Assert.Equal("Glaserei", katB)
                  End Sub)
    End Sub

    ''' <summary>A new contact's Firma typed, then a real click on the "Details (Profil)" header and one on the
    ''' category box (KatA): the opened list has the keys, Down picks the entry below Kunde (Lieferant, ID 2), Tab closes the list
    ''' and goes on, and a click on OK stores the category (a dialog still open after it is closed, so that the test ends).</summary>
    <Fact>
    Public Sub NewContactCategoryAfterHeaderClick()
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Dim dropped = True
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   Dim firma As Control = Member(d, "Firma")
                                                   XClick(firma, firma.ClientRectangle)
                                                   XDo("type 'Kategorie Klick GmbH'")
                                                   Dim header = DocumentTests.FindControls(Of Button)(Member(d, "UltraExplorerBarDetails")).Single(Function(c) c.Name = "group_Profil")
                                                   XClick(header, header.ClientRectangle)
                                                   Dim ka As UltraCombo = Member(d, "KatA")
                                                   XClick(ka, New Drawing.Rectangle(0, 0, ka.Width - 25, ka.Height))
                                                   XDo("key Down")
                                                   XDo("key Tab")
                                                   dropped = DocumentTests.FindControls(Of ComboBox)(ka).Single.DroppedDown
                                                   Dim ok As Control = Member(d, "cmdOK")
                                                   XClick(ok, ok.ClientRectangle)
                                                   If d.Visible Then DirectCast(Member(d, "cmdClose"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      XClickTool(frm, "newKontakt")
                      Pump()
                      Assert.False(dropped)
                      Assert.Equal("2", String.Join(",", Query("SELECT KatA FROM KL WHERE Firma='Kategorie Klick GmbH'").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>Whether a toolbar item is drawn framed on the screen: the pixel at its left edge, halfway down, differs from the one 2 px inside.</summary>
    Private Shared Function Framed(ByVal i As ToolStripItem) As Boolean
        Dim y = i.Bounds.Top + i.Bounds.Height \ 2
        Using bmp = Seen(i.GetCurrentParent)
            Return bmp.GetPixel(i.Bounds.Left, y) <> bmp.GetPixel(i.Bounds.Left + 2, y)
        End Using
    End Function

    ''' <summary>A tick in the list's Lieferant box (an editable check column on the numeric LFNr) stores -1, the value dlgKontakt
    ''' and the rest of the program write for a ticked flag, not 1.</summary>
    <Fact>
    Public Sub TickSupplierInListStoresMinusOne()
        Dim klid = NewCompany("Haken Lieferglas GmbH")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Dim col = Grid(frm).DisplayLayout.Bands(0).Columns("LFNr")
                      col.Hidden = False
                      col.CellClickAction = CellClickAction.Edit
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Pump()
                      Dim v = Descendants(Grid(frm)).OfType(Of DataGridView).First
                      XClick(v, v.GetCellDisplayRectangle(v.Columns("LFNr").Index, v.CurrentCell.RowIndex, False))
                      Grid(frm).ActiveRow.Update()
                      Pump()
                      Assert.Equal(-1, CInt(Query("SELECT LFNr FROM KL WHERE KLID=@p0", klid).Rows(0)(0)))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>The phone list's edit tool opens an e-mail entry on its address box, also when the entry edited before was an e-mail entry too.</summary>
    <Fact>
    Public Sub EditSecondMailEntryShowsItsAddress()
        Dim klid = NewCompany("Zwei Mail Glas AG")
        Query("INSERT INTO Verbindungen (KID, Typ, Internet) VALUES (@p0, 3, 'info@zwei-glas.de'), (@p0, 3, 'buero@zwei-glas.de')", klid)
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Pump()
                      Dim tp As Control = Member(frm, "TemplatePhones1")
                      Dim g As UltraGrid = Member(tp, "GridPhones")
                      Dim shown As New List(Of String)
                      For Each r In g.Rows.ToList
                          g.ActiveRow = r
                          WhenEditor(Of sdsProxyPhones)(Sub(p)
                                                            Dim box As Control = Member(p, "Internet")
                                                            shown.Add(If(box.Visible, box.Text, ""))
                                                            If box.Visible Then DirectCast(Member(p, "cmdOK"), Control).GetType.GetMethod("PerformClick").Invoke(Member(p, "cmdOK"), Nothing) Else p.FindForm.Close()
                                                        End Sub)
                          DocumentTests.ClickTool(tp, "edit")
                          Pump()
                      Next
                      Assert.Equal(g.Rows.Select(Function(r) r.Cells("Internet").Text), shown)
                      Assert.Equal(2, CInt(Query("SELECT COUNT(*) FROM Verbindungen WHERE KID=@p0 AND Internet LIKE '%@zwei-glas.de' AND IFNULL(Nummer, '')=''", klid).Rows(0)(0)))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>With the phone input mask on, an existing phone entry edited after a new one opens on its number, not on the empty mask box.</summary>
    <Fact>
    Public Sub EditPhoneAfterNewMaskedPhoneShowsItsNumber()
        Dim klid = NewCompany("Masken Glas AG")
        Query("INSERT INTO Verbindungen (KID, Typ, Nummer) VALUES (@p0, 0, '0221 4711')", klid)
        InProgram(Sub()
                      CFG.Globale.PhoneEditParamater = New CFG.clsPhoneEditParameter With {.UseMask = True, .MaskString = "#####/########"}
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Pump()
                      WhenPhoneEditor("0221 5522")
                      ClickTool(frm, "newPhone")
                      Pump()
                      Dim tp As Control = Member(frm, "TemplatePhones1")
                      Dim g As UltraGrid = Member(tp, "GridPhones")
                      g.ActiveRow = g.Rows.First(Function(r) r.Cells("Nummer").Text = "0221 4711")
                      Dim shown As String = Nothing
                      WhenEditor(Of sdsProxyPhones)(Sub(p)
                                                        Dim box As Control = Member(p, "Nummer")
                                                        shown = If(box.Visible, box.Text, "")
                                                        p.FindForm.Close()
                                                    End Sub)
                      DocumentTests.ClickTool(tp, "edit")
                      Pump()
                      CFG.Globale.PhoneEditParamater = New CFG.clsPhoneEditParameter
                      Assert.Equal("0221 4711", shown)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>With a mask chosen in the phone mask wizard (key CFGphone, "0049 (xxx) ..."), a new number typed into the phone
    ''' editor stands in the mask's places after the international prefix and is stored with its literals, the empty extension left out.
    ''' A click on the popup's label gives it the keyboard first, as a user does: after earlier dialogs Xvfb's missing window manager
    ''' left it without the X focus in a class run.</summary>
    <Fact>
    Public Sub NewPhoneTypedIntoTheWizardsMask()
        Dim klid = NewCompany("Maskenwahl Glas KG")
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Grid(frm).ActiveRow = RowOf(frm, klid)
                      Pump()
                      WhenShown(Of dlgWizzard)(Sub(d)
                                                   DirectCast(Member(d, "PhoneUseMask"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = True
                                                   Dim masks As UltraCombo = Member(d, "UltraComboMaskF")
                                                   masks.SelectedRow = masks.Rows(1)
                                                   DirectCast(Member(d, "UltraButton2"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                               End Sub)
                      ClickTool(frm, "CFGphone")
                      Pump()
                      Dim shown As String = Nothing
                      StartTests.WhenShownTyped(Of Form)(Sub(f)
                                                             Dim label As Control = Member(Descendants(f).OfType(Of sdsProxyPhones).First, "UltraLabel1")
                                                             XClick(label, label.ClientRectangle)
                                                         End Sub,
                                                         Sub(f)
                                                             Dim p = Descendants(f).OfType(Of sdsProxyPhones).First
                                                             shown = DirectCast(Member(p, "NummerMask"), Infragistics.Win.UltraWinEditors.EditorButtonControlBase).InnerControl.Text
                                                             DirectCast(Member(p, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                         End Sub, "type 2211234567")
                      ClickTool(frm, "newPhone")
                      Pump()
                      CFG.Globale.PhoneEditParamater = New CFG.clsPhoneEditParameter
                      StartTests.Answered()
                      Assert.Equal("0049 (221) 1234567  -     ", shown)
                      Assert.Equal("0049 (221) 1234567", Query("SELECT Nummer FROM Verbindungen WHERE KID=@p0", klid).Rows(0)(0))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>After a real click on "Neuer Kontakt" the pointer goes on to the dialog's Firma box and rests there a moment; the
    ''' clicked tool's tooltip does not come up under it over the dialog and take the next click, into Zusatz just below.</summary>
    <Fact>
    Public Sub ToolTipOfClickedToolTakesNoClickInDialog()
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Dim typed As String = Nothing
                      WhenShown(Of dlgKontakt)(Sub(d)
                                                   Dim firma As Control = Member(d, "Firma")
                                                   Dim zusatz As Control = Member(d, "Zusatz")
                                                   XClick(firma, firma.ClientRectangle)
                                                   Pump(1000)
                                                   XClick(zusatz, New Drawing.Rectangle(firma.Width \ 2, 0, 1, 12))
                                                   XDo("type Floatglas")
                                                   typed = firma.Text & "|" & zusatz.Text
                                                   d.Close()
                                               End Sub)
                      Dim item = DocumentTests.ToolItems(frm).First(Function(i) i.Name = "newKontakt" AndAlso i.Visible)
                      XClick(item.GetCurrentParent, item.Bounds)
                      Pump()
                      Assert.Equal("|Floatglas", typed)
                  End Sub)
    End Sub

    ''' <summary>The toolbar's Spalten opens the column chooser with every box Adressen fills it with (ID-Nr. to Status, and
    ''' Autobreite) inside the popup, not at the chooser panel's designer size (its first two boxes only).</summary>
    <Fact>
    Public Sub ColumnChooserShowsEveryColumn()
        InProgram(Sub()
                      Dim frm = OpenAddressList()
                      Dim item = Descendants(frm).OfType(Of ToolStrip).SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).OfType(Of ToolStripDropDownItem).First(Function(i) i.Name = "popColumns")
                      item.ShowDropDown()
                      Pump()
                      Dim panel As Panel = Member(frm, "PanelColumnChooser")
                      Dim boxes = panel.Controls.OfType(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor).ToList
                      Assert.Equal(10, boxes.Count)
                      Assert.True(panel.Visible AndAlso panel.ClientSize.Height >= boxes.Max(Function(b) b.Bottom), "panel " & panel.ClientSize.ToString & ", boxes to " & boxes.Max(Function(b) b.Bottom))
                      item.HideDropDown()
                      Assert.Empty(Messages)
                  End Sub)
    End Sub
End Class
