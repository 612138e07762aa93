Imports System.IO
Imports ElroVio

''' <summary>
''' Word processing and correspondence: text documents (mdiTextDocument / Druck), the correspondence
''' archive, text modules, mail merge and labels.
''' </summary>
Public Class TextTests

    ''' <summary>Answers the next file dialog (Mono's FileDialog form) with this file name, as the user types it and clicks Open/Save.</summary>
    Friend Shared Sub OnFileDialog(ByVal fileName As String)
        Dim tm As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim dlg = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso x.GetType.Name = "DialogForm")
                                If dlg Is Nothing Then Exit Sub
                                tm.Stop()
                                Dim combos = DocumentTests.FindControls(Of ComboBox)(dlg).Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).ToList()
                                combos.Last.Text = fileName
                                Dim ok = DocumentTests.FindControls(Of Button)(dlg).First(Function(b) b.Text.Contains("Save") OrElse b.Text.Contains("Open"))
                                ok.PerformClick()
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>The text windows of the word processing (the children of mdiTextDocument), oldest first.</summary>
    Friend Shared Function TextWindows() As List(Of Druck)
        Dim m = Application.OpenForms.OfType(Of mdiTextDocument)().FirstOrDefault
        If m Is Nothing Then Return New List(Of Druck)
        Return m.MdiChildren.OfType(Of Druck)().ToList()
    End Function

    ''' <summary>Opens a new text document from the ribbon (key TXT); returns its window.</summary>
    Friend Shared Function NewTextWindow() As Druck
        DocumentTests.ClickTool(Stg.frmL, "TXT")
        Pump()
        Return TextWindows().Last
    End Function

    ''' <summary>The text control's one text frame as shown on screen (the stand-in's TxFrameView).</summary>
    Private Shared Function ShownFrame(ByVal T As TXTextControl.TextControl) As Control
        Return T.Controls.Cast(Of Control).Single(Function(c) c.GetType.Name = "TxFrameView")
    End Function

    ''' <summary>Answers the next frame dialog ("Textrahmen"): fills its boxes (width, height, border) and clicks the button.</summary>
    Private Shared Sub OnFrameDialog(ByVal fill As Action(Of List(Of NumericUpDown)), ByVal button As String)
        PrintTests.OnDialog(Of Form)(Sub(dlg)
                                         fill(DocumentTests.FindControls(Of NumericUpDown)(dlg))
                                         DocumentTests.FindControls(Of Button)(dlg).First(Function(b) b.Text = button).PerformClick()
                                     End Sub, Function(f) f.Modal AndAlso f.Text = "Textrahmen")
    End Sub

    ''' <summary>Saves the text window to this file (key SaveTo) and opens the file again (key Open); returns the new window.</summary>
    Friend Shared Function SavedAndOpenedAgain(ByVal d As Druck, ByVal file As String) As Druck
        IO.File.Delete(file)
        OnFileDialog(file)
        DocumentTests.ClickTool(d, "SaveTo")
        Pump()
        Assert.True(IO.File.Exists(file), "saved")
        Dim n = TextWindows().Count
        OnFileDialog(file)
        DocumentTests.ClickTool(d, "Open")
        Pump()
        Assert.Equal(n + 1, TextWindows().Count)
        Return TextWindows().Last(Function(w) w IsNot d)
    End Function

    ''' <summary>A new document from the ribbon (key TXT) is typed, saved to a file (Speichern unter) and opened again (Öffnen).</summary>
    <Fact>
    Public Sub NewDocumentTypedSavedAndOpenedAgain()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      Assert.IsType(Of mdiTextDocument)(d.MdiParent)
                      Dim T = d.TextControl1
                      T.Selection.Text = "Angebot Glasdach Nordseite" & vbLf & "Mit freundlichen Grüßen"
                      Dim file = Path.Combine(Path.GetTempPath, "wp-doc.rtf")
                      Dim opened = SavedAndOpenedAgain(d, file)
                      Assert.StartsWith("{\rtf", IO.File.ReadAllText(file))
                      Assert.Contains("Angebot Glasdach Nordseite", opened.TextControl1.Text)
                      Assert.Equal(file, opened.DocProperties.DocumentFileName)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>
    ''' With the archive switched on (Einstellungen), a letter from the archive toolbar (addLetter) is saved
    ''' into the archive, listed there after a refresh and opened again with the "edit" tool.
    ''' </summary>
    <Fact>
    Public Sub LetterSavedToArchiveAndOpenedAgain()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim lastId = CLng(Query("select coalesce(max(id), 0) from TSK").Rows(0)(0))
                      CFG.Globale.TaskArchivEnabled = True
                      Stg.frmL.TaskArchivInitialize()
                      PrintTests.OnDialog(Of dlgLetter)(AddressOf PrintTests.FillLetterDialog)
                      DocumentTests.ClickTool(Stg.frmL, "addLetter", "UltraToolbarsManager3")
                      Pump()
                      Dim d = TextWindows().Last
                      d.TextControl1.Selection.Start = d.TextControl1.Text.IndexOf("Mit freundlichen")
                      d.TextControl1.Selection.Text = "Das Angebot fuer die Verglasung liegt bei." & vbLf
                      DocumentTests.ClickTool(d, "Save")
                      Dim tsk = Query("select id, TPTSK from TSK where id > @p0 and Bezeichnung='Ihre Anfrage Wintergarten'", lastId)
                      Assert.Equal(1, tsk.Rows.Count)
                      Assert.Equal(CInt(clsDataTask.TypTask.Brief), CInt(tsk.Rows(0)("TPTSK")))

                      CType(Member(Stg.frmL, "cmdRefresh"), Object).PerformClick()
                      Pump()
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(Stg.frmL, "UGridArchiv")
                      Dim row = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).FirstOrDefault(Function(r) r.IsDataRow AndAlso CLng(r.Cells("id").Value) = CLng(tsk.Rows(0)("id")))
                      Assert.NotNull(row)
                      g.ActiveRow = row
                      d.Close()
                      Pump()
                      Dim n = TextWindows().Count
                      DocumentTests.ClickTool(Stg.frmL, "edit", "UltraToolbarsManager3")
                      Pump()
                      Assert.Equal(n + 1, TextWindows().Count)
                      Dim L = TextWindows().Last.TextControl1
                      Assert.Contains("Das Angebot fuer die Verglasung liegt bei.", L.Text)
                      Assert.Contains("Fensterstr. 3", L.Text)
                      Assert.Empty(Messages)
                  Finally
                      CFG.Globale.TaskArchivEnabled = False
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A double click on a grid row, as the grid's view gets it from the mouse.</summary>
    Friend Shared Sub DoubleClickRow(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal row As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic
        For Each v In DocumentTests.FindControls(Of DataGridView)(grid)
            Dim i = CInt(v.GetType.GetMethod("RowIndexOf").Invoke(v, New Object() {row}))
            If i >= 0 Then
                Dim col = v.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
                GetType(DataGridView).GetMethod("OnCellDoubleClick", flags).Invoke(v, New Object() {New DataGridViewCellEventArgs(If(col Is Nothing, -1, col.Index), i)})
                Exit Sub
            End If
        Next
        Throw New Exception("row not shown")
    End Sub

    ''' <summary>
    ''' Text selected in a document is saved as a text module (key saveTXB, dlgInput) and inserted into a
    ''' new document from the text module list (key TXB, double click on the module).
    ''' </summary>
    <Fact>
    Public Sub SelectionSavedAsTextModuleAndInserted()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim name = "Lieferzeit " & Now.Ticks.ToString
                      Dim d = NewTextWindow()
                      Dim T = d.TextControl1
                      T.Selection.Text = "Vorab: Die Lieferzeit betraegt drei Wochen ab Aufmass. Danke."
                      T.Selection.Start = T.Text.IndexOf("Die Lieferzeit")
                      T.Selection.Length = "Die Lieferzeit betraegt drei Wochen ab Aufmass.".Length
                      PrintTests.OnDialog(Of dlgInput)(Sub(dlg)
                                                           CType(Member(dlg, "Bezeichnung2"), Control).Text = name
                                                           CType(Member(dlg, "Beschreibung"), Control).Text = "Hinweis Lieferzeit"
                                                           CType(Member(dlg, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                       End Sub)
                      DocumentTests.ClickTool(d, "saveTXB")
                      Pump()
                      Dim txb = Query("select ID, Typ, Beschreibung from StmVorlagen where Bezeichnung=@p0", name)
                      Assert.Equal(1, txb.Rows.Count)
                      Assert.Equal(4, CInt(txb.Rows(0)("Typ")))
                      Assert.Equal("Hinweis Lieferzeit", txb.Rows(0)("Beschreibung"))

                      DocumentTests.ClickTool(Stg.frmL, "TXT")
                      Pump()
                      Dim d2 = TextWindows().Last(Function(w) w IsNot d)
                      DocumentTests.ClickTool(d2, "TXB")
                      Pump()
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(d2, "UltraGridTXB")
                      Dim row = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("Bezeichnung").Value) = name)
                      DoubleClickRow(g, row)
                      Pump()
                      Assert.Contains("Die Lieferzeit betraegt drei Wochen ab Aufmass.", d2.TextControl1.Text)
                      Assert.DoesNotContain("Vorab", d2.TextControl1.Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A document with a text module in its window's list (FMDI's GridTXB, the module's row active) and the document's
    ''' tab (KT, FT) shown; call inside RunUI.</summary>
    Private Shared Function DocumentWithTextModule(ByVal text As String, ByVal tabKey As String) As FChild
        Dim name = "Baustein " & Now.Ticks.ToString
        Query("INSERT INTO StmVorlagen (Bezeichnung, Typ, TypCopy, S, Beschreibung, Vorlage) VALUES (@p0, 4, 4, 0, '', @p1)", name, "{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\pard\f0\fs20 " & text & "\par}")
        Dim klid = DocumentTests.NewCustomer("Glaserei Baustein")
        StartBehindLicence()
        ClearMessages()
        Dim f = DocumentTests.SavedDocument("SdsInvoiceGridR", klid, 100)
        Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Member(f, "UltraTabControl1")
        tabs.SelectedTab = tabs.Tabs(tabKey)
        Pump()
        Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f.MdiParent, "GridTXB")
        g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("Bezeichnung").Value) = name)
        Pump()
        Return f
    End Function

    ''' <summary>A text module double-clicked in the document window's list goes into the text area the user works in:
    ''' with the Fußtext shown, into the Fußtext (not the Kopftext).</summary>
    <Fact>
    Public Sub TextModuleGoesIntoTheFootText()
        RunUI(Sub()
                  Try
                      Dim f = DocumentWithTextModule("Zahlbar sofort ohne Abzug.", "FT")
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f.MdiParent, "GridTXB")
                      DoubleClickRow(g, g.ActiveRow)
                      Pump()
                      Assert.Contains("Zahlbar sofort ohne Abzug.", CType(Member(f, "Fusstext"), Control).Text)
                      Assert.DoesNotContain("Zahlbar", CType(Member(f, "Kopftext"), Control).Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A text module is inserted by each real double click on it in the document window's list, also by the
    ''' second one, which lands on the cell editor the first left open.</summary>
    <Fact>
    Public Sub TextModuleIsInsertedByEachDoubleClick()
        RunUI(Sub()
                  Try
                      Dim f = DocumentWithTextModule("Mit freundlichen Gruessen.", "KT")
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f.MdiParent, "GridTXB")
                      Dim v = DocumentTests.FindControls(Of DataGridView)(g).First(Function(x) x.CurrentRow IsNot Nothing)
                      Dim cell = v.GetCellDisplayRectangle(v.CurrentCell.ColumnIndex, v.CurrentRow.Index, False)
                      XClick(v, cell, 2)
                      Pump(500)
                      XClick(v, cell, 2)
                      Pump(500)
                      Dim T = CType(Member(f, "Kopftext"), Control).Text
                      Assert.Equal(2, T.Split(New String() {"Mit freundlichen Gruessen."}, StringSplitOptions.None).Length - 1)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Opens Druckvorlagen, then its Matchcodes dialog (dlgSelectionGrid), and runs act on the dialog and its grid; act closes it.</summary>
    Private Shared Sub InMatchcodesDialog(ByVal act As Action(Of dlgSelectionGrid, Infragistics.Win.UltraWinGrid.UltraGrid))
        DocumentTests.ClickTool(Stg.frmL, "Druckvorlagen")
        PrintTests.OnDialog(Of dlgSelectionGrid)(Sub(dlg) act(dlg, CType(Member(dlg, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)))
        DocumentTests.ClickTool(Application.OpenForms.OfType(Of frmDruckvorlagen).Last, "Matchcodes")
    End Sub

    ''' <summary>Text modules' match codes set in the Druckvorlagen window's Matchcodes dialog (dlgSelectionGrid,
    ''' Speichern) are stored, a code used twice is refused and not stored by the next Speichern; in a new text window F3,
    ''' the code typed and Return insert the module with its formatting.</summary>
    <Fact>
    Public Sub MatchCodeSetAndTypedAfterF3InsertsTheModule()
        Dim name = "Vordach " & Now.Ticks.ToString
        Query("INSERT INTO StmVorlagen (Bezeichnung, Typ, TypCopy, S, Beschreibung, Vorlage) VALUES (@p0, 4, 4, 0, '', @p1), (@p2, 5, 5, 0, '', 'Glas')", name, "{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\pard\f0\fs20 \b Vordach\b0  aus VSG\par}", name & "B")
        InProgram(Sub()
                      InMatchcodesDialog(Sub(dlg, g)
                                             For Each s In {(name, "VD1"), (name & "B", "VD1"), (name, "VD2")}   ' B's VD1 is refused
                                                 DocumentTests.TypeIntoCell(g, g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("Bezeichnung").Value) = s.Item1).Cells("MatchCode"), s.Item2)
                                                 CType(Member(dlg, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                             Next
                                             dlg.Close()
                                         End Sub)
                      Assert.Equal("VD2|", String.Join("|", Query("select MatchCode from StmVorlagen where Bezeichnung like @p0 order by ID", name & "%").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString)))
                      Dim T = NewTextWindow().TextControl1
                      DocumentTests.UnderLoop(T, ClickAt(T, T.ClientRectangle), "key F3", "type VD2", "key Return")
                      Assert.Contains("Vordach aus VSG", T.Text)
                      T.Select(T.Text.IndexOf("Vordach"), 7)
                      Assert.True(T.Selection.Bold, "Vordach bold")
                      Assert.Contains("Diesen Matchcode haben Sie bereits vergeben.", Assert.Single(Messages))
                  End Sub)
    End Sub

    ''' <summary>Alt+A opens the text-module popup as F3 does: the code typed and Return insert the module and the next
    ''' keys go into the text (the Alt+A's character reached Mono's menu key handling with the popup's window, no form, and ended the program).</summary>
    <Fact>
    Public Sub AltAOpensTextModulePopupAndInsertsTheModule()
        Dim name = "Vordach " & Now.Ticks.ToString
        Query("INSERT INTO StmVorlagen (Bezeichnung, Typ, TypCopy, S, Beschreibung, Vorlage, MatchCode) VALUES (@p0, 5, 5, 0, '', 'Vordach aus VSG', 'VD3')", name)
        InProgram(Sub()
                      Dim T = NewTextWindow().TextControl1
                      DocumentTests.UnderLoop(T, ClickAt(T, New Drawing.Rectangle(40, 10, 20, 10)), "key alt+a", "type VD3", "key Return", "type Ende")
                      Assert.Empty(Messages)
                      Assert.StartsWith("Vordach aus VSGEnde", T.Text)
                  End Sub)
    End Sub

    ''' <summary>A code used twice typed into the Matchcodes dialog and Speichern clicked (a real click): the
    ''' message shown as the grid gives up the focus is answered; then one real click on a match code cell opens it.</summary>
    <Fact>
    Public Sub FirstClickAfterTheMessageFromSpeichernOpensTheCell()
        Dim name = "Vordach " & Now.Ticks.ToString
        Query("INSERT INTO StmVorlagen (Bezeichnung, Typ, TypCopy, S, Beschreibung, Vorlage, MatchCode) VALUES (@p0, 4, 4, 0, '', 'A', 'VA1'), (@p1, 4, 4, 0, '', 'B', 'VB1')", name & "A", name & "B")
        Dim opened = False
        InProgram(Sub()
                      InMatchcodesDialog(Sub(dlg, g)
                                             Dim v = DocumentTests.FindControls(Of DataGridView)(g).First
                                             Dim ok As Infragistics.Win.Misc.UltraButton = Member(dlg, "cmdOK")
                                             DocumentTests.TypeIntoCell(g, g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("Bezeichnung").Value) = name & "B").Cells("MatchCode"), "VA1")
                                             XClick(ok, ok.ClientRectangle)
                                             Pump(500)
                                             Dim b = v.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(v.Columns("Bezeichnung").Index).Value) = name & "B").Index
                                             XClick(v, v.GetCellDisplayRectangle(v.Columns("MatchCode").Index, b, False))
                                             Pump(400)
                                             opened = v.IsCurrentCellInEditMode
                                             dlg.Close()
                                         End Sub)
                      Assert.Contains("Diesen Matchcode haben Sie bereits vergeben.", Assert.Single(Messages))
                      Assert.True(opened, "the first click after the message opens the cell")
                  End Sub)
    End Sub

    ''' <summary>
    ''' In the mail merge (key MailMerge) a letter is written with the address and salutation fields
    ''' (tools address, recepient), two addresses are taken from the contact selection (ContactSingle, OK),
    ''' the action saved to a file (SaveAs) and opened again in a new merge window (ProjectOpen), and printed (PrintMM);
    ''' an edit is saved on the question before another action opens, and a save that fails keeps the window open.
    ''' </summary>
    <Fact>
    Public Sub MailMergeLetterWithAddressesSavedAndOpenedAgain()
        Dim k1 = DocumentTests.NewCustomer("Serienglas Nord GmbH")
        Dim k2 = DocumentTests.NewCustomer("Serienfenster Sued KG")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      DocumentTests.ClickTool(Stg.frmL, "MailMerge")
                      Pump()
                      Dim f = Application.OpenForms.OfType(Of frmMailMerge)().Last
                      Dim T As TXTextControl.TextControl = Member(f, "TextControl1")
                      DocumentTests.ClickTool(f, "address")
                      T.Selection.Start = T.Text.Length
                      T.Selection.Text = vbLf & vbLf
                      DocumentTests.ClickTool(f, "recepient")
                      T.Selection.Start = T.Text.Length
                      T.Selection.Text = vbLf & "zum 1. Mai aendern sich unsere Glaspreise."
                      Assert.Equal(2, T.TextFields.Count)

                      AddMergeAddresses(f, k1, k2)
                      Dim list As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f, "UltraGrid1")
                      Assert.Equal(2, list.Rows.Count)

                      ' Aktion speichern unter: the letter and the address list go into one file.
                      Dim file = Path.Combine(Path.GetTempPath, "wp-aktion.dat")
                      IO.File.Delete(file)
                      OnFileDialog(file)
                      DocumentTests.ClickTool(f, "SaveAs")
                      Pump()
                      Assert.True(IO.File.Exists(file), "action saved")
                      f.Close()
                      Pump()

                      DocumentTests.ClickTool(Stg.frmL, "MailMerge")
                      Pump()
                      Dim f2 = Application.OpenForms.OfType(Of frmMailMerge)().Last
                      Assert.NotSame(f, f2)
                      OnFileDialog(file)
                      DocumentTests.ClickTool(f2, "ProjectOpen")
                      Pump()
                      Dim list2 As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f2, "UltraGrid1")
                      Dim anschriften = list2.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CStr(r.Cells("Anschrift").Value)).ToList()
                      Assert.Equal(2, anschriften.Count)
                      Assert.Contains(anschriften, Function(x) x.Contains("Serienglas Nord GmbH"))
                      Assert.Contains(anschriften, Function(x) x.Contains("Serienfenster Sued KG"))
                      Dim T2 As TXTextControl.TextControl = Member(f2, "TextControl1")
                      Assert.Contains("zum 1. Mai aendern sich unsere Glaspreise.", T2.Text)
                      Assert.Equal(2, T2.TextFields.Count)
                      Dim since = Date.Now
                      PrintTests.OnDialog(Of dlgMailMerge)(Sub(d) CType(Member(d, "cmdPrint"), Infragistics.Win.Misc.UltraButton).PerformClick())
                      DocumentTests.ClickTool(f2, "PrintMM")
                      Pump()
                      Dim page = PrintedPdf(since, "Serienglas Nord GmbH")
                      Assert.Contains("Serienfenster Sued KG", page)
                      Assert.Contains("Sehr geehrte Damen und Herren,", page)
                      Assert.Contains("zum 1. Mai aendern sich unsere Glaspreise.", page)
                      Assert.Empty(Messages)

                      ' Opening an action after an edit asks to save it first (Ja: saved, then opened again with the edit).
                      T2.Selection.Start = T2.Text.Length
                      T2.Selection.Text = " Gueltig bis 31. Mai."
                      Answers.Enqueue(DialogResult.Yes)
                      OnFileDialog(file)
                      DocumentTests.ClickTool(f2, "ProjectOpen")
                      Pump()
                      Assert.Contains("Gueltig bis 31. Mai.", T2.Text)
                      ' A save that can't be written (its folder is gone) keeps the window open on closing.
                      Dim folder = Path.Combine(Path.GetTempPath, "wp-aktion-ordner")
                      IO.Directory.CreateDirectory(folder)
                      OnFileDialog(Path.Combine(folder, "aktion.dat"))
                      DocumentTests.ClickTool(f2, "SaveAs")
                      Pump()
                      IO.Directory.Delete(folder, True)
                      T2.Selection.Text = "."
                      Answers.Enqueue(DialogResult.Yes)
                      f2.Close()
                      Pump()
                      Assert.False(f2.IsDisposed)
                      Answers.Enqueue(DialogResult.No)
                      f2.Close()
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A merge letter of two pages is printed for each address in page order: page 1 with the address, then page 2
    ''' with the letter's end (PrintMM, dlgMailMerge Drucken).</summary>
    <Fact>
    Public Sub MailMergeLetterOfTwoPagesPrintedInPageOrder()
        Dim klid = DocumentTests.NewCustomer("Zweiseitenglas GmbH")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      DocumentTests.ClickTool(Stg.frmL, "MailMerge")
                      Pump()
                      Dim f = Application.OpenForms.OfType(Of frmMailMerge)().Last
                      Dim T As TXTextControl.TextControl = Member(f, "TextControl1")
                      DocumentTests.ClickTool(f, "address")
                      T.Selection.Start = T.Text.Length
                      T.Selection.Text = String.Concat(Enumerable.Range(1, 90).Select(Function(i) vbLf & "Zeile " & i)) & vbLf & "Briefende"
                      Assert.Equal(2, T.Pages)
                      AddMergeAddresses(f, klid)
                      Dim since = Date.Now
                      PrintTests.OnDialog(Of dlgMailMerge)(Sub(d) CType(Member(d, "cmdPrint"), Infragistics.Win.Misc.UltraButton).PerformClick())
                      DocumentTests.ClickTool(f, "PrintMM")
                      Pump()
                      Dim pages = PrintedPdf(since, "Briefende").Split(Chr(12))
                      Assert.Contains("Zweiseitenglas GmbH", pages(0))
                      Assert.Contains("Briefende", pages(1))
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Takes these addresses into the mail merge's list, as the user does in the contact selection (ContactSingle, OK per address).</summary>
    Friend Shared Sub AddMergeAddresses(ByVal f As frmMailMerge, ParamArray klids() As Integer)
        PrintTests.OnDialog(Of dlgSelectContact)(Sub(dlg)
                                                     Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(dlg, "UltraGrid1")
                                                     For Each klid In klids
                                                         g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CInt(r.Cells("KLID").Value) = klid)
                                                         DocumentTests.ClickTool(dlg, "OK")
                                                     Next
                                                     DocumentTests.ClickTool(dlg, "Close")
                                                 End Sub)
        DocumentTests.ClickTool(f, "ContactSingle")
        Pump()
    End Sub

    ''' <summary>
    ''' Labels for the merge's addresses (PrintLabels, frmLabelPrint): a new label format (add, dlgLabel)
    ''' is stored as a label template and laid out as frames; the addresses fill the sheet and the test print
    ''' shows the frames' borders; all labels are printed (Alles drucken).
    ''' </summary>
    <Fact>
    Public Sub LabelFormatAddedAndFilledWithMergeAddresses()
        Dim k1 = DocumentTests.NewCustomer("Etikettenglas West OHG")
        Dim k2 = DocumentTests.NewCustomer("Etikettenrahmen Ost AG")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim name = "Adressetikett 2x4 " & Now.Ticks.ToString
                      DocumentTests.ClickTool(Stg.frmL, "MailMerge")
                      Pump()
                      Dim mm = Application.OpenForms.OfType(Of frmMailMerge)().Last
                      AddMergeAddresses(mm, k1, k2)
                      DocumentTests.ClickTool(mm, "PrintLabels")
                      Pump()
                      Dim f = Application.OpenForms.OfType(Of frmLabelPrint)().Last

                      PrintTests.OnDialog(Of dlgLabel)(Sub(dlg)
                                                           CType(Member(dlg, "EtikettName"), Control).Text = name
                                                           For Each v In {"Spalten:2", "Zeilen:4", "EtikettB:99", "EtikettH:67", "PaperMarginL:5", "PaperMarginT:10", "RLeft:3", "RTop:3", "RRight:3", "RBottom:3"}
                                                               CType(Member(dlg, v.Split(":"c)(0)), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = CInt(v.Split(":"c)(1))
                                                           Next
                                                           CType(Member(dlg, "cmdOK"), Object).PerformClick()
                                                       End Sub)
                      DocumentTests.ClickTool(f, "add")
                      Pump()
                      Dim lbl = Query("select ID, Typ, TmplData from StmVorlagen where Bezeichnung=@p0", name)
                      Assert.Equal(1, lbl.Rows.Count)
                      Assert.Equal(CInt(sdsDeclarations.DruckVorlagenStruktur.Etiketten), CInt(lbl.Rows(0)("Typ")))
                      Assert.False(IsDBNull(lbl.Rows(0)("TmplData")))
                      Dim T As TXTextControl.TextControl = Member(f, "TextControl1")
                      Assert.Equal(8, T.TextFrames.Count)

                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f, "UltraGrid1")
                      DoubleClickRow(g, g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("Bezeichnung").Value) = name))
                      Pump()
                      Dim texts = T.TextFrames.Cast(Of TXTextControl.TextFrame).Select(Function(x) x.Text).ToList()
                      Assert.Equal(2, texts.Where(Function(x) x.Contains("Etikett")).Count)
                      Assert.Contains(texts, Function(x) x.Contains("Etikettenglas West OHG"))
                      Assert.Contains(texts, Function(x) x.Contains("Etikettenrahmen Ost AG"))
                      Assert.Equal("1 bis 2 von 2", CType(Member(f, "LabelRange"), Control).Text)

                      DocumentTests.ClickTool(f, "printTest")
                      Assert.Equal(8, T.TextFrames.Count)
                      Assert.All(T.TextFrames.Cast(Of TXTextControl.TextFrame), Sub(x) Assert.Equal(1, x.BorderWidth))
                      Dim since = Date.Now
                      CType(Member(f, "cmdPrintAll"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Dim page = PrintedPdf(since, "Etikettenglas West OHG")
                      Assert.Contains("Etikettenrahmen Ost AG", page)
                      Assert.Contains("Glasstadt", page)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The word processing window closed by the user opens again with the next new document (key TXT).</summary>
    <Fact>
    Public Sub TextWindowClosedAndOpenedAgain()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      DocumentTests.ClickTool(Stg.frmL, "TXT")
                      DocumentTests.ClickTool(Stg.frmL, "TXT")
                      Pump()
                      Dim m = Application.OpenForms.OfType(Of mdiTextDocument)().Single
                      Assert.Equal(2, TextWindows().Count)
                      m.Close()
                      Pump()
                      Assert.Empty(Application.OpenForms.OfType(Of mdiTextDocument)())
                      DocumentTests.ClickTool(Stg.frmL, "TXT")
                      Pump()
                      Assert.NotSame(m, Application.OpenForms.OfType(Of mdiTextDocument)().Single)
                      Assert.Equal(1, TextWindows().Count)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A letter deleted from the archive (archive toolbar del, question answered Yes) is gone; del, first and last
    ''' ask for no row ("Bitte markieren Sie eine Zeile.").</summary>
    <Fact>
    Public Sub ArchiveDeleteFirstLastAskForNoRow()
        Query("INSERT INTO TSK (TPTSK, TPVZ, IDVZ, Bezeichnung, Erstellt) VALUES (@p0, 0, 0, 'Brief Glasdach', NOW())", CInt(clsDataTask.TypTask.Brief))
        Dim id = CLng(Query("SELECT MAX(id) FROM TSK").Rows(0)(0))
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      CFG.Globale.TaskArchivEnabled = True
                      Stg.frmL.TaskArchivInitialize()
                      Pump()
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(Stg.frmL, "UGridArchiv")
                      Dim row = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) r.IsDataRow AndAlso CLng(r.Cells("id").Value) = id)
                      g.ActiveRow = row
                      g.Selected.Rows.Add(row)
                      Answers.Enqueue(DialogResult.Yes)
                      DocumentTests.ClickTool(Stg.frmL, "del", "UltraToolbarsManager3")
                      Pump()
                      Assert.Equal(0, Query("SELECT id FROM TSK WHERE id=@p0", id).Rows.Count)
                      DocumentTests.ClickTool(Stg.frmL, "first", "UltraToolbarsManager3")
                      DocumentTests.ClickTool(Stg.frmL, "last", "UltraToolbarsManager3")
                      Pump()
                      Assert.DoesNotContain(Messages, Function(m) m.Contains("Bitte markieren Sie eine Zeile."))
                  Finally
                      CFG.Globale.TaskArchivEnabled = False
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A mail's attachment stored as the mail window stores it when it saves the mail (drabetroMailAttachmentHandler
    ''' through Fkts.BinaryFileFromByte, the .moa file that sending attaches) holds every byte. The mail window's own path
    ''' goes on into the Access mail database, which can't run here, so the test starts at the attachment store.</summary>
    <Fact>
    Public Sub MailAttachmentStoredWhole()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim dir = Stg.MailTransfer.MailDataLists.AttachmentDir
                      IO.Directory.CreateDirectory(dir)
                      Dim store As New priveVio.drabetroMail.drabetroMailAttachmentHandler
                      Dim file = store.getAttachmentOutName(16, dir)
                      IO.File.Delete(file)
                      Dim pdf = Text.Encoding.ASCII.GetBytes("%PDF-1.4" & vbLf & "%%EOF")
                      Assert.True(store.copyAttachmentTo(pdf, 16))
                      Assert.Equal(pdf, IO.File.ReadAllBytes(file))
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A paragraph typed key by key into a new text document wraps without a message.</summary>
    <Fact>
    Public Sub TypedParagraphWraps()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim T = NewTextWindow().TextControl1
                      T.Focus()
                      Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                      For Each c In "Wir bieten Ihnen die Verglasung des Wintergartens mit Isolierglas 4/16/4 und Sonnenschutz einschliesslich Montage an."
                          wndProc.Invoke(T, New Object() {Message.Create(T.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
                      Next
                      Pump()
                      Assert.EndsWith("einschliesslich Montage an.", T.Text)
                      Assert.True(T.GetLineFromCharIndex(T.TextLength) > 0, "wrapped")
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A title centred with the ribbon tool (alignC) comes back centred from the saved file.</summary>
    <Fact>
    Public Sub CentredTitleSavedAndOpenedAgain()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      d.TextControl1.Selection.Text = "Angebot Glasdach" & vbLf & "Sehr geehrte Damen und Herren,"
                      d.TextControl1.Selection.Start = 0
                      CType(CType(Member(d, "UltraToolbarsManager1"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools("alignC"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
                      Dim T = SavedAndOpenedAgain(d, Path.Combine(Path.GetTempPath, "wp-centred.rtf")).TextControl1
                      T.Selection.Start = 0
                      Assert.Equal(TXTextControl.HorizontalAlignment.Center, T.Selection.ParagraphFormat.Alignment)
                      T.Selection.Start = T.Text.IndexOf("Sehr")
                      Assert.Equal(TXTextControl.HorizontalAlignment.Left, T.Selection.ParagraphFormat.Alignment)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In a table of a new text document (key TXT) the key Tab goes from cell to cell: the texts typed into the
    ''' cells of a row stay in their cells and are printed.</summary>
    <Fact>
    Public Sub TextTypedWithTabIntoTableCellsIsPrinted()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      Dim T = d.TextControl1
                      T.Selection.Text = "Angebot Verglasung" & vbLf
                      T.Tables.Add(2, 3)
                      Dim tbl = T.Tables.GetItem()
                      Dim p = T.GetPositionFromCharIndex(T.Selection.Start)
                      XClick(T, New Drawing.Rectangle(p.X + 2, p.Y + 2, 2, 2))
                      XDo("type Pos1")
                      XDo("key Tab")
                      XDo("type Floatglas")
                      XDo("key Tab")
                      XDo("type ""4 mm""")
                      Assert.Equal("Pos1|Floatglas|4 mm", String.Join("|", Enumerable.Range(1, 3).Select(Function(c) tbl.Cells(1, c).Text)))
                      Dim since = Date.Now
                      DocumentTests.ClickTool(d, "Drucken")
                      Assert.Contains("Pos1 Floatglas 4 mm", Words(PrintedPdf(since, "Angebot Verglasung")))
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The items of every toolbar lie side by side, none over another, in the mail merge (frmMailMerge) once
    ''' laid out and after its size changes, and in the document editor (FChild).</summary>
    <Fact>
    Public Sub ToolbarItemsLieSideBySide()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim overlaps As New List(Of String)
                      Dim check = Sub(f As Form)
                                      Pump()
                                      For Each t In DocumentTests.FindControls(Of ToolStrip)(f).Where(Function(x) x.Visible)
                                          Dim shown = t.Items.Cast(Of ToolStripItem).Where(Function(i) i.Visible).ToList
                                          overlaps.AddRange(From a In shown From b In shown Where shown.IndexOf(a) < shown.IndexOf(b) AndAlso a.Bounds.IntersectsWith(b.Bounds) Select f.Name & ": " & a.Text & " " & a.Bounds.ToString & " / " & b.Text & " " & b.Bounds.ToString)
                                      Next
                                  End Sub
                      DocumentTests.ClickTool(Stg.frmL, "MailMerge")
                      Dim mm = Application.OpenForms.OfType(Of frmMailMerge)().Last
                      check(mm)
                      mm.Width -= 100
                      check(mm)
                      mm.Width += 300
                      check(mm)
                      check(DocumentTests.NewDocument("SdsInvoiceGridR"))
                      Assert.Empty(overlaps)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A text frame inserted into a new document (TXF) and clicked is formatted (formatTXF) in the frame dialog:
    ''' Cancel leaves it as it was, OK makes it 3 x 2 cm with a 1 pt border, shown so and printed (Drucken) so: its words wrap
    ''' within the 3 cm from the page's left margin.</summary>
    <Fact>
    Public Sub TextFrameClickedFormattedAndPrinted()
        Dim mark = "Rahmen" & (DateTime.Now.Ticks Mod 100000).ToString
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      Dim T = d.TextControl1
                      DocumentTests.ClickTool(d, "TXF")
                      Dim frame = T.TextFrames.Cast(Of TXTextControl.TextFrame).Single
                      frame.Selection.Text = mark & " Glas Dach Nord Sued"
                      Dim shown = ShownFrame(T)
                      shown.GetType.GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(shown, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                      Dim answer = Sub(button As String) OnFrameDialog(Sub(boxes)
                                                                           boxes(0).Value = 3 : boxes(1).Value = 2 : boxes(2).Value = 1
                                                                       End Sub, button)
                      answer("Abbrechen")
                      DocumentTests.ClickTool(d, "formatTXF")
                      Assert.Equal(New Drawing.Size(2500, 2500), frame.Size)
                      answer("OK")
                      DocumentTests.ClickTool(d, "formatTXF")
                      Assert.Equal(New Drawing.Size(1701, 1134), frame.Size)
                      Assert.Equal(20, frame.BorderWidth)
                      Assert.Equal(CInt(1701 * T.ZoomFactor / 1500), shown.Width)
                      Dim since = DateTime.Now.AddSeconds(-1)
                      DocumentTests.ClickTool(d, "Drucken")
                      Dim page = PrintedPdf(since, mark)
                      Dim inFrame = PrintedPdf(since, mark, String.Format("-r 72 -x {0} -y {1} -W 86 -H 58", CInt(T.PageMargins.Left * 0.72), CInt(T.PageMargins.Top * 0.72)))
                      Assert.Equal(Words(page), Words(inFrame))
                      Assert.Contains("Sued", inFrame)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In the document editor (FChild) made narrower step by step no toolbar item lies under a shown overflow
    ''' button (at 405 px the ribbon row's Speichern lay under it).</summary>
    <Fact>
    Public Sub ToolbarItemsLeaveTheOverflowButtonFree()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = DocumentTests.NewDocument("SdsInvoiceGridR")
                      f.WindowState = FormWindowState.Normal
                      Dim overflows = 0, under As New List(Of String)
                      For Each w In {800, 600, 500, 405, 380, 340, 300}
                          f.Width = w
                          Pump(100)
                          For Each t In DocumentTests.FindControls(Of ToolStrip)(f).Where(Function(x) x.Visible AndAlso x.OverflowButton.Visible)
                              overflows += 1
                              under.AddRange(From i In t.Items.Cast(Of ToolStripItem) Where i.Visible AndAlso i.Bounds.IntersectsWith(t.OverflowButton.Bounds) Select w & ": " & i.Text & " " & i.Bounds.ToString)
                          Next
                      Next
                      Assert.NotEqual(0, overflows)
                      Assert.Empty(under)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In the mail merge a text frame added (addTxFrame) on the line below the address field stands on screen
    ''' where the input was; its border set to 3 pt in the frame dialog (double-click) is as wide on screen; in the merge print
    ''' (PrintMM) it stands below the filled address, not over it.</summary>
    <Fact>
    Public Sub TextFrameStandsAtInputPositionOnScreenAndInMergePrint()
        Dim firma = "Rahmenglas " & (DateTime.Now.Ticks Mod 100000).ToString
        Dim k1 = DocumentTests.NewCustomer(firma)
        Dim mark = "Fr" & (DateTime.Now.Ticks Mod 1000).ToString
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      DocumentTests.ClickTool(Stg.frmL, "MailMerge")
                      Pump()
                      Dim f = Application.OpenForms.OfType(Of frmMailMerge)().Last
                      Dim T As TXTextControl.TextControl = Member(f, "TextControl1")
                      DocumentTests.ClickTool(f, "address")
                      T.Selection.Start = T.Text.Length
                      T.Selection.Text = vbLf & vbLf
                      Dim at = T.InputPosition.TextPosition
                      DocumentTests.ClickTool(f, "addTxFrame")
                      Dim frame = T.TextFrames.Cast(Of TXTextControl.TextFrame).Single
                      frame.Selection.Text = mark
                      Dim shown = ShownFrame(T)
                      Assert.Equal(T.GetPositionFromCharIndex(at), shown.Location)
                      OnFrameDialog(Sub(boxes) boxes(2).Value = 3, "OK")
                      XClick(shown, New Drawing.Rectangle(20, 20, 2, 2), 2)
                      Assert.Equal(60, frame.BorderWidth)
                      Dim seen As New Drawing.Bitmap(shown.Width, shown.Height)
                      shown.DrawToBitmap(seen, New Drawing.Rectangle(0, 0, shown.Width, shown.Height))
                      Assert.True(Enumerable.Range(0, 4).All(Function(x) seen.GetPixel(x, shown.Height \ 2).GetBrightness < 0.3), "border 4 px (3 pt) wide")

                      AddMergeAddresses(f, k1)
                      Dim since = Date.Now
                      PrintTests.OnDialog(Of dlgMailMerge)(Sub(d) CType(Member(d, "cmdPrint"), Infragistics.Win.Misc.UltraButton).PerformClick())
                      DocumentTests.ClickTool(f, "PrintMM")
                      Pump()
                      Assert.Contains(mark, PrintedPdf(since, firma))
                      Dim address = PrintedPdf(since, firma, String.Format("-r 72 -x 0 -y 0 -W 595 -H {0}", CInt(T.PageMargins.Top * 0.72) + 36))
                      Assert.DoesNotContain(mark, address)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A click into a text frame of a new document (TXF) puts the input there: the keys typed go into the frame,
    ''' not into the document's text; the frame's text is printed (Drucken) and saved and opened again with the document.</summary>
    <Fact>
    Public Sub TextTypedIntoClickedFrameIsPrintedAndSaved()
        Dim mark = "Eingabe" & (DateTime.Now.Ticks Mod 100000).ToString
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      Dim T = d.TextControl1
                      T.Selection.Text = "Angebot Glasdach" & vbLf
                      DocumentTests.ClickTool(d, "TXF")
                      Dim shown = ShownFrame(T)
                      XClick(shown, New Drawing.Rectangle(10, 10, 2, 2))
                      XDo("type --delay 20 " & mark)
                      Dim frame = T.TextFrames.Cast(Of TXTextControl.TextFrame).Single
                      Assert.Equal(mark, frame.Text)
                      Assert.DoesNotContain(mark, T.Text)
                      Dim since = DateTime.Now.AddSeconds(-1)
                      DocumentTests.ClickTool(d, "Drucken")
                      Assert.Contains("Angebot Glasdach", PrintedPdf(since, mark))
                      Dim opened = SavedAndOpenedAgain(d, Path.Combine(Path.GetTempPath, "wp-frame.rtf")).TextControl1
                      Assert.Equal(mark, opened.TextFrames.Cast(Of TXTextControl.TextFrame).Single.Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>After the tool Kopfzeile (Header) of a new text document the keys typed go into the header, not into the
    ''' document's text, and the header is printed (Drucken) at the page's top, above the text.</summary>
    <Fact>
    Public Sub TextTypedIntoHeaderIsPrintedAtPageTop()
        Dim mark = "Kopf" & (DateTime.Now.Ticks Mod 100000).ToString
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      Dim T = d.TextControl1
                      T.Selection.Text = "Angebot Fassade" & vbLf
                      DocumentTests.ClickTool(d, "Header")
                      XDo("type --delay 20 " & mark)
                      Assert.Equal(mark, T.HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.Header).Text)
                      Assert.DoesNotContain(mark, T.Text)
                      Dim since = DateTime.Now.AddSeconds(-1)
                      DocumentTests.ClickTool(d, "Drucken")
                      Assert.Contains("Angebot Fassade", PrintedPdf(since, mark))
                      Assert.Equal(mark, PrintedPdf(since, mark, String.Format("-r 72 -x 0 -y 0 -W 595 -H {0}", CInt(T.PageMargins.Top * 0.72))).Trim)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A text frame added (TXF) before a word of a typed line is printed (Drucken) in that line like one large
    ''' character: no word of the text lies in the frame's square, the word after it follows it on the line's foot, the line's
    ''' last word wraps below the frame.</summary>
    <Fact>
    Public Sub TextFrameTakesItsPlaceInThePrintedLine()
        Dim mark = "Rahmen" & (DateTime.Now.Ticks Mod 100000).ToString
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      Dim T = d.TextControl1
                      XClick(T, New Drawing.Rectangle(50, 20, 2, 2))
                      XDo("type --delay 10 'Angebot Glasdach ab dem 1. Maerz fuer Spiegelhaus Berta Glasbau Nord mit freundlichen Gruessen'")
                      T.Selection.Start = T.Text.IndexOf("Spiegelhaus")
                      DocumentTests.ClickTool(d, "TXF")
                      XClick(ShownFrame(T), New Drawing.Rectangle(10, 10, 2, 2))
                      XDo("type --delay 20 " & mark)
                      Dim since = DateTime.Now.AddSeconds(-1)
                      DocumentTests.ClickTool(d, "Drucken")
                      ' the printed words with their boxes in points (pdftotext -bbox)
                      Dim words = Text.RegularExpressions.Regex.Matches(PrintedPdf(since, mark, "-bbox"), "xMin=""([\d.]+)"" yMin=""([\d.]+)"" xMax=""([\d.]+)"" yMax=""([\d.]+)"">([^<]*)<").Cast(Of Text.RegularExpressions.Match) _
                          .Select(Function(m) New With {.Box = Drawing.RectangleF.FromLTRB(CSng(Val(m.Groups(1).Value)), CSng(Val(m.Groups(2).Value)), CSng(Val(m.Groups(3).Value)), CSng(Val(m.Groups(4).Value))), .Text = m.Groups(5).Value}).ToList()
                      Dim inFrame = words.Single(Function(w) w.Text = mark).Box
                      Dim frame As New Drawing.RectangleF(inFrame.X, inFrame.Y, 125, 125)   ' 2500 twips, its text at its top left
                      Assert.Empty(From w In words Where w.Text <> mark AndAlso w.Box.IntersectsWith(Drawing.RectangleF.Inflate(frame, -1, -1)) Select w.Text)
                      Dim after = words.Single(Function(w) w.Text = "Spiegelhaus").Box
                      Assert.InRange(after.X, frame.Right, frame.Right + 5)
                      Assert.InRange(after.Bottom, frame.Bottom - 5, frame.Bottom + 2)
                      Assert.True(words.Single(Function(w) w.Text = "Gruessen").Box.Top > frame.Bottom - 3, "wrapped below the frame")
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In a document opened with Öffnen (its window gets its MDI parent after it is shown) the saved frame
    ''' is seen with its text and takes a click and the keys typed; so does a frame added there (TXF).</summary>
    <Fact>
    Public Sub FramesOfOpenedDocumentSeenAndTypedInto()
        Dim mark = "Offen" & (DateTime.Now.Ticks Mod 100000).ToString
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      d.TextControl1.Selection.Text = "Angebot Glasdach" & vbLf
                      DocumentTests.ClickTool(d, "TXF")
                      d.TextControl1.TextFrames.Cast(Of TXTextControl.TextFrame).Single.Selection.Text = "Rahmen"
                      Dim o = SavedAndOpenedAgain(d, Path.Combine(Path.GetTempPath, "wp-open-frame.rtf"))
                      Dim T = o.TextControl1
                      Dim shown = ShownFrame(T)
                      Dim r = shown.Bounds   ' the screen is read through the text control: the frame's own handle stays as the program left it
                      Dim seen = TestEnv.Seen(T)
                      Assert.True(Enumerable.Range(r.Left + 2, 40).Any(Function(x) Enumerable.Range(r.Top + 2, 20).Any(Function(y) seen.GetPixel(x, y).GetBrightness < 0.3)), "frame text seen")
                      XClick(T, New Drawing.Rectangle(r.Left + 60, r.Top + 10, 2, 2))
                      XDo("type --delay 20 " & mark)
                      Assert.Equal("Rahmen" & mark, T.TextFrames.Cast(Of TXTextControl.TextFrame).Single.Text)
                      T.Selection.Start = T.TextLength
                      T.Selection.Text = New String(CChar(vbLf), 12)
                      DocumentTests.ClickTool(o, "TXF")
                      Dim added = T.TextFrames.Cast(Of TXTextControl.TextFrame).Last
                      r = T.Controls.Cast(Of Control).Single(Function(c) c.GetType.Name = "TxFrameView" AndAlso Member(c, "Frame") Is added).Bounds
                      XClick(T, New Drawing.Rectangle(r.Left + 10, r.Top + 10, 2, 2))
                      XDo("type --delay 20 Neu" & mark)
                      Assert.Equal("Neu" & mark, added.Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A double-click in a text frame whose text is being edited opens the frame dialog (Textrahmen).</summary>
    <Fact>
    Public Sub DoubleClickInEditedFrameOpensFrameDialog()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      Dim T = d.TextControl1
                      DocumentTests.ClickTool(d, "TXF")
                      Dim shown = ShownFrame(T)
                      XClick(shown, New Drawing.Rectangle(10, 10, 2, 2))
                      XDo("type --delay 20 Glasdach")
                      Pump(SystemInformation.DoubleClickTime + 200)
                      Dim opened = False
                      OnFrameDialog(Sub(boxes) opened = True, "Abbrechen")
                      XClick(shown, New Drawing.Rectangle(20, 10, 2, 2), 2)
                      Pump()
                      Assert.True(opened, "Textrahmen opened")
                      Assert.Equal("Glasdach", T.TextFrames.Cast(Of TXTextControl.TextFrame).Single.Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A text typed into a new document is printed (Drucken) in its own font size, not a third larger.</summary>
    <Fact>
    Public Sub TypedTextPrintedInItsFontSize()
        Dim mark = "Schrift" & (DateTime.Now.Ticks Mod 100000).ToString
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      Dim T = d.TextControl1
                      T.Selection.Text = mark & " Isolierglas 4/16/4"
                      T.Selection.Start = 0
                      Dim size = T.Selection.FontSize \ 20
                      Dim since = DateTime.Now.AddSeconds(-1)
                      DocumentTests.ClickTool(d, "Drucken")
                      Assert.Contains(mark, PrintedPdf(since, mark))
                      Dim xml = PrintedPdfXml(since, mark, "-i")
                      Dim sizes = Text.RegularExpressions.Regex.Matches(xml, "fontspec id=""\d+"" size=""(\d+)""").Cast(Of Text.RegularExpressions.Match).Select(Function(m) CInt(m.Groups(1).Value)).Distinct
                      Assert.Equal({size}, sizes)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In a document opened with Öffnen (its window gets its MDI parent after it is shown) a click on each ribbon tab
    ''' shows that tab's tools side by side; Fett (Bold) makes the marked word bold and Textframe erstellen (TXF) adds a frame.</summary>
    <Fact>
    Public Sub OpenedDocumentRibbonTabsShowTheirTools()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      d.TextControl1.Selection.Text = "Glasdach Nordseite"
                      Dim o = SavedAndOpenedAgain(d, Path.Combine(Path.GetTempPath, "wp-open-ribbon.rtf"))
                      o.MdiParent.Width = 1200   ' Fett off the overflow (Xvfb has no window manager to maximize it)
                      Dim T = o.TextControl1
                      Dim strips = DocumentTests.FindControls(Of ToolStrip)(o)
                      Dim tabs = strips.Single(Function(s) s.Name = "ribbonTabs"), groups = strips.Single(Function(s) s.Name = "ribbonGroups")
                      Dim click = Sub(strip As ToolStrip, key As String) XClick(strip, strip.Items(key).Bounds)
                      For Each tabKey In {"Objekte", "Seite", "Datei", "Bearbeiten"}
                          click(tabs, "ribbonTab_" & tabKey)
                          Dim shown = groups.Items.Cast(Of ToolStripItem).Where(Function(i) i.Placement = ToolStripItemPlacement.Main AndAlso i.Available).ToList
                          Assert.True(shown.Count > 1 AndAlso shown.Zip(shown.Skip(1), Function(a, b) a.Bounds.Right <= b.Bounds.Left).All(Function(x) x), tabKey & " tools side by side")
                      Next
                      T.Focus()
                      XDo("key ctrl+Home ctrl+shift+Right")
                      click(groups, "Bold")
                      Assert.True(T.Selection.Bold, "Fett")
                      click(tabs, "ribbonTab_Objekte")
                      click(groups, "TXF")
                      Assert.Equal(1, T.TextFrames.Count)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In a two-page document the status bar shows the page of the caret as the keys move it (PageChanged).</summary>
    <Fact>
    Public Sub StatusBarPageFollowsTheCaret()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      Dim T = d.TextControl1
                      T.Selection.Text = "Angebot" & New String(CChar(vbLf), 80) & "Ende"
                      Dim page = DirectCast(Member(d, "UltraStatusBar1"), Infragistics.Win.UltraWinStatusBar.UltraStatusBar).Panels("Page")
                      Assert.Equal("Seite 2/2", page.Text)
                      T.Focus()
                      XDo("key ctrl+Home")
                      Assert.Equal("Seite 1/2", page.Text)
                      XDo("key ctrl+End")
                      Assert.Equal("Seite 2/2", page.Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In a document opened with Öffnen, Fett on a marked word and Textframe erstellen (TXF) change it as typed
    ''' text does: closing the window asks to save, and Yes saves the bold word and the frame into the file. Opened
    ''' again, the two-page document shows its page count in the status bar (Seite 1/2) as one saved without a format change does.</summary>
    <Fact>
    Public Sub BoldAndFrameOfOpenedDocumentAskedForAndSaved()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      d.TextControl1.Selection.Text = "Glasdach Nordseite" & New String(CChar(vbLf), 80) & "Ende"
                      Dim file = Path.Combine(Path.GetTempPath, "wp-bold-frame.rtf")
                      Dim o = SavedAndOpenedAgain(d, file)
                      o.MdiParent.Width = 1200   ' Fett off the overflow
                      Dim groups = DocumentTests.FindControls(Of ToolStrip)(o).Single(Function(s) s.Name = "ribbonGroups")
                      o.TextControl1.Focus()
                      XDo("key ctrl+Home ctrl+shift+Right")
                      XClick(groups, groups.Items("Bold").Bounds)
                      Assert.True(o.blChange, "Fett changed the document")
                      o.blChange = False
                      DocumentTests.ClickTool(o, "TXF")
                      Answers.Enqueue(DialogResult.Yes)
                      o.Close()
                      Pump()
                      Assert.Contains(Messages, Function(m) m.Contains("Änderungen"))
                      Dim T As New TXTextControl.TextControl
                      T.Load(file, TXTextControl.StreamType.RichTextFormat)
                      T.Select(0, 8)
                      Assert.True(T.Selection.Bold, "Glasdach bold")
                      Assert.Equal(1, T.TextFrames.Count)
                      OnFileDialog(file)
                      DocumentTests.ClickTool(d, "Open")
                      Pump()
                      Dim again = TextWindows().Last(Function(w) w IsNot d)
                      Assert.Equal("Seite 1/2", DirectCast(Member(again, "UltraStatusBar1"), Infragistics.Win.UltraWinStatusBar.UltraStatusBar).Panels("Page").Text)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A two-page document opened with Öffnen shows the caret's page in the status bar (Seite 1/2).</summary>
    <Fact>
    Public Sub OpenedDocumentStatusBarShowsTheCaretsPage()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      d.TextControl1.Selection.Text = "Angebot" & New String(CChar(vbLf), 80) & "Ende"
                      Dim o = SavedAndOpenedAgain(d, Path.Combine(Path.GetTempPath, "wp-open-pages.rtf"))
                      Assert.Equal("Seite 1/2", DirectCast(Member(o, "UltraStatusBar1"), Infragistics.Win.UltraWinStatusBar.UltraStatusBar).Panels("Page").Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Two documents in the text window: the document's "Datei" menu also holds the text window's list "Dokumente:"
    ''' (its ribbon merged into the child's), and a click on the other document brings it to the front; closing the text window
    ''' then closes both documents and leaves the program running.</summary>
    <Fact>
    Public Sub DocumentPickedFromFileMenuAndTextWindowClosed()
        RunUI(Sub()
                  StartBehindLicence()
                  Try
                      Dim first = NewTextWindow()
                      Dim second = NewTextWindow()
                      Dim m = second.MdiParent
                      Assert.Same(second, m.ActiveMdiChild)
                      Dim menu = DocumentTests.ToolItems(second).OfType(Of ToolStripDropDownButton).Single(Function(i) i.Name = "ribbonApplicationMenu")
                      XClick(menu.Owner, menu.Bounds)
                      Dim list = menu.DropDownItems.OfType(Of ToolStripMenuItem).Single(Function(i) i.Text = "Dokumente:")
                      XClick(menu.DropDown, list.Bounds)
                      Dim entry = list.DropDownItems.OfType(Of ToolStripMenuItem).Single(Function(i) i.Text = first.Text)
                      XClick(list.DropDown, entry.Bounds)
                      Pump()
                      Assert.Same(first, m.ActiveMdiChild)
                      m.Close()
                      Pump()
                      Assert.True(m.IsDisposed AndAlso first.IsDisposed AndAlso second.IsDisposed, "text window closed")
                      Assert.False(Stg.frmL.IsDisposed, "main window still open")
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A new text window holding "Glasdach Nordseite", its first word marked with real keys.</summary>
    Private Shared Function WordMarkedInNewTextWindow() As Druck
        Dim d = NewTextWindow()
        d.TextControl1.Selection.Text = "Glasdach Nordseite"
        d.TextControl1.Focus()
        XDo("key ctrl+Home ctrl+shift+Right")
        Return d
    End Function

    ''' <summary>At the text window's default size the Bearbeiten row's ▾ opens the list of its hidden tools under real
    ''' clicks, and Fett there makes the marked word bold (Mono left the old window of the FontName box over the ▾: it took no click).</summary>
    <Fact>
    Public Sub HiddenToolClickedInOverflowList()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = WordMarkedInNewTextWindow()
                      Dim T = d.TextControl1
                      Dim groups = DocumentTests.FindControls(Of ToolStrip)(d).Single(Function(s) s.Name = "ribbonGroups")
                      Dim ob = groups.OverflowButton
                      Dim bold = groups.Items("Bold")
                      Assert.Equal(ToolStripItemPlacement.Overflow, bold.Placement)
                      DocumentTests.UnderLoop(groups, ClickAt(groups, ob.Bounds))
                      Assert.True(ob.DropDown.Visible, "list open")
                      DocumentTests.UnderLoop(groups, ClickAt(ob.DropDown, bold.Bounds))
                      Assert.True(T.Selection.Bold, "Fett")
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>On a 1024x768 screen the Bearbeiten row's ▾ list (866 px of tools at the window's default size) stays
    ''' within the screen; its bottom arrow scrolls it to Steuerzeichen, whose click shows the control characters (the list reached
    ''' 98 px below the screen). CI's Xvfb is 1280x1024, where the list fits: Mono's Screen (read once at the start) is given the
    ''' working area of a 1024x768 screen for the test.</summary>
    <Fact>
    Public Sub OverflowListScrollsWithinTheScreen()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Dim area = GetType(Screen).GetField("workarea", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                  Dim was = area.GetValue(Screen.PrimaryScreen)
                  Try
                      Dim small As New Drawing.Rectangle(0, 0, 1024, 768)
                      area.SetValue(Screen.PrimaryScreen, small)
                      Dim d = NewTextWindow()
                      Dim shown = d.TextControl1.ControlChars
                      Dim groups = DocumentTests.FindControls(Of ToolStrip)(d).Single(Function(s) s.Name = "ribbonGroups")
                      Dim ob = groups.OverflowButton, list = ob.DropDown, last = groups.Items("TABshow")
                      DocumentTests.UnderLoop(groups, ClickAt(groups, ob.Bounds))
                      Assert.True(list.Visible, "list open")
                      Assert.True(small.Contains(list.Bounds), "list within the screen: " & list.Bounds.ToString)
                      For n = 1 To 10
                          If list.ClientRectangle.Contains(last.Bounds) Then Exit For
                          DocumentTests.UnderLoop(groups, ClickAt(list, New Drawing.Rectangle(0, list.Height - 8, list.Width, 8)))
                      Next
                      DocumentTests.UnderLoop(groups, ClickAt(list, last.Bounds))
                      Assert.NotEqual(shown, d.TextControl1.ControlChars)
                      Assert.Empty(Messages)
                  Finally
                      area.SetValue(Screen.PrimaryScreen, was)
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>At the default size a font typed into Schriftart in the Bearbeiten row's ▾ list and Return is applied to the
    ''' marked word, the list closes and the next keys go into the text (the open list held the keyboard: Return never reached the box,
    ''' and every later key went into the hidden box). "Ende" typed over the word is in DejaVu Serif as the word was, and the rest of
    ''' the line keeps its font (Mono's box typed it into the empty run of the default font before the word, and then gave the word's
    ''' font to the rest of the line).</summary>
    <Fact>
    Public Sub FontTypedInOverflowListApplied()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = NewTextWindow()
                      Dim T = d.TextControl1
                      T.Selection.Text = "Glasdach Nordseite"
                      Dim groups = DocumentTests.FindControls(Of ToolStrip)(d).Single(Function(s) s.Name = "ribbonGroups")
                      Dim ob = groups.OverflowButton
                      Dim box = CType(groups.Items("FontName"), ToolStripComboBox)
                      Assert.Equal(ToolStripItemPlacement.Overflow, box.Placement)
                      DocumentTests.UnderLoop(groups, ClickAt(T, New Drawing.Rectangle(40, 10, 20, 10)), "key ctrl+Home ctrl+shift+Right", ClickAt(groups, ob.Bounds))
                      Dim applied = ""
                      DocumentTests.UnderLoop(groups, ClickAt(ob.DropDown, New Drawing.Rectangle(box.Bounds.X, box.Bounds.Y, 30, box.Bounds.Height)), "key ctrl+a", "type 'DejaVu Serif'", "key Return",
                                              New Action(Sub() applied = If(ob.DropDown.Visible, "list open", T.Selection.FontName)), "type Ende")
                      Assert.Equal("DejaVu Serif", applied)
                      Assert.StartsWith("Ende", T.Text)
                      Assert.DoesNotContain("Ende", box.Text)
                      Dim fontOf = Function(start As Integer, length As Integer)
                                       T.Selection.Start = start : T.Selection.Length = length
                                       Return T.Selection.Text & " " & T.Selection.FontName
                                   End Function
                      Assert.Equal("Ende DejaVu Serif", fontOf(0, 4))
                      Assert.NotEqual("Nordseite DejaVu Serif", fontOf(4, 9))
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Schriftgröße in the Bearbeiten row's ▾ list at the text window's default size: "14" typed and Return makes
    ''' the marked word 14 pt (the box took the "1" as its minimum 6 and applied it before the "4"); 8 picked from the box's own list
    ''' makes it 8 pt (with the list open the box counted as not in edit mode). After either the list closes and the next keys
    ''' go into the text (the open list, and the box's own list after a pick, held Mono's keyboard).</summary>
    <Fact>
    Public Sub FontSizeTypedAndPickedInOverflowList()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim d = WordMarkedInNewTextWindow()
                      Dim size As Infragistics.Win.UltraWinEditors.UltraNumericEditor = Member(d, "UNumFontSize")
                      Dim list As Infragistics.Win.UltraWinGrid.UltraGrid = Member(d, "GridFS")
                      Dim groups = DocumentTests.FindControls(Of ToolStrip)(d).Single(Function(s) s.Name = "ribbonGroups")
                      Dim wordSize = Function()
                                         d.TextControl1.Selection.Start = 0 : d.TextControl1.Selection.Length = 8
                                         Return d.TextControl1.Selection.FontSize \ 20
                                     End Function
                      DocumentTests.UnderLoop(groups, ClickAt(groups, groups.OverflowButton.Bounds))
                      DocumentTests.UnderLoop(groups, ClickAt(size.InnerControl, size.InnerControl.ClientRectangle), "key ctrl+a", "type 14", "key Return", "key End", "type Ende")
                      Assert.Equal(14, wordSize())
                      Assert.EndsWith("Ende", d.TextControl1.Text)
                      If Not groups.OverflowButton.DropDown.Visible Then DocumentTests.UnderLoop(groups, ClickAt(groups, groups.OverflowButton.Bounds))
                      Dim button As Control = Member(size.ButtonsRight(0), "ui")
                      DocumentTests.UnderLoop(groups, ClickAt(button, button.ClientRectangle))
                      Dim row8 = list.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CInt(r.Cells("FS").Value) = 8)
                      Dim picked = 0
                      DocumentTests.UnderLoop(groups, DocumentTests.MoveToCell(list, row8.Cells("FS"), 5) & " click 1", New Action(Sub() picked = wordSize()), "type Zwei")
                      Assert.Equal(8, picked)
                      Assert.False(groups.OverflowButton.DropDown.Visible, "list open")
                      Assert.StartsWith("Zwei", d.TextControl1.Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Schriftgröße's own list opened in the Bearbeiten row's ▾ list, 8 picked in it with one click:
    ''' the ▾ list closes as after a typed size and Return, and the next keys go into the text (the size list had the focus: the ▾
    ''' list saw no control of its form focused then, or none at all as the focus went into the size list and back into the text
    ''' within the press). The same in a document's Kopftext ▾ list (there the focus was in the text before and after). Ø picked
    ''' from Sonderzeichen in the ▾ list closes it and the Sonderzeichen list as a menu item does; in the Kopftext, where Sonderzeichen
    ''' opens a popup of its own, Ø closes that popup too and the next keys go into the text (It stayed open and took them).</summary>
    <Fact>
    Public Sub PickedSizeAndSpecialCharacterCloseTheOverflowList()
        Dim klid = DocumentTests.NewCustomer("Glaserei Schriftgröße")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim pick8 = Function(w As Form, T As TXTextControl.TextControl) As String
                                      Dim size As Infragistics.Win.UltraWinEditors.UltraNumericEditor = Member(w, "UNumFontSize")
                                      Dim list As Infragistics.Win.UltraWinGrid.UltraGrid = Member(w, "GridFS")
                                      Dim groups = DocumentTests.FindControls(Of ToolStrip)(w).First(Function(s) s.Name = "ribbonGroups" AndAlso s.Items.OfType(Of ToolStripControlHost).Any(Function(h) h.Control Is size))
                                      Dim button As Control = Member(size.ButtonsRight(0), "ui")
                                      DocumentTests.UnderLoop(groups, ClickAt(groups, groups.OverflowButton.Bounds))
                                      DocumentTests.UnderLoop(groups, ClickAt(button, button.ClientRectangle))
                                      Dim row8 = list.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CInt(r.Cells("FS").Value) = 8)
                                      Dim seen = ""
                                      DocumentTests.UnderLoop(groups, DocumentTests.MoveToCell(list, row8.Cells("FS"), 5), "click 1",
                                                              New Action(Sub() seen = T.Selection.FontSize \ 20 & " " & groups.OverflowButton.DropDown.Visible), "type Zwei")
                                      Return seen & " " & T.Text
                                  End Function
                      Dim pickDiameter = Function(w As Form, tool As String, typed As String) As String
                                             Dim row = DocumentTests.FindControls(Of ToolStrip)(w).First(Function(s) s.Name = "ribbonGroups" AndAlso s.Items.ContainsKey(tool))
                                             Dim ob = row.OverflowButton
                                             Dim selector As Control = Member(w, "SdsSpecialCharSelector1")
                                             Dim diameter As Control = Member(selector, "cmdDurchmesser")
                                             Dim shown = ""
                                             DocumentTests.UnderLoop(row, ClickAt(row, ob.Bounds))
                                             DocumentTests.UnderLoop(row, ClickAt(ob.DropDown, row.Items(tool).Bounds),
                                                                     New Action(Sub() XDo(ClickAt(diameter, diameter.ClientRectangle).Replace(" click 1", ""))), "click 1",
                                                                     New Action(Sub() shown = ob.DropDown.Visible & " " & selector.Visible), "type " & typed)
                                             Return shown
                                         End Function
                      Dim d = WordMarkedInNewTextWindow()
                      Assert.Equal("8 False ZweiNordseite", pick8(d, d.TextControl1))
                      Assert.Equal("False False", pickDiameter(d, "popSpecialChar", "Drei"))
                      Assert.StartsWith("ZweiØDrei", d.TextControl1.Text)
                      Dim f = DocumentTests.SavedDocument("SdsInvoiceGridR", klid, 100)
                      Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Member(f, "UltraTabControl1")
                      tabs.SelectedTab = tabs.Tabs("KT")
                      Dim kopf As TXTextControl.TextControl = Member(f, "Kopftext")
                      kopf.Selection.Text = "Glasdach Nordseite"
                      kopf.Focus()
                      XDo("key ctrl+Home ctrl+shift+Right")
                      Assert.Equal("8 False ZweiNordseite", pick8(f, kopf))
                      Assert.Equal("False False", pickDiameter(f, "popSonderzeichen", """20 mm"""))
                      Assert.StartsWith("ZweiØ20 mmNordseite", kopf.Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The text-module popup (F3) closed by Return or Escape gives the focus back to the text: the next keys go
    ''' into it and F3 opens the popup again (they went into the popup's hidden combo).</summary>
    <Fact>
    Public Sub KeysAfterTextModulePopupReachTheText()
        InProgram(Sub()
                      Dim d = NewTextWindow()
                      Dim shown = ""
                      Dim see = New Action(Sub() shown &= CType(Member(d, "popComboTXB"), Infragistics.Win.Misc.UltraPopupControlContainer).IsDisplayed & " ")
                      DocumentTests.UnderLoop(d, ClickAt(d.TextControl1, New Drawing.Rectangle(40, 10, 20, 10)), "key F3", see, "key Return", "type Ende", "key F3", see, "key Escape", "type 20", see)
                      Assert.Equal("True True False ", shown)
                      Assert.Empty(Messages)
                      Assert.StartsWith("Ende20", d.TextControl1.Text)
                  End Sub)
    End Sub
End Class
