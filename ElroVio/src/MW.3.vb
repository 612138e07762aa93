' Drives the dunning overview: UltraGrid1 lists invoices with their dunning data, and UltraGrid2
' shows the dunning notices for one invoice. On InitializeLayout, UltraGrid1 either builds default
' settings or loads the user's saved layout buffer; both paths end in FixLayoutGrid1 for captions,
' formats, the MS editor and the conditional FID image, and then the OP and GesamtPreis sum
' summaries are rebuilt. Filter changes and row updates refresh the row count in the status bar
' through countGrid1. The FID cell button and a confirmed row double-click both toggle the active
' invoice's dunning flag through setMahnStatus. Deleting in UltraGrid2 needs BeforeRowsDeleted to
' store the invoice number in temFID first, because AfterRowsDeleted saves, reloads and refreshes
' using that stored number.
Imports SDSUtils.Files
Imports CFG
Imports modFaktura
Imports SDS.FTPManager
Imports Infragistics.Win
Imports Infragistics.Win.CalcEngine

Partial Public Class MW
    Inherits System.Windows.Forms.Form

    '---------------------------
    ' Übersicht
    '---------------------------

    Private Sub UltraGrid1_AfterRowFilterChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        ' Recounting after a filter change lets the status bar switch between "n Zeilen" and "x
        ' von y Zeilen".
        Try
            countGrid1()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try


            ' An empty buffer means no layout has been saved for this grid, so the default layout
            ' is built instead of loading one.
            Dim currentlayout As IGGrid.GridLayoutBuffer = User.layoutGridMW

            If currentlayout.IsEmpty Then
                DefaultLayoutGrid1()
            Else
                ' After the buffer is loaded, the FID image rule and the MS editor are assigned
                ' again here, and FixLayoutGrid1 then runs just as it does at the end of
                ' DefaultLayoutGrid1.
                currentlayout.LoadLayoutFromBuffer(UltraGrid1)

                Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn = e.Layout.Bands(0).Columns.Item("FID")
                col.CellAppearance.Image = ImageList1.Images(2)

                Dim condition As IFormulaProvider = col
                Dim vapp As New ConditionValueAppearance
                Dim appearance As New Infragistics.Win.Appearance

                appearance = col.CellAppearance.Clone
                appearance.Image = LabelMS1.Appearance.Image

                ' FID cells normally show ImageList1 image 2; when the row's MS value is at most 1
                ' (e.g. MS = 1), the formula is true and the cell shows LabelMS1's image instead,
                ' matching the tooltip "ausgeschlossen" in MouseEnterElement.
                vapp.Add(New FormulaCondition(condition, "[MS]<=1"), appearance)
                col.ValueBasedAppearance = vapp

                'Editor setz
                With e.Layout.Bands(0).Columns.Item("MS")
                    .EditorComponent = MS
                    .CellAppearance.TextHAlign = HAlign.Left
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                End With

                FixLayoutGrid1()
            End If

            'zusammenfassung festlegen

            With UltraGrid1.DisplayLayout
                ' TopFixed is set only when the band has no summaries yet, i.e. on the first
                ' initialization; later runs keep whatever display area layoutSummen has toggled
                ' to.
                If .Bands(0).Summaries.Count = 0 Then
                    .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.TopFixed
                End If

                ' Clearing before adding means each run ends with exactly the two summaries sumOP
                ' and sumR, however often the layout is initialized.
                .Bands(0).Summaries.Clear()
                .Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.True
                .Override.SummaryFooterSpacingBefore = 5
                .Override.SummaryFooterSpacingAfter = 5

                ' The three arrays are parallel by index: i = 0 sums column OP under key sumOP
                ' with prefix "OP", and i = 1 sums GesamtPreis under sumR; the "n" format adds
                ' group separators and two decimals in the current culture.
                Dim strFeld As String() = {"OP", "GesamtPreis"}
                Dim strSummary As String() = {"sumOP", "sumR"}
                Dim strTitel As String() = {"OP", "R-Brutto,"}
                Dim aktSumm As Infragistics.Win.UltraWinGrid.SummarySettings


                Dim i As Integer
                For i = 0 To strFeld.Length - 1
                    aktSumm = .Bands(0).Summaries.Add(strSummary(i), Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Bands(0).Columns(strFeld(i)), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
                    aktSumm.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                    aktSumm.DisplayFormat = strTitel(i) + ":  {0:n}"
                Next
            End With

        Catch ex As Exception
            sdsMessage(ex.Message, , "Layout")
        End Try
    End Sub

    ''' <summary>
    ''' Commits the edited row through the grid action, then recounts, because a changed value can
    ''' move the row in or out of the active filter.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Me.UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.CommitRowEx)
            countGrid1()
            Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            ' The wait cursor is reset in the error path as well, so a failed save does not leave
            ' it showing.
            Cursor.Current = System.Windows.Forms.Cursors.Default
            sdsMessage(ex.Message, , "Speichern")
        End Try
    End Sub

    Private Sub UltraGrid1_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.ClickCellButton
        Try
            ' FixLayoutGrid1 gives both FID and FIDF a cell button, but only the FID button
            ' toggles the dunning status.
            If e.Cell.Column.Key = "FID" Then
                setMahnStatus()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try
            ' Group-by and other non-data rows are ignored; setMahnStatus works on the grid's
            ' ActiveRow, not on e.Row directly.
            If e.Row.IsDataRow Then
                If sdsMessage("Mahnstatus zurücksetzen?", MsgBoxStyle.OkCancel) = Windows.Forms.DialogResult.OK Then
                    setMahnStatus()
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


    Private Sub UltraGrid1_MouseEnterElement(ByVal sender As System.Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseEnterElement
        Try
            ' GetContext returns Nothing when the pointer is over a header, scrollbar or other
            ' non-cell element.
            Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell = e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell))

            If cell IsNot Nothing Then
                If cell.Row.IsDataRow Then
                    If cell.Column.Key = "FID" Then
                        ' A non-numeric MS, including an empty database value, means no dunning
                        ' key is assigned; for MS above 1 this handler sets no tooltip.
                        If Not IsNumeric(cell.Row.Cells("MS").Value) Then
                            cell.ToolTipText = "Kein Mahnschlüssel eingetragen!"
                        Else
                            If cell.Row.Cells("MS").Value <= 1 Then
                                cell.ToolTipText = "Kunde ist vom Mahnverfahren ausgeschlossen!"
                            End If
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the footer caption from ActiveListing: OP and MV get their own captions, and any other
    ''' listing is treated as suspended dunning.
    ''' </summary>
    Private Sub SetSummaryFooterCpation()
        Try
            With UltraGrid1.DisplayLayout.Bands.Item(0)
                If ActiveListing = TypeDemandListing.OP Then
                    .SummaryFooterCaption = "Offene Posten:"
                Else
                    If ActiveListing = TypeDemandListing.MV Then
                        .SummaryFooterCaption = "Mahnvorschlagsliste:"
                    Else
                        .SummaryFooterCaption = "Mahnung ausgesetzt:"
                    End If
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' The default layout has single-row selection and hides PRID, ZZ and Datum; FixLayoutGrid1
    ''' sets no Hidden value for these three keys, so they stay hidden after it runs.
    ''' </summary>
    Private Sub DefaultLayoutGrid1()
        Try

            StandardGridLayout(UltraGrid1.DisplayLayout, Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn, True)

            With UltraGrid1.DisplayLayout
                .Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            End With

            Dim strHRow As String() = {"PRID", "ZZ", "Datum"}

            With UltraGrid1.DisplayLayout.Bands(0)
                For Each strFN As String In strHRow
                    .Columns(strFN).Hidden = True
                Next
            End With

            'geht das nicht im InitializeLayoutevent
            FixLayoutGrid1()

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub FixLayoutGrid1()
        Try
            With UltraGrid1.DisplayLayout.Bands(0)

                .ScrollTipField = "FID"
                ' Every column first gets the standard filter, cell format and Edit style, then
                ' its key-specific settings; any key not named below is hidden and removed from
                ' the column chooser, so new data columns stay invisible unless added here.
                For i As Integer = 0 To .Columns.Count - 1
                    Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns(i)
                    standardColFilter(col)
                    standardCellFormat(col, True)
                    col.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
                    If col.DataType Is System.Type.GetType("System.DateTime") Then
                    End If

                    ' Same conditional image rule as in InitializeLayout: rows with MS <= 1 show
                    ' LabelMS1's image instead of ImageList1 image 2.
                    If col.Key = "FID" Or col.Key = "FIDF" Then

                        col.Header.Caption = "R-Nr."
                        col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                        col.Width = 85
                        col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                        col.CellAppearance.Image = ImageList1.Images(2)

                        Dim condition As IFormulaProvider = col
                        Dim vapp As New ConditionValueAppearance
                        Dim appearance As New Infragistics.Win.Appearance

                        appearance = col.CellAppearance.Clone
                        appearance.Image = LabelMS1.Appearance.Image

                        vapp.Add(New FormulaCondition(condition, "[MS]<=1"), appearance)
                        col.ValueBasedAppearance = vapp

                    ElseIf col.Key = "RNR" Or col.Key = "RNRF" Then
                        ' Visibility of the internal invoice number follows the global
                        ' showRechnungsNrIntern flag, and JNR/YNR likewise follow
                        ' showFakturaYearIndex.
                        col.Hidden = Not CFG.Globale.showRechnungsNrIntern
                        col.Header.Caption = "i-RNr."
                        col.Header.ToolTipText = "Interne Rechnungsnummer"
                        col.Width = 85
                        col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    ElseIf col.Key = "YNR" Or col.Key = "JNR" Then
                        col.Hidden = Not CFG.Globale.showFakturaYearIndex
                        col.Header.Caption = "JNR"
                        col.Header.ToolTipText = "Jahreskennziffer"
                        col.Width = 85
                        col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                    ElseIf col.Key = "KLID" Then
                        col.Header.Caption = "KNr."
                    ElseIf col.Key = "ZZ" Then
                        col.Header.Caption = "Fällig"
                        col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    ElseIf col.Key = "GesamtPreis" Then
                        col.Header.Caption = "R-Brutto"
                    ElseIf col.Key = "OP" Then

                    ElseIf col.Key = "MK" Then
                        col.Header.Caption = "M.-Kosten"
                        col.Header.ToolTipText = "Mahnkosten: Summe Gebühren und Zinsen"
                        col.Hidden = True

                    ElseIf col.Key = "MS" Then
                        standardColFilterComboEditor(col)
                        col.Header.Caption = "Mahnverfahren"
                        col.Header.ToolTipText = "Dem Kunden zugeordnetes Mahnverfahren."
                        col.Width = 155
                        col.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit

                    ElseIf col.Key = "Mahnbeginn" Then
                        col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                        col.Header.Caption = "Mahnung ab"
                        col.CellAppearance.BackColor = Drawing.Color.Lavender
                        col.CellAppearance.ForeColor = Drawing.Color.Black

                    ElseIf col.Key = "maxS" Then
                        col.Header.Caption = "Stufe"
                    ElseIf col.Key = "MLF" Then
                        ' MLF is given display position 10 but starts hidden; the position applies
                        ' once a user shows it.
                        col.Header.VisiblePosition = 10
                        col.Header.Caption = "nächste M."
                        col.Header.ToolTipText = "Frist bis zur nächsten Mahnung in Tagen."
                        col.Hidden = True
                    ElseIf col.Key = "Datum" Then
                        col.Header.Caption = "R-Datum"
                        col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    ElseIf col.Key = "Kunde" Then
                        col.Width = 275
                    ElseIf col.Key = "Anzahl" Then
                        col.Header.ToolTipText = "Anzahl Mahungen"
                        col.Header.Caption = "Mahnungen"
                        col.Width = 70
                    ElseIf col.Key = "PRID" Then
                        col.Header.Caption = "Projekt"
                        col.Header.ToolTipText = "Projetnummer"
                        col.Width = 65
                        col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        ' Three-section format: positives get group separators (1234 → "1,234" in
                        ' en-US), and the empty literal in the zero section shows 0 as a blank
                        ' cell.
                        col.Format = "##,##0;;''"
                    Else
                        col.Hidden = True
                        col.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    End If
                Next

                ' Formatierung formDef
                Dim fnrFID = CFG.Globale.BelegNrFormatFaktura
                ' Only applies when invoice-number formatting is on for invoices and for lists.
                ' CalcedColumn hides the raw numbers and moves the computed columns FIDF/RNRF/JNR
                ' to the front; otherwise the raw columns keep their place and get the zero-fill
                ' format.
                If fnrFID.R And fnrFID.UseInLists Then
                    If fnrFID.ListFormattingModel = sdsConfiguration.InvoiceNumberFormat.ListFormatting.CalcedColumn Then
                        .Columns("FID").Hidden = True
                        .Columns("FIDF").Header.VisiblePosition = 0
                        .ScrollTipField = "FIDF"
                        StandardColFilterEndsWith(.Columns("FIDF"))

                        ' The RNR and YNR pairs are touched only when the column exists and its
                        ' display flag is on, the same conditions that made them visible in the
                        ' loop.
                        If .Columns.Exists("RNR") And CFG.Globale.showRechnungsNrIntern Then
                            .Columns("RNR").Hidden = True
                            .Columns("RNRF").Header.VisiblePosition = 1
                            StandardColFilterEndsWith(.Columns("RNRF"))
                        End If
                        If .Columns.Exists("YNR") And CFG.Globale.showFakturaYearIndex Then
                            .Columns("YNR").Hidden = True
                            .Columns("JNR").Header.VisiblePosition = 1
                            StandardColFilterEndsWith(.Columns("JNR"))
                        End If
                    Else
                        .Columns("FID").Format = fnrFID.ZeroFillingFormatString
                        StandardColFilterEndsWith(.Columns("FID"))
                        If .Columns.Exists("RNR") And CFG.Globale.showRechnungsNrIntern Then
                            .Columns("RNR").Format = fnrFID.ZeroFillingFormatString
                            StandardColFilterEndsWith(.Columns("RNR"))
                        End If
                        If .Columns.Exists("YNR") And CFG.Globale.showFakturaYearIndex Then
                            .Columns("YNR").Format = fnrFID.ZeroFillingFormatString
                            StandardColFilterEndsWith(.Columns("YNR"))
                        End If
                    End If
                End If

            End With

            ' After the loop, the MS column is bound to the form's MS editor component with
            ' left-aligned text.
            With UltraGrid1.DisplayLayout.Bands(0).Columns("MS")
                'Editor setz
                .EditorComponent = MS
                .CellAppearance.TextHAlign = HAlign.Left
                .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
            End With

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the summary area between TopFixed and None; because InitializeLayout resets it only
    ''' when no summaries exist, the toggled state survives later layout runs.
    ''' </summary>
    Private Sub layoutSummen()
        '-------------------
        ' zusammenfassung festlegen
        '-------------------
        Try


            With UltraGrid1.DisplayLayout.Override
                If .SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.TopFixed Then
                    .SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.None
                Else
                    .SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.TopFixed
                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub
    Private Sub ReadRowDetail(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            With e
                ' The second argument is True only when WorkflowID holds a numeric value; the
                ' detail grid is then bound to the loaded notices sorted by Datum, then FID.
                clsM.loadDatenMahn(.Cells("FID").Value, IsNumeric(.Cells("WorkflowID").Value))
                UltraGrid2.DataSource = clsM.viewMahnungen(False, True, "Datum, FID")

                LabelFID.Text = "Rechnung: " & .Cells("FID").Value.ToString


                DetailInfoARF(.Cells("WorkflowID").Value)
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Counts top-level rows. For example, 10 rows with 4 passing the filter gives "4 von 10
    ''' Zeilen", a single visible row gives "1 Zeile", and an empty grid clears the panel.
    ''' </summary>
    Private Sub countGrid1()
        Try
            With UltraGrid1.Rows
                If .Count > 0 Then
                    Dim gefilterterZeilen As Integer = .FilteredInRowCount
                    Dim Zeilen As Integer = .Count
                    If Zeilen = 1 And gefilterterZeilen = 1 Then
                        UltraStatusBar1.Panels.Item("Anzahl").Text = "1 Zeile"
                    ElseIf Zeilen = gefilterterZeilen Then
                        UltraStatusBar1.Panels.Item("Anzahl").Text = Zeilen.ToString & " Zeilen"
                    Else
                        UltraStatusBar1.Panels.Item("Anzahl").Text = gefilterterZeilen.ToString & " von " & Zeilen.ToString & " Zeilen"
                    End If
                Else
                    UltraStatusBar1.Panels.Item("Anzahl").Text = ""
                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the M flag of the active invoice: 0 becomes -1 and any other value (e.g. -1 or 5)
    ''' becomes 0. The new value is written through clsM first, then put into the cell and committed
    ''' with Update.
    ''' </summary>
    Private Sub setMahnStatus()
        Dim FID As Long
        Dim MS As Integer
        Try
            With UltraGrid1
                If Not .ActiveRow Is Nothing Then
                    If .ActiveRow.IsDataRow Then
                        ' A value in M that cannot convert to Integer throws here and ends in the
                        ' message box, and nothing is written.
                        MS = .ActiveRow.Cells("M").Value
                        FID = .ActiveRow.Cells("FID").Value

                        If MS = 0 Then
                            MS = -1
                        Else
                            MS = 0
                        End If

                        clsM.setMahnStatusRechnung(FID, MS)
                        .ActiveRow.Cells("M").Value = MS

                        .ActiveRow.Update()

                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only after BeforeRowsDeleted has stored temFID. The deletion is saved to "OPMahn", the
    ''' notices for that invoice are reloaded, its status is checked, and the invoice data and OP
    ''' list are refreshed; the status text is shown last, and only if it is not empty.
    ''' </summary>
    Private Sub UltraGrid2_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid2.AfterRowsDeleted
        Try
            clsM.speichernDatenMahn("OPMahn")

            'Mahnung aktualisieren
            clsM.loadDatenMahn(temFID)

            'neuer Countentry
            Dim countent As String = checkStatusRechnung(temFID)
            frmL.InvoiceDataRefresh(clsFakturaBaseData.TableFakturaModul.R)
            refreshOPListe()

            If countent <> "" Then
                sdsMessage(countent)
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Every edit to a dunning row is saved at once to "OPMahn".
    ''' </summary>
    Private Sub UltraGrid2_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid2.AfterRowUpdate
        Try
            clsM.speichernDatenMahn("OPMahn")
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid2_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid2.BeforeRowsDeleted
        Try
            ' The grid's own prompt is replaced by a custom one; both the prompt and temFID use
            ' only the first selected row's FID, even when several rows are deleted.
            e.DisplayPromptMsg = False
            If sdsMessage("Möchten Sie die Mahnung für Rechnung Nr.: " & CStr(e.Rows(0).Cells("FID").Value) & " endgültig löschen?", MsgBoxStyle.OkCancel) = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            Else
                'rechnungsnummer für speichern
                temFID = CStr(e.Rows(0).Cells("FID").Value)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
End Class
