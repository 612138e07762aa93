' Fills TX Text Control invoice tables with the payments and earlier invoices that reduce a final
' invoice, and reads a document date from the database. Each listing routine writes into a
' prepared template table (FillT). The text of its first cell is reused as a prefix for generated
' lines, and its last rows hold the remaining amount. Before rows are inserted, the selection is
' moved into the table, because Rows.Add inserts relative to the current selection. When there is
' nothing to list, the table is removed. Errors are shown through drabetroMessage and not passed
' to the caller.
Partial Module modDruck

    ''' <summary>
    ''' Builds the listing from a clsDataIARF object. It writes three blocks: the earlier payments
    ''' and discounts first, then the amounts already billed on a previous invoice, and then the
    ''' remaining amounts of the current invoice, one line per tax rate.
    ''' </summary>
    Private Sub listZahlungenARF(ByVal Tx As TXTextControl.TextControl, _
                                 ByVal IARF As clsDataIARF, ByVal ArtikelMWST As DataTable, ByVal FillT As TXTextControl.Table, ByVal RBrutto As Double, ByVal strFormat As String)
        Dim zz As String
        Dim i, ctr As Integer
        Dim ZVex As DataTable
        Dim formAbschlag As String
        Dim zz1 As String
        Dim formAbschlagBereitsAbgerechnet As String
        Dim formRechAktuell As String
        Dim Z_Text As String
        Dim Z_TextAktuell As String
        Dim SummeBR As Double
        Dim SummeAusgebucht As Double
        Dim formRechVor As sdsConfiguration.InvoiceNumberFormat
        Dim ZahlungsartE As priveVio.sdsZahlungsverkehr.InvoiceCompensationType
        Dim i2 As Integer
        Dim mwst_wert, Zbrt As Double
        Dim z_abzug As String
        Dim OPT As DataTable
        Dim PT As DataTable
        Dim cctr As Integer
        Dim sumBT, zvB As Double

        Try
            ' Without previous data, nothing is listed and the whole table is deleted at the Else
            ' branch below.
            If IARF.ContainsPreviousData Then
                ZVex = IARF.PreviousPayments
                ' The text of row 1, cell 1 is read before any cell is filled, and it prefixes
                ' every payment and previous-invoice line.
                z_abzug = FillT.Cells.GetItem(1, 1).Text
                formAbschlag = ""
                Z_Text = ""
                Z_TextAktuell = ""
                ' One number formatter serves every invoice number printed by this routine, both
                ' previous and current.
                formRechVor = CFG.Globale.BelegNrFormatFaktura
                '### Ausgabe der teilweisen oder vollständigen Zahlungseingänge in OFFENE POSTEN vorigen Ab- u. Schlagsrechnungen
                If IARF.ContainsPreviousPayments Then
                    '### nur abbildefähige ZAHLUNGEN ausfügen
                    With FillT.Cells
                        '### Texcurser auf FillT - Position legen
                        Tx.Selection.Start = .GetItem(2, 1).Start
                        ' The selection is collapsed to a caret at the start of row 2, so the
                        ' template table is the current table while rows are added.
                        Tx.Selection.Length = 0
                        '###
                        zz = ""
                        '### 3.0.0.77 für weitere Berechnung muss der VorstandsString leer sein
                        '###
                        i2 = IARF.PreviousPaymentsListingsCount - 1
                        '### Tabellenzeilen hinzufügen
                        If i2 > 0 Then TxT.txTableAddRow(Tx, FillT, FillT.Rows.Count - 1, i2)
                        '### Zählvariable auf ersten Eintrag festlegen
                        i2 += 1
                        ' i2 first equals the listing count, and each written line goes to
                        ' Rows.Count - i2 before i2 is decremented. The reserved block is
                        ' therefore filled from top to bottom. Example: a table of N rows with 3
                        ' listings gets 2 rows after row N-1, and lines land in rows N-1, N and
                        ' N+1, leaving the last row free. The listing count must equal the lines
                        ' actually written, or lines reach rows outside the block.
                        For i = 0 To ZVex.Rows.Count - 1
                            ' Type 4 always prints the word "Zahlung". Any other value is cast to
                            ' the enum, and its member name becomes the label.
                            If ZVex.Rows(i).Item("TZID") = 4 Then
                                '### 3.0.0.77 nur Text zuweisen
                                zz = "Zahlung"
                            Else
                                '### 3.0.0.77 Text durch enum, Fallback auf Zahlung, dann Status aus Enum-Wert ermitteln und Text einsetzen
                                ZahlungsartE = CType(ZVex.Rows(i).Item("TZID"), priveVio.sdsZahlungsverkehr.InvoiceCompensationType)
                                ' For a value that is not defined in the enum, ToString yields the
                                ' plain number.
                                zz = ZahlungsartE.ToString
                            End If
                            '###
                            formAbschlag = "am " & Format(ZVex.Rows(i).Item("Datum"), CFG.Globale.formatStringDatum) & " für Rechnung Nr. " & formRechVor.NumberToFormattedString(getChceckRNrIntern(ZVex.Rows(i).Item("FID")), ZVex.Rows(i).Item("RDatum")) & " vom " & Format(ZVex.Rows(i).Item("RDatum"), CFG.Globale.formatStringDatum)

                            zz1 = formAbschlag
                            ' Type 7 drops the type word and ends the label with "ausgebucht!".
                            ' Other types read prefix, type word, date text.
                            If ZVex.Rows(i).Item("TZID") = 7 Then
                                zz1 = Trim(z_abzug & " " & zz1 & " " & "ausgebucht!")
                            Else
                                zz1 = (Trim(z_abzug & " " & zz & " " & zz1))
                            End If
                            '### Betrag initialisieren
                            Zbrt = CDbl(ZVex.Rows(i).Item("ZE"))
                            ' The tax share is taken out of the gross amount at 2 decimals, and
                            ' the net column is gross minus that share. Example: gross 119.00 with
                            ' a share of 19.00 prints net 100.00.
                            mwst_wert = calcMWST_Anteil_fromBrutto(ZVex.Rows(i).Item("MWST"), Zbrt, 2)
                            ' A payment of zero or less writes no line and does not use up a
                            ' reserved row. Its discount can still write one below.
                            If Zbrt > 0 Then
                                TxT.txFillTableLine(FillT, FillT.Rows.Count - i2, zz1, Format(Zbrt - mwst_wert, strFormat), (ZVex.Rows(i).Item("MWST") & " %"), Format(mwst_wert, strFormat), Format(Zbrt, strFormat))
                                i2 -= 1
                            End If
                            '###
                            '### Skontowert festhalten, sollte hier teilweise vorliegen
                            '###
                            If ZVex.Rows(i).Item("Skonto") > 0 Then
                                ' A discount gets its own line with "Skonto" in place of the type
                                ' word, and it uses one more reserved row.
                                zz1 = (Trim(z_abzug & " Skonto " & formAbschlag))
                                zvB = CDbl(ZVex.Rows(i).Item("Skonto"))
                                mwst_wert = calcMWST_Anteil_fromBrutto(ZVex.Rows(i).Item("MWST"), zvB, 2)
                                TxT.txFillTableLine(FillT, FillT.Rows.Count - i2, _
                                                    zz1, Format(zvB - mwst_wert, strFormat), (ZVex.Rows(i).Item("MWST") & " %"), Format(mwst_wert, strFormat), Format(zvB, strFormat))
                                i2 -= 1
                            End If
                        Next
                    End With
                End If
                ' Without a previous invoice, only the last row is filled, with "-Fehler-".
                If IARF.ContainsPreviousInvoice Then
                    sumBT = IARF.PreviousPaymentSum
                    SummeBR = 0
                    formAbschlagBereitsAbgerechnet = ""
                    ' Already billed open items are listed only while the previous invoice's gross
                    ' exceeds the payments made on it.
                    If IARF.PreviousInvoiceBrutto > sumBT Then
                        OPT = IARF.GetPreviousInvoicePricing()
                        '#########################################################################
                        '###Betrag aus Rechnung bereits abgerechnet, OPT-Tabelle auswerten und DEN
                        '###ZWISCHENSCHLUßTEXT einfügen
                        '#########################################################################
                        formAbschlagBereitsAbgerechnet = formRechVor.NumberToFormattedString(getChceckRNrIntern(IARF.PreviousFID), IARF.PreviousInvoiceDate)
                        If OPT.Rows.Count > 0 Then
                            Z_Text = "Rechnung Nr. " & formAbschlagBereitsAbgerechnet & " vom " & Format(IARF.PreviousInvoiceDate, CFG.Globale.formatStringDatum)
                            ' OPT rows are added before the last row and filled upward with
                            ' Rows.Count - (i + 1), so the first OPT row sits just above the last
                            ' row. The last row itself stays untouched.
                            TxT.txTableAddRow(Tx, FillT, FillT.Rows.Count - 1, OPT.Rows.Count)
                            For i = 0 To OPT.Rows.Count - 1
                                ctr = FillT.Rows.Count - (i + 1)
                                TxT.txFillTableLine(FillT, ctr, _
                                                    z_abzug & " bereits abgerechnet mit " & Z_Text, Format(OPT.Rows(i).Item("OPNetto"), strFormat), (OPT.Rows(i).Item("Satz") & " %"), Format(OPT.Rows(i).Item("OPMWST"), strFormat), Format(OPT.Rows(i).Item("OPBrutto"), strFormat))
                            Next
                            ' SummeBR is the gross already billed. It stays 0 when OPT is empty or
                            ' the previous invoice is fully paid, and the total line below is then
                            ' skipped.
                            SummeBR = OPT.Compute("sum(OPBrutto)", "")
                        End If
                    End If
                    '########################################################################
                    '###Betrag aus aktueller Rechnung, OPT-Tabelle und ZE gegeneinander legen
                    '########################################################################
                    PT = IARF.GetCurrentRemainingPricing(ArtikelMWST)
                    '###aktuelle Rechnungsnummer in Klarschrift
                    formRechAktuell = formRechVor.NumberToFormattedString(getChceckRNrIntern(IARF.CurrentID), IARF.CurrentInvoiceDate)
                    ' The current invoice number, in printed form, is appended to each
                    ' remaining-amount label.
                    Z_TextAktuell = " aus Rechnung Nr. " & formRechAktuell
                    ' The last row's label is read before that row is overwritten, and it is
                    ' reused for every remaining-amount line.
                    Dim restLabel As String = FillT.Cells.GetItem(FillT.Rows.Count, 1).Text
                    ' Extra rows are appended at the end for additional tax rates. cctr =
                    ' Rows.Count - i fills from the bottom up. Example: 3 PT rows add 2 rows, and
                    ' PT row 0 lands in the last row, row 2 two rows above it.
                    If PT.Rows.Count > 1 Then TxT.txTableAddRow(Tx, FillT, FillT.Rows.Count, PT.Rows.Count - 1)
                    If PT.Rows.Count > 0 Then
                        For i = 0 To PT.Rows.Count - 1
                            cctr = FillT.Rows.Count - i
                            TxT.txFillTableLine(FillT, cctr, _
                                                restLabel & Z_TextAktuell, Format(PT.Rows(i).Item("OPNetto"), strFormat), (PT.Rows(i).Item("Satz") & " %"), Format(PT.Rows(i).Item("OPMWST"), strFormat), Format(PT.Rows(i).Item("OPBrutto"), strFormat))
                        Next
                    End If
                    '### Ermitteln der gesamten Zahlungseingänge aus ZE
                    If SummeBR > 0 Then
                        ' The remaining gross of the current invoice is summed, for the total line
                        ' and for the payment text.
                        SummeAusgebucht = PT.Compute("sum(OPBrutto)", "")
                        ' One row is appended for "Gesamtforderung", which is billed plus
                        ' remaining. Example: 500.00 + 300.00 prints 800.00.
                        TxT.txTableAddRow(Tx, FillT, FillT.Rows.Count)
                        TxT.txFillTableLine(FillT, FillT.Rows.Count, "Gesamtforderung", "", "", "", _
                                            Format(SummeBR + SummeAusgebucht, strFormat))
                        '###
                        '### Suchen nach dem PLatzhalter des Bezugs zur Zahlung am Schluß
                        '###
                        Dim tf As TXTextControl.TextField
                        ' The payment text is inserted only when the document contains the ZZBez
                        ' placeholder. Then the ZZ placeholder is deleted, and the ZZBez field is
                        ' replaced at its position.
                        tf = TxT.PlatzhalterGetField(Tx, "ZZBez")
                        If Not IsNothing(tf) Then
                            TxT.PlatzhalterDelete(Tx, "ZZ", False)
                            With Tx.Selection
                                ' The caret goes one character before the field start, and the
                                ' field is removed before the generated text is written there.
                                .Start = tf.Start - 1
                                .Length = 0
                                Tx.TextFields.Remove(tf)
                                .Text = IARF.PaymentDate(formRechAktuell, formAbschlagBereitsAbgerechnet, SummeAusgebucht, SummeBR, strFormat)
                            End With
                        End If
                    End If
                    ' Without earlier payments, row 1 (the prefix row) is selected and removed,
                    ' because Rows.Remove acts on the selected row.
                    If Not IARF.ContainsPreviousPayments Then
                        FillT.Rows.GetItem(1).Select()
                        FillT.Rows.Remove()
                    End If
                Else
                    TxT.txFillTableLine(FillT, FillT.Rows.Count, _
                                        "-Fehler-", "", "", "", "")
                End If
            Else
                ' The table is addressed by its ID, which removes it from the document entirely.
                Tx.Tables.Remove(FillT.ID)
            End If
        Catch ex As Exception
            ' Errors are only reported, and rows already written stay in the document.
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, "Liste Zahlungseingänge / vorangegangene Abschlagsrechnungen drucken.")
        End Try

    End Sub
    ''' <summary>
    ''' stellt die Zahlung / eingebuchten Abschläge für MWST-Herausrechnung ABSCHLAGS-finale Rechnung dar
    ''' </summary>
    ''' <param name="Tx">TextControl - Pointer</param>
    ''' <param name="ZE">Datatable Zahlungseingänge / Abschläge</param>
    ''' <param name="ArtikelMWST">Datatable MWST-Sätze</param>
    ''' <param name="FillT">Pointer table</param>
    ''' <param name="RBrutto">Brutto-Rechnungsbetrag</param>
    ''' <param name="strFormat">Format für Rechnungsausgabe</param>
    ''' <remarks></remarks>
    Private Sub listZahlungenARF(ByVal Tx As TXTextControl.TextControl, ByVal ZE As DataTable, ByVal ArtikelMWST As DataTable, ByVal FillT As TXTextControl.Table, ByVal RBrutto As Double, ByVal strFormat As String)
        ' Overload driven by a plain payment table. It writes one line per payment and then a
        ' remaining-amount line. When more than one tax rate applies, it adds a tax breakdown
        ' below the table.
        Dim i As Integer
        Dim formAbschlag, z_abzug As String
        Dim zz As String
        Dim zz1 As String
        Dim Zbrt, mwst_wert As Double
        Dim formRechVor As sdsConfiguration.InvoiceNumberFormat
        Dim sumBR As Object
        Dim SummeBR As Double
        Dim sMwSt As modFaktura.MergeMWST
        Dim txRow As Integer
        Dim mwstText As String
        Dim tc As TXTextControl.TableCell
        Dim DTX As DataTable

        Try
            ' With no payments, the table is deleted at the Else branch below.
            If ZE.Rows.Count > 0 Then
                With FillT.Cells
                    '### Texcurser auf FillT - Position legen
                    Tx.Selection.Start = .GetItem(2, 1).Start
                    ' The caret in row 2 makes this table current for the first row insertion.
                    Tx.Selection.Length = 0
                    '###
                    formRechVor = CFG.Globale.BelegNrFormatFaktura
                    ' Every payment here is labelled "Zahlung", except type 7, which is labelled
                    ' "ausgebucht!".
                    zz = "Zahlung"
                    '###
                    z_abzug = FillT.Cells.GetItem(1, 1).Text
                    '###
                    For i = 0 To ZE.Rows.Count - 1
                        ' From the second payment on, one row is added after the second-to-last
                        ' row. Each payment writes to Rows.Count - 1, so the last row stays
                        ' reserved for the remainder. Example: a 3-row table writes payment 0 to
                        ' row 2, then grows to 4 rows and writes payment 1 to row 3.
                        If i > 0 Then
                            Tx.Selection.Start = .GetItem(FillT.Rows.Count - 1, 1).Start
                            Tx.Selection.Length = 0
                            FillT.Rows.Add(TXTextControl.TableAddPosition.After, 1)
                        End If
                        '###
                        formAbschlag = "am " & Format(ZE.Rows(i).Item("Datum"), CFG.Globale.formatStringDatum) & " für Rechnung Nr. " & formRechVor.NumberToFormattedString(getChceckRNrIntern(ZE.Rows(i).Item("FID")), ZE.Rows(i).Item("RDatum")) & " vom " & Format(ZE.Rows(i).Item("RDatum"), CFG.Globale.formatStringDatum)

                        zz1 = formAbschlag
                        If ZE.Rows(i).Item("TZID") = 7 Then
                            zz1 = Trim(z_abzug & " " & zz1 & " " & "ausgebucht!")
                        Else
                            zz1 = (Trim(z_abzug & " " & zz & " " & zz1))
                        End If
                        '### Betrag initialisieren
                        Zbrt = CDbl(ZE.Rows(i).Item("Betrag"))
                        ' Net is gross minus the 2-decimal tax share, as in the overload above.
                        mwst_wert = calcMWST_Anteil_fromBrutto(ZE.Rows(i).Item("MWST"), Zbrt, 2)
                        '###
                        TxT.txFillTableLine(FillT, FillT.Rows.Count - 1, zz1, Format(Zbrt - mwst_wert, strFormat), (ZE.Rows(i).Item("MWST") & " %"), Format(mwst_wert, strFormat), Format(Zbrt, strFormat))

                    Next
                End With
                '### Zahlungssumme für folgende Rechnung feststellen
                sumBR = ZE.Compute("sum(Betrag)", "")
                SummeBR = 0
                ' Compute returns DBNull when no value can be summed. The IsNumeric check then
                ' keeps SummeBR at 0.
                If IsNumeric(sumBR) Then SummeBR = CDbl(sumBR)
                ' A zero payment total prints "-Fehler-" in the last row instead of a remainder.
                If SummeBR <> 0 Then
                    sMwSt = New modFaktura.MergeMWST
                    sMwSt.addMergTableMWST(ArtikelMWST, False)
                    ' The article tax rates are merged with the tax shares taken out of the
                    ' payment amounts. The merged table supplies the tax sum and the rates shown.
                    sMwSt.addMergTableFromBrutto(ZE, "MWST", "Betrag", True)
                    ' The remainder line shows gross RBrutto - SummeBR, tax SumWST, net gross
                    ' minus tax, and the rate of the first merged row only. Example: 1190.00 -
                    ' 595.00 gives gross 595.00, and with SumWST 95.00 the net is 500.00.
                    TxT.txFillTableLine(FillT, FillT.Rows.Count, _
                                        FillT.Cells.GetItem(FillT.Rows.Count, 1).Text, Format(RBrutto - (SummeBR + sMwSt.SumWST), strFormat) _
                                        , sMwSt.MergedTable.Rows(0).Item("Satz") & " %" _
                                        , Format(sMwSt.SumWST, strFormat) _
                                        , Format(RBrutto - SummeBR, strFormat))

                    DTX = sMwSt.MergedTable
                    With DTX

                        If .Rows.Count > 0 Then
                            ' The breakdown sentence is written only when more than one tax rate
                            ' was merged, since one rate is already shown in the table.
                            If .Rows.Count > 1 Then
                                mwstText = ""
                                For txRow = 0 To .Rows.Count - 1
                                    If txRow = 0 Then
                                        mwstText = "Aufteilung der geschuldeten MWST nach Sätzen: "
                                    Else
                                        mwstText = mwstText & " "
                                    End If
                                    ' Each rate is added as "amount (rate%)", and entries after
                                    ' the first are separated by a space.
                                    mwstText = mwstText & Format(.Rows(txRow).Item("MWST"), strFormat) & " (" & .Rows(txRow).Item("Satz") & "%)"
                                Next
                                tc = FillT.Cells.GetItem(FillT.Rows.Count, FillT.Columns.Count)
                                ' The caret is set two characters past the last cell of the last
                                ' row, and the breakdown is inserted there after two line breaks.
                                Tx.Selection.Start = tc.Start + tc.Length + 2
                                Tx.Selection.Length = 0
                                Tx.Selection.Text = vbNewLine & vbNewLine & mwstText
                                Tx.Selection.Length = 0
                            End If
                        End If
                    End With
                    DTX = Nothing
                Else
                    TxT.txFillTableLine(FillT, FillT.Rows.Count, _
                                        "-Fehler-", "", "", "", "")
                End If
            Else
                ' The table is removed by its ID when there are no payments.
                Tx.Tables.Remove(FillT.ID)
            End If
        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, "Liste Zahlungseingänge drucken.")
        End Try
    End Sub
    ''' <summary>
    ''' stellt die Zahlung / eingebuchten Abschläge für MWST-Herausrechnung ABSCHLAGs-finale Rechnung dar
    ''' </summary>
    ''' <param name="Tx">TextControl - Pointer</param>
    ''' <param name="ZE">Datatable Zahlungseingänge / Abschläge</param>
    ''' <param name="ArtikelMWST">Datatable MWST-Sätze</param>
    ''' <param name="FillT">Pointer table</param>
    ''' <param name="RBrutto">Brutto-Rechnungsbetrag</param>
    ''' <param name="strFormat">Format für Rechnungsausgabe</param>
    ''' <remarks></remarks>
    Private Sub listZahlungenARFVertikal(ByVal Tx As TXTextControl.TextControl, ByVal ZE As DataTable, ByVal ArtikelMWST As DataTable, ByVal FillT As TXTextControl.Table, ByVal RBrutto As Double, ByVal strFormat As String)
        ' Vertical layout with fixed cell positions. Row 2 holds the first payment, row 3 the
        ' payment and discount sums, row 4 cell 3 the remainder, and row 5 onward the tax rates.
        ' Payment rows are inserted last, so the fixed positions stay valid while sums and rates
        ' are written.
        Dim sumBR, sumsk As Object
        Dim SummeBR, SummeSK As Double
        Dim sMwSt As modFaktura.MergeMWST
        Dim i As Integer
        Dim formRechVor As sdsConfiguration.InvoiceNumberFormat
        Dim ausgebucht_Zus As String
        Dim DTX As DataTable

        Try
            If ZE.Rows.Count > 0 Then
                sumBR = ZE.Compute("sum(Betrag)", "")
                sumsk = ZE.Compute("sum(Skonto)", "")
                SummeBR = 0
                SummeSK = 0
                ' Each Compute result is taken only when numeric, so DBNull sums count as 0.
                If IsNumeric(sumBR) Then SummeBR = CDbl(sumBR)
                If IsNumeric(sumsk) Then SummeSK = CDbl(sumsk)
                ' Payments and discounts together reduce the remainder. Example: 1000.00 - (400.00
                ' + 20.00) writes 580.00 to row 4, column 3.
                If (SummeBR + SummeSK) <> 0 Then
                    FillT.Cells.GetItem(4, 3).Text = Format(RBrutto - (SummeBR + SummeSK), strFormat)
                    '#### Ermitteln der den aktuellen MWST-Sätzen zugeordneten Zahlungseingängen und Bildung des Zahlungsvektors (gleicher Steuersatz wird zusammengezählt)
                    sMwSt = New modFaktura.MergeMWST
                    sMwSt.addMergTableMWST(ArtikelMWST, False)
                    sMwSt.addMergTableFromBrutto(ZE, "MWST", "Betrag", True)
                    DTX = sMwSt.MergedTable
                    With DTX
                        If .Rows.Count > 0 Then
                            ' For several tax rates, rows are added after row 5, with the caret
                            ' placed there first, so rate i fills row i + 5.
                            If .Rows.Count > 1 Then
                                Tx.Selection.Start = FillT.Cells.GetItem(5, 1).Start
                                Tx.Selection.Length = 0
                                FillT.Rows.Add(TXTextControl.TableAddPosition.After, .Rows.Count - 1)
                            End If
                            For i = 0 To .Rows.Count - 1
                                FillT.Cells.GetItem(i + 5, 2).Text = .Rows(i).Item("Satz") & " %"
                                FillT.Cells.GetItem(i + 5, 3).Text = Format(.Rows(i).Item("MWST"), strFormat)
                            Next
                        Else
                            FillT.Rows.Remove()
                        End If
                    End With
                    DTX = Nothing
                    ' The sums row 3 is kept only for several payments, with the discount cell
                    ' left blank at 0. For a single payment, the caret is put in row 3 and the
                    ' current table's row there is removed.
                    If ZE.Rows.Count > 1 Then
                        FillT.Cells.GetItem(3, 3).Text = Format(SummeBR, strFormat)
                        If SummeSK <> 0 Then
                            FillT.Cells.GetItem(3, 2).Text = Format(SummeSK, strFormat)
                        Else
                            FillT.Cells.GetItem(3, 2).Text = ""
                        End If
                    Else
                        Tx.Selection.Start = FillT.Cells.GetItem(3, 3).Start
                        Tx.Selection.Length = 0
                        Tx.Tables.GetItem().Rows.Remove()
                    End If
                Else
                    ' A zero total marks the discount cell of row 3 with "-Fehler-".
                    FillT.Cells.GetItem(3, 2).Text = "-Fehler-"
                End If
                '### Ausgabe der einzelnen bisherigen Zahlungen
                With FillT.Cells
                    '### Texcurser auf FillT - Position legen
                    Tx.Selection.Start = .GetItem(2, 1).Start
                    ' Payment rows are added after row 2, so payment i fills row i + 2 and the sum
                    ' and tax rows move down. Example: 3 payments use rows 2 to 4.
                    Tx.Selection.Length = 0
                    '###
                    FillT.Rows.Add(TXTextControl.TableAddPosition.After, ZE.Rows.Count - 1)
                    '##################################################################
                    formRechVor = CFG.Globale.BelegNrFormatFaktura
                    For i = 0 To ZE.Rows.Count - 1
                        ausgebucht_Zus = ""
                        ' Type 7 payments get "ausgebucht!" appended to their date text.
                        If (ZE.Rows(i).Item("TZID") = 7) Then
                            ausgebucht_Zus = " " & "ausgebucht!"
                        End If

                        .GetItem(i + 2, 1).Text = "am " & Format(ZE.Rows(i).Item("Datum"), CFG.Globale.formatStringDatum) & " für Rechnung Nr. " & formRechVor.NumberToFormattedString(getChceckRNrIntern(ZE.Rows(i).Item("FID")), ZE.Rows(i).Item("RDatum")) & " vom " & Format(ZE.Rows(i).Item("RDatum"), CFG.Globale.formatStringDatum) & ausgebucht_Zus
                        Dim sk As String
                        sk = ""
                        ' The discount column stays empty when the discount is null or zero.
                        If Not ZE.Rows(i).IsNull("Skonto") Then If ZE.Rows(i).Item("Skonto") <> 0 Then sk = Format(ZE.Rows(i).Item("Skonto"), strFormat)
                        .GetItem(i + 2, 2).Text = sk
                        ' A null amount leaves the amount cell as it was in the template.
                        If Not ZE.Rows(i).IsNull("Betrag") Then
                            .GetItem(i + 2, 3).Text = Format(ZE.Rows(i).Item("Betrag"), strFormat)
                        End If
                    Next
                End With
            Else
                Tx.Tables.Remove(FillT.ID)
            End If
        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, "Liste Zahlungseingänge drucken.")
        End Try

    End Sub
    ''' <summary>
    ''' ermittelt das Belegdatum einer Rechnung
    ''' </summary>
    ''' <param name="TBL">Tabellenname, Rechnung / Mahnung</param>
    ''' <param name="ID">FID der Rechnung / Mahnung</param>
    ''' <returns>Datum der R. / Mahnung</returns>
    ''' <remarks></remarks>
    Private Function getFeldBelegDatum(ByVal TBL As String, ByVal ID As String) As clsDataOperator.GetDateValArgs
        Dim [Operator] As clsDataOperator
        Dim retDate As clsDataOperator.GetDateValArgs
        Dim fidNr As Long
        Try
            ' The operator object runs a single date query. Its result or a default value is
            ' returned.
            [Operator] = New clsDataOperator
            '### Datum aus der Tabelle Rechnung / Mahnung holen.
            Long.TryParse(ID, fidNr)
            ' TBL is placed into the SQL text as given, while only the parsed number is used as
            ' the filter value.
            retDate = [Operator].getExecuteDate("select Datum from " & TBL & " where FID=" & fidNr.ToString, True)
        Catch ex As Exception
            ' On any error, a newly created GetDateValArgs is returned instead of throwing to the
            ' caller.
            retDate = New clsDataOperator.GetDateValArgs
        End Try
        Return retDate
    End Function
End Module
