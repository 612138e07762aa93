' Formats the grids on the ZV form and reacts to ribbon-tab changes and to activating,
' double-clicking and deleting rows in UltraGrid3. UltraGrid3_InitializeLayout runs four steps in
' a fixed order: StandardGridLayout, DefaultLayoutAusbuchnung, FixLayoutZE, then
' GridLayoutInvoiceNumbers. Later steps override or extend what earlier ones set. Row deletion
' passes state through the form-level FID field: BeforeRowsDeleted stores the confirmed row's FID,
' and AfterRowsDeleted saves, rechecks that invoice when FID is set, and resets FID to 0. The
' ribbon handler sets ZListe and activeG together, so code that reads activeG sees the grid that
' belongs to the chosen list.
Partial Public Class ZV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs every column of UltraGrid2's first band through standardCellFormat and then adjusts the
    ''' columns whose key it knows. Any column without a branch is hidden, so a new data column
    ''' stays invisible until it gets one here. Sum footers are attached afterwards.
    ''' </summary>
    Private Sub FixLayoutZA()
        Try
            For Each c As Infragistics.Win.UltraWinGrid.UltraGridColumn In UltraGrid2.DisplayLayout.Bands(0).Columns
                standardCellFormat(c, True)
                If c.Key = "Beleg" Then
                    c.Width = 70
                ElseIf c.Key = "SKNR" Then
                    c.Header.Caption = "Konto-Nr."
                    c.Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                    c.Header.ToolTipText = "Sachkonto"
                ElseIf c.Key = "Lieferant" Then
                    c.EditorComponent = Lieferant
                    c.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
                ElseIf c.Key = "Konto" Then
                    c.Header.Caption = "Bank"
                    c.Header.ToolTipText = "Bankkonto"
                    c.EditorComponent = Bank
                    c.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
                ElseIf c.Key = "Betrag" Then
                    c.Header.Caption = "Zahlung"
                ElseIf c.Key = "RDatum" Then
                    c.Header.Caption = "R-Datum"
                ElseIf c.Key = "RNR" Then
                    c.Header.Caption = "R-Nr"
                ElseIf c.Key = "LFNR" Then
                    c.Header.Caption = "Lief-Nr"
                ElseIf c.Header.Caption = "Lieferant" Then
                    c.Width = 180
                ElseIf c.Key = "Vermerk" Then
                    c.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
                    c.Header.Caption = "Text"

                ElseIf c.Key.ToLower = "mwst" Then
                    c.Header.Caption = "MWST"
                    c.Header.ToolTipText = "Mehrwertsteuerbetrag"
                ElseIf c.Key.ToLower = "mwstp" Then
                    c.Header.Caption = "% MWST"
                    c.Header.VisiblePosition = 3
                ElseIf c.Key = "Datum" Then
                    c.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
                Else
                    ' This covers every key not named above, including Netto, which the summary
                    ' loop below still totals.
                    c.Hidden = True

                End If
            Next
            With UltraGrid2.DisplayLayout
                ' Summaries are added only while the band has none, so calling this method again
                ' does not add the sumZE, sumM and sumN keys a second time.
                If .Bands(0).Summaries.Count = 0 Then
                    .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
                    .Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
                    .Override.SummaryFooterSpacingBefore = 5
                    .Override.SummaryFooterSpacingAfter = 5
                    ' The three arrays are parallel and share the index iz: column to total,
                    ' summary key, and label text.
                    Dim clm(), smK(), smF() As String
                    clm = {"Betrag", "MWST", "Netto"}
                    smK = {"sumZE", "sumM", "sumN"}
                    smF = {"Betrag", "MWST", "Netto"}

                    For iz As Integer = 0 To clm.Length - 1
                        Dim cSm As Infragistics.Win.UltraWinGrid.SummarySettings
                        ' UseSummaryPositionColumn puts each total under its own column. If a
                        ' named column is absent, the column lookup throws and the Catch shows the
                        ' message; any summaries added before that point remain.
                        cSm = .Bands(0).Summaries.Add(smK(iz), Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Bands(0).Columns(clm(iz)), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
                        cSm.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                        ' For example, a Betrag sum of 1234.5 is shown as "Betrag:  " followed by
                        ' the number in n format, which has two decimals and group separators in
                        ' the current culture.
                        cSm.DisplayFormat = smF(iz) & ":  {0:n}"
                    Next iz
                End If
            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid3_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid3.AfterRowActivate
        Try
            ' Refreshes the document info for the newly activated row.
            InfoBeleg()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid3_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid3.DoubleClickRow
        Try
            ' IsDataRow is false for group-by and other non-data rows, so only real payment rows
            ' open the editor, in Bearbeiten mode.
            If e.Row.IsDataRow Then
                editZE(sdsDeclarations.editStatus.Bearbeiten, e.Row)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub UltraGrid3_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid3.InitializeLayout
        Try
            ' The order matters: the later calls override what StandardGridLayout sets, and
            ' FixLayoutZE adds the Netto and mwstbetrag columns that GridLayoutInvoiceNumbers does
            ' not touch.
            StandardGridLayout(e.Layout, Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn, True)
            DefaultLayoutAusbuchnung()
            FixLayoutZE(e.Layout.Bands(0))
            GridLayoutInvoiceNumbers(e.Layout.Bands(0))
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid3_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid3.AfterRowsDeleted
        Try
            ' The save runs before the status check, so checkStatusRechnung sees the data after
            ' the deletion.
            clsZE.speichernZE(Nothing, True)
            ' Both conditions are evaluated because And does not short-circuit. The invoice is
            ' rechecked only when BeforeRowsDeleted stored a non-empty FID other than "0".
            If FID <> "" And FID <> "0" Then
                checkStatusRechnung(FID)
            End If
            ' Resetting FID to 0 means a later deletion without a confirmed FID does not recheck
            ' the previous invoice again.
            FID = 0
            InfoRows()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid3_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid3.BeforeRowsDeleted
        Try
            ' This suppresses the grid's built-in prompt, so the user sees only the German
            ' confirmation below.
            e.DisplayPromptMsg = False
            If sdsMessage("Wollen Sie den Zahlungsbeleg endgültig löschen?", MsgBoxStyle.OkCancel, Nothing) = DialogResult.OK Then
                ' Only the first row's FID is kept, so when several rows are deleted at once, only
                ' that row's invoice is rechecked afterwards.
                FID = e.Rows(0).Cells("FID").Value
            Else
                ' Cancelling keeps the rows, and FID keeps whatever value it already had.
                e.Cancel = True
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub DefaultLayoutAusbuchnung()
        Try
            With UltraGrid3.DisplayLayout.Bands(0)
                ' This runs after StandardGridLayout in UltraGrid3_InitializeLayout and replaces
                ' the ExtendLastColumn auto-fit set there.
                .Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
                .Columns("Konto").Hidden = True
                .Columns("Skonto").Hidden = True
                ' The Exists guards matter on the first layout: if the data source has no Netto or
                ' mwstbetrag, FixLayoutZE only adds them later, and they then stay visible.
                If .Columns.Exists("Netto") Then .Columns("Netto").Hidden = True
                If .Columns.Exists("mwstbetrag") Then .Columns("mwstbetrag").Hidden = True

                ' SKNR and Kontobezeichnung sit at positions 6 and 7, after the computed Netto (5)
                ' and mwstbetrag (6) columns that FixLayoutZE places.
                .Columns("SKNR").Header.VisiblePosition = 6
                .Columns("Kontobezeichnung").Header.VisiblePosition = 7
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Takes a band rather than a fixed grid; the UltraGrid1 check inside shows it is meant for
    ''' more than UltraGrid3. It formats and filters each column, adds the computed Netto and
    ''' mwstbetrag columns if they are missing, and attaches totals.
    ''' </summary>
    Private Sub FixLayoutZE(ByVal bnd As Infragistics.Win.UltraWinGrid.UltraGridBand)
        Try
            With bnd
                For Each c As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Columns
                    standardCellFormat(c, True)
                    standardColFilter(c)
                    If c.Key = "ZID" Then
                        c.Header.Caption = "Beleg"
                        ' The document icons are applied only when the band belongs to UltraGrid1.
                        If bnd.Layout.Grid Is UltraGrid1 Then
                            c.CellAppearance.Image = ImageList1.Images(1)
                            With c

                                Dim cnd As Infragistics.Win.ConditionValueAppearance = New Infragistics.Win.ConditionValueAppearance

                                Dim apnr As New Infragistics.Win.Appearance
                                ' The clone keeps the base cell appearance, with image 1,
                                ' unchanged, so only rows that meet the condition switch to image
                                ' 0.
                                apnr = CType(.CellAppearance.Clone, Infragistics.Win.Appearance)
                                apnr.Image = ImageList1.Images(0)
                                ' The condition holds when FID is null or 0, and those rows show
                                ' ImageList1 image 0 in the Beleg column.
                                cnd.Add(New Infragistics.Win.FormulaCondition(c, "or(isnull([FID]),[FID]=0)"), apnr)
                                c.ValueBasedAppearance = cnd



                            End With


                        End If
                    ElseIf c.Key = "Betrag" Then
                        c.Header.Caption = "Zahlung"
                    ElseIf c.Key = "Skonto" Then
                    ElseIf c.Key = "KLID" Then
                        c.Header.Caption = "K-Nr"
                    ElseIf c.Key = "Kunde" Then
                        c.Header.ToolTipText = "Rechnungskunde"
                    ElseIf c.Key.ToLower = "mwst" Then
                        c.Header.Caption = "% MWST"
                    ElseIf c.Key = "Datum" Then
                        c.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
                    ElseIf c.Key = "Vermerk" Then
                        c.Header.Caption = "Text"
                        c.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
                    ElseIf c.Key = "SKNR" Then
                        c.Header.Caption = "Konto-Nr."
                        c.Header.ToolTipText = "Sachkonto"
                        c.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    ElseIf c.Key = "Konto" Then
                        c.Header.Caption = "Bank"
                        c.Header.ToolTipText = "Bankkonto"
                        c.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
                        c.EditorComponent = Bank
                        c.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
                    ElseIf c.Key = "Netto" Or c.Key = "mwstbetrag" Or c.Key = "Kontobezeichnung" Then
                    Else
                        ' Skonto, Netto, mwstbetrag and Kontobezeichnung have empty branches
                        ' above, so they keep their current visibility. Every other unmatched
                        ' column is hidden and kept out of the column chooser.
                        c.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                        c.Hidden = True
                    End If
                Next
                ' Netto is computed from the MWST percentage column, which is captioned "% MWST"
                ' above.
                If Not .Columns.Exists("Netto") Then
                    Dim colNetto As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns.Add("Netto")
                    With colNetto
                        .DataType = GetType(Double)
                        ' For example, with Betrag 119 and MWST 19: 119/(100+19)*100 gives Netto
                        ' 100.00. With MWST 0 or less, Netto equals Betrag.
                        .Formula = "if([MWST]>0,round(([Betrag]/(100+[MWST]))*100,2),[Betrag])"
                        standardCellFormat(colNetto, True)
                        standardColFilter(colNetto)
                        .Header.VisiblePosition = 5
                    End With
                End If

                If Not .Columns.Exists("mwstbetrag") Then
                    ' The key is mwstbetrag and the caption is MWST. The caption distinguishes
                    ' this amount from the MWST percentage column.
                    Dim colMwst As Infragistics.Win.UltraWinGrid.UltraGridColumn = .Columns.Add("mwstbetrag", "MWST")
                    With colMwst
                        .DataType = GetType(Double)
                        ' This formula depends on Netto, so Netto must exist first. With the
                        ' numbers above it gives 119 - 100 = 19.
                        .Formula = "[Betrag]-[Netto]"
                        standardCellFormat(colMwst, True)
                        standardColFilter(colMwst)
                        .Header.VisiblePosition = 6
                    End With
                End If
            End With
            ' Totals are placed on the layout of the band that was passed in. The Count = 0
            ' check adds the sumZE/sumM/sumN keys only once.
            With bnd.Layout
                If .Bands(0).Summaries.Count = 0 Then
                    .Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
                    .Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
                    .Override.SummaryFooterSpacingBefore = 5
                    .Override.SummaryFooterSpacingAfter = 5
                    Dim clm(), smK(), smF() As String
                    ' The tax total sums the computed mwstbetrag column but is labelled MWST. In
                    ' FixLayoutZA the same key, sumM, totals a column keyed MWST.
                    clm = {"Betrag", "mwstbetrag", "Netto"}
                    smK = {"sumZE", "sumM", "sumN"}
                    smF = {"Betrag", "MWST", "Netto"}

                    For iz As Integer = 0 To clm.Length - 1
                        Dim cSm As Infragistics.Win.UltraWinGrid.SummarySettings
                        cSm = .Bands(0).Summaries.Add(smK(iz), Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Bands(0).Columns(clm(iz)), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
                        cSm.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                        cSm.DisplayFormat = smF(iz) & ":  {0:n}"
                    Next iz
                End If
            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The parameter e is a band, not event arguments. This method chooses which invoice-number
    ''' columns are visible and how they are formatted, based on CFG.Globale.BelegNrFormatFaktura. A
    ''' missing column key throws, and the error is shown through sdsMessage.
    ''' </summary>
    Private Sub GridLayoutInvoiceNumbers(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridBand)
        Try
            With e
                Dim nrFormat As sdsConfiguration.InvoiceNumberFormat = CFG.Globale.BelegNrFormatFaktura
                ' There are three paths: the calculated-column model, raw columns with zero-fill
                ' formatting, or raw columns without formatting when R and UseInLists are not both
                ' set.
                If nrFormat.R And nrFormat.UseInLists Then
                    If nrFormat.ListFormattingModel = sdsConfiguration.InvoiceNumberFormat.ListFormatting.CalcedColumn Then
                        .Columns("FID").Hidden = True
                        ' FIDF, RNRF and JNR take over the header positions of FID, RNR and YNR.
                        ' The positions can still be read after those columns are hidden.
                        .Columns("FIDF").Header.VisiblePosition = .Columns("FID").Header.VisiblePosition
                        .Columns("FIDF").Header.Caption = "R-Nr."
                        .Columns("FIDF").Hidden = False
                        StandardColFilterEndsWith(.Columns("FIDF"))
                        .Columns("RNR").Hidden = True
                        .Columns("YNR").Hidden = True

                        If CFG.Globale.showRechnungsNrIntern Then
                            .Columns("RNRF").Header.VisiblePosition = .Columns("RNR").Header.VisiblePosition
                            .Columns("RNRF").Header.Caption = "i-RNr."
                            .Columns("RNRF").Header.ToolTipText = "Interne Rechnungsnummer"
                            .Columns("RNRF").Hidden = False
                            StandardColFilterEndsWith(.Columns("RNRF"))
                        Else
                            .Columns("RNRF").Hidden = True
                        End If

                        If CFG.Globale.showFakturaYearIndex Then
                            ' JNR keeps its own caption and gets only a tooltip here, unlike YNR
                            ' in the other paths, where it is captioned Jahresindex.
                            .Columns("JNR").Header.VisiblePosition = .Columns("YNR").Header.VisiblePosition
                            .Columns("JNR").Header.ToolTipText = "Jahresindex"
                            .Columns("JNR").Hidden = False
                            StandardColFilterEndsWith(.Columns("JNR"))
                        Else
                            .Columns("JNR").Hidden = True
                        End If
                    Else
                        ' The raw numeric columns are shown with ZeroFillingFormatString applied,
                        ' and only when their display setting is on.
                        .Columns("FID").Hidden = False
                        .Columns("FID").Header.Caption = "R-Nr."
                        .Columns("FID").Format = nrFormat.ZeroFillingFormatString
                        StandardColFilterEndsWith(.Columns("FID"))


                        If CFG.Globale.showRechnungsNrIntern Then
                            .Columns("RNR").Hidden = False
                            .Columns("RNR").Format = nrFormat.ZeroFillingFormatString
                            .Columns("RNR").Header.Caption = "i-RNr."
                            .Columns("RNR").Header.ToolTipText = "Interne Rechnungsnummer"
                            StandardColFilterEndsWith(.Columns("RNR"))
                        Else
                            .Columns("RNR").Hidden = True
                        End If

                        If CFG.Globale.showFakturaYearIndex Then
                            .Columns("YNR").Hidden = False
                            .Columns("YNR").Format = nrFormat.ZeroFillingFormatString
                            .Columns("YNR").Header.Caption = "Jahresindex"
                            StandardColFilterEndsWith(.Columns("YNR"))
                        Else
                            .Columns("YNR").Hidden = True
                        End If
                    End If
                Else
                    ' The raw columns keep their default number format in this path; only captions
                    ' and visibility are set.
                    .Columns("FID").Header.Caption = "R-Nr."
                    .Columns("FID").Hidden = False
                    If CFG.Globale.showRechnungsNrIntern Then
                        .Columns("RNR").Hidden = False
                        .Columns("RNR").Header.Caption = "i-RNr."
                        .Columns("RNR").Header.ToolTipText = "Interne Rechnungsnummer"
                    Else
                        .Columns("RNR").Hidden = True
                    End If

                    If CFG.Globale.showFakturaYearIndex Then
                        .Columns("YNR").Hidden = False
                        .Columns("YNR").Header.Caption = "Jahresindex"
                    Else
                        .Columns("YNR").Hidden = True
                    End If

                End If

            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Private Sub UltraToolbarsManager1_AfterRibbonTabSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.RibbonTabEventArgs) Handles UltraToolbarsManager1.AfterRibbonTabSelected
        Try
            With Me
                ' With no tabs nothing is changed or refreshed.
                If .UltraTabControl1.Tabs.Count > 0 Then
                    ' The ribbon keys map to tab pages 0, 1 and 2, and each one switches ZListe
                    ' and activeG together.
                    If e.Tab.Key = "Zahlungseingang" Then
                        .UltraTabControl1.Tabs(0).Selected = True
                        .ZListe = sdsDeclarations.typZahlungsVerkehr.Zahlungseingang
                        .activeG = .UltraGrid1
                    ElseIf e.Tab.Key = "Zahlungsausgang" Then
                        .UltraTabControl1.Tabs(1).Selected = True
                        .ZListe = sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang
                        .activeG = .UltraGrid2
                    ElseIf e.Tab.Key = "Ausbuchungen" Then
                        .UltraTabControl1.Tabs(2).Selected = True
                        .ZListe = sdsDeclarations.typZahlungsVerkehr.Ausbuchungen
                        .activeG = .UltraGrid3
                    End If
                    ' These refresh calls run even when no key matched, in which case ZListe and
                    ' activeG keep their previous values.
                    .InfoBeleg()
                    .InfoRows()
                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
