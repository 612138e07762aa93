' Handles the form's grid events for per-row pricing. A rich-text editor saves its text back into
' the active grid cell. A popup and a dialog set the labour-time share of article rows. Unit
' prices, net and gross amounts are calculated in both directions for article rows and
' surcharge/discount rows. Single and total area and perimeter come from width, height and
' quantity. Those measurement fields (FlächeSt, FlächeGes, UmfangSt, UmfangGes) are shared state:
' calcAufmass fills them for a row, and the pricing methods read them, so it must run for the
' current row before prices are computed.
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports sds.components
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports TXTextControl

Partial Public Class FChild
    Inherits System.Windows.Forms.Form

    Private Sub SdsTemplateSimpleTX1_ClickedSave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SdsTemplateSimpleTX1.ClickedSave
        Try
            Dim cell As UltraGridCell = UltraGrid1.ActiveCell
            ' The plain text goes into the active cell and the byte form into the same row's
            ' TextBT cell. Row.Update commits both together. If there is no active cell, the
            ' exception is reported and the popup stays open.
            cell.Value = SdsTemplateSimpleTX1.getValuePlainText
            cell.Row.Cells("TextBT").Value = SdsTemplateSimpleTX1.getValueByte
            cell.Row.Update()
            popRTFText.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#Region "Arbeitszeitanteil"
    Private Sub cmdAZeit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAZeit.Click
        Try
            putCellArbeitszeitanteil()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub changeArtikelPositionenAZeit()
        Try
            ' The input is limited to 0–100 and starts at 100. When rows are selected, only those
            ' in the "Artikel" band get the value. With no selection, clsP applies it to every
            ' position.
            Dim iDlg As New dlgInput(dlgInput.typInput.numDouble, 0, "Arbeitszeitanteil")
            With iDlg
                .Betrag.MinValue = 0
                .Betrag.MaxValue = 100
                .Betrag.Value = 100
                .lblBezeichnung.Text = "Arbeitszeitanteil in % vom Artikelpreis:"
            End With

            If iDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Cursor.Current = Cursors.WaitCursor
                If UltraGrid1.Selected.Rows.Count > 0 Then
                    For Each rw As UltraGridRow In UltraGrid1.Selected.Rows
                        If rw.Band.Key = "Artikel" Then
                            rw.Cells("azeit").Value = iDlg.Betrag.Value
                            rw.Update()
                        End If
                    Next
                Else
                    clsP.changeArbeitszeitanteil(iDlg.Betrag.Value)
                End If
                Cursor.Current = Cursors.Default
            End If
        Catch ex As Exception
            ' The cursor is reset here too, so a failure while updating rows does not leave the
            ' wait cursor showing.
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, , "Arbeitszeitanteil")
        End Try
    End Sub
    Private Sub cmdAZeitExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAZeitExit.Click
        Try
            Dim popAZeit As PopupControlContainerTool = CType(UltraToolbarsManager1.Tools.Item("popAZeit"), PopupControlContainerTool)
            popAZeit.ClosePopup()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub putCellArbeitszeitanteil()
        Try
            Cursor.Current = Cursors.WaitCursor
            ' A zero input is written as 0 without conversion. Any other input goes through
            ' Prozent.proz_SatzNotRound against activeAZeit.Bezug. A result outside 0–100 leaves
            ' the cell unchanged. The popup closes in every case where no exception occurs.
            If Not IsNothing(activeAZeit.GridCell) Then
                With numAZeit
                    Dim wert As Double = 0.0
                    If .Value <> 0 Then wert = Prozent.proz_SatzNotRound(CDbl(.Value), activeAZeit.Bezug)
                    If wert >= 0 And wert <= 100 Then
                        activeAZeit.GridCell.Value = wert
                        activeAZeit.GridCell.Row.Update()
                    End If
                End With
            End If
            Cursor.Current = Cursors.Default
            Dim popAZeit As PopupControlContainerTool = CType(UltraToolbarsManager1.Tools.Item("popAZeit"), PopupControlContainerTool)
            popAZeit.ClosePopup()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, , "Arbeitszeitanteil")
        End Try
    End Sub
    Private Sub numAZeit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numAZeit.KeyDown
        Try
            ' Enter in the number field commits the value the same way the OK button does.
            If e.KeyCode = Keys.Enter Then putCellArbeitszeitanteil()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Preisberechnung"

    Public Sub calcStückpreis(ByVal rw As UltraGridRow, ByVal Netto As Double)
        Try
            With rw
                Dim iMenge As Double
                ' When no total area is known (FlächeGes is 0), this test comes first, so every
                ' row divides by Anzahl whatever its keyA. A quantity of 0 becomes 1 to avoid
                ' dividing by zero. Example: net 150 over a total area of 12.5 gives a unit price
                ' of 12.00.
                Dim Art As typMenge = CType(SGrid.get_Cell_Integer(rw, "keyA"), typMenge)
                If FlächeGes.Value = 0 Then
                    iMenge = .Cells("Anzahl").Value
                ElseIf Art = typMenge.Umfang Then
                    iMenge = UmfangGes.Value
                ElseIf Art = typMenge.Anzahl_IgnoreFläche Then
                    iMenge = .Cells("Anzahl").Value
                Else
                    iMenge = FlächeGes.Value
                End If
                If iMenge = 0 Then iMenge = 1
                .Cells("StückPreis").Value = Math.Round(Netto / iMenge, 2)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Stückpreis")
        End Try
    End Sub
    Public Sub calcStückPreisZuAb(ByVal rw As UltraGridRow, ByVal Netto As Double, ByVal Brutto As Double)
        Try
            With rw
                ' This is the reverse calculation for surcharge/discount rows. Unit-price rows get
                ' StückPreis back from Netto divided by Anzahl, falling back to Netto itself when
                ' Anzahl is 0. Percentage rows keep their rate in the Anzahl cell, calculated from
                ' this row's Brutto. For the position-total type, the base is the parent's BruttoA
                ' minus this row's own Brutto. For other types, the base is the parent's Brutto.
                Select Case CType(SGrid.get_Cell_Integer(rw, "keyP"), typPreis)
                    Case typPreis.Stückpreis
                        ' The masked text, literals included, is implicitly converted to Double.
                        ' Text that is not numeric throws and is reported by the Catch.
                        Dim Anzahl As Double = .Cells("Anzahl").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth)
                        If Anzahl <> 0 Then
                            .Cells("StückPreis").Value = Math.Round(Netto / Anzahl, 2)
                        Else
                            .Cells("StückPreis").Value = Netto
                        End If
                    Case typPreis.Prozent_Artikelposition_Gesamt
                        Dim BetragFuß As Double = .ParentRow.Cells("BruttoA").Value - Brutto
                        .Cells("Anzahl").Value = Prozent.proz_Satz(Brutto, BetragFuß, 2)
                    Case Else
                        .Cells("Anzahl").Value = Prozent.proz_Satz(Brutto, CDbl(.ParentRow.Cells("Brutto").Value), 2)
                End Select
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Stückpreis-Rückrechnung")
        End Try
    End Sub
    Public Sub calcArtikelPreise()
        Try
            Dim cRow As UltraGridRow = UltraGrid1.ActiveRow
            ' Uses the single-piece area or perimeter times Anzahl, which matches calcStückpreis
            ' dividing by the totals. Example: Anzahl 2, FlächeSt 1.5, StückPreis 40 gives Netto
            ' 120.00. Brutto is then derived from MWSt.
            If FlächeSt.Value = 0 Then
                cRow.Cells("Netto").Value = Math.Round(cRow.Cells("Anzahl").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth) * cRow.Cells("StückPreis").Value, 2)
            Else
                Select Case CType(SGrid.get_Cell_Integer(UltraGrid1.ActiveRow, "keyA"), typMenge)
                    Case typMenge.Umfang
                        cRow.Cells("Netto").Value = Math.Round(cRow.Cells("Anzahl").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth) * UmfangSt.Value * cRow.Cells("StückPreis").Value, 2)
                    Case typMenge.Anzahl_IgnoreFläche
                        cRow.Cells("Netto").Value = Math.Round(cRow.Cells("Anzahl").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth) * cRow.Cells("StückPreis").Value, 2)
                    Case Else
                        cRow.Cells("Netto").Value = Math.Round(cRow.Cells("Anzahl").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth) * FlächeSt.Value * cRow.Cells("StückPreis").Value, 2)
                End Select
            End If
            cRow.Cells("Brutto").Value = Fkts.calcNettoBrutto(cRow.Cells("MWSt").Value, cRow.Cells("Netto").Value, 2)
        Catch ex As Exception
            ' On any error the row's Netto and Brutto are set to 0. Errors in that reset are
            ' swallowed, for example when there is no active row.
            Try
                With UltraGrid1.ActiveRow
                    .Cells("Netto").Value = 0
                    .Cells("Brutto").Value = 0
                End With

            Catch
            End Try
        End Try
    End Sub
    Public Sub calcZuAbPreise()
        Try
            Dim cRow As UltraGridRow = UltraGrid1.ActiveRow
            ' This is the forward counterpart of calcStückPreisZuAb. Percentage rows read their
            ' rate from Anzahl. The position-total type gets its net amount from clsP using the
            ' row's ZAID and AID. Other percentage types take that rate of the parent row's Netto.
            Select Case CType(SGrid.get_Cell_Integer(UltraGrid1.ActiveRow, "keyP"), typPreis)
                Case typPreis.Stückpreis
                    cRow.Cells("Netto").Value = Math.Round(cRow.Cells("Anzahl").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth) * cRow.Cells("StückPreis").Value, 2)
                Case typPreis.Prozent_Artikelposition_Gesamt
                    cRow.Cells("Netto").Value = clsP.calc_ZuschlagArtikelpositioneGesamtNetto(cRow.Cells("ZAID").Value, cRow.Cells("AID").Value, cRow.Cells("Anzahl").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth))
                Case Else
                    cRow.Cells("Netto").Value = Prozent.val_ProzentWert(cRow.ParentRow.Cells("Netto").Value, cRow.Cells("Anzahl").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth), 2)
            End Select
            cRow.Cells("Brutto").Value = Fkts.calcNettoBrutto(cRow.Cells("MWSt").Value, cRow.Cells("Netto").Value, 2)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Preisberechnung")
        End Try
    End Sub
    Public Sub calcGesamtPreise()
        Try
            ' The totals come from clsP rather than from summing grid rows. They are shown with
            ' thousands separators and two decimals, and then the rate headers are refreshed.
            Dim pd As priveVio.PreisData = clsP.GesamtPreise
            gesNetto.Text = Format(pd.Netto, "##,##0.00")
            gesMWST.Text = Format(pd.MWSTBetrag, "##,##0.00")
            gesBrutto.Text = Format(pd.Brutto, "##,##0.00")
            setRateHeaders()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Gesamtpreise")
        End Try
    End Sub
