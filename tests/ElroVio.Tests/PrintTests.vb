Imports System.IO
Imports ElroVio

''' <summary>
''' Print templates and text: documents filled from their default template (StmVorlagen seed) and
''' printed to a file, letters from a template, template management, mail merge and labels.
''' </summary>
Public Class PrintTests

    ''' <summary>
    ''' A document in the program's data: the header through the loaded list (Stg.cdFaktura) and
    ''' its positions through clsDataPositionen, as the document window saves them. Returns the FID.
    ''' </summary>
    Friend Shared Function NewDocument(ByVal tbl As String, ByVal kunde As String) As Long
        Dim t As DataTable = Stg.cdFaktura.DataSet1.Tables(tbl)
        Dim rw As DataRow = t.NewRow
        rw("Kunde") = kunde
        rw("Anschrift") = kunde & vbCrLf & "Glasweg 7" & vbCrLf & "12345 Musterstadt"
        rw("Objekt") = "Wintergarten Süd"
        rw("Datum") = New Date(2024, 3, 15)
        rw("KLID") = 0
        rw("ANR") = 0
        rw("ABNR") = 0
        rw("YNR") = 7
        rw("RNR") = 0
        rw("KzGlp") = 0
        rw("Status") = 1
        If t.Columns.Contains("keyB") Then rw("keyB") = 0
        rw("calcnetto") = -1
        rw("ZZBez") = "14 Tage netto"
        t.Rows.Add(rw)
        Assert.True(Stg.cdFaktura.speichern(tbl), "header saved")
        Dim fid As Long = CLng(rw("FID"))
        Assert.True(fid > 0, "FID")

        Dim typ As typFaktura = If(tbl = "A", typFaktura.Angebot, If(tbl = "AB", typFaktura.Auftrag, typFaktura.Rechnung))
        Dim pos As New clsDataPositionen(fid.ToString, typ)
        Dim art As DataTable = pos.DataSet1.Tables("Artikel")
        Dim a1 = art.NewRow : a1("FNr") = fid : a1("PID") = 0 : a1("Nr") = 1 : a1("Bezeichnung") = "Isolierglas 4/16/4" : a1("ME") = "m²" : a1("Anzahl") = 2 : a1("StückPreis") = 50 : a1("Netto") = 100 : a1("Brutto") = 119 : a1("MWSt") = 19 : art.Rows.Add(a1)
        Dim a2 = art.NewRow : a2("FNr") = fid : a2("PID") = 0 : a2("Nr") = 2 : a2("Bezeichnung") = "Montage" : a2("ME") = "Std" : a2("Anzahl") = 3 : a2("StückPreis") = 40 : a2("Netto") = 120 : a2("Brutto") = 142.8 : a2("MWSt") = 19 : art.Rows.Add(a2)
        Assert.True(pos.speichernPos("Artikel"), "positions saved")
        Return fid
    End Function

    ''' <summary>Makes the document the active row of the list, as a click on it does.</summary>
    Friend Shared Sub ActivateRow(ByVal grid As Object, ByVal fid As Long)
        Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(grid, "UltraGrid1")
        Pump(100)
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In g.Rows
            If CLng(r.Cells("FID").Value) = fid Then g.ActiveRow = r : Exit For
        Next
        Pump(100)
    End Sub

    ''' <summary>Runs act on the dialog of type F (that fits, where given) as soon as the program shows it (modal dialogs block the caller).</summary>
    Friend Shared Sub OnDialog(Of F As Form)(ByVal act As Action(Of F), Optional ByVal fits As Func(Of F, Boolean) = Nothing)
        Dim tm As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim dlg = Application.OpenForms.OfType(Of F)().FirstOrDefault(Function(x) x.Visible AndAlso x.IsHandleCreated AndAlso (fits Is Nothing OrElse fits(x)))
                                If dlg Is Nothing OrElse Application.OpenForms.OfType(Of dlgMessage)().Any Then Exit Sub
                                tm.Stop()
                                act(dlg)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Fills the letter dialog (dlgLetter) as the user does and confirms it.</summary>
    Friend Shared Sub FillLetterDialog(ByVal d As dlgLetter)
        CType(Member(d, "txAddress"), Control).Text = "Frau Erika Muster" & vbCrLf & "Fensterstr. 3" & vbCrLf & "54321 Glasstadt"
        CType(Member(d, "ComboAnrede"), Infragistics.Win.UltraWinGrid.UltraCombo).Value = 3
        CType(Member(d, "txName"), Control).Text = "Muster,"
        CType(Member(d, "txDocName"), Control).Text = "Ihre Anfrage Wintergarten"
        CType(Member(d, "checkBetreff"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = True
        CType(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
    End Sub

    ''' <summary>The Druck windows the program has open (previews), newest last.</summary>
    Friend Shared Function OpenDruck() As List(Of Druck)
        Return Application.OpenForms.OfType(Of Druck)().ToList()
    End Function

    ''' <summary>The document window's side pane (a Listbar) shows the group its tool selects: Textbausteine
    ''' (key TXB) with the text module list, and after a click on the Vorlagen header the template list instead.</summary>
    <Fact>
    Public Sub DocumentSidePaneShowsTheSelectedGroup()
        Dim name = "Seite " & Now.Ticks.ToString
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim grid = Member(Stg.frmL, "SdsInvoiceGridR")
                      ActivateRow(grid, NewDocument("R", "Glaserei Seite GmbH"))
                      DocumentTests.ClickTool(grid, "DruckenV")
                      Pump()
                      Dim d = OpenDruck().Last
                      Dim modules As Control = Member(d, "UltraGridTXB"), templates As Control = Member(d, "SdsTextTemplateSelector1")
                      ' a text module to list (the list fails when there is none), removed again at the end: the first word saved as one
                      d.TextControl1.Selection.Start = 0 : d.TextControl1.Selection.Length = 8
                      OnDialog(Of dlgInput)(Sub(i)
                                                CType(Member(i, "Bezeichnung2"), Control).Text = name
                                                CType(Member(i, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                            End Sub)
                      DocumentTests.ClickTool(d, "saveTXB")
                      DocumentTests.ClickTool(d, "TXB")
                      Assert.True(modules.Visible)
                      Assert.False(templates.Visible)
                      DocumentTests.FindControls(Of Button)(Member(d, "UltraExplorerBar1")).Single(Function(c) c.Name = "group_TMPL").PerformClick()
                      Pump(100)
                      Assert.False(modules.Visible)
                      Assert.True(templates.Visible)
                      Assert.Empty(Messages)
                  Finally
                      Query("DELETE FROM StmVorlagen WHERE Bezeichnung=@p0", name)
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>
    ''' An invoice, offer or order printed from its list (preview key DruckenV) is filled from its
    ''' default template, placeholders and positions table, saves as PDF and RTF and prints from the preview (Drucken).
    ''' </summary>
    <Theory>
    <InlineData("R", "Rechnung")>
    <InlineData("A", "Angebot")>
    <InlineData("AB", "Auftragsbestätigung")>
    Public Sub DocumentPrintedFromItsTemplateAndSaved(ByVal tbl As String, ByVal titel As String)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim fid = NewDocument(tbl, "Glaserei Test GmbH")
                      Dim grid = Member(Stg.frmL, "SdsInvoiceGrid" & tbl)
                      ActivateRow(grid, fid)
                      Assert.Equal(fid, CLng(CallByName(grid, "activeFID", CallType.Get)))
                      DocumentTests.ClickTool(grid, "DruckenV")
                      Pump()
                      Dim T = OpenDruck().Last.TextControl1
                      Dim doc = T.Text
                      Dim pdf = Path.Combine(Path.GetTempPath, "print-" & tbl & ".pdf")
                      Dim rtf = Path.Combine(Path.GetTempPath, "print-" & tbl & ".rtf")
                      File.Delete(pdf) : File.Delete(rtf)
                      Assert.True(TxT.saveFileT(T, pdf, 7, False).LoadSaveResult)
                      Assert.True(TxT.saveFileT(T, rtf, 2, False).LoadSaveResult)
                      Assert.Equal("%PDF", File.ReadAllText(pdf).Substring(0, 4))
                      Assert.Contains("Glasweg 7", doc)
                      Assert.Contains(titel & " Nr. " & fid, doc)
                      Assert.Contains("Datum: 15.03.2024", doc)
                      Assert.Contains("Wintergarten Süd", doc)
                      Assert.Contains("Isolierglas 4/16/4", doc)
                      Assert.Contains("Montage", doc)
                      Assert.Contains(Format(220, "#,##0.00"), doc)
                      Assert.Contains(Format(261.8, "#,##0.00"), doc)
                      Assert.DoesNotContain("storniert am", doc)
                      Assert.Equal(3, T.Tables.GetItem(98).Rows.Count)
                      Dim back As New TXTextControl.TextControl
                      back.Load(rtf, TXTextControl.StreamType.RichTextFormat)
                      Assert.Contains("Isolierglas 4/16/4", back.Text)
                      Dim since = Date.Now
                      DocumentTests.ClickTool(OpenDruck().Last, "Drucken")
                      Dim page = PrintedPdf(since, "Glaserei Test GmbH")
                      Assert.Contains("Glasweg 7", page)
                      Assert.Contains(titel, page)
                      Assert.Contains("Isolierglas", page)
                      Assert.Contains("Montage", page)
                      Assert.Contains(Format(261.8, "#,##0.00"), page)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A partial invoice made with the invoice list's addR tool "Teilrechnung" (addTR, keyB 6) is previewed
    ''' titled with its type, "Teilrechnung Nr.", and without the final invoice's payments rows (abzüglich, Restbetrag).</summary>
    <Fact>
    Public Sub PartialInvoicePreviewedWithItsOwnTitle()
        Dim klid = DocumentTests.NewCustomer("Glaserei Teil")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim grid = Member(Stg.frmL, "SdsInvoiceGridR")
                      DocumentTests.ClickTool(grid, "addTR")
                      Dim f = Application.OpenForms.OfType(Of FChild).Last()
                      f.setKunde(New clsAdress(klid, -1), True)
                      DocumentTests.ClickTool(f, "Speichern")
                      DocumentTests.AddArticle(f, "Teilleistung Fenster", 500)
                      DocumentTests.ClickTool(f, "Speichern")
                      Assert.Equal(CInt(typeInvoice.Teilrechnung), CInt(Query("SELECT keyB FROM R WHERE FID=@p0", f.BelegID).Rows(0)(0)))
                      ActivateRow(grid, f.BelegID)
                      DocumentTests.ClickTool(grid, "DruckenV")
                      Pump()
                      Dim doc = OpenDruck().Last.TextControl1.Text
                      Assert.Contains("Teilrechnung Nr. ", doc)
                      Assert.DoesNotContain("Schlussrechnung", doc)
                      Assert.DoesNotContain("Restbetrag", doc)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In the settings' print page (cfgPrint) a real click on the drop-down button of a document type's template
    ''' cell (GridPrintTemplates, clicks select rows there) opens the template list; the template picked is stored (OK) as
    ''' that type's default.</summary>
    <Fact>
    Public Sub DefaultTemplateIsPickedFromTheList()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim opened As Boolean
                      OnDialog(Of dlgEinstellungen)(Sub(d)
                                                        Try
                                                            Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(d, "GridPrintTemplates")
                                                            Dim v = DocumentTests.FindControls(Of DataGridView)(g).First(Function(x) x.Columns.Contains("Vorlage"))
                                                            Dim i = v.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("Ausdruck").FormattedValue) = "Rechnung").Index
                                                            Dim cell = v.GetCellDisplayRectangle(v.Columns("Vorlage").Index, i, False)
                                                            XClick(v, New Drawing.Rectangle(cell.Right - 9, cell.Y, 1, cell.Height))
                                                            Pump()
                                                            Dim cb = TryCast(v.EditingControl, ComboBox)
                                                            opened = cb IsNot Nothing AndAlso cb.DroppedDown
                                                            If cb IsNot Nothing Then cb.SelectedItem = "Angebot"
                                                            Pump()
                                                            CType(Member(d, "cmdOK"), Control).Focus()
                                                            CType(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                        Finally
                                                            If d.Visible Then d.Close()
                                                        End Try
                                                    End Sub)
                      CType(Member(Stg.frmL, "cfgPrint"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Pump()
                      Assert.True(opened)
                      Dim p = CFG.Globale.getDefaultPrintingTemplates()
                      Dim angebot = CLng(Query("SELECT ID FROM StmVorlagen WHERE Bezeichnung='Angebot'").Rows(0)(0))
                      Assert.Equal(angebot, CLng(p.Table.Select("id=" & CInt(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Rechnung))(0)("Vorlage")))
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A delivery note printed from the invoice list (key DruckenLS) with the template set in the settings, then from its preview (Drucken).</summary>
    <Fact>
    Public Sub DeliveryNotePrintedFromItsTemplate()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim fid = NewDocument("R", "Bau Lieferkunde KG")
                      ' Extras - Einstellungen - Drucken: the delivery note template, stored as dlgEinstellungen stores it.
                      Dim p = CFG.Globale.getDefaultPrintingTemplates()
                      p.Table.Select("id=" & CInt(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Lieferschein))(0)("Vorlage") = 6
                      CFG.Globale.setDefaultPrintingTemplates(p.ParameterValue)
                      Dim grid = Member(Stg.frmL, "SdsInvoiceGridR")
                      ActivateRow(grid, fid)
                      DocumentTests.ClickTool(grid, "DruckenLS")
                      Pump()
                      Dim T = OpenDruck().Last.TextControl1
                      Dim doc = T.Text
                      Assert.Contains("Lieferschein zu Nr. " & fid, doc)
                      Assert.Contains("Bau Lieferkunde KG", doc)
                      Assert.Contains("Isolierglas 4/16/4", doc)
                      Assert.Contains("3 Std", doc)
                      Assert.DoesNotContain(Format(261.8, "#,##0.00"), doc)
                      Dim pdf = Path.Combine(Path.GetTempPath, "print-delivery.pdf")
                      File.Delete(pdf)
                      Assert.True(TxT.saveFileT(T, pdf, 7, False).LoadSaveResult)
                      Assert.True(New FileInfo(pdf).Length > 0)
                      Dim since = Date.Now
                      DocumentTests.ClickTool(OpenDruck().Last, "Drucken")
                      Dim page = PrintedPdf(since, "Bau Lieferkunde KG")
                      Assert.Contains("Lieferschein zu", page)
                      Assert.Contains("Isolierglas", page)
                      Assert.Contains("3 Std", page)
                      Assert.DoesNotContain(Format(261.8, "#,##0.00"), page)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Without a delivery note template in the settings the user is told to set one, and no positions are listed.</summary>
    <Fact>
    Public Sub DeliveryNoteWithoutConfiguredTemplateAsksForOne()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim fid = NewDocument("R", "Ohne Vorlage AG")
                      Dim p = CFG.Globale.getDefaultPrintingTemplates()
                      p.Table.Select("id=" & CInt(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Lieferschein))(0)("Vorlage") = DBNull.Value
                      CFG.Globale.setDefaultPrintingTemplates(p.ParameterValue)
                      Dim grid = Member(Stg.frmL, "SdsInvoiceGridR")
                      ActivateRow(grid, fid)
                      DocumentTests.ClickTool(grid, "DruckenLS")
                      Pump()
                      Assert.Contains(Messages, Function(m) m.Contains("Druckvorlage für Lieferscheine"))
                      Assert.DoesNotContain("Isolierglas", OpenDruck().Last.TextControl1.Text)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub
    ''' <summary>The delivery note of a collective invoice (one chapter per offer) shows each chapter heading in
    ''' the editor's standard font size (the template has no Position field), not twenty times as large.</summary>
    <Fact>
    Public Sub DeliveryNoteOfCollectiveInvoiceShowsChaptersInTextSize()
        Dim klid = DocumentTests.NewCustomer("Bau Sammelkunde")
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim p = CFG.Globale.getDefaultPrintingTemplates()
                      p.Table.Select("id=" & CInt(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Lieferschein))(0)("Vorlage") = 6
                      CFG.Globale.setDefaultPrintingTemplates(p.ParameterValue)
                      Dim a1 = DocumentTests.SavedDocument("SdsInvoiceGridA", klid, 10).BelegID
                      Dim a2 = DocumentTests.SavedDocument("SdsInvoiceGridA", klid, 20).BelegID
                      For Each a In {a1, a2}
                          DocumentTests.SelectRow("SdsInvoiceGridA", a)
                          DocumentTests.ClickTool(Member(Stg.frmL, "SdsInvoiceGridA"), "multiCloneR")
                      Next
                      Answers.Enqueue(DialogResult.Yes)
                      CType(Member(Application.OpenForms.OfType(Of dlgInvoiceMultiClone).Single(), "cmdCreate"), Object).PerformClick()
                      Pump(300)
                      Dim rfid = CLng(Query("SELECT FID FROM R WHERE KLID=@p0", klid).Rows(0)(0))
                      Dim grid = Member(Stg.frmL, "SdsInvoiceGridR")
                      ActivateRow(grid, rfid)
                      DocumentTests.ClickTool(grid, "DruckenLS")
                      Pump()
                      Dim T = OpenDruck().Last.TextControl1
                      Assert.Contains("Lieferschein zu", T.Text)
                      For Each a In {a1, a2}
                          T.Selection.Start = T.Text.IndexOf("Angebot " & a)
                          T.Selection.Length = 1
                          Assert.Equal(CInt(CFG.Globale.DefaultFormattings.TextEditorFont.Size), T.Selection.FontSize)
                      Next
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A letter from the main ribbon (key dlgLetterTXT) shows the letter template with its placeholders filled and saves as RTF and PDF.</summary>
    <Fact>
    Public Sub LetterFromTemplateFilledAndSavedAsRtfAndPdf()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      OnDialog(Of dlgLetter)(AddressOf FillLetterDialog)
                      DocumentTests.ClickTool(Stg.frmL, "dlgLetterTXT")
                      Pump()
                      Dim d = OpenDruck().Last
                      Dim T = d.TextControl1
                      Assert.Equal("Frau Erika Muster" & vbLf & "Fensterstr. 3" & vbLf & "54321 Glasstadt", TxT.PlatzhalterRead(T, "Anschrift").Replace(vbCr, ""))
                      Assert.Equal("Ihre Anfrage Wintergarten", TxT.PlatzhalterRead(T, "Betreff"))
                      Assert.Equal("Sehr geehrte Frau Muster,", TxT.PlatzhalterRead(T, "Anrede"))
                      Assert.Contains("Mit freundlichen Grüßen", T.Text)
                      Assert.Contains("Datum: " & Format(Now, CFG.Globale.formatStringDatum), T.Text)
                      Assert.DoesNotContain("TT.MM.JJJJ", T.Text)
                      Dim rtf = Path.Combine(Path.GetTempPath, "print-letter.rtf")
                      Dim pdf = Path.Combine(Path.GetTempPath, "print-letter.pdf")
                      File.Delete(rtf) : File.Delete(pdf)
                      Assert.True(TxT.saveFileT(T, rtf, 2, False).LoadSaveResult)
                      Assert.True(TxT.saveFileT(T, pdf, 7, False).LoadSaveResult)
                      Assert.StartsWith("{\rtf", File.ReadAllText(rtf))
                      Assert.Equal("%PDF", File.ReadAllText(pdf).Substring(0, 4))
                      Dim back As New TXTextControl.TextControl
                      back.Load(rtf, TXTextControl.StreamType.RichTextFormat)
                      Assert.Contains("Fensterstr. 3", back.Text)
                      Assert.Contains("Ihre Anfrage Wintergarten", back.Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub
    ''' <summary>Makes the row with this ID the active row of a grid (a click on it).</summary>
    Friend Shared Sub ActivateById(ByVal g As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal id As Long)
        g.ActiveRow = Nothing
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In g.Rows
            If CLng(r.Cells("ID").Value) = id Then g.ActiveRow = r : Exit For
        Next
        Pump(100)
        Assert.Equal(id, CLng(g.ActiveRow.Cells("ID").Value))
    End Sub

    ''' <summary>Opens the template management (key Druckvorlagen) on this category, with the template of this ID made active if one is given.</summary>
    Private Shared Function OpenTemplate(ByVal category As String, Optional ByVal id As Long = 0) As frmDruckvorlagen
        DocumentTests.ClickTool(Stg.frmL, "Druckvorlagen")
        Dim f = Application.OpenForms.OfType(Of frmDruckvorlagen)().Last
        Dim bar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar = Member(f, "UltraExplorerBar1")
        bar.Groups(0).Items(category).Checked = True
        Pump()
        If id > 0 Then ActivateById(Member(f, "UltraGrid1"), id)
        Return f
    End Function

    ''' <summary>Copies the active template (key VSaveTo) and makes the copy ("Kopie von " and its name) the active one; returns its ID.</summary>
    Private Shared Function CopyTemplate(ByVal f As frmDruckvorlagen, ByVal name As String) As Long
        DocumentTests.ClickTool(f, "VSaveTo")
        Dim copy = CLng(Query("select max(ID) from StmVorlagen where Bezeichnung=@p0", "Kopie von " & name).Rows(0)(0))
        ActivateById(Member(f, "UltraGrid1"), copy)
        Return copy
    End Function

    ''' <summary>Copies the active template, Rechnung (as CopyTemplate), and types Return at its end by real keys until it has two
    ''' pages; returns the copy's ID.</summary>
    Private Shared Function CopyTypedToTwoPages(ByVal f As frmDruckvorlagen, ByVal T As TXTextControl.TextControl) As Long
        Dim copy = CopyTemplate(f, "Rechnung")
        T.Focus()
        XDo("key ctrl+End")
        While T.Pages = 1
            XDo("key Return")
        End While
        Return copy
    End Function

    ''' <summary>Ends the program and drops the template copy of this ID.</summary>
    Private Shared Sub EndProgramDropping(ByVal copy As Long)
        Query("DELETE FROM StmVorlagen WHERE ID=@p0", copy)
        EndProgram()
    End Sub

    ''' <summary>
    ''' In the template management (frmDruckvorlagen, key Druckvorlagen) the sample letter is
    ''' copied, the copy edited and saved; a new letter then uses the saved template.
    ''' </summary>
    <Fact>
    Public Sub TemplateCopiedEditedSavedAndUsedForALetter()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenTemplate("Brief", 1)
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f, "UltraGrid1")
                      Dim T As TXTextControl.TextControl = Member(f, "TextControl1")
                      Assert.Contains("Mit freundlichen Grüßen", T.Text)
                      DocumentTests.ClickTool(f, "VSaveTo")
                      Dim copy = Query("select ID, Typ from StmVorlagen where Bezeichnung='Kopie von Brief'")
                      Assert.Equal(1, copy.Rows.Count)
                      Assert.Equal(1, CInt(copy.Rows(0)("Typ")))
                      ActivateById(g, CLng(copy.Rows(0)("ID")))
                      T.Selection.Start = T.Text.IndexOf("Mit freundlichen")
                      T.Selection.Text = "Wir danken Ihnen fuer Ihr Vertrauen." & vbLf & vbLf
                      DocumentTests.ClickTool(f, "Save")
                      Assert.Equal(1, Query("select ID from StmVorlagen where ID=@p0 and Vorlage like '%Wir danken Ihnen%'", copy.Rows(0)("ID")).Rows.Count)
                      f.Close()
                      Pump()

                      OnDialog(Of dlgLetter)(Sub(d)
                                                 ActivateById(Member(Member(d, "SdsTextTemplateSelector1"), "UltraGrid1"), CLng(copy.Rows(0)("ID")))
                                                 FillLetterDialog(d)
                                             End Sub)
                      DocumentTests.ClickTool(Stg.frmL, "dlgLetterTXT")
                      Pump()
                      Dim L = OpenDruck().Last.TextControl1
                      Assert.Contains("Wir danken Ihnen fuer Ihr Vertrauen.", L.Text)
                      Assert.Equal("Ihre Anfrage Wintergarten", TxT.PlatzhalterRead(L, "Betreff"))
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A cheque and a bank transfer from the main ribbon (key dlgLetterTXT, selector cheque / trans)
    ''' open their shipped template (Zahlungsträger) with the sv* fields filled from the dialog.</summary>
    <Fact>
    Public Sub ChequeAndBankTransferFilledFromTheirTemplates()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      OnDialog(Of dlgLetter)(Sub(d)
                                                 CType(CType(Member(d, "UltraToolbarsManager1"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools("cheque"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
                                                 ActivateById(Member(Member(d, "SdsTextTemplateSelector1"), "UltraGrid1"), 16)
                                                 CType(Member(d, "txAddress"), Control).Text = "Glaserei Nord"
                                                 CType(Member(d, "UltraNumericCheque"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 1234.5
                                                 CType(Member(d, "txBetreffCheque"), Control).Text = "Rechnung 4711"
                                                 CType(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                             End Sub)
                      DocumentTests.ClickTool(Stg.frmL, "dlgLetterTXT")
                      Pump()
                      Dim T = OpenDruck().Last.TextControl1
                      Assert.Equal(Format(1234.5, "##,##0.00"), TxT.PlatzhalterRead(T, "svamount"))
                      Assert.Equal("Glaserei Nord", TxT.PlatzhalterRead(T, "svrecepient"))
                      Assert.Equal("Rechnung 4711", TxT.PlatzhalterRead(T, "svuse"))
                      Assert.NotEqual("", TxT.PlatzhalterRead(T, "svamounttext"))
                      Assert.NotEqual("svamounttext", TxT.PlatzhalterRead(T, "svamounttext"))

                      OnDialog(Of dlgLetter)(Sub(d)
                                                 CType(CType(Member(d, "UltraToolbarsManager1"), Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools("trans"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
                                                 ActivateById(Member(Member(d, "SdsTextTemplateSelector1"), "UltraGrid1"), 17)
                                                 CType(Member(d, "UltraNumericTrans"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 99.9
                                                 CType(Member(d, "Use1"), Control).Text = "Kunden-Nr. 19001"
                                                 CType(Member(d, "Use2"), Control).Text = "Rechnung 4712"
                                                 CType(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                             End Sub)
                      DocumentTests.ClickTool(Stg.frmL, "dlgLetterTXT")
                      Pump()
                      T = OpenDruck().Last.TextControl1
                      Assert.Equal(Format(99.9, "##,##0.00"), TxT.PlatzhalterRead(T, "svamount"))
                      Assert.Equal("Kunden-Nr. 19001", TxT.PlatzhalterRead(T, "svuse"))
                      Assert.Equal("Rechnung 4712", TxT.PlatzhalterRead(T, "svuse2"))
                      Assert.DoesNotContain("svuse", T.Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' The list's Brief key with no document marked asks whether to open the blank letter form and, answered
    ''' with OK, opens the letter dialog and the letter from it.</summary>
    <Fact>
    Public Sub BlankLetterFromTheListWithNoDocumentMarked()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim grid = Member(Stg.frmL, "SdsInvoiceGridR")
                      CType(Member(grid, "UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid).ActiveRow = Nothing
                      Pump(100)
                      Dim n = OpenDruck().Count
                      SyncLock Answers
                          Answers.Enqueue(DialogResult.OK)
                      End SyncLock
                      OnDialog(Of dlgLetter)(AddressOf FillLetterDialog)
                      DocumentTests.ClickTool(grid, "letter")
                      Pump()
                      Assert.Contains(Messages, Function(m) m.Contains("blanco"))
                      Assert.Equal(n + 1, OpenDruck().Count)
                      Assert.Contains("Fensterstr. 3", OpenDruck().Last.TextControl1.Text)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>
    ''' An invoice printed from its list with the copies popup (2 copies, original first) reaches the printer
    ''' as an original and a copy carrying the copy caption of the print settings ("Kopie") in the template's isCopy field.
    ''' </summary>
    <Fact>
    Public Sub CopyPrintedWithTheCopyMark()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim kunde = "Druckmarke " & (DateTime.Now.Ticks Mod 100000000).ToString
                      Dim fid = NewDocument("R", kunde)
                      Dim grid = Member(Stg.frmL, "SdsInvoiceGridR")
                      ActivateRow(grid, fid)
                      Dim since = DateTime.Now.AddSeconds(-1)
                      Dim copies = Member(grid, "SdsPrintCopiesDialog1")
                      CType(Member(copies, "UltraNumericEditor1"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 2
                      CType(Member(copies, "UltraCheckEditor1"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = True
                      CType(Member(copies, "UltraButton1"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Pump()
                      Assert.Empty(Messages)
                      Dim pages = PrintedPdfs(since, kunde, 2)
                      Assert.Equal(2, pages.Count)
                      Assert.Equal(1, pages.Where(Function(x) x.Contains("Kopie")).Count)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>After the document window's copies print (2 copies, original first) the document is unmarked
    ''' again: the window's own Drucken then prints it without the copy caption, so one of the three prints carries "Kopie".</summary>
    <Fact>
    Public Sub DocumentUnmarkedAfterCopiesPrint()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim kunde = "Ohnemarke " & (DateTime.Now.Ticks Mod 100000000).ToString
                      Dim grid = Member(Stg.frmL, "SdsInvoiceGridR")
                      ActivateRow(grid, NewDocument("R", kunde))
                      DocumentTests.ClickTool(grid, "DruckenV")
                      Pump()
                      Dim d = OpenDruck().Last
                      Dim since = DateTime.Now.AddSeconds(-1)
                      Dim copies = Member(d, "SdsPrintCopiesDialog1")
                      CType(Member(copies, "UltraNumericEditor1"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 2
                      CType(Member(copies, "UltraCheckEditor1"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = True
                      CType(Member(copies, "UltraButton1"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Pump()
                      DocumentTests.ClickTool(d, "Drucken")
                      Dim pages = PrintedPdfs(since, kunde, 3)
                      Assert.Equal(3, pages.Count)
                      Assert.Equal(1, pages.Where(Function(x) x.Contains("Kopie")).Count)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>
    ''' A copy of the invoice template (it holds the page field "Seite") opens in the
    ''' template management: filling the page field on Changed raises no further Changed.
    ''' </summary>
    <Fact>
    Public Sub InvoiceTemplateCopyOpens()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenTemplate("Faktura", 2)
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f, "UltraGrid1")
                      Dim T As TXTextControl.TextControl = Member(f, "TextControl1")
                      DocumentTests.ClickTool(f, "VSaveTo")
                      Dim copy = Query("select ID from StmVorlagen where Bezeichnung='Kopie von Rechnung'")
                      Assert.Equal(1, copy.Rows.Count)
                      ActivateById(g, CLng(copy.Rows(0)("ID")))
                      Assert.Contains("Zahlungsziel: Zahlungsziel", T.Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A copy of the invoice template typed by real keys past the end of page 1 and back: once the typing
    ''' pauses, its page field "Seite" reads the template's page count (Changed once more).</summary>
    <Fact>
    Public Sub TemplatePageFieldFollowsTheTyping()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Dim copy As Long
                  Try
                      Dim f = OpenTemplate("Faktura", 2)
                      Dim T As TXTextControl.TextControl = Member(f, "TextControl1")
                      copy = CopyTypedToTwoPages(f, T)
                      Pump(1000)
                      Assert.Equal("2", TxT.PlatzhalterRead(T, "Seite"))
                      While T.Pages = 2
                          XDo("key BackSpace")
                      End While
                      Pump(1000)
                      Assert.Equal("1", TxT.PlatzhalterRead(T, "Seite"))
                      Assert.Empty(Messages)
                  Finally
                      EndProgramDropping(copy)
                  End Try
              End Sub)
    End Sub

    ''' <summary>A copy of the invoice template made two pages long and saved, picked again in the list without an edit:
    ''' its page field "Seite" reads 2 at once, and the window closes without asking to save.</summary>
    <Fact>
    Public Sub TwoPageTemplatePickedIsNotChanged()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Dim copy As Long
                  Try
                      Dim f = OpenTemplate("Faktura", 2)
                      Dim T As TXTextControl.TextControl = Member(f, "TextControl1")
                      copy = CopyTypedToTwoPages(f, T)
                      DocumentTests.ClickTool(f, "Save")
                      ActivateById(Member(f, "UltraGrid1"), 2)
                      ActivateById(Member(f, "UltraGrid1"), copy)
                      Assert.Equal("2", TxT.PlatzhalterRead(T, "Seite"))
                      Pump(1000)
                      f.Close()
                      Pump()
                      Assert.Empty(Messages)
                      Assert.True(f.IsDisposed)
                  Finally
                      EndProgramDropping(copy)
                  End Try
              End Sub)
    End Sub

    ''' <summary>In a copy of the dunning template the table button (cmdTA, dlgVorlageMahn, layout "Mittel") puts the claim
    ''' table 99 with its five lines into the template, stored with its layout (Zeilen 1) on Save.</summary>
    <Fact>
    Public Sub DunningTemplateTakesTheClaimTableOfTheChosenLayout()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenTemplate("Mahnung", 8)
                      Dim T As TXTextControl.TextControl = Member(f, "TextControl1")
                      DocumentTests.ClickTool(f, "VSaveTo")
                      Dim id = CLng(Query("select max(ID) from StmVorlagen where Bezeichnung='Kopie von Mahnung'").Rows(0)(0))
                      ActivateById(Member(f, "UltraGrid1"), id)
                      OnDialog(Of dlgVorlageMahn)(Sub(d)
                                                      Dim bar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar = Member(d, "UltraExplorerBar1")
                                                      bar.ActiveItem = bar.Groups(0).Items(1)
                                                      CType(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                  End Sub)
                      CType(Member(f, "cmdTA"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Pump()
                      Dim tbl = T.Tables.GetItem(99)
                      Assert.NotNull(tbl)
                      Assert.Equal("zuzüglich Verzugszinsen:", tbl.Cells.GetItem(4, 2).Text)
                      DocumentTests.ClickTool(f, "Save")
                      Assert.Equal("1", Query("select Zeilen from StmVorlagen where ID=@p0", id).Rows(0)(0).ToString)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A copy of the invoice template whose position table was made by the program's own button
    ''' (cmdTA, the table wizard dlgDruckvorlagen: Netto - MWST - Brutto) and saved prints an invoice (preview and printer) with the table's
    ''' header once, a row for each position and none of the template's rows (Z1, Sum).</summary>
    <Fact>
    Public Sub InvoicePrintedWithThePositionTableMadeInTheTemplate()
        InvoicePrintedWithTableOfTemplateCopy(Sub(f)
                                                  OnDialog(Of dlgDruckvorlagen)(Sub(d)
                                                                                    CType(Member(d, "typGesamtpreis"), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = 3
                                                                                    For i = 0 To 5
                                                                                        CType(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                                                    Next
                                                                                End Sub)
                                                  CType(Member(f, "cmdTA"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                              End Sub)
    End Sub

    ''' <summary>The same with the table of the button "Artikelpositionen (Standardtabelle)" (cmdTL: Nr. - Menge - Bezeichnung),
    ''' which replaces the template's position and sums tables; Cancel on its question leaves the editor open.</summary>
    <Fact>
    Public Sub InvoicePrintedWithTheStandardPositionTableOfTheTemplate()
        InvoicePrintedWithTableOfTemplateCopy(Sub(f)
                                                  Dim button = CType(Member(f, "cmdTL"), Infragistics.Win.Misc.UltraButton)
                                                  Answers.Clear()
                                                  Answers.Enqueue(DialogResult.Cancel)
                                                  button.PerformClick()
                                                  Assert.False(f.IsDisposed)
                                                  Answers.Enqueue(DialogResult.OK)
                                                  button.PerformClick()
                                              End Sub)
    End Sub

    ''' <summary>A template's column list (Spalten, read by Fkts.GetArrayFromString) and a "/" list of numbers
    ''' (Fkts.getArrayLongFromString) are read to their last entry when they don't end in their divider.</summary>
    <Fact>
    Public Sub ListsWithoutClosingDividerAreSplit()
        RunUI(Sub()
                  StartBehindLicence()
                  Try
                      Dim fkts = GetType(Stg).Assembly.GetType("ElroVio.Fkts")
                      Dim split = Threading.Tasks.Task.Run(Function() {fkts.GetMethod("GetArrayFromString").Invoke(Nothing, New Object() {"n,mem,bha", ","}),
                                                                       fkts.GetMethod("getArrayLongFromString").Invoke(Nothing, New Object() {"0/1/5/7", "/"})})
                      Assert.True(split.Wait(10000), "the lists are split")
                      Assert.Equal({"n", "mem", "bha"}, CType(split.Result(0), String()))
                      Assert.Equal({0L, 1L, 5L, 7L}, CType(split.Result(1), Long()))
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Copies the invoice template, makes its position table with makeTable (the question to replace the table answered OK),
    ''' saves the copy and prints an invoice with it: preview and printer show the header once, each position and no template rows.</summary>
    Private Shared Sub InvoicePrintedWithTableOfTemplateCopy(ByVal makeTable As Action(Of frmDruckvorlagen))
        Dim copy As Long = 0
        RunUI(Sub()
                  StartBehindLicence()
                  Try
                      Dim f = OpenTemplate("Faktura", 2)
                      copy = CopyTemplate(f, "Rechnung")
                      Answers.Enqueue(DialogResult.OK)
                      makeTable(f)
                      DocumentTests.ClickTool(f, "Save")
                      f.Close()
                      ClearMessages()
                      Dim kunde = "Tabellenvorlage " & (DateTime.Now.Ticks Mod 100000000).ToString
                      Dim fid = NewDocument("R", kunde)
                      Stg.cdFaktura.DataSet1.Tables("R").Select("FID=" & fid)(0)("V") = copy
                      Dim grid = Member(Stg.frmL, "SdsInvoiceGridR")
                      ActivateRow(grid, fid)
                      DocumentTests.ClickTool(grid, "DruckenV")
                      Pump()
                      Dim since = Date.Now
                      DocumentTests.ClickTool(OpenDruck().Last, "Drucken")
                      Dim page = PrintedPdf(since, kunde)
                      Assert.Empty(Messages)
                      For Each doc In {OpenDruck().Last.TextControl1.Text, page}
                          Assert.Equal(2, doc.Split({"Menge"}, StringSplitOptions.None).Length)
                          Assert.Contains("Isolierglas", doc)
                          Assert.Contains("Montage", doc)
                          Assert.DoesNotContain("Z1 Z1 Z1", Words(doc))
                          Assert.DoesNotContain("Sum", doc)
                      Next
                  Finally
                      EndProgramDropping(copy)
                  End Try
              End Sub)
    End Sub

    ''' <summary>Choosing a category in the template management shows its first template in the editor without a click.</summary>
    <Fact>
    Public Sub TemplateCategoryShowsItsFirstTemplate()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenTemplate("Brief")
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f, "UltraGrid1")
                      Assert.Equal(1L, CLng(g.ActiveRow.Cells("ID").Value))
                      Assert.Contains("Mit freundlichen Grüßen", CType(Member(f, "TextControl1"), TXTextControl.TextControl).Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>One click on a category in the template management shows its templates, also on a category visited before.</summary>
    <Fact>
    Public Sub TemplateCategoryVisitedBeforeShowsOnOneClick()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      DocumentTests.ClickTool(Stg.frmL, "Druckvorlagen")
                      Dim f = Application.OpenForms.OfType(Of frmDruckvorlagen)().Last
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f, "UltraGrid1")
                      ' the template types (TypCopy) the list shows after a mouse click on the category in the explorer bar
                      Dim shows = Function(key As String) As Integer()
                                      Dim item = DocumentTests.FindControls(Of CheckBox)(Member(f, "UltraExplorerBar1")).Single(Function(c) c.Name = "item_" & key)
                                      GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(item, New Object() {EventArgs.Empty})
                                      Pump(100)
                                      Return g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).Select(Function(r) CInt(r.Cells("TypCopy").Value)).Distinct().ToArray()
                                  End Function
                      Assert.Equal({1}, shows("Brief"))
                      Assert.Equal({2}, shows("Faktura"))
                      Assert.Equal({1}, shows("Brief"))
                      Assert.Empty(shows("TXBformatiert"))
                      Assert.Equal({1}, shows("Brief"))
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>A copy of the sample letter takes the text a user types into it (real click and keys) and keeps it when saved.</summary>
    <Fact>
    Public Sub TemplateCopyTakesTypedText()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Dim copy As Long = 0
                  Try
                      Dim f = OpenTemplate("Brief", 1)
                      copy = CopyTemplate(f, "Brief")
                      Dim T As TXTextControl.TextControl = Member(f, "TextControl1")
                      Dim p = T.GetPositionFromCharIndex(T.Text.IndexOf("Mit freundlichen"))
                      XClick(T, New Drawing.Rectangle(p.X + 1, p.Y + 4, 0, 0))
                      XDo("type --delay 30 Tippen")
                      Assert.Contains("TippenMit freundlichen", T.Text)
                      DocumentTests.ClickTool(f, "Save")
                      Assert.Equal(1, Query("select ID from StmVorlagen where ID=@p0 and Vorlage like '%TippenMit freundlichen%'", copy).Rows.Count)
                      Assert.Empty(Messages)
                  Finally
                      EndProgramDropping(copy)
                  End Try
              End Sub)
    End Sub

    ''' <summary>A double click (real mouse) on the name of a template in the template list opens its name and description
    ''' (dlgInput); the ones changed there are stored. The name cell has an edit button at its right end; its text took no double click.</summary>
    <Fact>
    Public Sub TemplateNameDoubleClickedOpensItsNameAndDescription()
        Dim copy As Long = 0
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenTemplate("Brief", 1)
                      copy = CopyTemplate(f, "Brief")
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f, "UltraGrid1")
                      Pump()
                      Dim r = g.ActiveRow.Cells("Bezeichnung").GetUIElement().Rect
                      Dim p = g.PointToScreen(New Drawing.Point(r.X + 10, r.Y + r.Height \ 2))
                      OnDialog(Of dlgInput)(Sub(d)
                                                CType(Member(d, "Bezeichnung2"), Control).Text = "Brief Umbenannt"
                                                CType(Member(d, "Beschreibung"), Control).Text = "Brief an Bauherren"
                                                CType(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                            End Sub)
                      XDo(String.Format("mousemove {0} {1}", p.X, p.Y))
                      XDo("click --repeat 2 1")
                      Pump()
                      Assert.Equal({"Brief Umbenannt", "Brief an Bauherren"}, Query("SELECT Bezeichnung, Beschreibung FROM StmVorlagen WHERE ID=@p0", copy).Rows(0).ItemArray)
                      Assert.Empty(Messages)
                  Finally
                      EndProgramDropping(copy)
                  End Try
              End Sub)
    End Sub

    ''' <summary>A double click (real mouse) on a template's row selector opens its name and description (dlgInput), as one
    ''' on its name does; the grid raised no MouseEnterElement for a row selector, and the form acted on nothing.</summary>
    <Fact>
    Public Sub TemplateRowSelectorDoubleClickedOpensItsNameAndDescription()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenTemplate("Faktura")
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f, "UltraGrid1")
                      Dim v = DocumentTests.FindControls(Of DataGridView)(g).First(Function(c) c.Visible AndAlso c.Dock = DockStyle.Fill)
                      Dim shown As String = Nothing
                      OnDialog(Of dlgInput)(Sub(d)
                                                shown = CType(Member(d, "Bezeichnung2"), Control).Text
                                                CType(Member(d, "cmdCancel"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                            End Sub)
                      ' the window is larger than the test's screen: it is moved until the selector is seen
                      Dim r = v.RectangleToScreen(v.GetCellDisplayRectangle(-1, 1, False))
                      f.Location += New Drawing.Size(10 - r.X, Screen.PrimaryScreen.WorkingArea.Bottom - 10 - r.Bottom)
                      Pump()
                      XClick(v, v.GetCellDisplayRectangle(-1, 1, False), 2)
                      Pump(300)
                      Assert.Equal(CStr(g.Rows(1).Cells("Bezeichnung").Value), shown)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The mouse (real) over the button at the right end of a template's name shows its name and description
    ''' (popInfo); the stand-in gave the button the element of a Button column, which the form does not take.</summary>
    <Fact>
    Public Sub TemplateNameButtonHoveredShowsItsNameAndDescription()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenTemplate("Brief", 1)
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(f, "UltraGrid1")
                      Pump()
                      Dim r = g.ActiveRow.Cells("Bezeichnung").GetUIElement().Rect
                      Dim p = g.PointToScreen(New Drawing.Point(r.Right - 6, r.Y + r.Height \ 2))
                      XDo(String.Format("mousemove {0} {1}", p.X, p.Y))
                      Pump(500)
                      Dim m As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager = Member(f, "UltraToolbarsManager1")
                      Assert.True(CType(m.Tools("popInfo"), Infragistics.Win.UltraWinToolbars.PopupControlContainerTool).IsOpen)
                      Assert.Equal("Brief:" & vbNewLine & "Standard-Briefvorlage", CType(Member(f, "infoText"), Control).Text)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The mouse over a group of the placeholder list (Allgemein) in the template management shows no message.</summary>
    <Fact>
    Public Sub PlaceholderGroupHoveredWithoutMessage()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(OpenTemplate("Brief", 1), "UltraGrid2")
                      Dim r = g.Rows(0).Cells("Bezeichnung").GetUIElement().Rect
                      Dim p = g.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
                      XDo(String.Format("mousemove {0} {1}", p.X, p.Y))
                      Pump(500)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The mouse (real) resting on the right end of a placeholder (Telefonverbindungen, group Adresse) in the
    ''' screen's bottom right corner shows its hint wholly on the screen, above the pointer; Mono left the tooltip below the pointer and cut
    ''' it at the screen's edge.</summary>
    <Fact>
    Public Sub PlaceholderHintShownWithinTheScreen()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim g As Infragistics.Win.UltraWinGrid.UltraGrid = Member(OpenTemplate("Faktura"), "UltraGrid2")
                      g.Rows(1).Activate()
                      Pump()
                      Dim r = g.Rows(1).ChildBands(0).Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(x) x.Cells("Feld").Text = "PhoneList").Cells("Bezeichnung").GetUIElement().Rect
                      Dim a = Screen.PrimaryScreen.Bounds
                      Dim at = Function() g.PointToScreen(New Drawing.Point(r.Right - 3, r.Y + r.Height \ 2))
                      g.FindForm().Location += New Drawing.Size(a.Right - 4 - at().X, a.Bottom - 4 - at().Y)
                      Pump()
                      Dim p = at()
                      XDo(String.Format("mousemove {0} {1}", p.X, p.Y))
                      Pump(1500)
                      Assert.Empty(Messages)
                      Dim shot As New Drawing.Bitmap(a.Width, a.Height)
                      Using gr = Drawing.Graphics.FromImage(shot)
                          gr.CopyFromScreen(a.Location, Drawing.Point.Empty, a.Size)
                      End Using
                      Dim info = (From x In Enumerable.Range(a.Width - 400, 400) From y In Enumerable.Range(a.Height - 100, 100) Where shot.GetPixel(x, y).ToArgb = Drawing.SystemColors.Info.ToArgb Select New Drawing.Point(x, y)).ToList
                      Assert.True(info.Count > 1000, "tooltip pixels: " & info.Count)
                      Assert.True(info.Max(Function(x) x.X) < a.Right - 1 AndAlso info.Max(Function(x) x.Y) < p.Y - 1, "tooltip within the screen, above the pointer: " & info.Max(Function(x) x.X) & "," & info.Max(Function(x) x.Y))
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The Seite tab of the template management shows its page size and margin editors whole (their panels
    ''' hold three rows; Breite and Links stand in the top one). Every label and option of both panels is shown
    ''' whole inside its panel (the "(mm)" row and Quer were cut) and its text fits its box ("Breite" ran into its editor).</summary>
    <Fact>
    Public Sub PageSizeAndMarginEditorsShownWhole()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = OpenTemplate("Brief", 1)
                      Dim m As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager = Member(f, "UltraToolbarsManager1")
                      m.Ribbon.SelectedTab = m.Ribbon.Tabs("Seite")
                      Pump()
                      For Each name In {"pageB", "pageH", "RL", "RU"}
                          Dim c As Control = Member(f, name)
                          Dim strip = c.Parent.Parent
                          Assert.True(strip.ClientRectangle.Contains(strip.RectangleToClient(c.RectangleToScreen(c.ClientRectangle))), name)
                      Next
                      For Each name In {"Panel5", "Panel6"}
                          Dim p As Control = Member(f, name)
                          For Each c In p.Controls.OfType(Of Infragistics.Win.Misc.UltraLabel)()
                              Assert.True(p.ClientRectangle.Contains(c.Bounds), c.Name & " " & c.Text)
                              Dim img = CType(c.Appearance.Image, Drawing.Image)
                              Assert.True(TextRenderer.MeasureText(c.Text, c.Font, Drawing.Size.Empty, TextFormatFlags.NoPadding).Width + If(img Is Nothing, 0, img.Width) <= c.Width, c.Name & " " & c.Text)
                          Next
                      Next
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The label window (frmLabelPrint) of the invoice list's label tool (printLabel) for an invoice to a new
    ''' contact `firma`, showing a label format added there (dlgLabel, named as the contact): margins 5/6 mm, 2 x 5 labels of 100 x 57 mm.</summary>
    Private Shared Function LabelSheet(ByVal firma As String) As frmLabelPrint
        Dim fid = NewDocument("R", firma)
        Dim rw = Stg.cdFaktura.DataSet1.Tables("R").Select("FID=" & fid)(0)
        rw("KLID") = DocumentTests.NewCustomer(firma)
        Stg.cdFaktura.speichern("R")
        Dim grid = Member(Stg.frmL, "SdsInvoiceGridR")
        ActivateRow(grid, fid)
        DocumentTests.ClickTool(grid, "printLabel")
        Dim lp = Application.OpenForms.OfType(Of frmLabelPrint)().Last
        OnDialog(Of dlgLabel)(Sub(d)
                                  CType(Member(d, "EtikettName"), Control).Text = firma
                                  For Each kv In {"PaperMarginL=5", "PaperMarginT=6", "Spalten=2", "Zeilen=5", "EtikettB=100", "EtikettH=57", "RTop=3", "RLeft=3", "RRight=3", "RBottom=3"}
                                      Member(d, kv.Split("="c)(0)).Value = CInt(kv.Split("="c)(1))
                                  Next
                                  CType(Member(d, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                              End Sub)
        DocumentTests.ClickTool(lp, "add")
        Pump()
        Return lp
    End Function

    ''' <summary>A double-click at this place of the sheet (mm from the page's top left, at the window's zoom) as the mouse gives
    ''' it: to the control shown there, which it returns.</summary>
    Private Shared Function DoubleClickOnSheet(ByVal lp As frmLabelPrint, ByVal xmm As Double, ByVal ymm As Double) As Control
        Dim T As TXTextControl.TextControl = Member(lp, "TextControl1")
        Dim p As New Drawing.Point(CInt(xmm / 25.4 * 96 * T.ZoomFactor / 100), CInt(ymm / 25.4 * 96 * T.ZoomFactor / 100))
        Assert.True(T.ClientRectangle.Contains(p), "place in view")
        Dim c = T.GetChildAtPoint(p)
        Assert.NotNull(c)
        c.GetType.GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, New Object() {New MouseEventArgs(MouseButtons.Left, 2, p.X - c.Left, p.Y - c.Top, 0)})
        Pump(100)
        Return c
    End Function

    ''' <summary>One contact's address double-clicked into the third label of the sheet shown (2nd row, 1st column) and
    ''' printed (print) stands in the third label's place on the page; the other labels are empty.</summary>
    <Fact>
    Public Sub AddressDoubleClickedIntoThirdLabelAndPrinted()
        Dim firma = "Etikett Drei " & (DateTime.Now.Ticks Mod 100000000).ToString
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim lp = LabelSheet(firma)
                      DoubleClickOnSheet(lp, 5 + 1 + 20, 6 + 1 + 57 + 20)
                      Dim since = DateTime.Now.AddSeconds(-1)
                      DocumentTests.ClickTool(lp, "print")
                      Dim page = PrintedPdf(since, firma)
                      ' the third label in points (72 dpi): 6 mm from the left, 64 mm from the top, 99 x 56 mm
                      Dim third = PrintedPdf(since, firma, "-r 72 -x 17 -y 181 -W 281 -H 159")
                      Assert.Contains(firma, third)
                      Assert.Contains("12345 Glasstadt", third)
                      Assert.Equal(Words(page), Words(third))
                      Assert.Empty(Messages)
                  Finally
                      Query("DELETE FROM StmVorlagen WHERE Bezeichnung=@p0", firma)
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>On a new sheet, zoomed out to 50 % (track bar), an address double-clicked into the sixth label (3rd row,
    ''' 2nd column) lands in that label and is seen there at once; the other labels stay empty.</summary>
    <Fact>
    Public Sub AddressDoubleClickedIntoSixthLabelOfANewSheet()
        Dim firma = "Etikett Sechs " & (DateTime.Now.Ticks Mod 100000000).ToString
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim lp = LabelSheet(firma)
                      CType(Member(lp, "UltraTrackBar1"), Infragistics.Win.UltraWinEditors.UltraTrackBar).Value = 50
                      Dim shown = DoubleClickOnSheet(lp, 5 + 1 + 100 + 20, 6 + 1 + 114 + 20)
                      Dim texts = CType(Member(lp, "TextControl1"), TXTextControl.TextControl).TextFrames.Cast(Of TXTextControl.TextFrame).Select(Function(f) f.Text).ToList
                      Assert.Contains(firma, texts(5))
                      Assert.Equal(9, texts.Where(Function(x) x = "").Count)
                      Dim seen As New Drawing.Bitmap(shown.Width, shown.Height)
                      shown.DrawToBitmap(seen, New Drawing.Rectangle(0, 0, shown.Width, shown.Height))
                      Assert.True(Enumerable.Range(0, shown.Width * shown.Height).Any(Function(i) seen.GetPixel(i Mod shown.Width, i \ shown.Width).R < 100), "address seen")
                      Assert.Empty(Messages)
                  Finally
                      Query("DELETE FROM StmVorlagen WHERE Bezeichnung=@p0", firma)
                      EndProgram()
                  End Try
              End Sub)
    End Sub
End Class
