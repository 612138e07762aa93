' Fills table templates in TX Text Control documents for printing: the article position list, its
' reduced three-column variant, invoice rates, the totals block with VAT rates, and the
' labour-time share. The public functions all follow the same pattern. Each one clears the
' control, loads a template buffer, locates a table by its numeric ID and inserts rows behind a
' template row. It then writes the formatted values and saves the control back into a new buffer.
' On an exception the message is shown and Nothing is returned; the two private subs work on an
' already loaded control and return nothing.
Imports TXTextControl
Partial Module modDruck

    ''' <summary>
    ''' Zeilen(0) = "1" requests the sum row and Zeilen(1) shifts the first data row, so "1" starts
    ''' it at row 3. A fifth element of Zeilen sets the surcharge and discount mode. Only
    ''' strFormat(0) is used.
    ''' </summary>
    Public Function listArtikelpositionen(ByVal clsp As clsDataPositionen, ByVal cTX As clsPrintImageTXT, ByVal btBuffer() As Byte, ByVal Spalten() As String, ByVal Zeilen() As String, ByVal strFormat() As String, Optional ByVal PID As String = "", Optional ByVal PNr As String = "") As Byte()
        Try
            Dim btBufferZur() As Byte = Nothing

            Dim i As Integer, f As Integer = 1

            Dim viewArt As DataView = Nothing
            Dim viewZuAb As DataView = Nothing

            Dim intDruckModus As typDruckZuAb = typDruckZuAb.Standard
            ' When there are no article rows the template is never loaded, so the saved result is
            ' this cleared document.
            cTX.T.Text = ""
            If Zeilen.Length > 4 Then
                intDruckModus = CType(Zeilen(4), typDruckZuAb)
            End If
            Dim RowCount As Integer

            If clsp.EinfachBeleg Then
                ' countArtikelRows counts the rows the print mode will produce, so subtracting one
                ' gives the number of rows to add behind the single template row.
                RowCount = clsp.countArtikelRows("", intDruckModus) - 1
                viewArt = clsp.viewArtikel()
            Else
                RowCount = clsp.countArtikelRows(PID, intDruckModus) - 1
                viewArt = clsp.viewArtikel(PID)
            End If

            If RowCount > -1 Then

                Dim rowS As Integer
                cTX.T.Load(btBuffer, BinaryStreamType.InternalFormat)
                Dim intSpalteNr As Integer
                Dim t As Table = cTX.T.Tables.GetItem(98)

                ' Rows.Add inserts after the row that holds the selection, so the caret must sit
                ' in the template row first.
                cTX.T.Selection.Start = t.Cells(CInt(2 + Zeilen(1)), 1).Start

                ' With three counted rows, two are added and the template row plus the new ones
                ' receive the data.
                t.Rows.Add(TableAddPosition.After, RowCount)

                rowS = CInt(2 + Zeilen(1))
                For i = 0 To viewArt.Count - 1
                    Dim strANr As String = ""
                    If Not viewArt.Item(i).Row.IsNull("Nr") Then
                        strANr = PNr & viewArt.Item(i).Item("Nr")
                    End If
                    ' Rows with stored TextBT are loaded as formatted text into the control. Rows
                    ' without it get plain cell text.
                    If viewArt.Item(i).Row.IsNull("TextBT") Then
                        For intSpalteNr = 1 To Spalten.Length
                            fillCellTextArtikel(clsp, viewArt.Item(i).Row, Spalten(intSpalteNr - 1), strFormat(0), strANr, intDruckModus, t.Cells.GetItem(rowS, intSpalteNr))
                        Next
                    Else
                        For intSpalteNr = 1 To Spalten.Length
                            loadCellTextArtikel(clsp, viewArt.Item(i).Row, Spalten(intSpalteNr - 1), strFormat(0), strANr, intDruckModus, t.Cells.GetItem(rowS, intSpalteNr), cTX.T)
                        Next
                    End If
                    rowS += 1

                    ' Surcharge and discount lines get their own table rows only in the two
                    ' standard modes, directly below their article.
                    If intDruckModus = typDruckZuAb.Standard Or intDruckModus = typDruckZuAb.Standard_OhnePreis Then
                        viewZuAb = clsp.viewZuAb(viewArt.Item(i).Item("AID"))

                        For y As Integer = 0 To viewZuAb.Count - 1
                            For intSpalteNr = 1 To Spalten.Length
                                t.Cells.GetItem(rowS, intSpalteNr).Text = getCellTextZuAb(viewZuAb.Item(y).Row, Spalten(intSpalteNr - 1), strFormat(0), strANr, intDruckModus)
                            Next
                            rowS += 1
                        Next
                    End If
                    'Bild  importieren
                    Dim btImg() As Byte
                    ' The image goes into the last row written for this article, which is the last
                    ' surcharge row if there are any. The column is "bha", or "a" as a fallback.
                    btImg = clsp.get_ArtikelBildByte(viewArt.Item(i).Item("AID"))

                    If btImg IsNot Nothing Then

                        Dim ColA As Integer = Array.IndexOf(Spalten, "bha")
                        If ColA < 0 Then
                            ColA = Array.IndexOf(Spalten, "a")
                        End If

                        With t.Cells(rowS - 1, ColA + 1)
                            ' The caret is placed before the cell's final character, so the two
                            ' line breaks and the image go inside the cell's text.
                            cTX.T.Selection.Start = .Start + .Length - 1
                            cTX.T.Selection.Length = 0
                            cTX.T.Selection.Text = vbNewLine & vbNewLine
                            cTX.T.Selection.Length = 0

                            ' The image width is the cell width minus both text distances and both
                            ' border widths, so the image fits the printable cell area.
                            Dim intimgWidth As Integer = .Width - (.CellFormat.LeftTextDistance + .CellFormat.RightTextDistance + .CellFormat.LeftBorderWidth + .CellFormat.RightBorderWidth)
                            cTX.ImportImage(btImg, intimgWidth)
                        End With
                    End If
                Next

                If CType(Zeilen(0), Integer) = 1 Then


                    'Summe
                    For intSpalteNr = 1 To Spalten.Length
                        If Spalten(intSpalteNr - 1) = "ppb" Then
                            ' The sum goes into the table's last row. In the invoice rates code,
                            ' True selects the netto sum, so "ppb" gets the other total.
                            t.Cells(t.Rows.Count, intSpalteNr).Text = Format(clsp.ArtikelSumme(PID, False), strFormat(0))
                        ElseIf Spalten(intSpalteNr - 1) = "ppn" Then
                            t.Cells(t.Rows.Count, intSpalteNr).Text = Format(clsp.ArtikelSumme(PID, True), strFormat(0))
                        End If
                    Next
                End If

                t = Nothing
            End If

            cTX.T.Save(btBufferZur, BinaryStreamType.InternalFormat)
            Return btBufferZur
        Catch ex As Exception
            sdsMessage(ex.Message, , "Ausdruck")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' This variant has fixed columns n, mem and bha, starts at row 2, and uses an empty number
    ''' format. The mode stays Standard, so surcharge rows are always listed. It adds no images and
    ''' no sum row.
    ''' </summary>
    Public Function listArtikelpositionenLS(ByVal clsp As clsDataPositionen, ByVal T2 As TextControl, ByVal btBuffer() As Byte, Optional ByVal PID As String = "", Optional ByVal PNr As String = "") As Byte()
        Try
            Dim btBufferZur() As Byte = Nothing
            Dim row As Integer, f As Integer = 1
            Dim viewArt As DataView
            Dim viewZuAb As DataView

            Dim intDruckModus As typDruckZuAb = typDruckZuAb.Standard
            Dim ColName() As String = {"n", "mem", "bha"}
            T2.Text = ""
            Dim RowCount As Integer
            If clsp.EinfachBeleg Then
                RowCount = clsp.countArtikelRows("", intDruckModus) - 1
                viewArt = clsp.viewArtikel()
            Else
                RowCount = clsp.countArtikelRows(PID, intDruckModus) - 1
                viewArt = clsp.viewArtikel(PID)
            End If
            If RowCount > -1 Then
                Dim i, y As Integer
                T2.Load(btBuffer, BinaryStreamType.InternalFormat)
                Dim t As Table = T2.Tables.GetItem(98)

                T2.Selection.Start = t.Cells(2, 1).Start
                t.Rows.Add(TableAddPosition.After, RowCount)
                row = 2
                For i = 0 To viewArt.Count - 1
                    Dim strANr As String = ""

                    If Not viewArt.Item(i).Row.IsNull("Nr") Then
                        strANr = PNr & viewArt.Item(i).Item("Nr").ToString
                    End If
                    If viewArt.Item(i).Row.IsNull("TextBT") Then
                        For f = 1 To 3
                            fillCellTextArtikel(clsp, viewArt.Item(i).Row, ColName(f - 1), "", strANr, intDruckModus, t.Cells.GetItem(row, f))
                        Next
                    Else
                        For f = 1 To 3
                            loadCellTextArtikel(clsp, viewArt.Item(i).Row, ColName(f - 1), "", strANr, intDruckModus, t.Cells.GetItem(row, f), T2)
                        Next
                    End If
                    row += 1


                    If intDruckModus = typDruckZuAb.Standard Or intDruckModus = typDruckZuAb.Standard_OhnePreis Then
                        viewZuAb = clsp.viewZuAb(viewArt.Item(i).Item("AID"))

                        For y = 0 To viewZuAb.Count - 1
                            For f = 1 To 3
                                t.Cells.GetItem(row, f).Text = getCellTextZuAb(viewZuAb.Item(y).Row, ColName(f - 1), "", strANr, intDruckModus)
                            Next
                            row += 1
                        Next
                    End If

                Next
                t = Nothing
            End If

            T2.Save(btBufferZur, BinaryStreamType.InternalFormat)

            Return btBufferZur
        Catch ex As Exception
            sdsMessage(ex.Message, , "Artikelposition drucken")
            Return Nothing
        End Try
    End Function
    Private Sub listInvoiceRates(ByVal Tx As TXTextControl.TextControl, ByVal dP As clsDataPositionen, ByVal PriceSum As clsDataPositionen.PricingSummaryExtended, ByVal strFormat As String)
        Try

            ' Template table 105 holds the rate rows. When the summary has no rate type the whole
            ' table is removed from the document.
            Dim table As TXTextControl.Table = Tx.Tables.GetItem(105)
            If Not IsNothing(table) Then
                If PriceSum.hasTypeRate Then


                    Dim ps As New PrintTableInvoiceRatesParameter(table)
                    Dim dt As DataTable = dP.Tables.IVCRates.Table

                    If PriceSum.IsNettoUsed Then
                        ' Both sums are written before any rate rows are inserted. The last-row
                        ' cell is therefore chosen while the table still has its template size.
                        If ps.containsArticleSum Then table.Cells(1, 2).Text = Format(dP.ArtikelSumme("", True), strFormat)
                        If ps.containsInvoiceSum Then table.Cells(table.Rows.Count, 2).Text = Format(PriceSum.GesamtNetto, strFormat)
                    Else
                        If ps.containsArticleSum Then table.Cells(1, 2).Text = Format(dP.ArtikelSumme("", False), strFormat)
                        If ps.containsInvoiceSum Then table.Cells(table.Rows.Count, 2).Text = Format(PriceSum.GesamtBrutto, strFormat)
                    End If

                    ' A single rate fills the template row. Several rates add dt.Rows.Count - 1
                    ' rows and are written from StartRowIndex onward.
                    If dt.Rows.Count = 1 Then

                        ' A rate of 7 gives "7.00% " followed by the designation, using the
                        ' current culture's separators.
                        table.Cells(ps.StartRowIndex, 1).Text = Format(dt.Rows.Item(0).Item("Satz"), "#,##0.00") & "% " & dt.Rows.Item(0).Item("Bezeichnung").ToString
                        table.Cells(ps.StartRowIndex, 2).Text = Format(dt.Rows.Item(0).Item("Betrag"), strFormat)
                    Else

                        Tx.Selection.Start = table.Cells(ps.StartRowIndex, 1).Start - 1
                        table.Rows.Add(TableAddPosition.After, dt.Rows.Count - 1)
                        For i As Integer = 0 To dt.Rows.Count - 1
                            table.Cells(ps.StartRowIndex + i, 1).Text = Format(dt.Rows.Item(i).Item("Satz"), "#,##0.00") & "% " & dt.Rows.Item(i).Item("Bezeichnung").ToString
                            table.Cells(ps.StartRowIndex + i, 2).Text = Format(dt.Rows.Item(i).Item("Betrag"), strFormat)
                        Next
                    End If

                Else
                    table.Select()
                    Tx.Tables.Remove(105)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, , Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Table 99 carries the totals in one of three layouts. The totals are written before the VAT
    ''' rows are added.
    ''' </summary>
    Public Function listArtikelSumme(ByVal Summen As clsDataPositionen.PricingSummaryExtended, ByVal T2 As TextControl, ByVal btBuffer() As Byte, ByVal TypSumme As druckGesamtPreisTyp, ByVal strFormat As String) As Byte()
        Try
            Dim btBufferZur() As Byte = Nothing

            T2.Text = ""
            T2.Load(btBuffer, BinaryStreamType.InternalFormat)

            Dim t As Table = T2.Tables.GetItem(99)

            'Summen nach Format TypSumme eintragen

            If TypSumme = druckGesamtPreisTyp.Nebeneinander Then
                ' In the side-by-side layout row 2 holds the values, with netto in column 2 and
                ' brutto in column 5.
                t.Cells(2, 5).Text = Format(Summen.GesamtBrutto, strFormat)
                t.Cells(2, 2).Text = Format(Summen.GesamtNetto, strFormat)
            ElseIf TypSumme = druckGesamtPreisTyp.Vertikal_Netto_MWST_Brutto Then
                t.Cells(3, 4).Text = Format(Summen.GesamtBrutto, strFormat)
                t.Cells(1, 4).Text = Format(Summen.GesamtNetto, strFormat)
            ElseIf TypSumme = druckGesamtPreisTyp.Vertikal_Brutto_MWST_Netto Then
                t.Cells(1, 4).Text = Format(Summen.GesamtBrutto, strFormat)
                t.Cells(3, 4).Text = Format(Summen.GesamtNetto, strFormat)
            End If


            'MWst Satz

            T2.Selection.Start = t.Cells(2, 1).Start


            Dim es As clsDataPositionen.PricingSummary = Summen.ToTableOnMWSTComplete
            If es.Table.Rows.Count > 1 Then
                ' The new rows go after row 2. With two rates one row is added, the rates fill
                ' rows 2 and 3, and a total written into row 3 moves down to row 4.
                t.Rows.Add(TableAddPosition.After, es.Table.Rows.Count - 1)

                For i As Integer = 0 To es.Table.Rows.Count - 1
                    t.Cells(i + 2, 3).Text = es.Table.Rows(i).Item("Satz") & " %"
                    t.Cells(i + 2, 4).Text = Format(es.Table.Rows(i).Item("MWST"), strFormat)
                Next
            ElseIf es.Table.Rows.Count = 1 Then
                ' For a single rate the rate goes through the get_DataRow_Double helper rather
                ' than the raw cell value.
                t.Cells(2, 3).Text = Fkts.get_DataRow_Double(es.Table.Rows(0), "Satz").ToString & " %"
                t.Cells(2, 4).Text = Format(es.Table.Rows(0).Item("MWSt"), strFormat)
            Else
                ' Without any VAT rows, the template shows a rate of 0 % and a formatted zero
                ' amount.
                t.Cells(2, 3).Text = "0 %"
                t.Cells(2, 4).Text = Format(CInt(0), strFormat)
            End If


            ' Without VAT, netto equals brutto, so only one total is kept.
            If Summen.SumMWST = 0 Then
                If TypSumme = druckGesamtPreisTyp.Nebeneinander Then
                    ' The side-by-side layout moves column 2 of rows 1 and 2 into column 5 and
                    ' then blanks columns 2 to 4.
                    t.Cells(1, 5).Text = t.Cells(1, 2).Text
                    t.Cells(2, 5).Text = t.Cells(2, 2).Text


                    For i As Integer = 2 To 4
                        t.Cells(1, i).Text = ""
                        t.Cells(2, i).Text = ""
                    Next
                ElseIf TypSumme = druckGesamtPreisTyp.Vertikal_Brutto_MWST_Netto Then
                    T2.Selection.Start = t.Cells(1, 2).Start
                    ' Tables.GetItem() without an ID returns the table at the input position, and
                    ' Rows.Remove() then removes the row holding the caret. Repeating this on row
                    ' 1 drops the first two rows of the Brutto_MWST_Netto layout and leaves the
                    ' netto row.
                    T2.Tables.GetItem().Rows.Remove()
                    T2.Selection.Start = t.Cells(1, 2).Start
                    T2.Tables.GetItem().Rows.Remove()
                ElseIf TypSumme = druckGesamtPreisTyp.Vertikal_Netto_MWST_Brutto Then
                    ' In the Netto_MWST_Brutto layout the last row is removed twice, which drops
                    ' the brutto row and then the VAT row.
                    T2.Selection.Start = t.Cells(t.Rows.Count, 2).Start
                    T2.Tables.GetItem().Rows.Remove()
                    T2.Selection.Start = t.Cells(t.Rows.Count, 2).Start
                    T2.Tables.GetItem().Rows.Remove()
                End If
            End If
            t = Nothing
            T2.Save(btBufferZur, BinaryStreamType.InternalFormat)
            Return btBufferZur
        Catch ex As Exception

            sdsMessage(ex.Message, , "Ausdruck")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Table 166 shows the netto, VAT and brutto share of labour time. Its layout is chosen by row
    ''' count: one row takes a text line and three rows take the amounts in column 3.
    ''' </summary>
    Private Sub listArbeitszeitanteil(ByVal T As TextControl, ByVal clsP As clsDataPositionen, ByVal strFormat As String)
        Try


            Dim ArbeitszeitAnteilKey As Integer = 166
            Dim tbl As Table = T.Tables.GetItem(ArbeitszeitAnteilKey)
            If Not IsNothing(tbl) Then
                Dim zsa As clsDataPositionen.PricingSummaryExtended = clsP.ArbeitszeitAnteil
                If zsa.hasData Then

                    If tbl.Rows.Count = 1 Then
                        Dim strText As String = "Netto: " & Format(zsa.GesamtNetto, strFormat) & ", MWST: " & Format(zsa.SumMWST, strFormat) & ", Brutto: " & Format(zsa.GesamtBrutto, strFormat)
                        With tbl.Cells.GetItem(1, 1)
                            Dim strCell As String = .Text
                            ' The placeholder "-Beträge-" is replaced in place. Without it, the
                            ' text is appended before the cell's last character.
                            If .Text.Contains("-Beträge-") Then
                                .Text = strCell.Replace("-Beträge-", strText)
                            Else
                                T.Selection.Start = .Start + .Length - 1
                                T.Selection.Text = strText
                            End If
                        End With
                    ElseIf tbl.Rows.Count = 3 Then
                        tbl.Cells(1, 3).Text = Format(zsa.GesamtNetto, strFormat)
                        tbl.Cells(2, 3).Text = Format(zsa.SumMWST, strFormat)
                        tbl.Cells(3, 3).Text = Format(zsa.GesamtBrutto, strFormat)
                    End If
                Else
                    With T.Selection
                        ' The caret is kept just before the table, so the empty paragraphs around
                        ' it can be cleaned up after removal.
                        .Start = tbl.Cells.GetItem(1, 1).Start - 1
                        T.Tables.Remove(ArbeitszeitAnteilKey)
                        ' vbNewLine is two characters, so selecting two characters after the
                        ' removed table tests for a leftover line break.
                        .Length = 2
                        If .Text = vbNewLine Then .Text = ""
                        ' The two characters before the former table position are then checked the
                        ' same way, and also removed when they are only whitespace.
                        .Start = .Start - 2
                        .Length = 2
                        If .Text = vbNewLine Or Trim(.Text) = "" Then .Text = ""
                        .Length = 0
                    End With
                End If
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, , "Arbeitszeitanteil drucken")
        End Try
    End Sub

End Module
