' Fills TX Text Control table cells for a printed document from a position DataRow, picking the
' content by a short column code in strCol. fillCellTextArtikel writes plain text only.
' loadCellTextArtikel takes the same codes, but for "bha" and "a" it also inserts the row's binary
' formatted text from TextBT into the document through the control's selection. getCellTextZuAb
' returns a string for a ZuAb line instead of writing a cell. The typDruckZuAb value picks which
' price columns are used, or whether any are printed. Errors go to Stg.sdsMessage, and the result
' becomes "-Fehler-" or an empty string.
Imports System.Data.SqlClient

Imports TXTextControl
Imports TXTextControl.Tables
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Module modDruck
#Region "Sub CellText"
    ''' <summary>
    ''' Writes one cell from an article row; a code that matches no branch leaves the cell
    ''' untouched. Branches assign only when their source column is non-null, so a null value keeps
    ''' whatever text the cell already had.
    ''' </summary>
    Sub fillCellTextArtikel(ByVal clsP As clsDataPositionen, ByVal rw As DataRow, ByVal strCol As String, ByVal strFormat As String, ByVal NrA As String, ByVal dza As typDruckZuAb, ByVal cl As TXTextControl.TableCell)
        Try

            ' The running number comes from the caller's NrA, not from a row column.
            If strCol = "n" Then                            ' Position Lfd.Nr.
                cl.Text = NrA
            ElseIf strCol = "m" Then                       ' Anzahl
                If Not rw.IsNull("Anzahl") Then
                    cl.Text = rw.Item("Anzahl")
                End If
            ElseIf strCol = "me" Then                       ' Mengeneinheit
                If Not rw.IsNull("ME") Then
                    cl.Text = rw("ME")
                End If
            ElseIf strCol = "mem" Then                      ' Anzahl + Mengeneinheit
                If Not rw.IsNull("Anzahl") Then
                    cl.Text = rw("Anzahl")
                End If
                If Not rw.IsNull("ME") Then
                    ' This appends to the cell's current text, so when Anzahl is null and the cell
                    ' was empty the result starts with a space, e.g. " Stk".
                    cl.Text = cl.Text & Space(1) & rw("ME")
                End If

            ElseIf strCol = "b" Then                       ' Breite
                If Not rw.IsNull("Breite") Then
                    ' A zero width prints nothing; e.g. Breite 120 gives "120cm".
                    If rw("Breite") <> 0 Then
                        cl.Text = rw("Breite") & "cm"
                    End If
                End If
            ElseIf strCol = "h" Then                       ' Höhe
                If Not rw.IsNull("Höhe") Then
                    If rw("Höhe") <> 0 Then
                        cl.Text = rw("Höhe") & "cm"
                    End If
                End If
            ElseIf strCol = "bh" Then                      ' Breite x Höhe Summe
                ' Formatting of the combined measure is left entirely to clsMeasure, built from
                ' the same row.
                Dim _clsB As New clsMeasure(rw)
                _clsB.fillTxtCell(cl)
            ElseIf strCol = "bha" Then                      ' Breite x Höhe + Artikel
                Dim _clsB As New clsMeasure(rw)

                If Not rw.IsNull("Bezeichnung") Then
                    ' Trim drops the separator when the measure text is empty, e.g. "" & " " &
                    ' "Tür" gives "Tür".
                    cl.Text = Trim(_clsB.ToString & " " & rw("Bezeichnung"))
                Else
                    cl.Text = _clsB.ToString
                End If

                ' Only in ZuAb_TextIntegriert mode is the compressed article text for the row's
                ' AID appended, directly and without a separator.
                If dza = typDruckZuAb.ZuAb_TextIntegriert Then
                    cl.Text = cl.Text & clsP.ArtikelTextCompressed(rw("AID"))
                End If

            ElseIf strCol = "a" Then                        ' Artikel-Bezeichnung
                If Not rw.IsNull("Bezeichnung") Then
                    cl.Text = rw("Bezeichnung")
                End If
                If dza = typDruckZuAb.ZuAb_TextIntegriert Then
                    cl.Text = cl.Text & clsP.ArtikelTextCompressed(rw("AID"))
                End If

            ElseIf strCol = "mws" Then                      ' Mws
                If Not rw.IsNull("MWSt") Then
                    cl.Text = rw("MWSt")
                End If

            ElseIf strCol = "ppb" Then                      ' Preis P.Brutto
                ' Standard mode reads Brutto; every other mode reads the BruttoA column instead.
                If dza = typDruckZuAb.Standard Then
                    If Not rw.IsNull("Brutto") Then
                        cl.Text = Format(rw("Brutto"), strFormat)
                    End If
                Else
                    If Not rw.IsNull("BruttoA") Then
                        cl.Text = Format(rw("BruttoA"), strFormat)
                    End If
                End If

            ElseIf strCol = "ppn" Then                      ' Preis P.Netto
                If dza = typDruckZuAb.Standard Then
                    If Not rw.IsNull("Netto") Then
                        cl.Text = Format(rw("Netto"), strFormat)
                    End If
                Else
                    If Not rw.IsNull("NettoA") Then
                        cl.Text = Format(rw("NettoA"), strFormat)
                    End If
                End If

            ElseIf strCol = "spb" Then                      ' Einzelpreis Brutto
                If dza = typDruckZuAb.Standard Then
                    ' The unit price is the total divided by Anzahl, rounded to 2 decimals before
                    ' formatting, e.g. Brutto 100 and Anzahl 3 give 33.33.
                    If Not rw.IsNull("Brutto") And Not rw.IsNull("Anzahl") Then
                        cl.Text = Format(Math.Round(rw("Brutto") / rw("Anzahl"), 2), strFormat)
                    End If
                Else
                    If Not rw.IsNull("BruttoA") And Not rw.IsNull("Anzahl") Then
                        cl.Text = Format(Math.Round(rw("BruttoA") / rw("Anzahl"), 2), strFormat)
                    End If

                End If

            ElseIf strCol = "spn" Then                      ' Einzelpreis Netto
                If dza = typDruckZuAb.Standard Then
                    If Not rw.IsNull("Netto") And Not rw.IsNull("Anzahl") Then
                        cl.Text = Format(Math.Round(rw("Netto") / rw("Anzahl"), 2), strFormat)
                    End If
                Else
                    If Not rw.IsNull("NettoA") And Not rw.IsNull("Anzahl") Then
                        cl.Text = Format(Math.Round(rw("NettoA") / rw("Anzahl"), 2), strFormat)
                    End If

                End If

            End If

        Catch ex As Exception
            ' Any exception shows a message and marks this cell with "-Fehler-", so the caller can
            ' go on with the next cell.
            Stg.sdsMessage("Fehler beim Lesen der Tabellendaten", MsgBoxStyle.OkOnly, Nothing)
            cl.Text = "-Fehler-"
        End Try
    End Sub
    ''' <summary>
    ''' Same column codes and results as fillCellTextArtikel, except "bha" and "a", which also
    ''' insert the formatted text stored in TextBT. Selection positions belong to TxControl's whole
    ''' document, so cl must be a cell of that control's document.
    ''' </summary>
    Sub loadCellTextArtikel(ByVal clsP As clsDataPositionen, ByVal rw As DataRow, ByVal strCol As String, ByVal strFormat As String, ByVal NrA As String, ByVal dza As typDruckZuAb, ByVal cl As TXTextControl.TableCell, ByVal TxControl As TXTextControl.TextControl)
        Try

            Dim _i As Integer
            If strCol = "n" Then                            ' Position Lfd.Nr.
                cl.Text = NrA
            ElseIf strCol = "m" Then                       ' Anzahl
                If Not rw.IsNull("Anzahl") Then
                    cl.Text = rw.Item("Anzahl")
                End If
            ElseIf strCol = "me" Then                       ' Mengeneinheit
                If Not rw.IsNull("ME") Then
                    cl.Text = rw("ME")
                End If
            ElseIf strCol = "mem" Then                      ' Anzahl + Mengeneinheit
                If Not rw.IsNull("Anzahl") Then
                    cl.Text = rw("Anzahl")
                End If
                If Not rw.IsNull("ME") Then
                    cl.Text = cl.Text & Space(1) & rw("ME")
                End If

            ElseIf strCol = "b" Then                       ' Breite
                If Not rw.IsNull("Breite") Then
                    If rw("Breite") <> 0 Then
                        cl.Text = rw("Breite") & "cm"
                    End If
                End If
            ElseIf strCol = "h" Then                       ' Höhe
                If Not rw.IsNull("Höhe") Then
                    If rw("Höhe") <> 0 Then
                        cl.Text = rw("Höhe") & "cm"
                    End If
                End If
            ElseIf strCol = "bh" Then                      ' Breite x Höhe Summe
                Dim _clsB As New clsMeasure(rw)
                _clsB.fillTxtCell(cl)
            ElseIf strCol = "bha" Then                      ' Breite x Höhe + Artikel
                Dim _clsB As New clsMeasure(rw)
                ' Unlike fillCellTextArtikel, "bha" here uses clsMeasure's cell text and never the
                ' Bezeichnung column; the description comes from TextBT.
                _clsB.fillTxtCell(cl)

                ' _i is taken before any article text is appended, so the insert position depends
                ' only on the measure text. For example, "80x200" gives _i = 5, and an empty
                ' measure gives _i = -1.
                _i = cl.Text.Length - 1
                If dza = typDruckZuAb.ZuAb_TextIntegriert Then
                    cl.Text = cl.Text & " " & clsP.ArtikelTextCompressed(rw("AID"))
                Else
                    ' Outside integrated mode, a space separates the measure from the text to be
                    ' inserted, but only when there is a measure.
                    If Not (String.IsNullOrEmpty(cl.Text)) Then
                        cl.Text = cl.Text & " "
                    End If
                End If
                ' Moves the caret to cl.Start + _i. With an empty measure this is cl.Start - 1,
                ' the same offset the "a" branch uses.
                TxControl.Selection.Start = cl.Start + _i
                ' Inserts the binary content of TextBT, read as TX Text Control's internal Unicode
                ' format, at the caret position inside the cell.
                TxControl.Selection.Load(rw.Item("TextBT"), TXTextControl.BinaryStreamType.InternalUnicodeFormat)

            ElseIf strCol = "a" Then                        ' Artikel-Bezeichnung
                If dza = typDruckZuAb.ZuAb_TextIntegriert Then
                    ' The cell text is overwritten rather than appended to: it holds the
                    ' compressed article text in integrated mode and is empty otherwise.
                    cl.Text = clsP.ArtikelTextCompressed(rw("AID"))
                Else
                    cl.Text = ""
                End If
                ' Caret offset is one below cl.Start, so the loaded TextBT content goes into this
                ' cell ahead of any text set above.
                TxControl.Selection.Start = cl.Start - 1
                TxControl.Selection.Load(rw.Item("TextBT"), TXTextControl.BinaryStreamType.InternalUnicodeFormat)

            ElseIf strCol = "mws" Then                      ' Mws
                If Not rw.IsNull("MWSt") Then
                    cl.Text = rw("MWSt")
                End If

            ElseIf strCol = "ppb" Then                      ' Preis P.Brutto
                If dza = typDruckZuAb.Standard Then
                    If Not rw.IsNull("Brutto") Then
                        cl.Text = Format(rw("Brutto"), strFormat)
                    End If
                Else
                    If Not rw.IsNull("BruttoA") Then
                        cl.Text = Format(rw("BruttoA"), strFormat)
                    End If
                End If

            ElseIf strCol = "ppn" Then                      ' Preis P.Netto
                If dza = typDruckZuAb.Standard Then
                    If Not rw.IsNull("Netto") Then
                        cl.Text = Format(rw("Netto"), strFormat)
                    End If
                Else
                    If Not rw.IsNull("NettoA") Then
                        cl.Text = Format(rw("NettoA"), strFormat)
                    End If
                End If

            ElseIf strCol = "spb" Then                      ' Einzelpreis Brutto
                If dza = typDruckZuAb.Standard Then
                    If Not rw.IsNull("Brutto") And Not rw.IsNull("Anzahl") Then
                        cl.Text = Format(Math.Round(rw("Brutto") / rw("Anzahl"), 2), strFormat)
                    End If
                Else
                    If Not rw.IsNull("BruttoA") And Not rw.IsNull("Anzahl") Then
                        cl.Text = Format(Math.Round(rw("BruttoA") / rw("Anzahl"), 2), strFormat)
                    End If
                End If

            ElseIf strCol = "spn" Then                      ' Einzelpreis Netto
                If dza = typDruckZuAb.Standard Then
                    If Not rw.IsNull("Netto") And Not rw.IsNull("Anzahl") Then
                        cl.Text = Format(Math.Round(rw("Netto") / rw("Anzahl"), 2), strFormat)
                    End If
                Else
                    If Not rw.IsNull("NettoA") And Not rw.IsNull("Anzahl") Then
                        cl.Text = Format(Math.Round(rw("NettoA") / rw("Anzahl"), 2), strFormat)
                    End If
                End If

            End If

        Catch ex As Exception
            ' Same handling as in fillCellTextArtikel: a message, then "-Fehler-" in the cell.
            Stg.sdsMessage("Fehler beim Lesen der Tabellendaten", MsgBoxStyle.OkOnly, Nothing)
            cl.Text = "-Fehler-"
        End Try

    End Sub
    ''' <summary>
    ''' Liefert den Wert der Zelle einer ZuAbbuchungszeile
    ''' </summary>
    ''' <param name="rw">Datenrow</param>
    ''' <param name="strCol">Spaltenbezeichnung</param>
    ''' <param name="strFormat">Stringformat</param>
    ''' <param name="NrZ">Positionsnummer</param>
    ''' <param name="dZA">Druck mit Preis/ohne Preis/Integriert Artikeltext</param>
    Function getCellTextZuAb(ByVal rw As DataRow, ByVal strCol As String, ByVal strFormat As String, ByVal NrZ As String, ByVal dZA As typDruckZuAb) As String
        ' Unstructured error handling: any runtime error in the body jumps to L0.
        On Error GoTo L0
        ' The empty default is returned for unknown codes, for null columns, and for prices
        ' suppressed by the mode.
        getCellTextZuAb = ""
        If strCol = "n" Then                            ' Position Lfd.Nr.
            If Not rw.IsNull("Nr") Then
                ' The number combines the caller's NrZ with the row's Nr, e.g. NrZ "3" and Nr 2
                ' give "3.2".
                getCellTextZuAb = NrZ & "." & rw.Item("Nr").ToString
            End If

        ElseIf strCol = "m" Then                       ' Anzahl
            If Not rw.IsNull("Anzahl") Then
                getCellTextZuAb = rw.Item("Anzahl")
            End If
        ElseIf strCol = "me" Then                       ' Mengeneinheit
            If Not rw.IsNull("ME") Then
                getCellTextZuAb = rw.Item("ME")
            End If
        ElseIf strCol = "mem" Then                      ' Anzahl + Mengeneinheit
            If Not rw.IsNull("Anzahl") Then
                getCellTextZuAb = rw.Item("Anzahl")
            End If
            If Not rw.IsNull("ME") Then
                getCellTextZuAb = getCellTextZuAb & Space(1) & rw.Item("ME").ToString
            End If

        ElseIf strCol = "a" Or strCol = "bha" Then      ' Artikel-Bezeichnung
            If Not rw.IsNull("Bezeichnung") Then
                getCellTextZuAb = rw.Item("Bezeichnung")
            End If

        ElseIf strCol = "mws" Then                      ' Mws
            ' Here VAT and all prices appear only in Standard mode; any other mode returns an
            ' empty string.
            If Not rw.IsNull("MWSt") And dZA = typDruckZuAb.Standard Then
                getCellTextZuAb = rw.Item("MWSt")
            End If

        ElseIf strCol = "ppb" Then                      ' Preis P.Brutto
            If Not rw.IsNull("Brutto") And dZA = typDruckZuAb.Standard Then
                getCellTextZuAb = Format(rw("Brutto"), strFormat)
            End If

        ElseIf strCol = "ppn" Then                      ' Preis P.Netto
            If Not rw.IsNull("Netto") And dZA = typDruckZuAb.Standard Then
                getCellTextZuAb = Format(rw("Netto"), strFormat)
            End If

        ElseIf strCol = "spb" Then                      ' Einzelpreis Brutto
            ' Unit prices are produced only for rows whose keyP is nonzero; when it is zero the
            ' result stays empty even in Standard mode.
            If rw("keyP") <> 0 Then
                If Not rw.IsNull("Brutto") And Not rw.IsNull("Anzahl") And dZA = typDruckZuAb.Standard Then
                    ' Same rounding as for article rows: total divided by Anzahl, rounded to 2
                    ' decimals.
                    getCellTextZuAb = Format(Math.Round(rw("Brutto") / rw("Anzahl"), 2), strFormat)
                End If
            End If

        ElseIf strCol = "spn" Then                      ' Einzelpreis Netto
            If rw("keyP") <> 0 Then
                If Not rw.IsNull("Netto") And Not rw.IsNull("Anzahl") And dZA = typDruckZuAb.Standard Then
                    getCellTextZuAb = Format(Math.Round(rw("Netto") / rw("Anzahl"), 2), strFormat)
                End If
            End If

        End If

        ' Leaves before the label so that normal execution never runs the error handler.
        Exit Function
L0:
        ' After the message the function returns an empty string, so the cell prints blank rather
        ' than with an error marker.
        Stg.sdsMessage("Fehler beim Lesen der Tabelledaten", MsgBoxStyle.OkOnly, Nothing)
        getCellTextZuAb = ""
    End Function
#End Region

End Module
