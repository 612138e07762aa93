' Fills placeholders in TX Text Control templates for billing documents and prints payment
' receipts and dunning letters, either as a preview or straight to a printer.
' fillInvoiceNumberings writes a row's own date and numbers. For the "R" and "AB" tables it also
' resolves linked documents in the "A" and "AB" tables through getFeldBelegDatum and the
' conversion helpers. Those helpers return an empty string for a number of 0 and "-Fehler-" when
' anything fails, so one bad reference only marks its placeholder and does not abort the print.
' druckZahlungsBeleg builds a clsDruck for one grid row and fills a placeholder set chosen by the
' receipt type. The druckMahnung overloads either print one grid row as a preview or loop over
' grid rows and send each one to the printer.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit
Imports ElroVio.sdsConfiguration
Imports Infragistics.Win
Imports ElroVio.sdsDeclarations
Imports ElroVio.clsFakturaBaseData

Partial Module modDruck
#Region "Invoice Nr Formatting"

    ''' <summary>
    ''' Placeholder names start with the enum member name of typTBL, so TableFakturaModul.R fills
    ''' "RDatum" and "RNR". Any exception is shown in a message box, and every placeholder after the
    ''' failing call stays unfilled.
    ''' </summary>
    Private Sub fillInvoiceNumberings(ByVal T As TXTextControl.TextControl, ByVal rwb As DataRow, ByVal typTBL As TableFakturaModul, RType As String, RTypeNr As String)
        Try
            TxT.PlatzhalterFill(T, typTBL.ToString & "Datum", Format(rwb("Datum"), "dd.MM.yyyy"), False, True)

            'Falls kein WR - wird Standad-Funktion gewählt
            Dim myRNRf As sdsConfiguration.InvoiceNumberFormat = CFG.Globale.BelegNrFormatFaktura
            ' The Original Date - only called from late formatting functions if RNR is used for RNR-Index in NRformat
            Dim RNROriginalDate As New DateTime
            ' UseFor decides per table whether the configured number format applies; otherwise the
            ' raw FID and YNR values are printed. Both branches format with the row's own Datum as
            ' the reference date.
            If myRNRf.UseFor(typTBL) Then
                TxT.PlatzhalterFill(T, typTBL.ToString & "NR", myRNRf.NumberToFormattedString(CLng(rwb("FID")), CDate(rwb("Datum"))), False, True)
                TxT.PlatzhalterFill(T, "YNR", myRNRf.NumberToFormattedString(CLng(rwb("YNR")), CDate(rwb("Datum"))), False, True)
            Else
                TxT.PlatzhalterFill(T, typTBL.ToString & "NR", CStr(rwb("FID")), False, True)
                TxT.PlatzhalterFill(T, "YNR", CStr(rwb("YNR")), False, True)
            End If

            If typTBL = TableFakturaModul.R Then
                ' This uses the four-argument overload with the flag myRNRf.R, so the RNR column
                ' is formatted against this row's own Datum rather than a looked-up date.
                TxT.PlatzhalterFill(T, "iRNR", ConvertInvoiceNumberToString(myRNRf.R, myRNRf, rwb, "RNR"), False, True)

                ' A value of 0 in ANR means there is no linked "A" document, and its number, year
                ' index and date placeholders are filled with empty strings.
                If rwb("ANR") = 0 Then
                    TxT.PlatzhalterFill(T, "ANR", "", False, True)
                    TxT.PlatzhalterFill(T, "JANR", "", False, True)
                    TxT.PlatzhalterFill(T, "ADatum", "", False, True)
                Else
                    ' The date of the linked "A" document is looked up by ANR. It is the reference
                    ' date for the CalcedColumn formatting of both ANR and JANR, and ADatum is
                    ' printed only if it is valid.
                    Dim OriginalDate As clsDataOperator.GetDateValArgs = getFeldBelegDatum("A", rwb("ANR").ToString)
                    TxT.PlatzhalterFill(T, "ANR", ConvertInvoiceNumberToString("A", myRNRf.A, myRNRf, rwb, "ANR", OriginalDate), False, True)
                    TxT.PlatzhalterFill(T, "JANR", ConvertInvoiceParentYearIndexToString("A", myRNRf.A, myRNRf, rwb, OriginalDate), False, True)
                    If OriginalDate.IsValid Then
                        TxT.PlatzhalterFill(T, "ADatum", Format(OriginalDate.DateVal, "dd.MM.yyyy"), False, True)
                    Else
                        TxT.PlatzhalterFill(T, "ADatum", "", False, True)
                    End If
                End If
                ' ABNR follows the same rule as ANR: 0 clears the three AB placeholders, and any
                ' other value resolves the number, the year index and the date from the "AB"
                ' table.
                If rwb("ABNR") = 0 Then
                    TxT.PlatzhalterFill(T, "ABNR", "", False, True)
                    TxT.PlatzhalterFill(T, "JABNR", "", False, True)
                    TxT.PlatzhalterFill(T, "ABDatum", "", False, True)
                Else
                    Dim OriginalDate As clsDataOperator.GetDateValArgs = getFeldBelegDatum("AB", rwb("ABNR").ToString)
                    TxT.PlatzhalterFill(T, "ABNR", ConvertInvoiceNumberToString("AB", myRNRf.AB, myRNRf, rwb, "ABNR", OriginalDate), False, True)
                    TxT.PlatzhalterFill(T, "JABNR", ConvertInvoiceParentYearIndexToString("AB", myRNRf.AB, myRNRf, rwb, OriginalDate), False, True)
                    If OriginalDate.IsValid Then
                        TxT.PlatzhalterFill(T, "ABDatum", Format(OriginalDate.DateVal, "dd.MM.yyyy"), False, True)
                    Else
                        TxT.PlatzhalterFill(T, "ABDatum", "", False, True)
                    End If
                End If
                ' RType and RTypeNr come from the caller and are written unchanged; only the R
                ' table receives them.
                TxT.PlatzhalterFill(T, "RType", RType, False, True)
                TxT.PlatzhalterFill(T, "RTypeNr", RTypeNr, False, True)
            ElseIf typTBL = TableFakturaModul.AB Then
                If rwb("ANR") = 0 Then
                    TxT.PlatzhalterFill(T, "ANR", "", False, True)
                    TxT.PlatzhalterFill(T, "JANR", "", False, True)
                    TxT.PlatzhalterFill(T, "ADatum", "", False, True)
                Else
                    Dim OriginalDate As clsDataOperator.GetDateValArgs = getFeldBelegDatum("A", rwb("ANR").ToString)
                    TxT.PlatzhalterFill(T, "ANR", ConvertInvoiceNumberToString("A", myRNRf.A, myRNRf, rwb, "ANR", OriginalDate), False, True)
                    TxT.PlatzhalterFill(T, "JANR", ConvertInvoiceParentYearIndexToString("A", myRNRf.A, myRNRf, rwb, OriginalDate), False, True)
                    If OriginalDate.IsValid Then
                        TxT.PlatzhalterFill(T, "ADatum", Format(OriginalDate.DateVal, "dd.MM.yyyy"), False, True)
                    Else
                        TxT.PlatzhalterFill(T, "ADatum", "", False, True)
                    End If
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Belegnummern drucken")
        End Try
    End Sub


    ''' <summary>
    ''' Returns an empty string when MainCol holds 0. With formatting on, the number is formatted
    ''' against the row's own Datum column. Any conversion error, for example an unreadable Datum,
    ''' yields "-Fehler-".
    ''' </summary>
    Private Function ConvertInvoiceNumberToString(ByVal UseFormatting As Boolean, ByVal e As sdsConfiguration.InvoiceNumberFormat, ByVal rw As DataRow, ByVal MainCol As String) As String
        Try
            If rw(MainCol) = 0 Then Return String.Empty
            If UseFormatting Then
                Return e.NumberToFormattedString(CLng(rw(MainCol)), CDate(rw("Datum")))
            Else
                Return CStr(rw(MainCol))
            End If
        Catch ex As Exception
            Return "-Fehler-"
        End Try
    End Function

    ''' <summary>
    ''' The FromTable argument is not read here; the date of the referenced document comes in as
    ''' OriginalDate. CalcedColumn needs that date to be valid, otherwise the result is "-Fehler-".
    ''' FormatString pads with ZeroFillingFormatString instead; a format of "00000" would turn 42
    ''' into "00042". Any other model prints the raw number.
    ''' </summary>
    Private Function ConvertInvoiceNumberToString(ByVal FromTable As String, ByVal UseFormatting As Boolean, ByVal e As sdsConfiguration.InvoiceNumberFormat, ByVal rw As DataRow, ByVal MainCol As String _
                                                  , ByVal OriginalDate As clsDataOperator.GetDateValArgs) As String
        ' MainCol must be identical with Primary Key Col
        Try
            If rw(MainCol) = 0 Then Return String.Empty
            If Not UseFormatting Then Return CStr(rw(MainCol))
            If e.ListFormattingModel = sdsConfiguration.InvoiceNumberFormat.ListFormatting.CalcedColumn Then
                If OriginalDate.IsValid Then
                    Return e.NumberToFormattedString(CLng(rw(MainCol)), OriginalDate.DateVal)
                Else
                    Return "-Fehler-"
                End If
            ElseIf e.ListFormattingModel = sdsConfiguration.InvoiceNumberFormat.ListFormatting.FormatString Then
                Return Format(rw(MainCol), e.ZeroFillingFormatString)
            Else
                Return CStr(rw(MainCol))
            End If
        Catch ex As Exception
            Return "-Fehler-"
        End Try
    End Function

    ''' <summary>
    ''' Reads YNR of the parent document with a scalar query on FromTable, matching FID against the
    ''' row's column FromTable &amp; "NR"; FromTable "A" reads the column ANR. Unlike the other
    ''' overload, every non-CalcedColumn model is padded with ZeroFillingFormatString. There is no
    ''' check for 0 here, and the callers in this module call it only when the parent number is
    ''' non-zero.
    ''' </summary>
    Private Function ConvertInvoiceParentYearIndexToString(ByVal FromTable As String, ByVal UseFormatting As Boolean, ByVal e As sdsConfiguration.InvoiceNumberFormat, ByVal rw As DataRow _
                                                           , ByVal OriginalDate As clsDataOperator.GetDateValArgs) As String
        Try
            Dim Data As New clsDataOperator
            If UseFormatting Then
                If e.ListFormattingModel = sdsConfiguration.InvoiceNumberFormat.ListFormatting.CalcedColumn Then
                    If OriginalDate.IsValid Then
                        ' CalcedColumn formats the parent's YNR with the parent's own date, so the
                        ' year-dependent parts of the format come from that document and not from
                        ' the printed one.
                        Return e.NumberToFormattedString(Data.getExecuteLong("select YNR from " & FromTable & " where FID=" & rw(FromTable & "NR").ToString, 0L, True), OriginalDate.DateVal)
                    Else
                        Return "-Fehler-"
                    End If
                Else
                    Return Format(Data.getExecuteLong("select YNR from " & FromTable & " where FID=" & rw(FromTable & "NR").ToString, 0L, True), e.ZeroFillingFormatString)
                End If
            Else
                Return Data.getExecuteLong("select YNR from " & FromTable & " where FID=" & rw(FromTable & "NR").ToString, 0L, True).ToString
            End If
        Catch ex As Exception
            Return "-Fehler-"
        End Try
    End Function

    ''' <summary>
    ''' A public variant that takes the FID directly. It looks up that document's date in FromTable
    ''' and formats FID with it. An invalid date or any exception gives "-Fehler-", which keeps
    ''' callers free of error handling.
    ''' </summary>
    Public Function ConvertInvoiceParentCalcedNumberToString(ByVal FromTable As String, ByVal e As sdsConfiguration.InvoiceNumberFormat, ByVal FID As Long) As String
        Try
            Dim OriginalDate As clsDataOperator.GetDateValArgs = getFeldBelegDatum(FromTable, CStr(FID))
            If OriginalDate.IsValid Then
                Return e.NumberToFormattedString(FID, OriginalDate.DateVal)
            Else
                Return "-Fehler-"
            End If
        Catch ex As Exception
            Return "-Fehler-"
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Maps a short column code to its German display label. Any code not listed returns an empty
    ''' string.
    ''' </summary>
    Public Function convertSpaltenName(ByVal strT As String) As String
        Dim strW As String = ""
        If strT = "n" Then
            strW = "Nr."
        ElseIf strT = "m" Then
            strW = "Menge, Stückzahl"
        ElseIf strT = "me" Then
            strW = "Mengeneinheit"
        ElseIf strT = "mem" Then
            strW = "Menge + Mengeneinheit"
        ElseIf strT = "b" Then
            strW = "Breite"
        ElseIf strT = "h" Then
            strW = "Höhe"
        ElseIf strT = "bh" Then
            strW = "Breite + Höhe"
        ElseIf strT = "bha" Then
            strW = "Breite + Höhe + Artikel"
        ElseIf strT = "a" Then
            strW = "Artikel"
        ElseIf strT = "mws" Then
            strW = "MWST-Satz"
        ElseIf strT = "spn" Then
            strW = "Stückpreis (Netto)"
        ElseIf strT = "spb" Then
            strW = "Stückpreis (Brutto)"
        ElseIf strT = "ppb" Then
            strW = "Positionspreis (Brutto)"
        ElseIf strT = "ppn" Then
            strW = "Positionspreis (Netto)"
        End If
        Return strW
    End Function

    ''' <summary>
    ''' Prints one receipt for a grid row. typ selects both the template passed to clsDruck and the
    ''' placeholder set that is filled before the preview opens.
    ''' </summary>
    Public Sub druckZahlungsBeleg(ByVal rw As UltraGridRow, ByVal typ As typDruckBeleg)

        Try
            'Falls kein WR - wird Standad-Funktion gewählt
            Dim myRNRf As sdsConfiguration.InvoiceNumberFormat = CFG.Globale.BelegNrFormatFaktura

            Dim dr As clsDruck = Nothing
            ' A positive Einnahme prints "Einzahlung" with that amount. Any other value, including
            ' 0, prints "Auszahlung" with the Ausgabe cell instead. Both amounts use the "n"
            ' number format with group separators.
            If typ = typDruckBeleg.Kassenbeleg_Ein Then
                If rw.Cells("Einnahme").Value > 0 Then
                    dr = New clsDruck(typDruckBeleg.Kassenbeleg_Ein, False, False)
                    'Platzhalter befüllen
                    TxT.PlatzhalterFill(dr.T, "Head", "Einzahlung", False, False)
                    TxT.PlatzhalterFill(dr.T, "Listing", Format(rw.Cells("Einnahme").Value, "n"), False, False)
                Else
                    dr = New clsDruck(typDruckBeleg.Kassenbeleg_Ein, False, False)
                    'Platzhalter befüllen
                    TxT.PlatzhalterFill(dr.T, "Head", "Auszahlung", False, False)
                    TxT.PlatzhalterFill(dr.T, "Listing", Format(rw.Cells("Ausgabe").Value, "n"), False, False)
                End If
                TxT.PlatzhalterFill(dr.T, "ID", CStr(rw.Cells("Beleg").Value), False, False)
                TxT.PlatzhalterFill(dr.T, "Datum", Format(rw.Cells("Datum").Value, "d"), False, False)
            ElseIf typ = typDruckBeleg.Zahlungsverkehr Or typ = typDruckBeleg.Zahlungsverkehr_andere Then
                dr = New clsDruck(typ, False, False)
                With dr

                    If typ = typDruckBeleg.Zahlungsverkehr Then
                        If rw.Cells("TZID").Value = 4 Then TxT.PlatzhalterFill(.T, "Zahlungsart", "Zahlungseingang", False, True) Else TxT.PlatzhalterFill(.T, "Zahlungsart", "Ausbuchung", False, True)
                        ' Loads the referenced R document by the row's FID. Its BelegDatum is the
                        ' reference date for the formatted RNR, and it also supplies the object,
                        ' the gross amount, the customer number, the date and the address.
                        Dim RDat As New clsDataFBeleg(clsDataFBeleg.typFilter.Einzelbeleg, TableFakturaModul.R, CLng(rw.Cells("FID").Value), 0, 0, 0)
                        TxT.PlatzhalterFill(.T, "ID", rw.Cells("ZID").Value.ToString, False, False)
                        TxT.PlatzhalterFill(.T, "RNR", myRNRf.NumberToFormattedString(CLng(rw.Cells("FID").Value), RDat.BelegDatum), False, False)
                        TxT.PlatzhalterFill(.T, "Skonto", SGrid.get_Cell_EURO(rw, "Skonto", MaskMode.IncludeBoth, formatEURO.EUR), False, False)
                        TxT.PlatzhalterFill(.T, "MWSTS", SGrid.get_Cell_Double(rw, "MWST", MaskMode.IncludeBoth, "", True) & " %", False, False)
                        ' Here the MWST cell is printed as a rate in MWSTS, and the tax amount is
                        ' derived from that rate and the gross Betrag, with 2 decimals passed to
                        ' calcMWST_Anteil_fromBrutto.
                        TxT.PlatzhalterFill(.T, "MWST", get_Währung(calcMWST_Anteil_fromBrutto(CDbl(rw.Cells("MWST").Value), CDbl(rw.Cells("Betrag").Value), 2), formatEURO.Standard), False, False)

                        TxT.PlatzhalterFill(.T, "Objekt", RDat.ObjektBeschreibung, False, False)
                        TxT.PlatzhalterFill(.T, "Brutto", get_Währung(RDat.Brutto, formatEURO.Standard), False, False)
                        TxT.PlatzhalterFill(.T, "KLID", CStr(RDat.IDKunde), False, False)
                        TxT.PlatzhalterFill(.T, "RDatum", CStr(RDat.BelegDatum), False, False)
                        TxT.PlatzhalterFill(.T, "Anschrift", RDat.Anschrift, False, False)
                        RDat = Nothing
                    Else
                        ' Rows in the band "OPZE" are printed as incoming payments and treat MWST
                        ' as a rate. Rows in any other band are printed as outgoing payments with
                        ' supplier data taken straight from the grid cells.
                        If rw.Band.Key = "OPZE" Then
                            TxT.PlatzhalterFill(.T, "Zahlungsart", "Zahlungseingang", False, True)
                            TxT.PlatzhalterFill(.T, "ID", CStr(rw.Cells("ZID").Value), False, False)
                            TxT.PlatzhalterFill(.T, "MWSTS", SGrid.get_Cell_Double(rw, "MWST", MaskMode.IncludeBoth, "", True) & " %", False, False)
                            TxT.PlatzhalterFill(.T, "MWST", get_Währung(calcMWST_Anteil_fromBrutto(CDbl(rw.Cells("MWST").Value), CDbl(rw.Cells("Betrag").Value), 2), formatEURO.Standard), False, False)
                        Else
                            TxT.PlatzhalterFill(.T, "Zahlungsart", "Zahlungsausgang", False, True)
                            TxT.PlatzhalterFill(.T, "ID", CStr(rw.Cells("Beleg").Value), False, False)
                            TxT.PlatzhalterFill(.T, "RNR", SGrid.get_Cell_Text(rw, "RNR", MaskMode.IncludeBoth), False, False)
                            TxT.PlatzhalterFill(.T, "RDatum", SGrid.get_Cell_Datum(rw, "RDatum", MaskMode.IncludeBoth), False, False)
                            TxT.PlatzhalterFill(.T, "Anschrift", SGrid.get_Cell_Text(rw, "Lieferant", MaskMode.IncludeBoth), False, False)
                            TxT.PlatzhalterFill(.T, "KLID", SGrid.get_Cell_Text(rw, "LFNR", MaskMode.IncludeBoth), False, False)
                            ' In this band MWST is printed as a euro amount, so the percentage
                            ' shown is derived as MWST of the net amount (Betrag - MWST).
                            Dim mwst As Double = CDbl(SGrid.get_Cell_Double(rw, "MWST", MaskMode.IncludeBoth, "", True))
                            ' Betrag 119 with MWST 19 gives a net amount of 100, so MWSTS prints
                            ' about "19,00 %" after the "n" format.
                            TxT.PlatzhalterFill(.T, "MWSTS", Format(Prozent.proz_Satz(mwst, CDbl(SGrid.get_Cell_Double(rw, "Betrag", MaskMode.IncludeBoth, "", True)) - mwst, 2), "n") & " %", False, False)
                            TxT.PlatzhalterFill(.T, "MWST", SGrid.get_Cell_EURO(rw, "MWST", MaskMode.IncludeBoth, formatEURO.EUR), False, False)
                        End If
                    End If

                    TxT.PlatzhalterFill(.T, "Betrag", SGrid.get_Cell_EURO(rw, "Betrag", MaskMode.IncludeBoth, formatEURO.EUR), False, False)

                    TxT.PlatzhalterFill(.T, "Vermerk", SGrid.get_Cell_Text(rw, "Vermerk", MaskMode.IncludeBoth), False, False)

                    TxT.PlatzhalterFill(.T, "Belegdatum", SGrid.get_Cell_Datum(rw, "Datum", MaskMode.IncludeBoth), False, False)

                    ' Konto and SK are integer cells that get_Konto_Name resolves to names from
                    ' the bank-account and the ledger-account master data.
                    TxT.PlatzhalterFill(.T, "Konto", get_Konto_Name(SGrid.get_Cell_Integer(rw, "Konto"), typStammDaten.Bankkonto), False, False)
                    TxT.PlatzhalterFill(.T, "SK", get_Konto_Name(SGrid.get_Cell_Integer(rw, "SK"), typStammDaten.Sachkonto), False, False)

                End With
            End If
            ' Opens the filled document through show_Einzeldruck. Any exception up to this point
            ' is reported under the caption "Beleg laden".
            Call dr.show_Einzeldruck()


        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Beleg laden")
        End Try

    End Sub

    ''' <summary>
    ''' Sends dunning letters from grid G straight to the printer; only DD's PrinterSettings are
    ''' used. With selected set, the selected rows are printed, or the active row if none are
    ''' selected. Otherwise every data row of the top-level row collection is printed. A beep
    ''' signals that there was nothing to print.
    ''' </summary>
    Public Sub druckMahnung(ByVal G As UltraWinGrid.UltraGrid, ByVal DD As System.Drawing.Printing.PrintDocument, Optional selected As Boolean = False)
        Try
            If selected = True Then
                ' --------------------------- Selected Printing
                If G.Selected.Rows.Count > 0 Then
                    Dim Sel As Selected = G.Selected
                    For T As Integer = 0 To Sel.Rows.Count - 1
                        ' Each selected row goes through the private printer overload, so each
                        ' letter gets its own clsDruck instance and print job.
                        Call druckMahnung(Sel.Rows(T), DD.PrinterSettings)
                    Next
                    Sel = Nothing
                Else
                    ' --------------------------- Active Row Printing
                    If G.ActiveRow IsNot Nothing Then
                        druckMahnung(G.ActiveRow, DD.PrinterSettings)
                    Else
                        Beep()
                    End If
                End If
            Else
                ' --------------------------- All Rows Printing
                If G.Rows.Count > 0 Then
                    With G
                        For T As Integer = 0 To .Rows.Count - 1
                            ' IsDataRow skips rows of G.Rows that are not data rows, so only real
                            ' dunning records reach fill_Mahnung.
                            If .Rows(T).IsDataRow Then druckMahnung(.Rows(T), DD.PrinterSettings)
                        Next
                    End With
                Else
                    Beep()
                End If
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mahnungen drucken")
        End Try
    End Sub

    ''' <summary>
    ''' The public single-row version fills one dunning letter and opens it with show_Einzeldruck;
    ''' the second clsDruck argument is True here and False on the printer path. VorlageZeilen is
    ''' converted with CInt, so a non-numeric value throws and ends in the message box.
    ''' </summary>
    Public Sub druckMahnung(ByVal GridRowMahnung As UltraWinGrid.UltraGridRow)
        Try
            Dim DRU As New clsDruck(typDruckBeleg.Mahnung, True, False)
            With DRU
                Dim T As String = .VorlageZeilen

                ' A numeric ARFID takes precedence over FID as the document passed to
                ' fill_Mahnung. Both paths pass the row's MID.
                If IsNumeric(GridRowMahnung.Cells("ARFID").Value) Then
                    Call fill_Mahnung(DRU.T, CLng(GridRowMahnung.Cells("ARFID").Value), CLng(GridRowMahnung.Cells("MID").Value), CInt(T))
                Else
                    Call fill_Mahnung(DRU.T, CLng(GridRowMahnung.Cells("FID").Value), CLng(GridRowMahnung.Cells("MID").Value), CInt(T))
                End If
                Call .show_Einzeldruck()
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The printer path builds a new PrintDocument for each row from the shared settings and
    ''' applies adjustLandscapeSettings to the filled control before Print. Errors are shown per
    ''' row, so the loop in the grid overload goes on with the next row.
    ''' </summary>
    Private Sub druckMahnung(ByVal GridRowMahnung As UltraWinGrid.UltraGridRow, ByVal PRT As System.Drawing.Printing.PrinterSettings)
        Try
            Dim DRU As New clsDruck(typDruckBeleg.Mahnung, False, False)
            Dim PRD As New System.Drawing.Printing.PrintDocument
            PRD.PrinterSettings = PRT
            With DRU
                Dim T As String = .VorlageZeilen

                If IsNumeric(GridRowMahnung.Cells("ARFID").Value) Then
                    Call fill_Mahnung(DRU.T, CLng(GridRowMahnung.Cells("ARFID").Value), CLng(GridRowMahnung.Cells("MID").Value), CInt(T))
                Else
                    Call fill_Mahnung(DRU.T, CLng(GridRowMahnung.Cells("FID").Value), CLng(GridRowMahnung.Cells("MID").Value), CInt(T))
                End If
                TxT.adjustLandscapeSettings(DRU.T)
                DRU.T.Print(PRD)

            End With
            DRU = Nothing
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Module
