' Keeps a single clsDataKasse in clsK as the source of bookings, balances and month locks. The
' date-range editor sets the month on clsK; loadGrid then rebinds UltraGrid1 to a sorted view of
' clsK.tblK and reapplies the lock, and refreshBestand recomputes the day, month and cash blocks.
' New bookings are added as rows to tblK and written with speichern("Kasse"), edits go through the
' row edit template and cmdOK, and templates use a separate clsDataOperator. The shared fillEdit
' flag lets code fill the inputs without their ValueChanged handlers clearing amounts or
' recomputing tax.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports ElroVio.sdsDeclarations

''' <summary>
''' Kassenbuch: Eingabe von Einnahmen und Ausgaben mit Sachkonto und Steueranteil, Monatsliste
''' (UltraGrid1) mit Bearbeitung im Zeilenformular, Buchungsvorlagen (UltraGrid2), Tages-, Monats-
''' und Kassenbestand in der Seitenleiste, Monatsabschluss und Arbeitsplatzanmeldung (KasseUser).
''' Daten: clsDataKasse (Kasse, StmKasseSK, StmEinstellungen); Vorlagen: Tabelle KasseVorlagen.
''' </summary>
Partial Class Kasse
    Inherits System.Windows.Forms.Form

    ''' <summary>Tabelle der Buchungsvorlagen (gleiche Spalten wie Kasse, Schlüssel ID).</summary>
    Private Const TableTemplates As String = "KasseVorlagen"
    ''' <summary>Verhindert, dass die Eingabefelder beim Befüllen ihre ValueChanged-Logik auslösen.</summary>
    Private fillEdit As Boolean
    ''' <summary>Die Sachkonten der Spalte Konto (Wert ID, Anzeige "Konto Bezeichnung") in Liste und Vorlagen.</summary>
    Private comboKonto As UltraCombo

#Region "Formular"
    Private Sub Kasse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Cursor.Current = Cursors.WaitCursor
            SdsDateRangeEditor1.CMDButtonNavImage = CFG.User.DateRangeEditorNavigatorImage
            priveVio.sdsDesign.sizeFormular(Me, New Size(1100, 750))

            ' The login is recorded before the count is read, so the count in checkUserLogIn
            ' includes this workstation and only a value above 1 means other workstations.
            clsK = New clsDataKasse
            clsK.LogInUser()
            checkUserLogIn()

            ' Sachkonten in Eingabe und Zeilenformular
            With SK
                ' SK and EditSK each get their own view from clsK, and the two calls differ in
                ' their second argument.
                .DataSource = clsK.viewSachkonten(False, True)
                .ValueMember = "ID"
                .DisplayMember = "Bezeichnung"
            End With
            With EditSK
                .DataSource = clsK.viewSachkonten(False, False)
                .ValueMember = "ID"
                .DisplayMember = "Bezeichnung"
            End With

            Datum.Value = Today
            DatumTemplate.Value = Today
            Einnahme.Value = 0
            Ausgabe.Value = 0
            ' Both settings come from CFG and are applied again after the settings dialog.
            setTaxVisible()
            setMultiLine()

            ' loadGrid runs before loadTemplates, so the shared comboKonto already exists when the
            ' template grid's layout looks for it.
            loadGrid()
            loadTemplates()

            ' geladen is set only now, so DateRangeChanged ignores changes during setup but
            ' handles the gotoDateRange call on the next line and loads today's month.
            geladen = True
            SdsDateRangeEditor1.gotoDateRange(Today)
            refreshBestand()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            ' The wait cursor is reset on failure as well.
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formular Kasse laden")
        End Try
    End Sub

    Private Sub Kasse_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' If loading failed before clsK was created there is no login to undo.
            If clsK IsNot Nothing Then clsK.LogOutUser()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub Kasse_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Try
            Stg.closeForm(Me)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formular Kasse")
        End Try
    End Sub

    ''' <summary>Zeigt den Hinweis, wenn die Kasse an mehr als diesem Arbeitsplatz angemeldet ist.</summary>
    Private Sub checkUserLogIn()
        Try
            ' Example: with n = 3 the panel is shown and the text reports 2 further workstations;
            ' with n = 1 the panel is hidden and the text stays as it was.
            Dim n As Integer = clsK.LogInUserCount
            PanUserLogIn.Visible = n > 1
            If n > 1 Then LabelLogHelp.Text = "Die Kasse ist an " & (n - 1).ToString & " weiteren Arbeitsplätzen geöffnet. Buchungen anderer Arbeitsplätze werden erst nach dem Neuladen angezeigt."
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldung Kasse")
        End Try
    End Sub

    Private Sub cmdResetLogIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdResetLogIn.Click
        Try
            ' Only an OK answer resets; Cancel leaves all logins untouched.
            If Stg.sdsMessage("Sollen alle Anmeldungen an der Kasse zurückgesetzt werden? Verwenden Sie diese Funktion nur, wenn die Kasse an keinem anderen Arbeitsplatz geöffnet ist.", MsgBoxStyle.OkCancel, "Anmeldungen") = Windows.Forms.DialogResult.OK Then
                ' After all logins are cleared this workstation logs in again, so it is counted
                ' again and the hint is recomputed.
                clsK.LogResetAllUsers()
                clsK.LogInUser()
                checkUserLogIn()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldungen")
        End Try
    End Sub

    Private Sub setTaxVisible()
        ' CFG is read on every call, so changes from the settings dialog take effect when this
        ' runs again.
        Dim useTax As Boolean = CFG.Globale.KasseUseTax
        UltraPanel3.Visible = useTax
        LabelMWST1.Visible = useTax
        LabelMWST2.Visible = useTax
        EditMWST.Visible = useTax
        EditSteuer.Visible = useTax
    End Sub

    ''' <summary>Mehrzeiliger Buchungstext: Speichern mit ALT+ENTER, sonst mit ENTER.</summary>
    Private Sub setMultiLine()
        ' When KasseSaveByEnterKey is set the text box is multi-line, so plain Enter can insert a
        ' line break and Buchungstext_KeyDown saves only on ALT+ENTER; the label tells the user
        ' which key applies.
        Buchungstext.Multiline = CFG.User.KasseSaveByEnterKey
        If CFG.User.KasseSaveByEnterKey Then
            UltraLabel14.Text = "Speichern: ALT + ENTER"
        Else
            UltraLabel14.Text = "Speichern: ENTER"
        End If
    End Sub

    Private Sub UltraToolbarsManager_BeforeDisplayCustomizeDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog, UltraToolbarsManager2.BeforeDisplayCustomizeDialog
        Try
            ' Cancelling this event blocks the customize dialog of both toolbar managers.
            e.Cancel = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Die Eingabefelder reichen bis an den rechten Rand ihres Panels: Datum, Einnahme und Ausgabe in Panel2, Sachkonto und
    ''' Buchungstext in Panel4 bis an das MwSt-Feld (UltraPanel3) bzw. die Schaltfläche Buchen, nicht darunter (die Verankerung
    ''' des Buchungstexts rechnet mit der Anfangsbreite des Panels).
    ''' </summary>
    Private Sub Panel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.Resize, Panel4.Resize
        Try
            If sender Is Panel2 Then
                fitToPanel(Panel2, Datum, Einnahme, Ausgabe)
            Else
                fitToPanel(Panel4, SK, Buchungstext)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub fitToPanel(ByVal p As Control, ByVal ParamArray boxes() As Control)
        ' Every box gets the space to the right of the first box's left edge minus 6 pixels.
        ' Example: a 400-pixel panel with the first box at Left 100 gives each box a width of 294.
        ' At 150 pixels the result would be 44, which is below the limit, so the widths stay
        ' unchanged. At least one box must be passed.
        Dim w As Integer = p.Width - boxes(0).Left - 6
        If w > 60 Then
            For Each b As Control In boxes
                b.Width = w
            Next
        End If
    End Sub
#End Region

#Region "Zeitraum und Bestände"
    Private Sub SdsDateRangeEditor1_DateRangeChanged(ByVal e As sdsDateRangeEditor.sdsDateRangeEventArgs) Handles SdsDateRangeEditor1.DateRangeChanged
        Try
            ' Changes during form setup are ignored until Kasse_Load sets geladen.
            If Not geladen Then Exit Sub
            Cursor.Current = Cursors.WaitCursor
            ' Only the start date is passed; clsK derives the active month from it.
            clsK.setZeitraum(e.DateSpan.DatumVon)
            loadGrid()
            ' Neue Buchungen gehen in den gewählten Monat, solange dieser nicht der aktuelle ist.
            If Not clsK.IsActiveZeitraum(Today.Month, Today.Year) Then Datum.Value = e.DateSpan.DatumVon Else Datum.Value = Today
            refreshBestand()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zeitraum Kasse")
        End Try
    End Sub

    Private Sub loadGrid()
        Try
            ' A fresh view on each load, sorted by date and then receipt number so the list reads
            ' chronologically.
            dtV = New DataView(clsK.tblK)
            dtV.Sort = "Datum, Beleg"
            UltraGrid1.DataSource = dtV
            ' The lock is checked again for every newly loaded month, and InfoRows refreshes the
            ' row count and period caption.
            setMonatsSperre()
            InfoRows()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Buchungen laden")
        End Try
    End Sub

    ''' <summary>Gesperrte Monate (Monatsabschluss) sind nur lesbar.</summary>
    Private Sub setMonatsSperre()
        ' The parameterless check applies to the loaded month; saveBuchung and cmdOK use the
        ' overload with month and year for the booking's own date.
        Dim gesperrt As Boolean = clsK.checkMonatsSperre()
        ' Called with False, get_set_MonatFix only reads the close-off state; an empty string
        ' means no month has been closed.
        Dim fix As String = clsK.get_set_MonatFix(False)
        cmdFix.Enabled = Not gesperrt
        If fix = "" Then
            UltraFormattedLinkLabel1.Value = "Kein Monatsabschluss."
        Else
            UltraFormattedLinkLabel1.Value = "Abgeschlossen bis einschließlich " & fix & "."
        End If
        ' In a locked month, closing, saving edits, deleting and opening the edit form are all
        ' disabled together.
        cmdOK.Enabled = Not gesperrt
        With UltraToolbarsManager1.Tools
            .Item("Del").SharedProps.Enabled = Not gesperrt
            .Item("Edit").SharedProps.Enabled = Not gesperrt
        End With
    End Sub

    Private Sub InfoRows()
        Try
            UltraStatusBar1.Text = countGridFilteredRows(UltraGrid1, UltraGrid1.Rows.Count, "Buchungen: ") & "   " & clsK.activeDateRangeCaption
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Füllt Tages-, Monats- und Kassenbestand der Seitenleiste. Der Tag ist der Tag der aktiven
    ''' Buchung, sonst das Eingabedatum.
    ''' </summary>
    Private Sub refreshBestand()
        Try
            If clsK Is Nothing Then Exit Sub
            Dim Tag As Date = Today
            ' An active booking's date takes priority over the input date. If the active row's
            ' date cell isn't a date, Tag stays today and does not fall back to the input date.
            If UltraGrid1.ActiveRow IsNot Nothing AndAlso UltraGrid1.ActiveRow.IsDataRow Then
                If IsDate(UltraGrid1.ActiveRow.Cells("Datum").Value) Then Tag = CDate(UltraGrid1.ActiveRow.Cells("Datum").Value).Date
            ElseIf IsDate(Datum.Value) Then
                Tag = CDate(Datum.Value).Date
            End If

            Dim sT() As String = clsK.getTagesBestand(Tag)
            ' The day balance takes a Date, while the day turnover takes the date already
            ' converted with convertDatumSQL.
            Dim uT() As String = clsK.getTagesUmsatz(convertDatumSQL(Tag))
            ExplorerGroupText("Tag", "Tagesbestand " & Format(Tag, "d"))
            ' The balance array gives the opening and closing values, and the turnover array gives
            ' receipts, payments and their net amount.
            setBestand(TAnfang, TEin, TAus, TGes, TEnd, sT, uT)

            Dim sM() As String = clsK.getMonatsBestand()
            Dim uM() As String = clsK.getMonatsUmsatz()
            ExplorerGroupText("Monat", "Monatsbestand " & clsK.activeDateRangeCaption)
            setBestand(MAnfang, MEin, MAus, MGes, MEnd, sM, uM)

            ' The cash block covers the whole till, independent of day and month, so its group
            ' caption isn't changed.
            Dim sK() As String = clsK.getKasseBestand()
            Dim uK() As String = clsK.getKasseUmsatz()
            setBestand(KAnfang, KEin, KAus, KGes, KEnd, sK, uK)

            ' The calendar follows the day the balances were computed for.
            UltraCalendarInfo1.ActivateDay(Tag)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kassenbestand")
        End Try
    End Sub

    Private Sub ExplorerGroupText(ByVal Key As String, ByVal Text As String)
        ' A missing group key is tolerated, so the caption update is simply skipped.
        If UltraExplorerBar1.Groups.Exists(Key) Then UltraExplorerBar1.Groups(Key).Text = Text
    End Sub

    Private Sub setBestand(ByVal lAnfang As Infragistics.Win.Misc.UltraLabel, ByVal lEin As Infragistics.Win.Misc.UltraLabel, ByVal lAus As Infragistics.Win.Misc.UltraLabel, _
                           ByVal lGes As Infragistics.Win.Misc.UltraLabel, ByVal lEnd As Infragistics.Win.Misc.UltraLabel, ByVal Bestand() As String, ByVal Umsatz() As String)
        ' The first element is the opening balance and the last is the closing balance; a
        ' one-element array puts the same value in both. An empty array throws, and refreshBestand
        ' catches the error.
        lAnfang.Text = Bestand(0)
        lEnd.Text = Bestand(Bestand.Length - 1)
        ' With fewer than three turnover values the receipts, payments and total labels are
        ' blanked rather than left with old values.
        If Umsatz.Length >= 3 Then
            lEin.Text = Umsatz(0)
            lAus.Text = Umsatz(1)
            lGes.Text = Umsatz(2)
        Else
            lEin.Text = ""
            lAus.Text = ""
            lGes.Text = ""
        End If
    End Sub

    ''' <summary>Negative Salden und Bestände werden rot angezeigt.</summary>
    Private Sub Bestand_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TEnd.TextChanged, TGes.TextChanged, MEnd.TextChanged, MGes.TextChanged, KEnd.TextChanged, KGes.TextChanged
        Try
            Dim L As Infragistics.Win.Misc.UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)
            ' IsNumeric and CDbl use the current culture, so "-12,50" turns red under German
            ' settings; empty or non-numeric text such as "" keeps the normal color.
            If IsNumeric(L.Text) AndAlso CDbl(L.Text) < 0 Then
                L.ForeColor = Color.Red
            Else
                L.ForeColor = SystemColors.ControlText
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Eingabe"
    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        saveBuchung()
    End Sub

    Private Sub Buchungstext_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Buchungstext.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Mehrzeilig: ENTER bricht um, ALT+ENTER speichert; einzeilig speichert ENTER.
                If (Not CFG.User.KasseSaveByEnterKey) Or e.Alt Then
                    ' Marking the key handled and suppressing it keeps the Enter from reaching the
                    ' text box, so no line break is inserted before saving.
                    e.Handled = True
                    e.SuppressKeyPress = True
                    saveBuchung()
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Function NumVal(ByVal v As Object) As Double
        ' Nothing, DBNull, "" and "abc" all count as 0, so amount and tax code never has to test
        ' for missing values.
        If v Is Nothing OrElse IsDBNull(v) OrElse Not IsNumeric(v) Then Return 0
        Return CDbl(v)
    End Function

    ''' <summary>
    ''' Speichert die Eingabe als neue Buchung: Prüft Datum, Betrag, Monatssperre und Bestand, legt
    ''' die Zeile in Kasse an und lädt Liste und Bestände neu.
    ''' </summary>
    Private Sub saveBuchung()
        Try
            If Not IsDate(Datum.Value) Then
                Stg.sdsMessage("Bitte geben Sie ein Buchungsdatum an.", MsgBoxStyle.Exclamation, "Buchung")
                Datum.Focus()
                Exit Sub
            End If
            Dim dBuch As Date = CDate(Datum.Value).Date
            ' Amounts are rounded to cents before the checks, so an input of 0.004 counts as no
            ' amount.
            Dim dblE As Double = Math.Round(NumVal(Einnahme.Value), 2)
            Dim dblA As Double = Math.Round(NumVal(Ausgabe.Value), 2)
            If dblE = 0 And dblA = 0 Then
                Stg.sdsMessage("Bitte geben Sie eine Einnahme oder eine Ausgabe an.", MsgBoxStyle.Exclamation, "Buchung")
                Einnahme.Focus()
                Exit Sub
            End If
            ' The lock is checked for the booking's own month, which can differ from the displayed
            ' one.
            If clsK.checkMonatsSperre(dBuch.Month, dBuch.Year) Then
                Stg.sdsMessage("Der Monat " & Format(dBuch, "MMMM yyyy") & " ist abgeschlossen. Die Buchung kann nicht vorgenommen werden.", MsgBoxStyle.Exclamation, "Monatsabschluss")
                Exit Sub
            End If
            ' Only payments are checked against the balance, with the net outflow; for Ausgabe 50
            ' and Einnahme 0 that is 50. Any answer other than OK stops the booking.
            If dblA > 0 Then
                If clsK.checkBestand(dBuch, dblA - dblE) <> Windows.Forms.DialogResult.OK Then Exit Sub
            End If

            ' Buchungen eines anderen Monats laden diesen Monat in die Liste.
            If Not clsK.IsActiveZeitraum(dBuch.Month, dBuch.Year) Then
                ' gotoDateRange normally switches clsK through DateRangeChanged; if clsK is still
                ' on another month afterwards, it is set directly and reloaded, so the new row
                ' lands in the table of the booking's month.
                SdsDateRangeEditor1.gotoDateRange(dBuch)
                If Not clsK.IsActiveZeitraum(dBuch.Month, dBuch.Year) Then
                    clsK.setZeitraum(dBuch)
                    loadGrid()
                End If
            End If

            ' The row comes from tblK itself, so it has that table's columns and defaults.
            Dim rw As DataRow = clsK.tblK.NewRow
            rw("Datum") = dBuch
            rw("Einnahme") = dblE
            rw("Ausgabe") = dblA
            rw("Buchungstext") = Buchungstext.Text
            ' Konto is set only when the text matches a list entry; otherwise it keeps the row's
            ' default.
            If SK.IsItemInList() Then rw("Konto") = CInt(SK.Value)
            setTaxToRow(rw, NumVal(MWST.Value))
            clsK.tblK.Rows.Add(rw)
            clsK.speichern("Kasse")

            ' Date, account and tax rate are kept, so several bookings with the same date and
            ' account can be entered in a row.
            Einnahme.Value = 0
            Ausgabe.Value = 0
            Steuer.Value = 0
            Buchungstext.Text = ""
            ' Reloading rebinds the sorted view so the new row appears in date order, then the
            ' balances are recomputed.
            loadGrid()
            refreshBestand()
            Einnahme.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Buchung speichern")
        End Try
    End Sub

    ''' <summary>Setzt Steuersatz und Steuerbetrag (UST für Einnahmen, VST für Ausgaben) aus Bruttobeträgen.</summary>
    Private Sub setTaxToRow(ByVal rw As DataRow, ByVal Satz As Double)
        ' A rate of zero or less, or switched-off tax, zeroes rate, output tax and input tax
        ' together.
        If CFG.Globale.KasseUseTax And Satz > 0 Then
            rw("MWST") = Satz
            ' Both shares are computed from the gross amounts. Since normally only one side is
            ' non-zero, the other tax column gets the share of 0.
            rw("UST") = calcMWST_Anteil_fromBrutto(Satz, NumVal(rw("Einnahme")), 2)
            rw("VST") = calcMWST_Anteil_fromBrutto(Satz, NumVal(rw("Ausgabe")), 2)
        Else
            rw("MWST") = 0
            rw("UST") = 0
            rw("VST") = 0
        End If
    End Sub

    Private Sub Einnahme_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Einnahme.ValueChanged
        Try
            If fillEdit Then Exit Sub
            ' A non-zero income clears the expense. The ValueChanged this raises on Ausgabe sees 0
            ' and leaves Einnahme alone, so the fields don't clear each other back and forth.
            If NumVal(Einnahme.Value) <> 0 Then Ausgabe.Value = 0
            calcSteuer(Einnahme.Value, Ausgabe.Value, MWST.Value, Steuer)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub Ausgabe_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ausgabe.ValueChanged
        Try
            If fillEdit Then Exit Sub
            If NumVal(Ausgabe.Value) <> 0 Then Einnahme.Value = 0
            calcSteuer(Einnahme.Value, Ausgabe.Value, MWST.Value, Steuer)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub MWST_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MWST.ValueChanged
        Try
            If fillEdit Then Exit Sub
            calcSteuer(Einnahme.Value, Ausgabe.Value, MWST.Value, Steuer)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub calcSteuer(ByVal E As Object, ByVal A As Object, ByVal Satz As Object, ByVal Ziel As Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ' The two sides are added as the gross amount because at most one of them is normally
        ' non-zero; for Einnahme 0 and Ausgabe 59.50 the tax is computed from 59.50, rounded to 2
        ' decimals.
        Dim b As Double = NumVal(E) + NumVal(A)
        Ziel.Value = calcMWST_Anteil_fromBrutto(NumVal(Satz), b, 2)
    End Sub

    ''' <summary>Markiert den Betrag beim Eintritt, so dass die Eingabe ihn ersetzt.</summary>
    Private Sub Betrag_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles Einnahme.AfterEnterEditMode, Ausgabe.AfterEnterEditMode
        Try
            ' Selecting the whole value lets the typed input replace the previous 0 instead of
            ' being appended to it.
            CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SK_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SK.Enter
        Try
            ' Die Liste wird auf die aktiven Konten aufgefrischt, falls Stammdaten geändert wurden.
            If SK.DataSource Is Nothing Then SK.DataSource = clsK.viewSachkonten(False, True)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SK_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles SK.InitializeLayout, EditSK.InitializeLayout
        Try
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            With e.Layout.Bands(0)
                For i As Integer = 0 To .Columns.Count - 1
                    ' Konto and Bezeichnung stay visible, MWST depends on the tax setting, and
                    ' every other column, ID included, is hidden.
                    Select Case .Columns(i).Key
                        Case "Konto"
                            .Columns(i).Header.Caption = "Konto"
                        Case "Bezeichnung"
                            .Columns(i).Header.Caption = "Bezeichnung"
                        Case "MWST"
                            .Columns(i).Header.Caption = "MwSt"
                            .Columns(i).Hidden = Not CFG.Globale.KasseUseTax
                        Case Else
                            .Columns(i).Hidden = True
                    End Select
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Sachkonten")
        End Try
    End Sub

    ''' <summary>Übernimmt den Steuersatz des gewählten Sachkontos.</summary>
    Private Sub SK_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SK.ValueChanged
        Try
            ' During template filling the account change must not overwrite the rate; takeTemplate
            ' sets MWST from the template itself.
            If fillEdit Then Exit Sub
            Dim v As Object = AccountTax(SK.Value)
            ' Accounts without a stored rate keep the rate already entered.
            If v IsNot Nothing Then MWST.Value = v
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Function AccountTax(ByVal ID As Object) As Object
        If ID Is Nothing OrElse Not IsNumeric(ID) Then Return Nothing
        ' CLng turns the value into a plain numeric literal for the filter, giving a filter such
        ' as "ID=17".
        Dim rws() As DataRow = clsK.DataSet1.Tables("StmKasseSK").Select("ID=" & CLng(ID).ToString)
        ' Only the first match is used, and a DBNull rate is reported as Nothing.
        If rws.Length > 0 AndAlso Not rws(0).IsNull("MWST") Then Return rws(0)("MWST")
        Return Nothing
    End Function
#End Region

#Region "Liste der Buchungen"
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, True)
            ' Sachkonten als Combo, damit die Spalte Konto den Namen zeigt und die Bildschirmliste ihn druckt.
            If comboKonto Is Nothing Then
                Dim dvSK As DataView = clsK.viewSachkonten(False, False)
                Dim tSK As New DataTable
                ' The ID column keeps the source data type so the value member matches the values
                ' in the Konto column.
                tSK.Columns.Add("ID", dvSK.Table.Columns("ID").DataType)
                tSK.Columns.Add("Konto", GetType(String))
                For i As Integer = 0 To dvSK.Count - 1
                    ' Each entry shows the number and name together; Konto "4900" with Bezeichnung
                    ' "Porto" is displayed as "4900 Porto".
                    tSK.Rows.Add(dvSK(i)("ID"), dvSK(i)("Konto").ToString & " " & dvSK(i)("Bezeichnung").ToString)
                Next
                comboKonto = New UltraCombo
                comboKonto.DataSource = tSK
                comboKonto.ValueMember = "ID"
                comboKonto.DisplayMember = "Konto"
            End If
            With e.Layout.Bands(0)
                ' Columns are addressed by key, so a missing column throws and the rest of this
                ' layout is skipped.
                .Columns("Beleg").Header.Caption = "Beleg"
                .Columns("Datum").Format = "d"
                .Columns("Einnahme").Format = "#,##0.00"
                .Columns("Einnahme").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Ausgabe").Format = "#,##0.00"
                .Columns("Ausgabe").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Konto").Header.Caption = "Sachkonto"
                .Columns("Konto").EditorComponent = comboKonto
                .Columns("MWST").Header.Caption = "MwSt %"
                .Columns("MWST").Hidden = Not CFG.Globale.KasseUseTax
                .Columns("UST").Format = "#,##0.00"
                .Columns("UST").Hidden = Not CFG.Globale.KasseUseTax
                .Columns("VST").Format = "#,##0.00"
                .Columns("VST").Hidden = Not CFG.Globale.KasseUseTax
                .Columns("ID").Hidden = True
                ' Bearbeitung nur über das Zeilenformular.
                .Override.AllowUpdate = DefaultableBoolean.False
                ' Deletion stays enabled but passes through BeforeRowsDeleted, which checks the
                ' month lock and asks for confirmation.
                .Override.AllowDelete = DefaultableBoolean.True
                .Override.AllowAddNew = AllowAddNew.No
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Layout Kasse")
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            ' Activating a row also updates the edit form and moves the balances to that booking's
            ' day.
            fillEditTemplate()
            refreshBestand()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        InfoRows()
    End Sub

    Private Sub UltraGrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            ' Each committed row change is saved at once and the balances are recomputed.
            clsK.speichern("Kasse")
            refreshBestand()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Buchung speichern")
        End Try
    End Sub

    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        Try
            ' The lock is checked for the loaded month, since the rows being deleted come from the
            ' list.
            If clsK.checkMonatsSperre() Then
                ' The grid's own prompt is suppressed because a specific message is shown instead.
                e.DisplayPromptMsg = False
                e.Cancel = True
                Stg.sdsMessage("Der Monat ist abgeschlossen. Buchungen können nicht gelöscht werden.", MsgBoxStyle.Exclamation, "Monatsabschluss")
                Exit Sub
            End If
            ' The dialog result is used directly as Cancel, so True keeps the rows.
            e.Cancel = dialog_Delete(e)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Buchung löschen")
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Try
            ' Deletions are written straight away, then the row count and balances follow.
            clsK.speichern("Kasse")
            InfoRows()
            refreshBestand()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Buchung löschen")
        End Try
    End Sub
#End Region

#Region "Zeilenformular"
    Private Sub UltraGridRowEditTemplate1_RowChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEditTemplateRowChangedEventArgs) Handles UltraGridRowEditTemplate1.RowChanged
        fillEditTemplate()
    End Sub

    ''' <summary>Überträgt die aktive Buchung in das Zeilenformular.</summary>
    Private Sub fillEditTemplate()
        Try
            ' fillEdit is set before any field is filled, so none of the assignments below
            ' triggers recalculation or enables OK; Finally clears it on early exit and on error
            ' too.
            fillEdit = True
            Dim rw As UltraGridRow = UltraGrid1.ActiveRow
            If rw Is Nothing OrElse Not rw.IsDataRow Then
                ' Without an active data row the edit form is hidden instead of showing stale
                ' values.
                UltraGridRowEditTemplate1.Visible = False
                Exit Sub
            End If
            LabelBelegNr.Text = "Beleg " & rw.Cells("Beleg").Value.ToString
            EditDatum.Value = rw.Cells("Datum").Value
            EditEinnahme.Value = NumVal(rw.Cells("Einnahme").Value)
            EditAusgabe.Value = NumVal(rw.Cells("Ausgabe").Value)
            EditBuchungstext.Text = rw.Cells("Buchungstext").Text
            EditSK.Value = rw.Cells("Konto").Value
            EditMWST.Value = NumVal(rw.Cells("MWST").Value)
            ' Output and input tax are shown as one amount; normally only one of them is non-zero.
            EditSteuer.Value = NumVal(rw.Cells("UST").Value) + NumVal(rw.Cells("VST").Value)
            ' A freshly loaded booking has nothing to save until a field changes.
            cmdOK.Enabled = False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Buchung anzeigen")
        Finally
            fillEdit = False
        End Try
    End Sub

    Private Sub Edit_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditDatum.ValueChanged, EditEinnahme.ValueChanged, EditAusgabe.ValueChanged, EditMWST.ValueChanged
        Try
            If fillEdit Then Exit Sub
            ' Same mutual clearing as in the input fields: a non-zero amount on one side zeroes
            ' the other.
            If sender Is EditEinnahme AndAlso NumVal(EditEinnahme.Value) <> 0 Then EditAusgabe.Value = 0
            If sender Is EditAusgabe AndAlso NumVal(EditAusgabe.Value) <> 0 Then EditEinnahme.Value = 0
            calcSteuer(EditEinnahme.Value, EditAusgabe.Value, EditMWST.Value, EditSteuer)
            ' Any real change enables OK unless the loaded month is locked.
            cmdOK.Enabled = Not clsK.checkMonatsSperre()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub EditSK_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditSK.ValueChanged
        Try
            If fillEdit Then Exit Sub
            Dim v As Object = AccountTax(EditSK.Value)
            If v IsNot Nothing Then EditMWST.Value = v
            cmdOK.Enabled = Not clsK.checkMonatsSperre()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub EditBuchungstext_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditBuchungstext.ValueChanged
        If Not fillEdit Then cmdOK.Enabled = Not clsK.checkMonatsSperre()
    End Sub

    ''' <summary>Schreibt das Zeilenformular in die aktive Buchung zurück und speichert.</summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim rw As UltraGridRow = UltraGrid1.ActiveRow
            If rw Is Nothing OrElse Not rw.IsDataRow Then Exit Sub
            If Not IsDate(EditDatum.Value) Then
                Stg.sdsMessage("Bitte geben Sie ein Buchungsdatum an.", MsgBoxStyle.Exclamation, "Buchung")
                Exit Sub
            End If
            Dim dBuch As Date = CDate(EditDatum.Value).Date
            ' Both the target month and the loaded month are checked, so a booking can't be moved
            ' out of a locked month or into one.
            If clsK.checkMonatsSperre(dBuch.Month, dBuch.Year) Or clsK.checkMonatsSperre() Then
                Stg.sdsMessage("Der Monat ist abgeschlossen. Die Buchung kann nicht geändert werden.", MsgBoxStyle.Exclamation, "Monatsabschluss")
                Exit Sub
            End If
            ' The underlying DataRow is changed directly, so the grid shows the new values without
            ' a reload.
            Dim dRow As DataRow = CType(rw.ListObject, DataRowView).Row
            Dim dblA As Double = Math.Round(NumVal(EditAusgabe.Value), 2)
            Dim dblE As Double = Math.Round(NumVal(EditEinnahme.Value), 2)
            ' Bestandsprüfung nur für den Mehrbetrag einer Auszahlung
            Dim delta As Double = (dblA - dblE) - (NumVal(dRow("Ausgabe")) - NumVal(dRow("Einnahme")))
            If delta > 0 Then
                If clsK.checkBestand(dBuch, delta) <> Windows.Forms.DialogResult.OK Then Exit Sub
            End If
            dRow("Datum") = dBuch
            dRow("Einnahme") = dblE
            dRow("Ausgabe") = dblA
            dRow("Buchungstext") = EditBuchungstext.Text
            ' Unlike a new booking, an edited one loses its account when the text matches no list
            ' entry.
            If EditSK.IsItemInList() Then dRow("Konto") = CInt(EditSK.Value) Else dRow("Konto") = DBNull.Value
            setTaxToRow(dRow, NumVal(EditMWST.Value))
            clsK.speichern("Kasse")
            ' Eine Buchung in einen anderen Monat verschwindet aus der Liste dieses Monats.
            If Not clsK.IsActiveZeitraum(dBuch.Month, dBuch.Year) Then
                ' The month's data is reloaded from clsK and the grid rebound, so the moved
                ' booking disappears from this month's list.
                clsK.loadDataKasse()
                loadGrid()
            End If
            UltraGrid1.Refresh()
            refreshBestand()
            cmdOK.Enabled = False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Buchung ändern")
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            ' The fields are refilled from the row first, which discards unsaved edits before the
            ' form is hidden.
            fillEditTemplate()
            UltraGridRowEditTemplate1.Visible = False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Monatsabschluss"
    Private Sub cmdFix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFix.Click
        Try
            ' Called with True, get_set_MonatFix performs the month close; only a non-empty result
            ' refreshes the lock display and buttons.
            If clsK.get_set_MonatFix(True) <> "" Then setMonatsSperre()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Monatsabschluss")
        End Try
    End Sub
#End Region

#Region "Vorlagen"
    ''' <summary>Lädt die Buchungsvorlagen; ohne Tabelle KasseVorlagen bleibt die Seite verborgen.</summary>
    Private Sub loadTemplates()
        Try
            ' A cdTemplates of Nothing marks "no templates": saveTemplates and the VNeu tool check
            ' it before use.
            cdTemplates = New clsDataOperator
            If Not cdTemplates.checkTableExists(TableTemplates) Then
                UltraTabControl2.Tabs("Vorlagen").Visible = False
                cdTemplates = Nothing
                Exit Sub
            End If
            cdTemplates.loadDaten(TableTemplates)
            ' The grid edits the loaded table directly; AfterRowUpdate and AfterRowsDeleted write
            ' it back through saveTemplates.
            UltraGrid2.DataSource = cdTemplates.DataSet1.Tables(TableTemplates)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Buchungsvorlagen")
        End Try
    End Sub

    Private Sub UltraGrid2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
        Try
            StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, False)
            With e.Layout.Bands(0)
                ' Unlike the bookings list, templates are edited directly in the grid.
                .Override.CellClickAction = CellClickAction.EditAndSelectText
                .Override.AllowUpdate = DefaultableBoolean.True
                .Override.AllowDelete = DefaultableBoolean.True
                For i As Integer = 0 To .Columns.Count - 1
                    Select Case .Columns(i).Key
                        ' These columns stay visible with their default captions.
                        Case "Buchungstext", "Einnahme", "Ausgabe"
                        Case "Konto"
                            .Columns(i).Header.Caption = "Sachkonto"
                            ' comboKonto exists here when the bookings grid has already been laid
                            ' out, which Kasse_Load ensures by loading the grid before the
                            ' templates.
                            If comboKonto IsNot Nothing Then .Columns(i).EditorComponent = comboKonto
                        Case "MWST"
                            .Columns(i).Header.Caption = "MwSt %"
                            .Columns(i).Hidden = Not CFG.Globale.KasseUseTax
                        Case Else
                            .Columns(i).Hidden = True
                    End Select
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Layout Vorlagen")
        End Try
    End Sub

    Private Sub UltraGrid2_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid2.AfterRowUpdate
        saveTemplates()
    End Sub

    Private Sub UltraGrid2_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid2.AfterRowsDeleted
        saveTemplates()
    End Sub

    Private Sub saveTemplates()
        Try
            ' Saved with ID as the key column; without a templates table nothing is written.
            If cdTemplates IsNot Nothing Then cdTemplates.speichern(TableTemplates, "ID", True)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Vorlagen speichern")
        End Try
    End Sub

    Private Sub UltraGrid2_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid2.DoubleClickRow
        takeTemplate(e.Row)
    End Sub

    Private Sub cmdTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTemplate.Click
        Try
            If UltraGrid2.ActiveRow Is Nothing Then
                Stg.sdsMessage("Bitte wählen Sie eine Vorlage aus.", MsgBoxStyle.Exclamation, "Vorlage buchen")
                Exit Sub
            End If
            takeTemplate(UltraGrid2.ActiveRow)
            ' A valid template date replaces the input date; otherwise the current input date is
            ' used.
            If IsDate(DatumTemplate.Value) Then Datum.Value = DatumTemplate.Value
            ' The booking goes through the full validation of saveBuchung, including the lock and
            ' balance checks.
            saveBuchung()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Vorlage buchen")
        End Try
    End Sub

    ''' <summary>Überträgt eine Vorlage in die Eingabefelder.</summary>
    Private Sub takeTemplate(ByVal rw As UltraGridRow)
        Try
            If rw Is Nothing OrElse Not rw.IsDataRow Then Exit Sub
            Buchungstext.Text = rw.Cells("Buchungstext").Text
            ' fillEdit is set only around the account assignment, so SK_ValueChanged can't replace
            ' the template's rate; the amounts below are set with the handlers active.
            fillEdit = True
            SK.Value = rw.Cells("Konto").Value
            fillEdit = False
            MWST.Value = NumVal(rw.Cells("MWST").Value)
            ' Example: a template with Einnahme 0 and Ausgabe 25 sets Einnahme to 0 without
            ' clearing anything, then Ausgabe to 25, which zeroes Einnahme again; a template with
            ' Einnahme 10 and Ausgabe 0 clears Ausgabe on the first step and the second step
            ' changes nothing.
            Einnahme.Value = NumVal(rw.Cells("Einnahme").Value)
            Ausgabe.Value = NumVal(rw.Cells("Ausgabe").Value)
            ' The tax is recomputed explicitly at the end so it reflects the final rate and
            ' amounts.
            calcSteuer(Einnahme.Value, Ausgabe.Value, MWST.Value, Steuer)
        Catch ex As Exception
            ' The flag is reset on error, otherwise the input handlers would stay disabled.
            fillEdit = False
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Vorlage übernehmen")
        End Try
    End Sub

    Private Sub UltraToolbarsManager2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Try
            Select Case e.Tool.Key
                Case "VNeu"
                    ' Without a templates table VNeu does nothing.
                    If cdTemplates Is Nothing Then Exit Sub
                    Dim tbl As DataTable = cdTemplates.DataSet1.Tables(TableTemplates)
                    Dim rw As DataRow = tbl.NewRow
                    ' The new template is a snapshot of the current input fields; Konto is copied
                    ' only when it matches a list entry.
                    rw("Buchungstext") = Buchungstext.Text
                    rw("Einnahme") = NumVal(Einnahme.Value)
                    rw("Ausgabe") = NumVal(Ausgabe.Value)
                    If SK.IsItemInList() Then rw("Konto") = CInt(SK.Value)
                    rw("MWST") = NumVal(MWST.Value)
                    tbl.Rows.Add(rw)
                    saveTemplates()
                Case "VDel"
                    ' Delete(True) lets the grid show its delete prompt; the removal is saved
                    ' through AfterRowsDeleted.
                    If UltraGrid2.ActiveRow IsNot Nothing Then UltraGrid2.ActiveRow.Delete(True)
                Case "VBuchen"
                    ' Uses the same path as the button, including its check for a selected
                    ' template.
                    cmdTemplate_Click(cmdTemplate, EventArgs.Empty)
            End Select
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Vorlagen")
        End Try
    End Sub
#End Region

#Region "Menü"
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Neu"
                    ' Date, account and rate are kept; only amounts and text are cleared.
                    Einnahme.Value = 0
                    Ausgabe.Value = 0
                    Buchungstext.Text = ""
                    Datum.Focus()
                Case "Edit"
                    If UltraGrid1.ActiveRow IsNot Nothing Then
                        fillEditTemplate()
                        ' The form is filled from the active row before it becomes visible.
                        UltraGridRowEditTemplate1.Visible = True
                        EditDatum.Focus()
                    End If
                Case "Del"
                    ' Deletion goes through BeforeRowsDeleted, so the month lock and the
                    ' confirmation apply here too.
                    UltraGrid1.DeleteSelectedRows()
                    If UltraGrid1.Selected.Rows.Count = 0 AndAlso UltraGrid1.ActiveRow IsNot Nothing Then UltraGrid1.ActiveRow.Delete()
                Case "Beleg"
                    If UltraGrid1.ActiveRow IsNot Nothing Then druckZahlungsBeleg(UltraGrid1.ActiveRow, typDruckBeleg.Kassenbeleg_Ein)
                Case "Journal"
                    druckJournal(Nothing)
                Case "JournalTag"
                    Dim Tag As Object = Datum.Value
                    ' The day comes from the active booking, otherwise from the input date; a
                    ' value that isn't a date makes druckJournal print the whole month.
                    If UltraGrid1.ActiveRow IsNot Nothing Then Tag = UltraGrid1.ActiveRow.Cells("Datum").Value
                    druckJournal(Tag)
                Case "UmsatzMWST"
                    Dim cD As New clsDruck(typDruckBeleg.Bildschirmliste, False, False)
                    ' Both turnover reports are built by filling the print object's T table from
                    ' clsK and showing it as a single report.
                    CashTurnoverByTax(cD.T, clsK)
                    cD.show_Einzeldruck("Kasse - Umsätze nach Steuersätzen")
                Case "UmsatzKonten"
                    Dim cD As New clsDruck(typDruckBeleg.Bildschirmliste, False, False)
                    CashTurnoverByAccount(cD.T, clsK)
                    cD.show_Einzeldruck("Kasse - Umsätze nach Sachkonten")
                Case "druckBL"
                    druckBildschirmListe(UltraGrid1, "Kasse", clsK.activeDateRangeCaption, False)
                Case "first"
                    UltraGrid1.PerformAction(UltraGridAction.FirstRowInBand)
                Case "last"
                    UltraGrid1.PerformAction(UltraGridAction.LastRowInBand)
                Case "showSum"
                    ShowSummary = Not ShowSummary
                    With UltraGrid1.DisplayLayout.Bands(0)
                        ' Summaries are cleared first so repeated toggling never adds duplicates;
                        ' when switched on, the Einnahme and Ausgabe totals are added again.
                        .Summaries.Clear()
                        If ShowSummary Then
                            .Summaries.Add(SummaryType.Sum, .Columns("Einnahme"))
                            .Summaries.Add(SummaryType.Sum, .Columns("Ausgabe"))
                        End If
                    End With
                Case "resetL"
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                    UltraGrid1.ResetDisplayLayout()
                    ' Clearing the data source makes loadGrid raise InitializeLayout again, so the
                    ' default layout is rebuilt on the reset grid.
                    UltraGrid1.DataSource = Nothing
                    loadGrid()
                Case "msXLS"
                    SGrid.exportExcel(UltraGrid1, "Kasse", False, False, False)
                Case "Anfangsbestand"
                    ' The prompt is pre-filled with the current opening balance; Cancel returns an
                    ' empty string and non-numeric input is also ignored.
                    Dim strV As String = InputBox("Anfangsbestand der Kasse:", "Anfangsbestand", Format(clsK.Anfangsbestand, "N"))
                    If strV <> "" AndAlso IsNumeric(strV) Then
                        clsK.Anfangsbestand = CDbl(strV)
                        refreshBestand()
                    End If
                Case "Sachkonten"
                    clsK.refreshSachkonten()
                    SK.DataSource = clsK.viewSachkonten(False, True)
                    EditSK.DataSource = clsK.viewSachkonten(False, False)
                    ' Clearing comboKonto and the data source forces the next layout pass to
                    ' rebuild the account display from the refreshed accounts.
                    comboKonto = Nothing
                    UltraGrid1.DataSource = Nothing
                    loadGrid()
                Case "Einstellungen"
                    Dim dlg As New dlgConfKasse
                    If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        setTaxVisible()
                        setMultiLine()
                        ' The grids are rebound so their layouts reapply the tax columns according
                        ' to the new settings.
                        UltraGrid1.DataSource = Nothing
                        loadGrid()
                        ' Die Vorlagen zeigen die Spalte MwSt % wie die Buchungen gleich nach der Einstellung.
                        UltraGrid2.DataSource = Nothing
                        loadTemplates()
                    End If
                Case "Schliessen"
                    Me.Close()
            End Select
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kasse")
        End Try
    End Sub

    ''' <summary>Kassenjournal des Monats oder (mit Tag) eines Tages.</summary>
    Private Sub druckJournal(ByVal Tag As Object)
        Try
            Dim sB() As String
            Dim sU() As String
            Dim strZR As String
            ' Nothing or any non-date value selects the month journal.
            If IsDate(Tag) Then
                sB = clsK.getTagesBestand(CDate(Tag))
                sU = clsK.getTagesUmsatz(convertDatumSQL(CDate(Tag)))
                strZR = Format(CDate(Tag), "d")
            Else
                sB = clsK.getMonatsBestand()
                sU = clsK.getMonatsUmsatz()
                strZR = clsK.activeDateRangeCaption
            End If
            ' Without the full set of turnover values nothing is printed.
            If sU.Length < 3 Then Exit Sub
            ' The journal gets the whole loaded table, the close-off state and the account table,
            ' together with the first two balance values and the receipts and payments.
            druckKassenJournal(clsK.tblK, strZR, clsK.get_set_MonatFix(False), sB(0), sB(1), sU(0), sU(1), clsK.DataSet1.Tables("StmKasseSK"), Tag, True)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kassenjournal")
        End Try
    End Sub
#End Region

End Class
