' Builds a tax-rate turnover report as a table inside a TX Text Control document, reading its
' figures from a clsDataKasse object. There are two overloads: one covers the object's active date
' range, and the other covers a single reference day. Both fill the header placeholders, remove
' any earlier report table with id 99, and build a four-column table with three blocks: income per
' tax rate, expenses per tax rate, and a closing Saldo row. The per-rate figures come from
' TaxToDistinctTable and ColumnSumFromTax and are accumulated in a four-slot Sum array. Any
' exception is reported through Stg.sdsMessage and is not rethrown.
Imports System.Data.OleDb
Imports ElroVio.modGlobalConstants
Imports ElroVio.Statistik
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports ElroVio.GF_Haupt
Imports TXTextControl

Partial Module modDruck

#Region "Statistik Kasse"

    ''' <summary>
    ''' Builds the report for the active date range. The final table has these rows in order: income
    ''' header, one row per income rate, income total, spacer, expense header, one row per expense
    ''' rate, expense total, spacer, Saldo header, Saldo values.
    ''' </summary>
    Public Sub CashTurnoverByTax(ByVal T As TextControl, ByVal e As clsDataKasse, Optional ByVal ShowZero As Boolean = False)
        Dim Mytable As TXTextControl.Table
        Dim i As Integer
        Dim c_Data As DataTable
        ' Row index of the first expense data row, i.e. the row directly below the expense header.
        ' It is derived after the income block has been inserted.
        Dim c_Data_StopLine As Integer
        ' Running totals. Slot 0 holds income, 1 holds UST, 2 holds expenses and 3 holds VST. All
        ' start at zero, so a block without tax rates adds nothing to the Saldo.
        Dim Sum() As Double
        Dim ESummand As Double
        Dim SummandE As Double
        Dim ASummand As Double
        Dim SummandA As Double
        Try
            Mytable = Nothing
            'Zuerst Platzhalter abhandeln 
            Sum = {0.0, 0.0, 0.0, 0.0}

            TxT.PlatzhalterFill(T, "Bezeichnung", "Monatsumsätze")
            TxT.PlatzhalterFill(T, "Zeitraum", e.activeDateRangeCaption)

            TxT.PlatzhalterDelete(T, "rwsCount")

            'Vorige Tabelle löschen: 
            With T.Selection
                ' Id 99 marks this report's table. If an earlier call left one, it is removed at
                ' its own position so the new table takes its place. Otherwise the new table is
                ' appended at the end of the text.
                If IsNothing(T.Tables.GetItem(99)) Then
                    .Start = T.Text.Length
                Else
                    'Cursor auf Anfang der vorigen Tabelle setzen
                    Mytable = T.Tables.GetItem(99)
                    ' A cell's Start is one higher than the matching selection position, so
                    ' subtracting one puts the cursor inside cell (1,1). Tables.Remove then acts
                    ' on the table at that position.
                    .Start = Mytable.Cells.GetItem(1, 1).Start - 1
                    T.Tables.Remove()
                End If
            End With
            TxT.setSelectionStandardFont(T)
            TxT.formatA4(T)
            ' Starts with one row and four columns under id 99. The remaining rows are added once
            ' the widths and formatting are set.
            T.Tables.Add(1, 4, 99)
            Mytable = T.Tables.GetItem(99)

            'Tabelle auf Seitenbreite anpassen
            For i = 1 To 4
                ' Columns 1, 2 and 4 hold amounts and get 2500 each. Column 3 holds only the rate
                ' and gets the narrower 1150.
                If i = 3 Then
                    Mytable.Columns.GetItem(i).Width = 1150
                Else
                    Mytable.Columns.GetItem(i).Width = 2500

                End If
            Next i

            'Tabelle wird eingefügt und auf Seitenbreite angepasst
            'Daher muss der Cursor in die Tabelle gesetzt werden
            Mytable.Rows.GetItem(1).Select()    'Cursor in Tabelle setzen
            TxT.StandardFormatTableColumn(Mytable, 15, 15, 15, 15) 'Absatz an rechten Rand aussen anpassen
            ' The alignment is set while only row 1 exists and is selected.
            T.Selection.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Right
            With T.Selection
                ' Collapsing the selection into cell (1,1) makes the five new rows go after row 1.
                ' This gives six rows: income header, empty, expense header, empty, Saldo header,
                ' Saldo values.
                .Start = Mytable.Cells.GetItem(1, 1).Start - 1
                .Length = 0
                Mytable.Rows.Add(TableAddPosition.After, 5)   'Zeilen hinzufügen
            End With

            ' Headers go to rows 1, 3 and 5. The third title stays empty because that column shows
            ' the rate.
            TxT.txFillTableLine(Mytable, 1, {"Einnahmen", "UST", "", "Netto"})
            TxT.txFillTableLine(Mytable, 3, {"Ausgaben", "VST", "", "Netto"})
            TxT.txFillTableLine(Mytable, 5, {"Saldo", "", "", ""})

            'Einnahmen ausgeben:
            c_Data = e.TaxToDistinctTable(clsDataKasse.TypeValueCol.Einnahme)
            ' With no income rates, no rows are inserted. Row 2 stays empty, no income total row
            ' exists, and Sum(0) and Sum(1) remain zero.
            If c_Data.Rows.Count > 0 Then
                T.Selection.Start = Mytable.Cells.GetItem(2, 1).Start - 1
                ' With n rates, n+1 rows are inserted after row 2. Rows 2 to n+1 take the rates,
                ' row n+2 takes the total, and row n+3 stays empty as a spacer. Example with n=2:
                ' the table grows from 6 to 9 rows, the total lands in row 4, and the expense
                ' header moves to row 6.
                Mytable.Rows.Add(TableAddPosition.After, c_Data.Rows.Count + 1)
                For i = 0 To c_Data.Rows.Count - 1
                    ' The Einnahme and UST sums are taken per rate from column 0 of c_Data. Column
                    ' 4 shows their difference as the net amount.
                    ESummand = e.ColumnSumFromTax(clsDataKasse.TypeValueCol.Einnahme, c_Data.Rows(i).Item(0))
                    SummandE = e.ColumnSumFromTax(clsDataKasse.TypeValueCol.UST, c_Data.Rows(i).Item(0))
                    ' With ShowZero every amount goes through Format. Otherwise each amount goes
                    ' through DoubleToZeroEmptyString.
                    If ShowZero Then
                        Mytable.Cells.GetItem(1 + 1 + i, 1).Text = Format(ESummand, "N")
                        Mytable.Cells.GetItem(1 + 1 + i, 2).Text = Format(SummandE, "N")
                        Mytable.Cells.GetItem(1 + 1 + i, 4).Text = Format(ESummand - SummandE, "N")
                    Else
                        Mytable.Cells.GetItem(1 + 1 + i, 1).Text = DoubleToZeroEmptyString(ESummand, "N")
                        Mytable.Cells.GetItem(1 + 1 + i, 2).Text = DoubleToZeroEmptyString(SummandE, "N")
                        Mytable.Cells.GetItem(1 + 1 + i, 4).Text = DoubleToZeroEmptyString(ESummand - SummandE, "N")
                    End If
                    ' The rate itself is formatted as a number with a percent sign, so 19 becomes
                    ' "19.00%" under an English culture.
                    Mytable.Cells.GetItem(1 + 1 + i, 3).Text = Format((c_Data.Rows(i).Item(0)), "N") & "%"
                    Sum(0) += ESummand
                    Sum(1) += SummandE
                Next i
                ' After the loop, i equals n, so row 2+n is the income total row.
                If ShowZero Then
                    Mytable.Cells.GetItem(1 + 1 + i, 1).Text = Format(Sum(0), "N")
                    Mytable.Cells.GetItem(1 + 1 + i, 2).Text = Format(Sum(1), "N")
                    Mytable.Cells.GetItem(1 + 1 + i, 4).Text = Format(Sum(0) - Sum(1), "N")
                Else
                    Mytable.Cells.GetItem(1 + 1 + i, 1).Text = DoubleToZeroEmptyString(Sum(0), "N")
                    Mytable.Cells.GetItem(1 + 1 + i, 2).Text = DoubleToZeroEmptyString(Sum(1), "N")
                    Mytable.Cells.GetItem(1 + 1 + i, 4).Text = DoubleToZeroEmptyString(Sum(0) - Sum(1), "N")
                End If
                ' Five rows follow the income total (spacer, expense header, empty row, Saldo
                ' header, Saldo values), so Count-5 finds it. Example: 9-5=4.
                Mytable.Rows.GetItem(Mytable.Rows.Count - 5).CellFormat.TopBorderWidth = 1 'Linie oben hinzufügen
                Mytable.Rows.GetItem(Mytable.Rows.Count - 5).Select()
                T.Selection.Bold = True
                T.Selection.Length = 0
            End If
            ' Count-2 is always the row below the expense header: 9-2=7 when n=2, and 6-2=4 when
            ' n=0. Minus one, it also identifies the expense header when borders are set later.
            c_Data_StopLine = Mytable.Rows.Count - 2

            'Ausgaben ausgeben:
            c_Data = e.TaxToDistinctTable(clsDataKasse.TypeValueCol.Ausgabe)
            If c_Data.Rows.Count > 0 Then
                ' Count-3 is the expense header here (row 6 when n=2). Inserting after it turns
                ' the old empty row below the header into the spacer before the Saldo header.
                T.Selection.Start = Mytable.Cells.GetItem(Mytable.Rows.Count - 3, 1).Start - 1
                ' With m rates, m+1 rows are inserted. Rows c_Data_StopLine to c_Data_StopLine+m-1
                ' take the rates, and c_Data_StopLine+m takes the expense total.
                Mytable.Rows.Add(TableAddPosition.After, c_Data.Rows.Count + 1)
                For i = 0 To c_Data.Rows.Count - 1
                    ' Same per-rate pairing as the income block, using the Ausgabe and VST
                    ' columns.
                    ASummand = e.ColumnSumFromTax(clsDataKasse.TypeValueCol.Ausgabe, c_Data.Rows(i).Item(0))
                    SummandA = e.ColumnSumFromTax(clsDataKasse.TypeValueCol.VST, c_Data.Rows(i).Item(0))
                    If ShowZero Then
                        Mytable.Cells.GetItem(i + c_Data_StopLine, 1).Text = Format(ASummand, "N")
                        Mytable.Cells.GetItem(i + c_Data_StopLine, 2).Text = Format(SummandA, "N")
                        Mytable.Cells.GetItem(i + c_Data_StopLine, 4).Text = Format(ASummand - SummandA, "N")
                    Else
                        Mytable.Cells.GetItem(i + c_Data_StopLine, 1).Text = DoubleToZeroEmptyString(ASummand, "N")
                        Mytable.Cells.GetItem(i + c_Data_StopLine, 2).Text = DoubleToZeroEmptyString(SummandA, "N")
                        Mytable.Cells.GetItem(i + c_Data_StopLine, 4).Text = DoubleToZeroEmptyString(ASummand - SummandA, "N")
                    End If
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 3).Text = Format((c_Data.Rows(i).Item(0)), "N") & "%"
                    Sum(2) += ASummand
                    Sum(3) += SummandA
                Next i
                ' The loop leaves i at m, so this writes the expense total row.
                If ShowZero Then
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 1).Text = Format(Sum(2), "N")
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 2).Text = Format(Sum(3), "N")
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 4).Text = Format(Sum(2) - Sum(3), "N")
                Else
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 1).Text = DoubleToZeroEmptyString(Sum(2), "N")
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 2).Text = DoubleToZeroEmptyString(Sum(3), "N")
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 4).Text = DoubleToZeroEmptyString(Sum(2) - Sum(3), "N")
                End If
                ' The spacer, Saldo header and Saldo values follow the expense total, so Count-3
                ' finds it. Example with n=2 and m=1: 11 rows, total in row 8.
                Mytable.Rows.GetItem(Mytable.Rows.Count - 3).CellFormat.TopBorderWidth = 1 'Linie oben hinzufügen
                Mytable.Rows.GetItem(Mytable.Rows.Count - 3).Select()
                T.Selection.Bold = True
                T.Selection.Length = 0
            End If

            'Errechnen:
            Mytable.Cells.GetItem(Mytable.Rows.Count, 1).Text = Format(Sum(0) - Sum(2), "N")
            ' Together with the previous line, this fills the last row: gross income minus gross
            ' expenses, UST minus VST, and net minus net. These cells always use Format, so
            ' ShowZero does not affect the Saldo. Example: income 119.00 with UST 19.00 and
            ' expenses 107.00 with VST 7.00 give 12.00, 12.00 and 0.00.
            Mytable.Cells.GetItem(Mytable.Rows.Count, 2).Text = Format(Sum(1) - Sum(3), "N")
            Mytable.Cells.GetItem(Mytable.Rows.Count, 4).Text = Format(Sum(0) - Sum(1) - (Sum(2) - Sum(3)), "N")
            'Fettschrift für Summen Einnahmen, Ausgaben und Saldo
            Mytable.Rows.GetItem(1).CellFormat.BottomBorderWidth = 2 'Fette Linie unten
            Mytable.Rows.GetItem(1).Select()
            T.Selection.Bold = True
            ' c_Data_StopLine-1 is the expense header whether or not expense rows were inserted,
            ' because those rows always go below it.
            Mytable.Rows.GetItem(c_Data_StopLine - 1).CellFormat.BottomBorderWidth = 2 'Fette Linie unten
            Mytable.Rows.GetItem(c_Data_StopLine - 1).Select()
            T.Selection.Bold = True
            ' The last two rows are the Saldo header and its values.
            Mytable.Rows.GetItem(Mytable.Rows.Count - 1).Select()
            T.Selection.Bold = True
            Mytable.Rows.GetItem(Mytable.Rows.Count).Select()
            T.Selection.Bold = True

            ' Leaves nothing selected and the cursor at the document start before fillStandardPLH
            ' runs.
            T.Selection.Length = 0
            T.Selection.Start = 0
            fillStandardPLH(T)

        Catch ex As Exception
            ' The table may be left partly built when an exception occurs, because steps already
            ' done are not undone.
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Daily variant with the same layout, row arithmetic and Saldo logic as the overload above.
    ''' Only the header texts differ, and every data query is restricted to RefDay.
    ''' </summary>
    Public Sub CashTurnoverByTax(ByVal T As TextControl, ByVal e As clsDataKasse, ByVal RefDay As Date, Optional ByVal ShowZero As Boolean = False)
        Dim Mytable As TXTextControl.Table
        Dim i As Integer
        Dim c_Data As DataTable
        Dim c_Data_StopLine As Integer
        Dim Sum() As Double
        Dim ESummand As Double
        Dim SummandE As Double
        Dim ASummand As Double
        Dim SummandA As Double
        Try
            Mytable = Nothing
            'Zuerst Platzhalter abhandeln 
            Sum = {0.0, 0.0, 0.0, 0.0}

            TxT.PlatzhalterFill(T, "Bezeichnung", "Tagesumsätze")
            ' The period is shown as the full weekday name followed by day.month.year in the
            ' current culture.
            TxT.PlatzhalterFill(T, "Zeitraum", Format(RefDay, "dddd, dd.MM.yyyy"))

            TxT.PlatzhalterDelete(T, "rwsCount")

            'Vorige Tabelle löschen: 
            With T.Selection
                ' Replaces the table with id 99 exactly as in the range overload.
                If IsNothing(T.Tables.GetItem(99)) Then
                    .Start = T.Text.Length
                Else
                    'Cursor auf Anfang der vorigen Tabelle setzen
                    Mytable = T.Tables.GetItem(99)
                    .Start = Mytable.Cells.GetItem(1, 1).Start - 1
                    T.Tables.Remove()
                End If
            End With
            TxT.setSelectionStandardFont(T)
            TxT.formatA4(T)
            ' The table skeleton and column widths match the range overload, so the row offsets
            ' used below carry over unchanged.
            T.Tables.Add(1, 4, 99)
            Mytable = T.Tables.GetItem(99)

            'Tabelle auf Seitenbreite anpassen
            For i = 1 To 4
                If i = 3 Then
                    Mytable.Columns.GetItem(i).Width = 1150
                Else
                    Mytable.Columns.GetItem(i).Width = 2500

                End If
            Next i

            'Tabelle wird eingefügt und auf Seitenbreite angepasst
            'Daher muss der Cursor in die Tabelle gesetzt werden
            Mytable.Rows.GetItem(1).Select()    'Cursor in Tabelle setzen
            TxT.StandardFormatTableColumn(Mytable, 15, 15, 15, 15) 'Absatz an rechten Rand aussen anpassen
            T.Selection.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Right
            With T.Selection
                .Start = Mytable.Cells.GetItem(1, 1).Start - 1
                .Length = 0
                Mytable.Rows.Add(TableAddPosition.After, 5)   'Zeilen hinzufügen
            End With

            TxT.txFillTableLine(Mytable, 1, {"Einnahmen", "UST", "", "Netto"})
            TxT.txFillTableLine(Mytable, 3, {"Ausgaben", "VST", "", "Netto"})
            TxT.txFillTableLine(Mytable, 5, {"Saldo", "", "", ""})

            'Einnahmen ausgeben:
            c_Data = e.TaxToDistinctTable(clsDataKasse.TypeValueCol.Einnahme, RefDay)
            ' Only tax rates that occur on RefDay produce rows. A day with no income leaves row 2
            ' empty.
            If c_Data.Rows.Count > 0 Then
                T.Selection.Start = Mytable.Cells.GetItem(2, 1).Start - 1
                Mytable.Rows.Add(TableAddPosition.After, c_Data.Rows.Count + 1)
                For i = 0 To c_Data.Rows.Count - 1
                    ' Both sums per rate are limited to RefDay.
                    ESummand = e.ColumnSumFromTax(clsDataKasse.TypeValueCol.Einnahme, c_Data.Rows(i).Item(0), RefDay)
                    SummandE = e.ColumnSumFromTax(clsDataKasse.TypeValueCol.UST, c_Data.Rows(i).Item(0), RefDay)
                    If ShowZero Then
                        Mytable.Cells.GetItem(1 + 1 + i, 1).Text = Format(ESummand, "N")
                        Mytable.Cells.GetItem(1 + 1 + i, 2).Text = Format(SummandE, "N")
                        Mytable.Cells.GetItem(1 + 1 + i, 4).Text = Format(ESummand - SummandE, "N")
                    Else
                        Mytable.Cells.GetItem(1 + 1 + i, 1).Text = DoubleToZeroEmptyString(ESummand, "N")
                        Mytable.Cells.GetItem(1 + 1 + i, 2).Text = DoubleToZeroEmptyString(SummandE, "N")
                        Mytable.Cells.GetItem(1 + 1 + i, 4).Text = DoubleToZeroEmptyString(ESummand - SummandE, "N")
                    End If
                    Mytable.Cells.GetItem(1 + 1 + i, 3).Text = Format((c_Data.Rows(i).Item(0)), "N") & "%"
                    Sum(0) += ESummand
                    Sum(1) += SummandE
                Next i
                ' i equals the number of income rates here, so this writes the income total row.
                If ShowZero Then
                    Mytable.Cells.GetItem(1 + 1 + i, 1).Text = Format(Sum(0), "N")
                    Mytable.Cells.GetItem(1 + 1 + i, 2).Text = Format(Sum(1), "N")
                    Mytable.Cells.GetItem(1 + 1 + i, 4).Text = Format(Sum(0) - Sum(1), "N")
                Else
                    Mytable.Cells.GetItem(1 + 1 + i, 1).Text = DoubleToZeroEmptyString(Sum(0), "N")
                    Mytable.Cells.GetItem(1 + 1 + i, 2).Text = DoubleToZeroEmptyString(Sum(1), "N")
                    Mytable.Cells.GetItem(1 + 1 + i, 4).Text = DoubleToZeroEmptyString(Sum(0) - Sum(1), "N")
                End If
                ' Count-5 reaches the income total for the same reason as in the range overload.
                Mytable.Rows.GetItem(Mytable.Rows.Count - 5).CellFormat.TopBorderWidth = 1 'Linie oben hinzufügen
                Mytable.Rows.GetItem(Mytable.Rows.Count - 5).Select()
                T.Selection.Bold = True
                T.Selection.Length = 0
            End If
            ' The row below the expense header, which is the first expense data row.
            c_Data_StopLine = Mytable.Rows.Count - 2

            'Ausgaben ausgeben:
            c_Data = e.TaxToDistinctTable(clsDataKasse.TypeValueCol.Ausgabe, RefDay)
            If c_Data.Rows.Count > 0 Then
                ' Count-3 is the expense header, so the expense rows are inserted directly below
                ' it.
                T.Selection.Start = Mytable.Cells.GetItem(Mytable.Rows.Count - 3, 1).Start - 1
                Mytable.Rows.Add(TableAddPosition.After, c_Data.Rows.Count + 1)
                For i = 0 To c_Data.Rows.Count - 1
                    ' Ausgabe and VST sums per rate, limited to RefDay.
                    ASummand = e.ColumnSumFromTax(clsDataKasse.TypeValueCol.Ausgabe, c_Data.Rows(i).Item(0), RefDay)
                    SummandA = e.ColumnSumFromTax(clsDataKasse.TypeValueCol.VST, c_Data.Rows(i).Item(0), RefDay)
                    If ShowZero Then
                        Mytable.Cells.GetItem(i + c_Data_StopLine, 1).Text = Format(ASummand, "N")
                        Mytable.Cells.GetItem(i + c_Data_StopLine, 2).Text = Format(SummandA, "N")
                        Mytable.Cells.GetItem(i + c_Data_StopLine, 4).Text = Format(ASummand - SummandA, "N")
                    Else
                        Mytable.Cells.GetItem(i + c_Data_StopLine, 1).Text = DoubleToZeroEmptyString(ASummand, "N")
                        Mytable.Cells.GetItem(i + c_Data_StopLine, 2).Text = DoubleToZeroEmptyString(SummandA, "N")
                        Mytable.Cells.GetItem(i + c_Data_StopLine, 4).Text = DoubleToZeroEmptyString(ASummand - SummandA, "N")
                    End If
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 3).Text = Format((c_Data.Rows(i).Item(0)), "N") & "%"
                    Sum(2) += ASummand
                    Sum(3) += SummandA
                Next i
                If ShowZero Then
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 1).Text = Format(Sum(2), "N")
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 2).Text = Format(Sum(3), "N")
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 4).Text = Format(Sum(2) - Sum(3), "N")
                Else
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 1).Text = DoubleToZeroEmptyString(Sum(2), "N")
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 2).Text = DoubleToZeroEmptyString(Sum(3), "N")
                    Mytable.Cells.GetItem(i + c_Data_StopLine, 4).Text = DoubleToZeroEmptyString(Sum(2) - Sum(3), "N")
                End If
                ' Count-3 is the expense total, followed by the spacer, Saldo header and Saldo
                ' values.
                Mytable.Rows.GetItem(Mytable.Rows.Count - 3).CellFormat.TopBorderWidth = 1 'Linie oben hinzufügen
                Mytable.Rows.GetItem(Mytable.Rows.Count - 3).Select()
                T.Selection.Bold = True
                T.Selection.Length = 0
            End If

            'Errechnen:
            Mytable.Cells.GetItem(Mytable.Rows.Count, 1).Text = Format(Sum(0) - Sum(2), "N")
            ' The Saldo cells ignore ShowZero, matching the range overload.
            Mytable.Cells.GetItem(Mytable.Rows.Count, 2).Text = Format(Sum(1) - Sum(3), "N")
            Mytable.Cells.GetItem(Mytable.Rows.Count, 4).Text = Format(Sum(0) - Sum(1) - (Sum(2) - Sum(3)), "N")
            'Fettschrift für Summen Einnahmen, Ausgaben und Saldo
            Mytable.Rows.GetItem(1).CellFormat.BottomBorderWidth = 2 'Fette Linie unten
            Mytable.Rows.GetItem(1).Select()
            T.Selection.Bold = True
            ' Bottom border and bold for the expense header, located as c_Data_StopLine-1.
            Mytable.Rows.GetItem(c_Data_StopLine - 1).CellFormat.BottomBorderWidth = 2 'Fette Linie unten
            Mytable.Rows.GetItem(c_Data_StopLine - 1).Select()
            T.Selection.Bold = True
            Mytable.Rows.GetItem(Mytable.Rows.Count - 1).Select()
            T.Selection.Bold = True
            Mytable.Rows.GetItem(Mytable.Rows.Count).Select()
            T.Selection.Bold = True

            T.Selection.Length = 0
            T.Selection.Start = 0
            ' Standard placeholders are filled last, after the table is complete.
            fillStandardPLH(T)

        Catch ex As Exception
            ' Errors are only shown to the user, so the caller cannot tell whether the report was
            ' finished.
            Stg.sdsMessage(ex.Message)
            Exit Sub
        End Try

    End Sub
#End Region

End Module
