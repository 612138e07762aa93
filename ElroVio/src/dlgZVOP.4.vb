' Part of the payment dialog for open invoices. It finds an invoice from whichever search editor
' changed and keeps the other search editors in step with it. It lists invoices in UltraGrid1, and
' when a row is chosen it loads that invoice's payments, dunning data and open amounts per VAT
' rate into the detail grids. reloadRData works on the shared clsRechnung and ends by calling
' readRData with the resulting FID. getRechnung rebuilds the shared clsZE, clsMahn, clsRPos and
' OPData from the active row, then computes the payment proposal and corrects the payment date.
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class dlgZVOP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the lookup that belongs to the sender editor. If the editor already equals the loaded
    ''' clsRechnung, no query is made; otherwise a new clsDataFBeleg is built and accepted only if
    ''' it holds at least one document. Each search puts its value in its own constructor slot: FID
    ''' third, KLID fourth, RNR fifth, YNR fifth with the year YNR1 sixth.
    ''' </summary>
    Private Sub reloadRData(ByVal sender As UltraWinEditors.UltraNumericEditor)
        Try
            Dim success As Boolean = False

            SelectionChanged = False
            If sender Is FID Then
                If SearchInputIsValid(sender) Then
                    ' The zero branch and the mismatch branch run the same search. For example,
                    ' entering FID 1234 while clsRechnung.ID is 0 or 99 queries again, but
                    ' entering 1234 while ID is 1234 just sets success.
                    If clsRechnung.ID = 0 Then
                        Dim rSearch As New clsDataFBeleg(clsDataFBeleg.typFilter.OPKundeFromIdRechnung, clsFakturaBaseData.TableFakturaModul.R, CType(FID.Value, Long), 0, 0, 0)
                        If rSearch.AnzahlBelege > 0 Then
                            clsRechnung = rSearch
                            success = True
                        Else
                            ' A failed search clears only the sender here; success stays False, so
                            ' the block further down also clears the other search fields.
                            FID.Value = DBNull.Value
                            rSearch = Nothing
                        End If
                    ElseIf FID.Value <> clsRechnung.ID Then
                        Dim rSearch As New clsDataFBeleg(clsDataFBeleg.typFilter.OPKundeFromIdRechnung, clsFakturaBaseData.TableFakturaModul.R, CType(FID.Value, Long), 0, 0, 0)
                        If rSearch.AnzahlBelege > 0 Then
                            clsRechnung = rSearch
                            success = True
                        Else
                            FID.Value = DBNull.Value
                            rSearch = Nothing
                        End If
                    ElseIf FID.Value = clsRechnung.ID Then
                        success = True
                    End If
                End If

            ElseIf sender Is RNR Then
                If SearchInputIsValid(sender) Then

                    ' Same three-way pattern as for FID, keyed on RNRintern.
                    If clsRechnung.RNRintern = 0 Then
                        Dim rSearch As New clsDataFBeleg(clsDataFBeleg.typFilter.OPKundeFromRNR, clsFakturaBaseData.TableFakturaModul.R, 0, 0, CType(RNR.Value, Long), 0)
                        If rSearch.AnzahlBelege > 0 Then
                            clsRechnung = rSearch
                            success = True
                        Else
                            RNR.Value = DBNull.Value
                            rSearch = Nothing
                        End If

                    ElseIf RNR.Value <> clsRechnung.RNRintern Then
                        Dim rSearch As New clsDataFBeleg(clsDataFBeleg.typFilter.OPKundeFromRNR, clsFakturaBaseData.TableFakturaModul.R, 0, 0, CType(RNR.Value, Long), 0)

                        If rSearch.AnzahlBelege > 0 Then
                            clsRechnung = rSearch
                            success = True
                        Else
                            rSearch = Nothing
                            RNR.Value = DBNull.Value
                        End If

                    ElseIf RNR.Value = clsRechnung.RNRintern Then
                        success = True
                    End If
                End If
                '  Rechnung mit YNR suchen
            ElseIf sender Is YNR Or sender Is YNR1 Then
                ' Both YNR and YNR1 must hold a number of at least 1, whichever of the two raised
                ' the call, because the search needs the number and the year together.
                If SearchInputIsValid(YNR) And SearchInputIsValid(YNR1) Then
                    If clsRechnung.YNR = 0 Then
                        Dim rSearch As New clsDataFBeleg(clsDataFBeleg.typFilter.OPKundeFromYNR, clsFakturaBaseData.TableFakturaModul.R, 0, 0, CType(YNR.Value, Long), CType(YNR1.Value, Int32))

                        If rSearch.AnzahlBelege > 0 Then
                            clsRechnung = rSearch
                            success = True
                        Else
                            rSearch = Nothing
                            YNR.Value = DBNull.Value
                        End If

                    ElseIf YNR.Value <> clsRechnung.YNR Or YNR1.Value <> clsRechnung.BelegDatum.Year Then
                        ' Reached when either the number or the year differs from the loaded
                        ' invoice, so the same YNR with a different YNR1 still triggers a new
                        ' search.
                        Dim rSearch As New clsDataFBeleg(clsDataFBeleg.typFilter.OPKundeFromYNR, clsFakturaBaseData.TableFakturaModul.R, 0, 0, CType(YNR.Value, Long), CType(YNR1.Value, Int32))

                        If rSearch.AnzahlBelege > 0 Then
                            clsRechnung = rSearch
                            success = True
                        Else
                            YNR.Value = DBNull.Value
                            rSearch = Nothing
                        End If

                    ElseIf YNR.Value = clsRechnung.YNR Then
                        ' By this point both number and year match, since any difference was
                        ' caught by the previous branch.
                        success = True
                    End If
                End If
                '  Rechnung mit idKunde suchen
            ElseIf sender Is KLID Then
                If SearchInputIsValid(sender) Then
                    If clsRechnung.IDKunde = 0 Then
                        ' The customer search uses the Zahlungen_idKunde filter, and its whole
                        ' result becomes clsRechnung. The other fields are then filled from the
                        ' values that clsRechnung exposes.
                        Dim rSearch As New clsDataFBeleg(clsDataFBeleg.typFilter.Zahlungen_idKunde, clsFakturaBaseData.TableFakturaModul.R, 0, CType(KLID.Value, Long), 0, 0)
                        If rSearch.AnzahlBelege > 0 Then
                            clsRechnung = rSearch
                            success = True
                        Else
                            rSearch = Nothing
                            KLID.Value = DBNull.Value
                        End If
                    ElseIf KLID.Value <> clsRechnung.IDKunde Then
                        Dim rSearch As New clsDataFBeleg(clsDataFBeleg.typFilter.Zahlungen_idKunde, clsFakturaBaseData.TableFakturaModul.R, 0, CType(KLID.Value, Long), 0, 0)
                        If rSearch.AnzahlBelege > 0 Then
                            clsRechnung = rSearch
                            success = True
                        Else
                            rSearch = Nothing
                            KLID.Value = DBNull.Value
                        End If
                    ElseIf KLID.Value = clsRechnung.IDKunde Then
                        success = True
                    Else
                        success = True
                    End If
                End If
            End If

            ' On success, every search editor except the sender is overwritten from clsRechnung,
            ' so the value the user just typed stays untouched. YNR1 receives the year of
            ' BelegDatum.
            If success Then
                If sender IsNot YNR Then
                    YNR.Value = clsRechnung.YNR
                End If
                If sender IsNot RNR Then
                    RNR.Value = clsRechnung.RNRintern
                End If
                If sender IsNot FID Then
                    FID.Value = clsRechnung.ID
                End If
                If sender IsNot KLID Then
                    KLID.Value = clsRechnung.IDKunde
                End If
                If sender IsNot YNR1 Then
                    YNR1.Value = clsRechnung.BelegDatum.Year
                End If
            Else
                ' On failure, the four number fields are cleared while SearchEnabled is False.
                ' YNR1 keeps its value.
                SearchEnabled = False
                YNR.Value = DBNull.Value
                FID.Value = DBNull.Value
                RNR.Value = DBNull.Value
                KLID.Value = DBNull.Value
                SearchEnabled = True
            End If
            '----------------------------------------------------------------------------------------------------------

            Dim RNRLong As Long = 0
            ' After syncing, FID holds clsRechnung.ID on success and DBNull on failure, so a
            ' failed search calls readRData(0).
            If IsNumeric(FID.Value) Then
                If FID.Value > 0 Then
                    RNRLong = CType(FID.Value, Long)
                End If
            End If
            SelectionChanged = False

            readRData(CInt(RNRLong))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' An editor counts as a usable search key only if it holds a number of 1 or more. For example,
    ''' DBNull gives False, 0 gives False and 5 gives True. An exception while checking is reported
    ''' and also gives False.
    ''' </summary>
    Private Function SearchInputIsValid(ByVal e As UltraWinEditors.UltraNumericEditor) As Boolean
        Try
            If Not IsNumeric(e.Value) Then
                Return False
            ElseIf e.Value < 1 Then
                Return False
            End If

            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try
            ' Group-by and other non-data rows are ignored, so getRechnung always reads a real
            ' record from ActiveRow.
            If Not e.Row.IsDataRow Then Exit Sub
            getRechnung()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            Dim i As Integer

            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)

            ' The invoice list is read-only for adding rows and shows no row selectors.
            With UltraGrid1.DisplayLayout.Override
                .AllowAddNew = AllowAddNew.No
                .AllowDelete = DefaultableBoolean.Default
                .RowSelectors = DefaultableBoolean.False

            End With

            With UltraGrid1.DisplayLayout
                ' The value list is added only once, so a later InitializeLayout does not add a
                ' second list with the key "valR".
                If .ValueLists.Count = 0 Then

                    Dim vl As Infragistics.Win.ValueList = New ValueList
                    vl.Key = "valR"
                    i = 1

                    ' Items hold the values "1" to "9". The ValueListItems indexer is zero-based,
                    ' so the picture lines below affect the items with values "2" to "5"; the
                    ' other values show text only.
                    For i = 1 To 9
                        vl.ValueListItems.Add(CStr(i))
                    Next i
                    vl.DisplayStyle = Infragistics.Win.ValueListDisplayStyle.DataValueAndPicture

                    ' Images come from ImageList1 on Stg.frmL, in the order 1, 2, 0, 3 for items 1
                    ' to 4.
                    vl.ValueListItems(1).Appearance.Image = Stg.frmL.ImageList1.Images(1)
                    vl.ValueListItems(2).Appearance.Image = Stg.frmL.ImageList1.Images(2)
                    vl.ValueListItems(3).Appearance.Image = Stg.frmL.ImageList1.Images(0)
                    vl.ValueListItems(4).Appearance.Image = Stg.frmL.ImageList1.Images(3)

                    .ValueLists.Add(vl)
                End If

            End With
            With UltraGrid1.DisplayLayout.Bands(0)
                Dim c As UltraGridColumn
                ' Only the listed columns stay visible, with their captions renamed: FID shows as
                ' "RNR", RNR as "i-NR", YNR as "JNR". All other columns are hidden.
                For i = 0 To .Columns.Count - 1
                    c = .Columns(i)
                    If c.Key = "FID" Then
                        c.Header.Caption = "RNR"
                        SGrid.standardCellFormat(c, True)
                        c.MaxWidth = 75
                    ElseIf c.Key = "RNR" Then
                        c.Header.Caption = "i-NR"
                        c.MaxWidth = 75
                    ElseIf c.Key = "YNR" Then
                        c.Header.Caption = "JNR"
                        c.MaxWidth = 75
                        c.Header.VisiblePosition = 2
                    ElseIf c.Key = "Datum" Then
                        SGrid.standardCellFormat(c, True)
                        c.CellActivation = Activation.Disabled
                    ElseIf c.Key = "GesamtPreis" Then
                        c.Header.Caption = "Brutto"
                        SGrid.standardCellFormat(c, True)
                    ElseIf c.Key = "Status" Then
                        c.Header.Caption = ""
                        ' The status column draws its value through the "valR" list, so a row
                        ' shows a picture where one is set. The column has an empty caption and a
                        ' fixed narrow width.
                        c.ValueList = UltraGrid1.DisplayLayout.ValueLists("valR")
                        c.Style = ColumnStyle.Edit

                        c.CellAppearance.ImageHAlign = HAlign.Center
                        c.MinWidth = 25
                        c.MaxWidth = 30
                    Else
                        c.Hidden = True
                    End If
                    ' Runs after every column is processed, so the final visibility of RNR and YNR
                    ' always comes from UltraOptionRNR, not from the branches above.
                    Call Grid1ColumnsRNR()
                Next i
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Shows at most one of the two number columns. Option value 1 shows RNR, 2 shows YNR, and any
    ''' other value hides both.
    ''' </summary>
    Private Sub Grid1ColumnsRNR()
        Try
            With UltraGrid1.DisplayLayout.Bands(0)
                .Columns("RNR").Hidden = UltraOptionRNR.Value <> 1
                .Columns("YNR").Hidden = UltraOptionRNR.Value <> 2
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub cmdGetRechnung_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGetRechnung.Click
        Try
            ' Both a missing active row and a non-data row make the button do nothing.
            If IsNothing(UltraGrid1.ActiveRow) Then Exit Sub
            If Not UltraGrid1.ActiveRow.IsDataRow Then Exit Sub
            getRechnung()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the invoice from UltraGrid1's active row; every caller first makes sure that row
    ''' exists and is a data row. The step order matters: the type check below reads clsRechnung
    ''' after getBelegFromID, and the proposal needs OPData bound first.
    ''' </summary>
    Private Sub getRechnung()
        Try

            UltraDropDownKunde.Text = SGrid.get_Cell_Text(UltraGrid1.ActiveRow, "Kunde")
            ' Names longer than 8 characters are cut to 8 plus "...". For example, "ABCDEFGHIJ"
            ' becomes "alle Rechnungen ABCDEFGH...". The drop-down text follows only while the
            ' third option is checked.
            If UltraGrid1.ActiveRow.Cells("Kunde").Value.ToString.Length > 8 Then
                UltraOptionList.Items(2).DisplayText = "alle Rechnungen " & UltraGrid1.ActiveRow.Cells("Kunde").Value.ToString.Substring(0, 8) & "..."
                If UltraOptionList.CheckedIndex = 2 Then UltraDropDownList.Text = "alle Rechnungen " & UltraGrid1.ActiveRow.Cells("Kunde").Value.ToString.Substring(0, 8) & "..."
            Else
                UltraOptionList.Items(2).DisplayText = "alle Rechnungen " & UltraGrid1.ActiveRow.Cells("Kunde").Value.ToString
                If UltraOptionList.CheckedIndex = 2 Then UltraDropDownList.Text = "alle Rechnungen " & UltraGrid1.ActiveRow.Cells("Kunde").Value.ToString
            End If


            KLID.Value = SGrid.get_Cell_Integer(UltraGrid1.ActiveRow, "KLID")
            lblKunde.Text = Me.UltraGrid1.ActiveRow.Cells("Anschrift").Value.ToString
            FID.Value = SGrid.get_Cell_Integer(UltraGrid1.ActiveRow, "FID")
            lblRDat.Text = SGrid.get_Cell_Datum(UltraGrid1.ActiveRow, "Datum")
            Brutto.Value = SGrid.get_Cell_Double(UltraGrid1.ActiveRow, "GesamtPreis")
            ' Reloads the shared clsRechnung by the row's FID. The labels and the invoice-type
            ' test below read from it.
            clsRechnung.getBelegFromID(SGrid.get_Cell_Integer(UltraGrid1.ActiveRow, "FID"))


            clsZE = Nothing
            clsMahn = Nothing
            ' Progressive down-payment invoices and final invoices load payments and dunning by
            ' the idARF range with the invoice's WorkflowID. Every other type loads them by the
            ' single invoice ID.
            If clsRechnung.InvoiceType = typeInvoice.AbschlagsrechnungProgressiv Or clsRechnung.InvoiceType = typeInvoice.Schlussrechnung Then
                clsZE = New clsDataZE(typDataRange.idARF, SGrid.get_Cell_Integer(UltraGrid1.ActiveRow, "FID"), , clsRechnung.WorkflowID)
                clsMahn = New clsDataMahn(typDataRange.idARF, SGrid.get_Cell_Integer(UltraGrid1.ActiveRow, "FID"), , clsRechnung.WorkflowID)
            Else
                clsZE = New clsDataZE(typDataRange.idRechnung, SGrid.get_Cell_Integer(UltraGrid1.ActiveRow, "FID"))
                clsMahn = New clsDataMahn(typDataRange.idRechnung, SGrid.get_Cell_Integer(UltraGrid1.ActiveRow, "FID"))

            End If
            UltraGrid3.DataSource = clsZE.ViewAlle(False, True)

            clsRPos = Nothing
            ' Positions are loaded as an invoice, using the row's KzGlp value as the third
            ' argument.
            clsRPos = New clsDataPositionen(SGrid.get_Cell_Integer(UltraGrid1.ActiveRow, "FID"), typFaktura.Rechnung, SGrid.get_Cell_Integer(UltraGrid1.ActiveRow, "KzGlp"))

            lblZZDat.Text = clsRechnung.Fällig.ToString
            lblSKInfo.Text = clsRechnung.ZahlungsZielKurztext
            Call checkFällig()

            ' The previous open-item table is disposed before being replaced, so each invoice
            ' switch frees the last one.
            If Not OPData Is Nothing Then OPData.Dispose()
            OPData = Nothing
            OPData = clsRPos.listOPnachMWST()
            Dim mk As Double
            ' The fee is interest plus charges of all loaded dunning entries. The label is written only for a
            ' positive fee and is otherwise left as it was.
            If clsMahn.AnzahlBelege > 0 Then
                mk = clsMahn.GesamtZinsPlusGebühr(0)
                If mk > 0.0 Then
                    LabelMK.Text = Format(mk, "n")
                End If
            End If


            ' Runs before UltraGrid2 is bound, so the payment data is current when the proposal is
            ' calculated.
            Call read_ZEData()

            With UltraGrid2
                .DataSource = OPData
                ' The first open-item row is activated because calc_Zahlungsvorschlag works from
                ' an active row. With no rows, no proposal is computed.
                If .Rows.Count > 0 Then
                    .Rows(0).Activate()
                    Call calc_Zahlungsvorschlag()
                End If

            End With
            ' The proposal info group appears only when the invoice has more than one open-item
            ' row.
            UGroupInfoZV.Visible = (OPData.Rows.Count > 1)

            ' Runs last, after clsRechnung has been reloaded, so the date check uses the newly
            ' chosen invoice.
            Call checkVeranlagungsdatum()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub UltraGrid2_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles UltraGrid2.DoubleClickRow
        Try
            ' Double-clicking an open-item row recomputes the proposal for that row.
            calc_Zahlungsvorschlag()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraGrid2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
        Try
            Dim i As Integer

            ' Every open-item column is right-aligned with numeric format "N". Only Brutto, Satz
            ' and Saldo stay visible, under the captions "R-Brutto", "MWST" and "OP".
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            With e.Layout.Override
                .RowSelectors = DefaultableBoolean.False
                .HeaderClickAction = HeaderClickAction.Select
            End With

            With e.Layout.Bands(0)
                Dim c As UltraGridColumn
                For i = 0 To .Columns.Count - 1
                    c = .Columns(i)
                    c.CellAppearance.TextHAlign = HAlign.Right
                    c.Format = "N"
                    If c.Key = "Brutto" Then
                        c.Header.Caption = "R-Brutto"
                        c.Header.ToolTipText = "Rechnungsbrutto"
                    ElseIf c.Key = "Satz" Then
                        c.Header.Caption = "MWST"
                        c.MaxWidth = 65
                    ElseIf c.Key = "Saldo" Then
                        c.Header.Caption = "OP"
                    Else
                        c.Hidden = True
                    End If
                Next i
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub cmdGetZV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGetZV.Click
        Try
            ' Without an active open-item row there is nothing to base a proposal on, so the
            ' button does nothing.
            If IsNothing(UltraGrid2.ActiveRow) Then Exit Sub
            calc_Zahlungsvorschlag()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Das Zahlungsdatum (Veranlagungsdatum der Zahlung) liegt nicht vor dem Rechnungsdatum: ein
    ''' früheres Datum wird auf das Rechnungsdatum gesetzt.
    ''' </summary>
    Private Sub checkVeranlagungsdatum()
        Try
            If IsNothing(clsRechnung) Then Exit Sub
            ' A payment date that is empty or not a date is left alone.
            If Not IsDate(Datum.Value) Then Exit Sub
            Dim rDatum As Date = clsRechnung.BelegDatum
            ' A Date compared with Nothing means its default value, so an unset document date
            ' skips the correction. Both sides are cut to .Date, so a payment on the invoice day
            ' at any time of day is kept, while one a day earlier is moved to the invoice day.
            If rDatum <> Nothing AndAlso CDate(Datum.Value).Date < rDatum.Date Then
                Datum.Value = rDatum.Date
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

End Class
