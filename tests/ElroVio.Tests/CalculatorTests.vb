' Drives the program's calculator through its real entry points and checks what it computes,
' shows, prints and hands back. Each test runs on the UI thread through RunUI, starts the program
' and clears Messages, and ends it in a Finally block, so a failed assertion still shuts the
' program down. Controls are reached by field name through Member, and user input is imitated
' either by raising toolbar clicks through ClickTool or by calling the protected key handler
' through PressKey. Nested dialogs are handled by actions registered with OnDialog before the
' click that opens them.
Imports System.Reflection
Imports ElroVio
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

''' <summary>The main calculator (FListe's ribbon → Stg.openForm(Rechner) → dlgCalculator with sdsCalculator).</summary>
Public Class CalculatorTests
    ''' <summary>
    ''' NonPublic is included because OnKeyDown is Protected on Control, so a public-only lookup
    ''' would return Nothing.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Private Shared Sub ClickTool(ByVal m As UltraToolbarsManager, ByVal key As String)
        ' After the click is raised, Pump lets the work the click started run before the caller
        ' asserts on its results.
        RaiseToolClick(m, m.Tools(key))
        Pump(100)
    End Sub

    ''' <summary>A key pressed in an editor (its KeyDown, as the keyboard raises it).</summary>
    Private Shared Sub PressKey(ByVal c As Control, ByVal k As Keys)
        ' Calls the protected OnKeyDown by reflection, so the editor's KeyDown handlers run
        ' exactly as they would for a real key press, without needing focus or a window message.
        GetType(Control).GetMethod("OnKeyDown", Flags).Invoke(c, New Object() {New KeyEventArgs(k)})
    End Sub

    ''' <summary>The adding machine adds and multiplies, keeps the running value and the tape (grid and printable protocol), previews the tape, resets.</summary>
    <Fact>
    Public Sub AddingMachineCalculatesAndKeepsTheTape()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      ' Opens the calculator from the main list's toolbar, the same way the user
                      ' does.
                      ClickTool(DirectCast(Member(Stg.frmL, "UltraToolbarsManager1"), UltraToolbarsManager), "calculator")
                      Dim dlg = Application.OpenForms.OfType(Of dlgCalculator).Single()
                      Dim c = DirectCast(Member(dlg, "SdsCalculator1"), sdsCalculator)
                      Assert.Equal(sdsCalculator.CalculatorStyles.Rechenmaschine, c.CalculatorStyle)
                      Dim wert = DirectCast(Member(c, "UltraNumericEditor1"), UltraNumericEditor)
                      Dim eingabe = DirectCast(Member(c, "UltraNumericEditor2"), UltraNumericEditor)
                      Dim grid = DirectCast(Member(c, "UltraGrid1"), UltraGrid)

                      ' Worked case: running value 100 plus entry 20 with the Add key gives 120.
                      ' The "m" tool then sets up a multiplication, and Enter with 3 gives 120 × 3
                      ' = 360. The entry editor is cleared back to 0 afterwards.
                      wert.Value = 100
                      eingabe.Value = 20
                      PressKey(eingabe, Keys.Add)
                      Assert.Equal(120.0, CDbl(wert.Value))
                      ClickTool(DirectCast(Member(c, "UltraToolbarsManager1"), UltraToolbarsManager), "m")
                      eingabe.Value = 3
                      PressKey(eingabe, Keys.Enter)
                      Assert.Equal(360.0, CDbl(wert.Value))
                      Assert.Equal(0.0, CDbl(eingabe.Value))

                      ' The tape holds one row per operation, so there are two rows here. The
                      ' values use comma decimals, as in "120,00 * 3,00".
                      Assert.Equal(2, grid.Rows.Count)
                      Assert.Equal("120,00 * 3,00", grid.Rows(1).Cells("Operation").Value.ToString)
                      Assert.Equal(360.0, CDbl(grid.Rows(1).Cells("Ergebnis").Value))
                      Dim tx = DirectCast(Member(c, "TextControl1"), TXTextControl.TextControl)
                      ' The printable protocol is table 100 in the text control. Cell (2,2) holds
                      ' the second line's result, which must match the grid's 360.
                      Assert.Equal(2, tx.Tables.GetItem(100).Rows.Count)
                      Assert.Equal("360,00", tx.Tables.GetItem(100).Cells.GetItem(2, 2).Text)

                      Dim previewed As Boolean
                      ' h starts as Nothing so that the lambda can refer to itself and remove
                      ' itself with RemoveHandler.
                      Dim h As EventHandler = Nothing
                      h = Sub(s, e)
                              ' PerformClick on cmdPreview does not return while the preview is
                              ' open. This Idle handler waits for a visible PrintPreviewDialog,
                              ' records whether a document was attached, and closes the dialog so
                              ' the test can go on.
                              Dim p = Application.OpenForms.OfType(Of PrintPreviewDialog).FirstOrDefault(Function(f) f.Visible)
                              If p Is Nothing Then Exit Sub
                              RemoveHandler Application.Idle, h
                              previewed = p.Document IsNot Nothing
                              p.Close()
                          End Sub
                      AddHandler Application.Idle, h
                      DirectCast(Member(c, "cmdPreview"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Assert.True(previewed)

                      ' cmdResetList empties only the tape. The Reset tool that follows is what
                      ' sets the running value back to 0.
                      DirectCast(Member(c, "cmdResetList"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Assert.Equal(0, grid.Rows.Count)
                      ClickTool(DirectCast(Member(c, "UltraToolbarsManager1"), UltraToolbarsManager), "Reset")
                      Assert.Equal(0.0, CDbl(wert.Value))
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>The adding machine's tape printed (Drucken) holds every line: 60 additions, the last result 60,00 on the printout too.</summary>
    <Fact>
    Public Sub PrintedTapeHoldsEveryLine()
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      ClickTool(DirectCast(Member(Stg.frmL, "UltraToolbarsManager1"), UltraToolbarsManager), "calculator")
                      Dim c = DirectCast(Member(Application.OpenForms.OfType(Of dlgCalculator).Single(), "SdsCalculator1"), sdsCalculator)
                      Dim eingabe = DirectCast(Member(c, "UltraNumericEditor2"), UltraNumericEditor)
                      ' Sixty additions of 1, starting from the calculator's opening value, give
                      ' one tape row each. The last row reads "59,00 + 1,00" with the result
                      ' 60,00.
                      For i = 1 To 60
                          eingabe.Value = 1
                          PressKey(eingabe, Keys.Add)
                      Next
                      Assert.Equal(60, DirectCast(Member(c, "UltraGrid1"), UltraGrid).Rows.Count)
                      ' PrintedPdf looks only at output produced after this moment, so older
                      ' printouts cannot satisfy the check.
                      Dim since = Date.Now
                      DirectCast(Member(c, "cmdPrint"), Infragistics.Win.Misc.UltraButton).PerformClick()
                      Dim pages = PrintedPdf(since, "59,00 + 1,00")
                      Assert.Contains("60,00", pages)
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>In a position's dlgEditA (FChild addBlankoA) the calculator (cmdCalcPrice, 200 entered, OK) hands its result to
    ''' the unit price of the open tab: the gross price on the Brutto tab, the net price on the Netto tab; the other follows with the VAT.</summary>
    <Fact>
    Public Sub CalculatorResultTakenIntoThePriceOfItsTab()
        Dim klid = DocumentTests.NewCustomer("Glaserei Rechner")
        Dim prices As New Dictionary(Of String, Double())
        Dim mwst As Double
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      Dim f = DocumentTests.SavedDocument("SdsInvoiceGridR", klid)
                      Dim fTabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Member(f, "UltraTabControl1")
                      ' Selects the document's third tab before the article tool is used.
                      fTabs.SelectedTab = fTabs.Tabs(2)
                      Pump(50)
                      ' The dlgEditA action is registered before addBlankoA opens the dialog.
                      ' Inside it, the calculator action is registered again on each pass, before
                      ' cmdCalcPrice opens the calculator.
                      PrintTests.OnDialog(Of dlgEditA)(Sub(d)
                                                           Dim tabs As Infragistics.Win.UltraWinTabControl.UltraTabControl = Member(d, "UltraTabControl1")
                                                           ' The VAT rate is read from the dialog itself, so
                                                           ' the expected prices below use whatever rate the
                                                           ' position has.
                                                           mwst = CDbl(DirectCast(Member(d, "MWST"), UltraNumericEditor).Value)
                                                           For Each key In {"Brutto", "Netto"}
                                                               tabs.Tabs(key).Selected = True
                                                               Pump(50)
                                                               PrintTests.OnDialog(Of dlgCalculator)(Sub(dc)
                                                                                                         Dim c = DirectCast(Member(dc, "SdsCalculator1"), sdsCalculator)
                                                                                                         ' Reset sets the running value back to 0, so the
                                                                                                         ' added 200 is the whole result on both tabs.
                                                                                                         ClickTool(DirectCast(Member(c, "UltraToolbarsManager1"), UltraToolbarsManager), "Reset")
                                                                                                         Dim eingabe = DirectCast(Member(c, "UltraNumericEditor2"), UltraNumericEditor)
                                                                                                         eingabe.Value = 200
                                                                                                         PressKey(eingabe, Keys.Add)
                                                                                                         DirectCast(Member(c, "cmdOK"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                                                                     End Sub)
                                                               DirectCast(Member(d, "cmdCalcPrice"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                               Pump(50)
                                                               ' Each tab's entry stores the pair {net unit price,
                                                               ' gross unit price}.
                                                               prices(key) = {CDbl(DirectCast(Member(d, "pStückNetto"), UltraNumericEditor).Value), CDbl(DirectCast(Member(d, "pStückBrutto"), UltraNumericEditor).Value)}
                                                           Next
                                                           DirectCast(Member(d, "cmdCl"), Infragistics.Win.Misc.UltraButton).PerformClick()
                                                       End Sub)
                      DocumentTests.ClickTool(f, "addBlankoA")
                      Pump()
                      Assert.Empty(Messages)
                  Finally
                      EndProgram()
                  End Try
              End Sub)
        ' Example with a rate of 19: on the Brutto tab, gross is 200 and net is Round(200 / 1.19,
        ' 2) = 168.07. On the Netto tab, net is 200 and gross is Round(200 × 1.19, 2) = 238.
        Assert.Equal(200.0, prices("Brutto")(1))
        Assert.Equal(Math.Round(200 / (1 + mwst / 100), 2), prices("Brutto")(0))
        Assert.Equal(200.0, prices("Netto")(0))
        Assert.Equal(Math.Round(200 * (1 + mwst / 100), 2), prices("Netto")(1))
    End Sub
End Class