#End Region

    Public Sub calcAufmass(ByVal rw As UltraGridRow)
        Try
            With rw
                ' Area uses the widths and heights adjusted by Fkts.KantenMass. The perimeter is
                ' calculated from the raw cell texts. Only the first element of the array returned
                ' by calcFläche is used as the single-piece area.
                calcBreite.Value = Fkts.KantenMass(.Cells("Breite").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth))
                calcHöhe.Value = Fkts.KantenMass(.Cells("Höhe").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth))
                UmfangSt.Value = Fkts.calcUmfang(.Cells("Breite").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth), .Cells("Höhe").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth), 2)
                Dim iAnzahl As Double = .Cells("Anzahl").GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth)
                UmfangGes.Value = Math.Round(UmfangSt.Value * iAnzahl, 2)
                FlächeSt.Value = Fkts.calcFläche(calcBreite.Value, calcHöhe.Value, 2)(0)
                Dim Min As Double = SGrid.get_Cell_Double(rw, "BMin", UltraWinMaskedEdit.MaskMode.IncludeBoth, "", True)
                ' The single-line If with an empty Else raises the single area to the BMin minimum
                ' when one is set. Example: BMin 0.5, calculated 0.3, Anzahl 4 gives FlächeSt 0.5
                ' and FlächeGes 2.00.
                If Min > 0 Then If FlächeSt.Value < Min Then FlächeSt.Value = Min Else
                FlächeGes.Value = Math.Round(FlächeSt.Value * iAnzahl, 2)
                InfoFläche.Text = Format(FlächeGes.Value, "n") + " m2"
                InfoUmfang.Text = Format(UmfangGes.Value, "n") + " lfm"
            End With
        Catch ex As Exception
            ' Any failure, such as non-numeric dimensions, clears all measurement values. The
            ' pricing methods then fall back to Anzahl alone.
            resetAufmassCalc()
        End Try
    End Sub
    Private Function getMargeOnListPrice(ByVal value As Double) As Double
        Try
            ' The margin is a percentage added on top of the price. Example: 80 with a margin of
            ' 25 gives 80 × 1.25 = 100.00. A margin of 0 returns the value unrounded.
            If InstanceMarge.Value = 0 Then Return value Else Return Math.Round(value * ((100 + InstanceMarge.Value) / 100), 2)
        Catch ex As Exception
            MsgBox(ex.Message)
            Return value
        End Try
    End Function
    Public Sub resetAufmassCalc()
        Try
            ' Zeroing FlächeSt is what switches calcArtikelPreise and get_Menge back to plain
            ' quantity pricing.
            calcBreite.Value = 0
            calcHöhe.Value = 0
            FlächeGes.Value = 0
            FlächeSt.Value = 0
            UmfangGes.Value = 0
            UmfangSt.Value = 0
            InfoFläche.Text = ""
            InfoUmfang.Text = ""
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Aufmasswerte zurückstellen")
        End Try
    End Sub

    Private Function get_Menge(ByVal rw As UltraGridRow) As Double
        Try
            ' The result is a per-piece quantity: Anzahl when no area exists, otherwise the single
            ' perimeter or area, not multiplied by Anzahl. A non-numeric Anzahl yields 0. A keyA
            ' of 2 selects the perimeter.
            If FlächeSt.Value = 0 Then
                Dim x As UltraGridCell = rw.Cells("Anzahl")
                If IsNumeric(x.GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth)) Then
                    Return x.GetText(UltraWinMaskedEdit.MaskMode.IncludeBoth)
                Else
                    Return 0.0
                End If
            Else
                If SGrid.get_Cell_Integer(rw, "keyA") = 2 Then
                    Return UmfangSt.Value
                Else
                    Return FlächeSt.Value
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Menge ermitteln")
            Return 0.0
        End Try
    End Function

End Class
