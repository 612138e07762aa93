' Wires the event handlers of the main window for the dunning list, the dunning-cost list, the
' project detail tree and the form's load and close lifecycle. Dunning costs are reached through
' the ribbon tab "MK". Until the first data load that tab initializes the date range editor. Its
' DateRangeChanged event fills a new cdMK, adds a computed difference column and binds a read-only
' sorted view. countGridMK then writes the row count into LabelCountMK, and it runs again whenever
' a filter changes. DetailInfoARF loads three detail tables into cdProjectPrev and hangs them
' under a three-row category table through relations, which UltraGrid3's layout handler then
' formats band by band. Each handler catches its own exceptions and only shows the message, so a
' failure stops that handler without reaching the caller.
Imports SDS.Configuration
Imports SDS.CalxExtensions
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports ElroVio.SQLEngine
Imports ElroVio.SQLEngine.SQLStrings
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Shared
Imports ElroVio.sdsConfiguration


Partial Public Class MW
    Inherits System.Windows.Forms.Form

#Region "Variablen"

#End Region

#Region "Mahnliste"

    Private Sub UltraGrid2_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid2.DoubleClickRow
        Try

            ' Only data rows open the dunning editor, so double-clicks on group-by or other
            ' non-data rows are ignored.
            If e.Row.IsDataRow Then
                editMahnung()

            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
                                             Handles UltraGrid2.InitializeLayout
        Try

            ' The shared layout is applied first so that the column settings below override it
            ' rather than being overwritten by it.
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.None, False)
            With e.Layout
                .Override.RowSelectors = DefaultableBoolean.False
            End With
            ' Only Datum, Geb and Zins stay visible. Any other column the data source delivers is
            ' hidden, so a new query column stays invisible until a Case is added for it.
            For Each glc As UltraGridColumn In e.Layout.Bands(0).Columns
                Select Case glc.Key
                    Case "Datum"
                        SGrid.standardCellFormat(glc, True)
                        glc.Header.Caption = "Mahndatum"
                        glc.Header.VisiblePosition = 0
                        glc.Width = 90
                    Case "Geb"
                        SGrid.standardCellFormat(glc, True)
                        glc.Header.Caption = "Gebühr"
                        glc.Width = 75
                    Case "Zins"
                        SGrid.standardCellFormat(glc, True)
                        ' 75I is just the Integer literal 75, the same width as Geb.
                        glc.Width = 75I
                    Case Else
                        glc.Hidden = True
                End Select
            Next
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Mahnkostenliste"

    Private Sub UltraGridMK_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) _
                                                 Handles UltraGridMK.AfterRowFilterChanged
        Try
            ' Recounting after each filter change keeps the label's "visible of total" figures in
            ' step with the grid.
            countGridMK()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UltraGridMK_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGridMK.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.None, True)
            e.Layout.Override.ColumnSizingArea = ColumnSizingArea.EntireColumn
            For Each glc As UltraGridColumn In e.Layout.Bands(0).Columns
                standardCellFormat(glc, True)
                standardColFilter(glc)
                With glc
                    ' Each pair of keys gets the same treatment, so the caption and visibility
                    ' apply whichever of the two column names the loaded query returns.
                    If glc.Key = "FID" Or glc.Key = "FIDF" Then
                        .Header.Caption = "R-Nr."
                    ElseIf glc.Key = "RNR" Or glc.Key = "RNRF" Then
                        ' Visibility of the internal invoice number follows a global setting,
                        ' checked each time the layout is initialized.
                        .Hidden = Not CFG.Globale.showRechnungsNrIntern
                        .Header.Caption = "i-RNr."
                        .Header.ToolTipText = "Interne Rechnungsnummer"
                        .Width = 85
                        .CellAppearance.TextHAlign = HAlign.Right
                    ElseIf glc.Key = "YNR" Or glc.Key = "JNR" Then
                        .Hidden = Not CFG.Globale.showFakturaYearIndex
                        .Header.Caption = "JNR"
                        .Header.ToolTipText = "Jahreskennziffer"
                        .Width = 85
                        .CellAppearance.TextHAlign = HAlign.Right
                    ElseIf glc.Key = "Geb" Then
                        .Header.Caption = "Gebühren"
                        .Header.ToolTipText = "Mahngebühren"
                    ElseIf glc.Key = "ZE" Then
                        .Header.Caption = "Bezahlt"
                    ElseIf glc.Key = "Datum" Then
                        ' The positions 10, 11 and 12 put the invoice date, the customer number
                        ' and the customer name in that order, after columns with lower positions.
                        .Header.VisiblePosition = 10
                        .Header.Caption = "R-Datum"
                        .Header.ToolTipText = "Rechnungsdatum"
                    ElseIf glc.Key = "KLID" Then
                        .Header.VisiblePosition = 11
                        .Header.Caption = "KNr."
                        .Header.ToolTipText = "Adress-ID des Kunden"
                    ElseIf glc.Key = "Kunde" Then
                        .Width = 150
                        .Header.VisiblePosition = 12
                    End If
                End With
            Next

            ' InitializeLayout runs again on every rebind, and each date range change rebinds. The
            ' summaries are therefore cleared and re-added each time, so Add never meets keys left
            ' over from the previous binding. The display area is set only when no summaries
            ' existed yet, which is the first pass.
            With UltraGridMK.DisplayLayout
                If .Bands(0).Summaries.Count = 0 Then
                    .Override.SummaryDisplayArea = SummaryDisplayAreas.GroupByRowsFooter
                End If
                .Bands(0).Summaries.Clear()

                .Override.SummaryFooterCaptionVisible = DefaultableBoolean.True
                .Bands(0).SummaryFooterCaption = "Summen:"
                .Override.SummaryFooterSpacingBefore = 5
                .Override.SummaryFooterSpacingAfter = 5

                ' The three arrays are parallel and indexed by i. captions holds the column keys
                ' to sum, fields holds the summary keys and captionsMK holds the labels. For
                ' example, i = 3 sums column "ZE" under key "sZE", and a total of 1234.5 shows as
                ' "Bezahlt: 1,234.50" in an en-US culture. Every key in captions must exist as a
                ' column, and "Differenz" exists because the date range handler adds it before
                ' binding.
                Dim captions() As String = New String() {"Zins", "Geb", "Gesamt", "ZE", "Differenz"}
                Dim fields() As String = New String() {"sZins", "sGeb", "sGes", "sZE", "sDiff"}
                Dim captionsMK() As String = New String() {"Zins", "Gebühren", "Gesamt", "Bezahlt", "Differenz"}
                For i As Integer = 0 To captions.Length - 1
                    With .Bands.Item(0).Summaries.Add(fields(i), Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Bands.Item(0).Columns(captions(i)), SummaryPosition.UseSummaryPositionColumn)
                        .Appearance.TextHAlign = HAlign.Right
                        .DisplayFormat = captionsMK(i) & ": {0:n}"
                    End With
                Next
            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SdsDateRangeMK_DateRangeChanged(ByVal e As sdsDateRangeEditor.sdsDateRangeEventArgs) Handles SdsDateRangeMK.DateRangeChanged
        Try
            ' A fresh operator replaces the previous data on every range change. It also makes
            ' cdMK non-Nothing, which stops the ribbon handler from initializing the date editor
            ' again.
            cdMK = New clsDataOperator
            With cdMK
                ' The date range editor builds a condition on column R.Datum, which
                ' MahnkostenListe uses to produce the SQL loaded into table "MK".
                .loadDaten("MK", MahnkostenListe(e.DateSpan.sqlDateRangeYear("R.Datum")), False)

                With .DataSet1.Tables("MK").Columns
                    ' The guard keeps Add from failing if the table already has the column. The
                    ' expression column treats a missing payment as zero. For example, Gesamt 120
                    ' with ZE DBNull gives 120, and with ZE 50 it gives 70.
                    If Not .Contains("Differenz") Then
                        .Add("Differenz", GetType(Double), "Gesamt-isnull(ZE,0)")
                    End If
                End With
                ' The view sorts by descending FID and blocks delete, edit and new, so the grid
                ' cannot change the loaded table through it.
                Dim dv As New DataView(.DataSet1.Tables("MK"))
                With dv
                    .Sort = "FID desc"
                    .AllowDelete = False
                    .AllowEdit = False
                    .AllowNew = False
                End With
                Me.UltraGridMK.DataSource = dv

                ' The count is taken after binding so the label reflects the new rows.
                countGridMK()

            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the grid's top-level rows against those passing the current filter. For example, 10
    ''' rows with 4 filtered in gives "4 von 10 Zeilen", 10 of 10 gives "10 Zeilen", 1 of 1 gives "1
    ''' Zeile" and an empty grid clears the label. The case of 1 row with 0 visible falls through to
    ''' "0 von 1 Zeilen".
    ''' </summary>
    Private Sub countGridMK()
        Try
            Dim R As Infragistics.Win.UltraWinGrid.RowsCollection = UltraGridMK.Rows
            If R.Count > 0 Then
                Dim _count, _visiblerow As Integer
                _count = R.Count
                _visiblerow = R.FilteredInRowCount
                If _count = 1 And _visiblerow = 1 Then
                    LabelCountMK.Text = "1 Zeile"
                ElseIf _count = _visiblerow Then
                    LabelCountMK.Text = _count.ToString & " Zeilen"
                Else
                    LabelCountMK.Text = _visiblerow.ToString & " von " & _count.ToString & " Zeilen"
                End If
            Else
                LabelCountMK.Text = ""
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Projekt-Tab"

    Private Sub DetailInfoARF(ByVal WorklfowID As Object)
        Try
            ' The detail panel is collapsed only for DBNull. A non-numeric, non-DBNull value shows
            ' the panel but loads nothing.
            SplitContainer2.Panel2Collapsed = IsDBNull(WorklfowID)
            If IsNumeric(WorklfowID) Then
                ' The three result sets for the same id go into cdProjectPrev's DataSet as ARFR,
                ' ARFZE and ARFDUN. The relations and the grid bands below depend on exactly these
                ' table names.
                cdProjectPrev.loadDaten("ARFR", IARF.DataIARF.DetailListR(CLng(WorklfowID)), False)
                cdProjectPrev.loadDaten("ARFZE", IARF.DataIARF.DetailListZE(CLng(WorklfowID)), False)
                cdProjectPrev.loadDaten("ARFDUN", IARF.DataIARF.DetailListDUN(CLng(WorklfowID)), False)

                ' DRNR is the displayed invoice number. If the configured format applies to module
                ' R, DRNR is an expression built from the source id; otherwise it simply copies
                ' the id. Invoices use FID and dunning rows use ARFID, and both check the format
                ' against module R.
                Dim numberFormat As InvoiceNumberFormat = CFG.Globale.BelegNrFormatFaktura

                With cdProjectPrev.DataSet1.Tables("ARFR").Columns
                    If Not .Contains("DRNR") Then
                        If numberFormat.UseFor(clsFakturaBaseData.TableFakturaModul.R) Then
                            .Add("DRNR", GetType(Long), numberFormat.ToColumnFormatExpression("FID"))
                        Else
                            .Add("DRNR", GetType(Long), "FID")
                        End If
                    End If
                End With

                With cdProjectPrev.DataSet1.Tables("ARFDUN").Columns
                    If Not .Contains("DRNR") Then
                        If numberFormat.UseFor(clsFakturaBaseData.TableFakturaModul.R) Then
                            .Add("DRNR", GetType(Long), numberFormat.ToColumnFormatExpression("ARFID"))
                        Else
                            .Add("DRNR", GetType(Long), "ARFID")
                        End If
                    End If
                End With

                Dim sd As DataSet = cdProjectPrev.DataSet1
                Dim td As DataTable

                ' The category table and its three relations are created only once per DataSet,
                ' and later calls just rebind. Each relation links id 1, 2 or 3 to the child's
                ' kPreview, so for example an ARFR row with kPreview = 1 appears under
                ' "Rechnungen". Passing False creates no constraints, so child rows whose kPreview
                ' matches no category raise no error; they simply do not appear.
                If Not sd.Tables.Contains("PDetails") Then
                    sd.Tables.Add("PDetails")
                    td = sd.Tables("PDetails")

                    With td
                        .Columns.Add("id", GetType(Int32))
                        .Columns.Add("Projektdetail")

                        With .Rows
                            .Add(1, "Rechnungen")
                            .Add(2, "Zahlungsverkehr")
                            .Add(3, "Mahnungen")
                        End With

                    End With

                    With sd.Relations
                        ' The relation names become the child band keys, and the double-click
                        ' handler relies on the key "DUN". The layout handler configures Bands(1)
                        ' to Bands(3) as invoices, payments and dunning, in the order the
                        ' relations are added here.
                        .Add("PD", sd.Tables("PDetails").Columns("id"), sd.Tables("ARFR").Columns("kPreview"), False)
                        .Add("ZE", sd.Tables("PDetails").Columns("id"), sd.Tables("ARFZE").Columns("kPreview"), False)
                        .Add("DUN", sd.Tables("PDetails").Columns("id"), sd.Tables("ARFDUN").Columns("kPreview"), False)
                    End With
                End If
                ' A new view is bound on each call, which fires UltraGrid3's InitializeLayout
                ' again.
                Dim pdv As DataView = New DataView(sd.Tables("PDetails"))
                With pdv
                    .AllowDelete = False
                    .AllowEdit = False
                End With

                Me.UltraGrid3.DataSource = pdv
                ' Passing True expands all levels, so every category shows its detail rows right
                ' away.
                UltraGrid3.Rows.ExpandAll(True)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid3_DoubleClickRow(ByVal sender As System.Object, ByVal e As DoubleClickRowEventArgs) Handles UltraGrid3.DoubleClickRow
        Try
            ' Only rows in the dunning child band trigger printing. Double-clicks on categories,
            ' invoices or payments do nothing.
            If e.Row.Band.Key = "DUN" Then
                druckMahnung(e.Row)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid3_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid3.InitializeLayout
        Try
            With e.Layout.Override
                .ColumnSizingArea = ColumnSizingArea.EntireColumn
                .AllowColSizing = AllowColSizing.Free
                .CellClickAction = CellClickAction.RowSelect
                .RowSelectors = DefaultableBoolean.False
                .ExpansionIndicator = ShowExpansionIndicator.CheckOnExpand
                .SummaryDisplayArea = SummaryDisplayAreas.GroupByRowsFooter
                .SummaryFooterCaptionVisible = DefaultableBoolean.True
                .SummaryFooterSpacingBefore = 3
                .SummaryFooterSpacingAfter = 3
            End With

            ' Band 0 is the category table: headers are hidden and only the category name is
            ' shown.
            With e.Layout.Bands(0)
                .ColHeadersVisible = False
                .Columns.Item("id").Hidden = True
                .Columns.Item(1).Width = 150
            End With


            ' The invoice band keeps only DRNR, Datum and Brutto visible. The date column is
            ' disabled so it cannot be activated.
            For Each glc As UltraGridColumn In e.Layout.Bands(1).Columns

                With glc
                    If glc.Key = "DRNR" Then
                        .Header.Caption = "Rechnung"
                        .Header.VisiblePosition = 0
                        .Width = 80
                    ElseIf glc.Key = "Datum" Then
                        standardCellFormat(glc, True)
                        .CellActivation = Activation.Disabled
                        .Width = 70
                    ElseIf glc.Key = "Brutto" Then
                        standardCellFormat(glc, True)
                        .Width = 90
                    Else
                        .Hidden = True
                    End If
                End With

            Next

            ' The payment band keeps only Datum, ZE (captioned "Betrag") and Skonto visible.
            For Each glc As UltraGridColumn In e.Layout.Bands(2).Columns

                With glc
                    If glc.Key = "Datum" Then
                        standardCellFormat(glc, True)
                        .CellActivation = Activation.Disabled
                        .Width = 70
                    ElseIf glc.Key = "ZE" Then
                        .Header.Caption = "Betrag"
                        standardCellFormat(glc, True)
                        .Width = 90
                    ElseIf glc.Key = "Skonto" Then
                        standardCellFormat(glc, True)
                        .Width = 65
                    Else
                        .Hidden = True
                    End If
                End With

            Next

            For Each glc As UltraGridColumn In e.Layout.Bands(3).Columns

                With glc
                    If glc.Key = "DRNR" Then
                        .Header.Caption = "Rechnung"
                        .Header.VisiblePosition = 0
                        .Width = 80
                    ElseIf glc.Key = "Datum" Then
                        standardCellFormat(glc, True)
                        .Width = 70
                        .CellActivation = Activation.Disabled
                    ElseIf glc.Key = "MK" Then
                        .Header.Caption = "Mahnkosten"
                        standardCellFormat(glc, True)
                        .Width = 90
                    ElseIf Not glc.Key = "MID" Then
                        .Hidden = True
                    End If
                End With

            Next

            With UltraGrid3.DisplayLayout
                ' Summaries are added only when the band has none yet. Because this handler runs
                ' on every rebind, this check is what prevents duplicates here, whereas
                ' UltraGridMK clears its summaries and adds them again.
                If .Bands(1).Summaries.Count = 0 Then
                    .Bands(1).SummaryFooterCaption = "Projektsumme:"
                    With .Bands(1).Summaries.Add("sumR", SummaryType.Sum, .Bands(1).Columns("Brutto"), SummaryPosition.UseSummaryPositionColumn)
                        .Appearance.TextHAlign = HAlign.Right
                        .DisplayFormat = "{0:n}"
                    End With

                End If
                If .Bands(2).Summaries.Count = 0 Then
                    .Bands(2).SummaryFooterCaption = "Ausgleich gesamt:"
                    With .Bands(2).Summaries.Add("sumZE", SummaryType.Sum, .Bands(2).Columns("Betrag"), SummaryPosition.UseSummaryPositionColumn)
                        ' The payment and dunning totals are fixed at the bottom, while the
                        ' invoice total uses the override's footer area.
                        .SummaryDisplayArea = SummaryDisplayAreas.BottomFixed
                        .Appearance.TextHAlign = HAlign.Right
                        .DisplayFormat = "{0:n}"
                    End With

                End If
                If .Bands(3).Summaries.Count = 0 Then
                    .Bands(3).SummaryFooterCaption = "Mahnkosten gesamt:"
                    With .Bands(3).Summaries.Add("sumDUN", SummaryType.Sum, .Bands(3).Columns("MK"), SummaryPosition.UseSummaryPositionColumn)
                        .SummaryDisplayArea = SummaryDisplayAreas.BottomFixed
                        .Appearance.TextHAlign = HAlign.Right
                        .DisplayFormat = "{0:n}"
                    End With
                End If
            End With


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "MainWindow-Form"

    Private Sub MW_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                              Handles Me.FormClosing
        Try
            ' Filters are cleared before the layout is stored in the user configuration, so the
            ' saved layout carries no active filters. Reversing the order would save them.
            With UltraGrid1.DisplayLayout.Bands(0)
                .ColumnFilters.ClearAllFilters()
            End With
            CFG.User.layoutGridMW = New IGGrid.GridLayoutBuffer(UltraGrid1)

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub MW_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
                     Handles MyBase.Load
        Try
            ' On working areas wider than 1000 pixels the splitter sits 300 pixels from the right
            ' edge; for example, a width of 1920 gives 1620. Narrower screens keep the designer's
            ' distance.
            If Screen.PrimaryScreen.WorkingArea.Width > 1000 Then
                Me.SplitContainer1.SplitterDistance = Screen.PrimaryScreen.WorkingArea.Width - 300
            End If

            Me.UltraProgressBar1.Step = 1
            Me.SplitContainer2.Panel2Collapsed = True
            ' The calc manager is attached before loadOPListe, so the grid already has it when the
            ' list is loaded.
            UltraGrid1.CalcManager = UltraCalcManager1
            loadOPListe()

            With Me.UltraStatusBar1.Panels("Info")
                ' A non-empty text from getLastMahnDatum turns the panel into a sliding marquee
                ' with the warning image, shown with a 400 ms delay, and starts Timer1 at 10
                ' seconds. An empty text leaves the panel plain and the timer unchanged.
                .Text = clsM.getLastMahnDatum
                If Not .Text = "" Then
                    .Appearance.Image = Me.LabelWarning.Appearance.Image
                    .Style = PanelStyle.Marquee
                    With .MarqueeInfo
                        .MarqueeStyle = MarqueeStyle.SlideInAndOut
                        .Delay = 400
                        .Start()
                    End With
                    Me.Timer1.Interval = 10000
                    Me.Timer1.Enabled = True
                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

    Private Sub MW_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Try
            Stg.closeForm(Me)

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_AfterRibbonTabSelected(ByVal sender As Object, ByVal e As RibbonTabEventArgs) Handles UltraToolbarsManager1.AfterRibbonTabSelected
        Try
            ' The ribbon tab "MK" shows content tab 1 and any other ribbon tab shows tab 0. The
            ' date editor is initialized only while cdMK is still Nothing, that is, before the
            ' first range change has loaded data.
            If e.Tab.Key = "MK" Then

                Me.UltraTabControl1.Tabs(1).Selected = True
                If IsNothing(cdMK) Then
                    SdsDateRangeMK.initializeDateRangeEditor(True)
                End If


            Else
                Me.UltraTabControl1.Tabs(0).Selected = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
