' Exercises the program's dialogs and user controls by opening each one through the tool or button
' the user would use, then checks both the screen and the rows in the database. Each dialog is
' driven by an action registered with OnDialog before the click that opens it, and results are
' read back with Query against the program's tables. Data a test needs but cannot create through
' the user interface is inserted directly beforehand. Rows that would affect other tests are
' removed in a Finally block or by the test itself. Most tests end by asserting that no messages
' were shown, and the import test asserts on the one message it expects.
Imports System.IO
Imports ElroVio
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The program's dialogs and user controls, each opened where the program opens it and doing
''' its part of the job against MariaDB (dlgFChild, dlgEditP, dlgImportData, sdsHelpContainer,
''' sdsTemplateSimpleTX, sdsTextTemplateSelector, sdsDateFormatPicker, templateTaskList).
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' Short form of Member. It returns Object, so the tests use late binding on the members it
    ''' finds, such as Value, Text or PerformClick.
    ''' </summary>
    Private Shared Function M(ByVal obj As Object, ByVal name As String) As Object
        Return Member(obj, name)
    End Function

    ''' <summary>
    ''' Forwards to PrintTests.OnDialog. The action runs on the next form of type F that opens, so
    ''' it must be registered before the click that opens that form.
    ''' </summary>
    Private Shared Sub OnDialog(Of F As Form)(ByVal act As Action(Of F))
        PrintTests.OnDialog(Of F)(act)
    End Sub

    ''' <summary>FChild editNetto: the net total 100 is raised to 120 in dlgFChild; the difference is stored as a surcharge position.</summary>
    <Fact>
    Public Sub NetTotalRaisedBecomesSurcharge()
        Dim klid = DocumentTests.NewCustomer("Glaserei Gesamtpreis")
        InProgram(Sub()
                      ' The third argument gives the saved document a net total of 100. dlgFChild
                      ' shows that total as nAlt.
                      Dim f = DocumentTests.SavedDocument("SdsInvoiceGridR", klid, 100)
                      OnDialog(Of dlgFChild)(Sub(d)
                                                 Assert.Equal(100.0, CDbl(M(d, "nAlt").Value), 2)
                                                 ' Raising 100 to 120 gives nDiff = 20. After OK,
                                                 ' that difference is stored as a single position
                                                 ' named 'Zuschlag' with a net price of 20.
                                                 M(d, "nPreis").Value = 120.0
                                                 Assert.Equal(20.0, CDbl(M(d, "nDiff").Value), 2)
                                                 M(d, "cmdOK").PerformClick()
                                             End Sub)
                      DocumentTests.ClickTool(f, "editNetto")
                      Pump()
                      Dim z = Query("SELECT Netto FROM RArtikel WHERE FNr=@p0 AND Bezeichnung='Zuschlag'", f.BelegID)
                      Assert.Equal(1, z.Rows.Count)
                      Assert.Equal(20.0, CDbl(z.Rows(0)(0)), 2)
                      Dim mwst = CFG.Globale.MWST
                      ' The gross total is computed from the new net of 120. For example, a rate
                      ' of 19 gives Round(120 × 1.19, 2) = 142.8.
                      Assert.Equal(Math.Round(120 * (1 + mwst / 100), 2), CDbl(Query("SELECT GesamtPreis FROM R WHERE FID=@p0", f.BelegID).Rows(0)(0)), 2)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>FChild addGLP: dlgEditP names a new position group, which is stored in RPosition; editGLP then
    ''' changes that group's price in dlgFChild in proportion (all its prices follow).</summary>
    <Fact>
    Public Sub PositionGroupIsAddedAndItsPriceChanged()
        Dim klid = DocumentTests.NewCustomer("Glaserei Gruppe")
        InProgram(Sub()
                      Dim f = DocumentTests.SavedDocument("SdsInvoiceGridR", klid)
                      Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = M(f, "UltraTabControl1")
                      ' The document's third tab is selected before the group tool is used.
                      tabs.SelectedTab = tabs.Tabs(2)
                      Pump(50)
                      OnDialog(Of dlgEditP)(Sub(d)
                                                M(d, "Bezeichnung").Text = "Fenster EG"
                                                M(d, "cmdOK").PerformClick()
                                            End Sub)
                      DocumentTests.ClickTool(f, "addGLP")
                      Pump()
                      ' addGLP must have stored exactly one group with the name typed in dlgEditP.
                      Dim p = Query("SELECT PID FROM RPosition WHERE RID=@p0 AND Bezeichnung='Fenster EG'", f.BelegID)
                      Assert.Equal(1, p.Rows.Count)
                      DocumentTests.AddArticle(f, "Isolierglas", 100)
                      DocumentTests.ClickTool(f, "Speichern")
                      ' The article added after the group is saved under that group's PID.
                      Assert.Equal(CLng(p.Rows(0)(0)), CLng(Query("SELECT PID FROM RArtikel WHERE FNr=@p0", f.BelegID).Rows(0)(0)))
                      OnDialog(Of dlgFChild)(Sub(d)
                                                 ' OptPreise = 1 with nProz = 50 raises the group's
                                                 ' prices by 50 %, so the article's 100 becomes 150.
                                                 ' The row count of 1 shows the price was changed in
                                                 ' place and no extra position was added.
                                                 M(d, "OptPreise").Value = 1
                                                 M(d, "nProz").Value = 50.0
                                                 M(d, "cmdOK").PerformClick()
                                             End Sub)
                      DocumentTests.ClickTool(f, "editGLP")
                      Pump()
                      Assert.Equal(150.0, CDbl(Query("SELECT Netto FROM RArtikel WHERE FNr=@p0", f.BelegID).Rows(0)(0)), 1)
                      Assert.Equal(1L, CLng(Query("SELECT COUNT(*) FROM RArtikel WHERE FNr=@p0", f.BelegID).Rows(0)(0)))
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>frmStamm (Sachkonten, FListe's stmSK) exports the ledger accounts (its shown "Exportieren") to a .sk.dat file; after an account
    ''' is lost, its import (Sonstige Konten, dlgImportData: file, OK) adds it again to StmKasseSK and the list shows it.</summary>
    <Fact>
    Public Sub LedgerAccountsAreExportedAndImportedAgain()
        ' The account is inserted directly so that it is included in the export and can later be
        ' removed and restored.
        Query("INSERT INTO StmKasseSK (Konto, Bezeichnung, MWST, aktiv, Vorgang, keyauto) VALUES ('4711', 'Glasbruch', 0, -1, NULL, 0)")
        Dim file = Path.Combine(Path.GetTempPath, "forms2-konten.sk.dat")
        ' The file is deleted first, so File.Exists below can only pass if this run wrote it.
        IO.File.Delete(file)
        InProgram(Sub()
                      OnDialog(Of frmStamm)(Sub(s)
                                                ' OnFileDialog answers the coming file dialog with
                                                ' this path.
                                                TextTests.OnFileDialog(file)
                                                ' the toolbar's "Exportieren" as the user sees and clicks it
                                                DocumentTests.ToolItems(s).Single(Function(i) i.Text = "Exportieren" AndAlso i.Available).PerformClick()
                                                Pump(100)
                                                s.Close()
                                            End Sub)
                      CType(M(Stg.frmL, "stmSK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Assert.True(IO.File.Exists(file), "exported")
                      Assert.Empty(Messages)
                  End Sub)
        ' The account is removed between the two program runs, so only the import can bring it
        ' back.
        Query("DELETE FROM StmKasseSK WHERE Konto='4711'")
        InProgram(Sub()
                      Dim shown As UltraGrid = Nothing
                      OnDialog(Of frmStamm)(Sub(s)
                                                OnDialog(Of dlgImportData)(Sub(d)
                                                                               TextTests.OnFileDialog(file)
                                                                               M(d, "cmdFile").PerformClick()
                                                                               Pump()
                                                                               ' cmdOK becomes enabled only after the chosen file
                                                                               ' has been read.
                                                                               Assert.True(CBool(M(d, "cmdOK").Enabled), "file read")
                                                                               ' The queued OK answers the question that the
                                                                               ' import's OK raises.
                                                                               Answers.Enqueue(DialogResult.OK)
                                                                               M(d, "cmdOK").PerformClick()
                                                                           End Sub)
                                                ' CheckedIndex 1 selects the "Sonstige Konten"
                                                ' option, which the import tool needs.
                                                M(s, "UltraOptionSK").CheckedIndex = 1
                                                Pump(50)
                                                DocumentTests.ClickTool(s, "import")
                                                Pump()
                                                ' The grid is kept so that after the window closes
                                                ' the test can confirm it was found. The Contains
                                                ' check above it shows that the list was refreshed
                                                ' with the restored account.
                                                shown = M(s, "GridStamm")
                                                Assert.Contains(shown.Rows.Cast(Of UltraGridRow), Function(r) CStr(r.Cells("Konto").Value) = "4711")
                                                s.Close()
                                            End Sub)
                      CType(M(Stg.frmL, "stmSK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Assert.Equal("Glasbruch", CStr(Query("SELECT Bezeichnung FROM StmKasseSK WHERE Konto='4711'").Rows(0)(0)))
                      ' Account 4400 is also in the exported file but still appears only once.
                      ' Together with the message counting one added account, this shows that
                      ' accounts already present are skipped.
                      Assert.Equal(1L, CLng(Query("SELECT COUNT(*) FROM StmKasseSK WHERE Konto='4400'").Rows(0)(0)))
                      Assert.NotNull(shown)
                      Assert.Contains("1 Konten hinzugefügt", Messages.Single())
                  End Sub)
    End Sub

    ''' <summary>FChild popRates opens dlgFChildRates; its help button shows the help pages in sdsHelpContainer, the
    ''' navigator pages forward and back, and a second help click adds no pages.</summary>
    <Fact>
    Public Sub RatesDialogShowsItsHelpPages()
        Dim klid = DocumentTests.NewCustomer("Glaserei Hilfe")
        InProgram(Sub()
                      Dim f = DocumentTests.SavedDocument("SdsInvoiceGridR", klid, 100)
                      Dim pages As New List(Of String)
                      OnDialog(Of dlgFChildRates)(Sub(d)
                                                      Dim help = M(d, "SdsHelpContainer1")
                                                      ' The help button is pressed by calling Form's
                                                      ' protected OnHelpButtonClicked with a
                                                      ' CancelEventArgs, which is what the title-bar
                                                      ' button raises.
                                                      Dim helpClick = Sub() GetType(Form).GetMethod("OnHelpButtonClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(d, New Object() {New ComponentModel.CancelEventArgs})
                                                      helpClick()
                                                      ' Three pages are expected. Page 1 shows its
                                                      ' caption, page 2 its subtitle, and on page 3
                                                      ' cmdNext is disabled, which is recorded as "False".
                                                      ' Two steps back return to page 1.
                                                      pages.Add(M(help, "LabelHelpCaption").Text & " / " & M(help, "LabelNavigator").Text)
                                                      M(help, "cmdNext").PerformClick()
                                                      pages.Add(M(help, "LabelSubTitle").Text & " / " & M(help, "LabelNavigator").Text)
                                                      M(help, "cmdNext").PerformClick()
                                                      pages.Add(CStr(M(help, "cmdNext").Enabled))
                                                      M(help, "cmdPrev").PerformClick()
                                                      M(help, "cmdPrev").PerformClick()
                                                      ' A second help click must still show "1 / 3". A
                                                      ' count of 6 would mean the pages were added again.
                                                      helpClick()
                                                      pages.Add(M(help, "LabelHelpCaption").Text & " / " & M(help, "LabelNavigator").Text)
                                                      d.Close()
                                                  End Sub)
                      DocumentTests.ClickTool(f, "popRates")
                      Assert.Equal({"Beschreibung / 1 / 3", "Vom Brutto oder Netto? / 2 / 3", "False", "Beschreibung / 1 / 3"}, pages)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>FChild addBlankoA: dlgEditA takes the article's formatted text in its sdsTemplateSimpleTX (stored in
    ''' RArtikel.TextBT); editing that article's name in the grid opens the text in FChild's own sdsTemplateSimpleTX
    ''' popup, whose OK stores the changed text and its bytes.</summary>
    <Fact>
    Public Sub FormattedArticleTextIsEditedInTheTextPopup()
        Dim klid = DocumentTests.NewCustomer("Glaserei Text")
        InProgram(Sub()
                      Dim f = DocumentTests.SavedDocument("SdsInvoiceGridR", klid)
                      Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = M(f, "UltraTabControl1")
                      tabs.SelectedTab = tabs.Tabs(2)
                      Pump(50)
                      OnDialog(Of dlgEditA)(Sub(d)
                                                Dim tx = M(d, "SdsTemplateSimpleTX1")
                                                ' PlainTextSeleted set to False makes the template
                                                ' take formatted text, which is what gets stored as
                                                ' bytes in TextBT.
                                                tx.PlainTextSeleted = False
                                                M(tx, "TextControl1").Text = "Isolierglas 4/16/4"
                                                M(d, "Anzahl").Value = 1
                                                M(d, "Netto").Value = 80.0
                                                M(d, "Brutto").Value = 95.2
                                                M(d, "cmdOK").PerformClick()
                                            End Sub)
                      DocumentTests.ClickTool(f, "addBlankoA")
                      Pump()
                      Dim a = Query("SELECT AID, Bezeichnung, TextBT FROM RArtikel WHERE FNr=@p0", f.BelegID)
                      Assert.Equal(1, a.Rows.Count)
                      ' Bezeichnung is compared after Trim, so padding in the stored name does not
                      ' matter.
                      Assert.Equal("Isolierglas 4/16/4", CStr(a.Rows(0)("Bezeichnung")).Trim)
                      Assert.False(IsDBNull(a.Rows(0)("TextBT")), "TextBT stored")

                      Dim grid As UltraGrid = M(f, "UltraGrid1")
                      Dim row = grid.Rows.Cast(Of UltraGridRow).First(Function(x) CStr(x.Cells("Bezeichnung").Value).Trim = "Isolierglas 4/16/4")
                      row.Cells("Bezeichnung").Activate()
                      ' Entering edit mode on the name cell is what opens FChild's text popup,
                      ' with the article's stored text already loaded.
                      grid.PerformAction(UltraGridAction.EnterEditMode)
                      Pump()
                      Dim pop = M(f, "SdsTemplateSimpleTX1")
                      Dim T As TXTextControl.TextControl = M(pop, "TextControl1")
                      Assert.Equal("Isolierglas 4/16/4", T.Text.Trim)
                      T.Text = "Isolierglas 6/16/6 Sicherheitsglas"
                      M(pop, "cmdOKClose").PerformClick()
                      ' The changed text reaches the database only when the document is saved.
                      DocumentTests.ClickTool(f, "Speichern")
                      Dim b = Query("SELECT Bezeichnung, TextBT FROM RArtikel WHERE AID=@p0", a.Rows(0)("AID"))
                      Assert.Equal("Isolierglas 6/16/6 Sicherheitsglas", CStr(b.Rows(0)("Bezeichnung")).Trim)
                      Dim back As New TXTextControl.TextControl
                      ' Loading the stored bytes into a fresh TextControl in InternalUnicodeFormat
                      ' proves that TextBT holds the new text, not just Bezeichnung.
                      back.Load(CType(b.Rows(0)("TextBT"), Byte()), TXTextControl.BinaryStreamType.InternalUnicodeFormat)
                      Assert.Equal("Isolierglas 6/16/6 Sicherheitsglas", back.Text.Trim)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>A double click on a row of the program's grid (as the user does on the row's first cell).</summary>
    Private Shared Sub DoubleClickRow(ByVal g As UltraGrid, ByVal row As UltraGridRow)
        ' The active row is set first, because the inner DataGridView's current row and cell are
        ' taken as the position of the double click.
        g.ActiveRow = row
        Pump(50)
        ' Picks the grid's first inner DataGridView that has a current row. The protected
        ' OnCellDoubleClick is then invoked for that row and column, as a real double click would
        ' raise it.
        Dim view = DocumentTests.FindControls(Of DataGridView)(g).First(Function(v) v.CurrentRow IsNot Nothing)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(view, New Object() {New DataGridViewCellEventArgs(view.CurrentCell.ColumnIndex, view.CurrentRow.Index)})
        Pump(200)
    End Sub

    ''' <summary>dlgLetter's sdsTextTemplateSelector lists the letter templates (the standard one preselected and one of
    ''' the user's); a double click on the user's template makes the letter from it.</summary>
    <Fact>
    Public Sub LetterTemplateIsChosenInTheSelector()
        ' The RTF template is passed as a parameter, so its braces and backslashes reach the table
        ' unchanged. The Finally block below removes the row whatever the outcome.
        Query("INSERT INTO StmVorlagen (Bezeichnung, Typ, TypCopy, S, Beschreibung, Vorlage) VALUES ('Brief Glasbau', 1, 1, 0, 'eigene Briefvorlage', @p0)", "{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\pard\f0\fs20 Glasbau Nord - Briefvorlage\par}")
        Try
            InProgram(Sub()
                          Dim names As New List(Of String)
                          OnDialog(Of dlgLetter)(Sub(d)
                                                     Dim sel = M(d, "SdsTextTemplateSelector1")
                                                     Dim g As UltraGrid = M(sel, "UltraGrid1")
                                                     names.AddRange(g.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Bezeichnung").Value)))
                                                     ' The list must hold exactly the standard template
                                                     ' and this one, in that order, with the standard
                                                     ' template as the active row.
                                                     names.Add("aktiv: " & CStr(g.ActiveRow.Cells("Bezeichnung").Value))
                                                     ' The address and document name are filled before
                                                     ' the double click, because the double click makes
                                                     ' the letter right away.
                                                     M(d, "txAddress").Text = "Frau Erika Muster" & vbCrLf & "Fensterstr. 3" & vbCrLf & "54321 Glasstadt"
                                                     M(d, "txDocName").Text = "Glasbau Anfrage"
                                                     DoubleClickRow(g, g.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("Bezeichnung").Value) = "Brief Glasbau"))
                                                 End Sub)
                          DocumentTests.ClickTool(Stg.frmL, "dlgLetterTXT")
                          Pump()
                          Assert.Equal({"Brief", "Brief Glasbau", "aktiv: Brief"}, names)
                          ' The letter opens in the text window, and the last one opened is the
                          ' new letter.
                          Dim T = PrintTests.OpenDruck().Last.TextControl1
                          Assert.Contains("Glasbau Nord - Briefvorlage", T.Text)
                          Assert.Empty(Messages)
                      End Sub)
        Finally
            Query("DELETE FROM StmVorlagen WHERE Bezeichnung='Brief Glasbau'")
        End Try
    End Sub

    ''' <summary>In FListe's project mode the project's letters (TSK) stand in the templateTaskList; renaming one
    ''' there is stored, and a double click opens the letter in the text window.</summary>
    <Fact>
    Public Sub ProjectLettersAreListedRenamedAndOpened()
        Dim klid = DocumentTests.NewCustomer("Bau AG Aufgaben")
        Query("INSERT INTO Projekte (Projekt, Beschreibung, KLID, KLPID, Status, erstellt, Von, Plan, nPlan, TP) VALUES ('Halle Aufgaben', 'Verglasung', @p0, 0, 0, @p1, @p1, 0, 0, 0)", klid, Today)
        ' MAX(ID) taken straight after each insert gives the id of the project just added.
        Dim prid = CInt(Query("SELECT MAX(ID) FROM Projekte").Rows(0)(0))
        Query("INSERT INTO Projekte (Projekt, Beschreibung, KLID, KLPID, Status, erstellt, Von, Plan, nPlan, TP) VALUES ('Halle Nebenbau', 'Verglasung', @p0, 0, 0, @p1, @p1, 0, 0, 0)", klid, Today)
        Dim other = CInt(Query("SELECT MAX(ID) FROM Projekte").Rows(0)(0))
        Dim rtf = Text.Encoding.Default.GetBytes("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\pard\f0\fs20 Angebot Verglasung Halle\par}")
        ' The letter belongs to the first project only, through its type, its owner type and IDVZ
        ' = prid.
        Query("INSERT INTO TSK (TPTSK, TPVZ, IDVZ, Bezeichnung, BT, Erstellt) VALUES (@p0, @p1, @p2, 'Anschreiben Halle', @p3, NOW())", CInt(clsDataTask.TypTask.Brief), CInt(clsDataTask.typTaskOwner.Projekt), prid, rtf)
        Dim tid = CLng(Query("SELECT MAX(id) FROM TSK").Rows(0)(0))
        InProgram(Sub()
                      Dim tb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager = M(Stg.frmL, "UltraToolbarsManager1")
                      CType(tb.Tools("showProjects"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
                      Pump(200)
                      Dim ug As UltraGrid = M(Stg.frmL, "UGridProjekte")
                      ' the user clicks another project, then this one
                      ug.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = other).Activate()
                      Pump(100)
                      ug.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("ID").Value) = prid).Activate()
                      Pump(200)
                      Dim g As UltraGrid = M(M(Stg.frmL, "TemplateTaskListProjects"), "UltraGridTasks")
                      Assert.Equal(1, g.Rows.Count)
                      Dim row = g.Rows(0)
                      Assert.Equal("Anschreiben Halle", CStr(row.Cells("Bezeichnung").Value))
                      row.Cells("Bezeichnung").Value = "Anschreiben Halle Nord"
                      ' Update commits the edited cell. The query that follows proves the rename
                      ' reached TSK.
                      row.Update()
                      Pump(100)
                      Assert.Equal("Anschreiben Halle Nord", CStr(Query("SELECT Bezeichnung FROM TSK WHERE id=@p0", tid).Rows(0)(0)))
                      DoubleClickRow(g, row)
                      Pump()
                      Dim d = PrintTests.OpenDruck().Last
                      Assert.Contains("Angebot Verglasung Halle", d.TextControl1.Text)
                      Assert.Empty(Messages)
                  End Sub)
    End Sub

    ''' <summary>Tools that frmStamm (ribbon Stammdaten) shows while open take their place on the toolbar at once:
    ''' "Exportieren" on the Sachkonten tab (a click there exports), "Daten importieren" on "Sonstige Konten" (a click opens the import).</summary>
    <Fact>
    Public Sub ToolsShownInOpenWindowAreOnTheToolbar()
        Dim file = Path.Combine(Path.GetTempPath, "shown-konten.sk.dat")
        IO.File.Delete(file)
        Dim imported = False
        InProgram(Sub()
                      OnDialog(Of frmStamm)(Sub(s)
                                                ' the item a mouse click at the tool's place on the shown toolbar hits
                                                Dim at = Function(text As String) As ToolStripItem
                                                             Dim t = DocumentTests.FindControls(Of ToolStrip)(s).Single(Function(x) x.Items.Cast(Of ToolStripItem).Any(Function(i) i.Text = text))
                                                             Dim it = t.Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = text)
                                                             Assert.True(it.Visible AndAlso t.ClientRectangle.Contains(it.Bounds), text & " on the toolbar")
                                                             Return t.GetItemAt(it.Bounds.X + it.Bounds.Width \ 2, it.Bounds.Y + it.Bounds.Height \ 2)
                                                         End Function
                                                Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = M(s, "UltraTabControl1")
                                                ' The tab is chosen by the numeric value of
                                                ' typStamm.Sachkonten.
                                                tabs.SelectedTab = tabs.Tabs(CInt(typStamm.Sachkonten))
                                                Pump(100)
                                                TextTests.OnFileDialog(file)
                                                at("Exportieren").PerformClick()
                                                Pump(100)
                                                ' Registered before the import tool is clicked. The
                                                ' action only records that the import dialog opened,
                                                ' then closes it.
                                                OnDialog(Of dlgImportData)(Sub(d)
                                                                               imported = True
                                                                               d.Close()
                                                                           End Sub)
                                                ' "Daten importieren" is expected on the toolbar
                                                ' only once the "Sonstige Konten" option is
                                                ' selected, so it is set before looking for the
                                                ' item.
                                                M(s, "UltraOptionSK").CheckedIndex = 1
                                                Pump(100)
                                                at("Daten importieren").PerformClick()
                                                Pump()
                                                s.Close()
                                            End Sub)
                      DocumentTests.ClickTool(Stg.frmL, "Stammdaten")
                      Assert.Empty(Messages)
                      Assert.True(IO.File.Exists(file), "exported")
                      Assert.True(imported, "import opened")
                  End Sub)
    End Sub
End Class
