' Print helpers that pick print templates and fill TX Text Control documents from data.
' PrintingTemplates keeps one row of the "StmVorlagen" table as the current template, found by ID
' or else by document type. PrintGridListHandler must be initialized first with a grid and a text
' control. It records the grid's visible band-0 columns in tCs, lays them out in the document
' table with ID 99, then writes grid rows into that table and fills placeholders.
' InvoiceMonitorListPrinter reuses that flow for invoice lists, and
' PrintTableInvoiceRatesParameter classifies a rate table by its sum rows.
Imports ElroVio.TxT
Imports ElroVio.Stg.CustomExceptions
Imports ElroVio.sdsConfiguration
Imports SDSLC.Net

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports TXTextControl

Partial Module modDruck

    ''' <summary>
    ''' Holds the selected template as a single DataRow; a Nothing TemplateRow means no template is
    ''' loaded, and every property below depends on that.
    ''' </summary>
    Public Class PrintingTemplates

        Public TemplateRow As System.Data.DataRow = Nothing

        ''' <summary>
        ''' Filters the template table by primary ID and keeps the first match. On no match
        ''' TemplateRow keeps its previous value, so callers must clear it first if they test
        ''' isTemplateLoaded afterwards.
        ''' </summary>
        Public Function getTemplate(ByVal ID As Long) As Boolean

            Try
                Dim dvTemplates As System.Data.DataView = New System.Data.DataView(cdFaktura.DataSet1.Tables.Item("StmVorlagen"))
                ' For ID 42 the filter text becomes "ID=42".
                dvTemplates.RowFilter = "ID=" & ID.ToString
                If dvTemplates.Count > 0 Then
                    TemplateRow = dvTemplates.Item(0).Row
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, , "Druckvorlage")
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Looks up the first template whose S column equals the numeric value of the document
        ''' type. If several match, which one is first depends on the table's row order.
        ''' </summary>
        Public Function getDefaultTemplate(ByVal PrintDocType As typDruckBeleg) As Boolean

            Try
                Dim dvTemplates As System.Data.DataView = New System.Data.DataView(cdFaktura.DataSet1.Tables.Item("StmVorlagen"))
                ' An enum value of 3 gives the filter "S=3".
                dvTemplates.RowFilter = "S=" & CInt(PrintDocType).ToString
                If dvTemplates.Count > 0 Then
                    TemplateRow = dvTemplates.Item(0).Row
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, , "Druckvorlage")
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Tries the configured template ID for letters, then falls back to the default letter
        ''' template. An exception leaves the function without an explicit return, so it yields
        ''' False.
        ''' </summary>
        Public Function getTemplateBrief() As Boolean
            Try
                ' Reset is required because getTemplate does not clear TemplateRow when the
                ' configured ID is missing, and a stale row would be taken as found.
                TemplateRow = Nothing
                getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Brief))
                ' The result of getTemplate is ignored; whether a row was found is read from
                ' isTemplateLoaded instead.
                If Not Me.isTemplateLoaded Then Me.getDefaultTemplate(typDruckBeleg.Brief)
                Return Me.isTemplateLoaded
            Catch ex As Exception
                sdsMessage(ex.Message, , "Druckvorlage")
            End Try
        End Function

        ''' <summary>
        ''' Same configured-then-default lookup as getTemplateBrief, for blank templates.
        ''' </summary>
        Public Function getTemplateBlanko() As Boolean
            Try
                TemplateRow = Nothing
                getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Blanko))
                If Not Me.isTemplateLoaded Then Me.getDefaultTemplate(typDruckBeleg.Blanko)
                Return Me.isTemplateLoaded
            Catch ex As Exception
                sdsMessage(ex.Message, , "Druckvorlage")
            End Try
        End Function

        ''' <summary>
        ''' Same configured-then-default lookup, for screen list templates.
        ''' </summary>
        Public Function getTemplateBildschirmListe() As Boolean
            Try
                TemplateRow = Nothing
                getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Bildschirmliste))
                If Not Me.isTemplateLoaded Then Me.getDefaultTemplate(typDruckBeleg.Bildschirmliste)
                Return Me.isTemplateLoaded
            Catch ex As Exception
                sdsMessage(ex.Message, , "Druckvorlage")
            End Try
        End Function

        Public ReadOnly Property isTemplateLoaded() As Boolean
            Get
                If IsNothing(TemplateRow) Then
                    Return False
                Else
                    Return True
                End If
            End Get
        End Property

        ''' <summary>
        ''' Returns the template text from the "Vorlage" column. With no row loaded the access
        ''' fails, a message is shown and an empty string is returned.
        ''' </summary>
        Public ReadOnly Property Vorlage() As String
            Get
                Try
                    Return TemplateRow.Item("Vorlage").ToString
                Catch ex As Exception
                    sdsMessage(ex.Message)
                    Return ""
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Returns 0 when no template is loaded. Otherwise the ID column value is converted
        ''' implicitly to Long.
        ''' </summary>
        Public ReadOnly Property VorlageID() As Long
            Get
                If (IsNothing(TemplateRow)) Then
                    Return 0
                Else
                    Return TemplateRow.Item("ID")
                End If
            End Get
        End Property

    End Class

    ''' <summary>
    ''' The numeric value of the table type is used as the TX table ID. The table is only removed
    ''' when GetItem finds a table with that ID.
    ''' </summary>
    Private Sub removePrintTable(ByVal TC As TXTextControl.TextControl, ByVal TableType As priveVio.PrintOut.TypeListingTable)

        Try
            Dim dT As Table
            Dim i As Integer = TableType
            dT = CType(TC.Tables, TableBaseCollection).GetItem(i)
            If Not IsNothing(dT) Then CType(TC.Tables, TableBaseCollection).Remove(i)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Leere Tabelle entfernen")
        End Try

    End Sub

    ''' <summary>
    ''' Zero prints as an empty string. Any other value is formatted with the given pattern, by
    ''' default "N", which in the current culture gives group separators and two decimals. A
    ''' formatting error returns "-Fehler-".
    ''' </summary>
    Private Function DoubleToZeroEmptyString(ByVal d As Double, Optional ByVal PrintFormat As String = "N") As String
        Try
            If d = 0 Then
                Return ""
            Else
                Return Format(d, PrintFormat)
            End If
        Catch ex As Exception
            Return "-Fehler-"
        End Try
    End Function

    Partial Public Class PrintGridListHandler
        ''' <summary>
        ''' Grid whose band-0 rows are printed; set by InitializePrinting.
        ''' </summary>
        Public G As UltraGrid
        ''' <summary>
        ''' Target document, which must contain the list table with ID 99.
        ''' </summary>
        Public T As TextControl
        ''' <summary>
        ''' Column description table: one row per printed grid column, holding its key, caption,
        ''' type name, visible position and grid width.
        ''' </summary>
        Public tCs As New System.Data.DataTable("Spalten")

        ''' <summary>
        ''' Stores the grid and document, defines the tCs schema and records every non-hidden band-0
        ''' column. It returns False when the document has no table 99 or an error occurs.
        ''' </summary>
        Public Function InitializePrinting(ByVal Grid As UltraGrid, ByVal Tx As TextControl) As Boolean

            Try
                Me.G = Grid
                Me.T = Tx

                ' The columns are added unconditionally, so each instance can be initialized only
                ' once; a second call fails on the duplicate column names and returns False.
                With tCs
                    .Columns.Add("key")
                    .Columns.Add("cname")
                    .Columns.Add("dtyp")
                    .Columns.Add("vpos", GetType(Integer))
                    .Columns.Add("breite", GetType(Integer))
                End With

                Dim Bnd As UltraGridBand = G.DisplayLayout.Bands(0)

                ' containsFillTable reads T, so T has to be assigned before this check.
                If containsFillTable() Then
                    For Each cx As UltraGridColumn In Bnd.Columns
                        If Not cx.Hidden Then
                            Dim dCol As System.Data.DataRow = tCs.NewRow
                            dCol.Item("key") = cx.Key.ToString
                            dCol.Item("cname") = cx.Header.Caption
                            dCol.Item("dtyp") = cx.DataType.ToString
                            ' Columns edited through an UltraCombo are recorded as System.String.
                            ' Later alignment and cell filling then see them as text rather than
                            ' as their underlying value type.
                            If Not IsNothing(cx.EditorComponent) Then
                                If cx.EditorComponent.GetType Is GetType(UltraCombo) Then
                                    dCol.Item("dtyp") = "System.String"
                                Else
                                    dCol.Item("dtyp") = cx.DataType.ToString
                                End If
                            Else
                                dCol.Item("dtyp") = cx.DataType.ToString
                            End If
                            ' vpos drives the print order in viewTableStructure. breite is only
                            ' used as a relative weight for the printed column widths.
                            dCol.Item("vpos") = cx.Header.VisiblePosition
                            dCol.Item("breite") = cx.Width
                            tCs.Rows.Add(dCol)
                        End If
                    Next
                    Return True
                Else
                    sdsMessage("Die Druckvorlage enthält keine Tabelle für die Auflistung.", MsgBoxStyle.Exclamation)
                    Return False
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, , "Liste drucken (1)")
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Same as the other overload but also skips columns whose key is in ExcludeColumns. The
        ''' Contains lookup compares keys case-sensitively.
        ''' </summary>
        Public Function InitializePrinting(ByVal Grid As UltraGrid, ByVal Tx As TextControl, _
                                           ByVal ExcludeColumns As System.Collections.ObjectModel.Collection(Of String)) As Boolean

            Try
                Me.G = Grid
                Me.T = Tx

                With tCs
                    .Columns.Add("key")
                    .Columns.Add("cname")
                    .Columns.Add("dtyp")
                    .Columns.Add("vpos", GetType(Integer))
                    .Columns.Add("breite", GetType(Integer))
                End With

                Dim Bnd As UltraGridBand = G.DisplayLayout.Bands(0)

                If containsFillTable() Then
                    For Each cx As UltraGridColumn In Bnd.Columns
                        ' And evaluates both sides, so ExcludeColumns is queried even for hidden
                        ' columns and must not be Nothing.
                        If Not cx.Hidden And Not ExcludeColumns.Contains(cx.Key) Then
                            Dim dCol As System.Data.DataRow = tCs.NewRow
                            dCol.Item("key") = cx.Key.ToString
                            dCol.Item("cname") = cx.Header.Caption
                            dCol.Item("dtyp") = cx.DataType.ToString
                            If Not IsNothing(cx.EditorComponent) Then
                                If cx.EditorComponent.GetType Is GetType(UltraCombo) Then
                                    dCol.Item("dtyp") = "System.String"
                                Else
                                    dCol.Item("dtyp") = cx.DataType.ToString
                                End If
                            Else
                                dCol.Item("dtyp") = cx.DataType.ToString
                            End If
                            dCol.Item("vpos") = cx.Header.VisiblePosition
                            dCol.Item("breite") = cx.Width
                            tCs.Rows.Add(dCol)
                        End If
                    Next
                    Return True
                Else
                    sdsMessage("Die Druckvorlage enthält keine Tabelle für die Auflistung.", MsgBoxStyle.Exclamation)
                    Return False
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, , "Liste drucken (1)")
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Expects InitializePrinting to have filled tCs. Turns table 99 into a header row (row 1,
        ''' captions) and a sample row (row 2, "*"). Columns come in vpos order, and widths are
        ''' proportional to the grid widths. The table is expected to start with one column; each
        ''' further printed column adds one.
        ''' </summary>
        Public Sub InitalizeTableLayout()
            Try
                ' Sum of all grid widths, used as the denominator for the proportions. With no
                ' column rows the sum is DBNull, the conversion fails and the error is reported.
                Dim iSumBreite As Integer = tCs.Compute("sum(breite)", "")
                Dim iPgBreite As Integer
                With T.Sections(1).Format
                    ' Printable width is the page width minus the left and right margins,
                    ' converted by convCentiInchToTWIPS.
                    iPgBreite = convCentiInchToTWIPS(.PageSize.Width - (.PageMargins.Left + .PageMargins.Right))
                End With

                With CType(T.Tables, TableBaseCollection).GetItem(99)
                    CType(T, TextControlBase).Selection.Start = .Cells.GetItem(1, 1).Start
                    .Cells.GetItem(1, 1).Text = ""
                    Dim dvTS As System.Data.DataView = Me.viewTableStructure
                    ' Provisional equal width for the first column; the final widths are set in
                    ' the second loop.
                    .Columns.GetItem(1).Width = iPgBreite / dvTS.Count
                    For i As Integer = 0 To dvTS.Count - 1
                        If i > 0 Then _
                            .Columns.Add(TableAddPosition.After)
                        .Cells.GetItem(1, i + 1).Text = dvTS.Item(i).Item("cname")
                        ' Header and sample cells are aligned from the recorded type name of their
                        ' column.
                        TxT.cell_TextAlignHorizontal(T, .Cells.GetItem(1, i + 1), dvTS.Item(i).Item("dtyp"))
                        .Cells.GetItem(2, i + 1).Text = "*"
                        TxT.cell_TextAlignHorizontal(T, .Cells.GetItem(2, i + 1), dvTS.Item(i).Item("dtyp"))
                    Next
                    Dim iRbrCol As Integer
                    ' Example: a printable width of 9000 and grid widths 100, 200 and 300 (sum
                    ' 600). This gives 9000/6=1500 and 9000/3=3000, and the last column gets
                    ' 9000-4500=4500. Rounding remainders therefore land in the last column, and
                    ' the total always equals the printable width.
                    For i As Integer = 0 To dvTS.Count - 1
                        If i = dvTS.Count - 1 Then
                            .Columns.GetItem(i + 1).Width = iPgBreite - iRbrCol
                        Else
                            .Columns.GetItem(i + 1).Width = iPgBreite / (iSumBreite / dvTS.Item(i).Item("breite"))
                            iRbrCol += .Columns.GetItem(i + 1).Width
                        End If
                    Next
                End With
            Catch ex As Exception
                sdsMessage(ex.Message, , "Liste drucken (3)")
            End Try
        End Sub

        ''' <summary>
        ''' Prints only selected band-0 rows, in the order of the selection. The first row
        ''' overwrites the last existing table row, which is the "*" sample row after
        ''' InitalizeTableLayout. Each further row appends a new row, then rwsCount receives the
        ''' number printed. With no selection the table is left unchanged.
        ''' </summary>
        Public Sub printSelectedRows()
            Try
                Dim dVstructure As System.Data.DataView = Me.viewTableStructure
                Dim s As Selected = G.Selected
                If s.Rows.Count > 0 Then
                    Dim lRowCt As Integer = 0
                    For i As Integer = 0 To s.Rows.Count - 1
                        If s.Rows(i).Band.Index = 0 Then
                            lRowCt += 1
                            If lRowCt > 1 Then
                                ' Placing the cursor in the first cell of the last row makes
                                ' Rows.Add After append below it.
                                CType(T, TextControlBase).Selection.Start = CType(T.Tables, TableBaseCollection).GetItem(99).Cells.GetItem(CType(CType(T.Tables, TableBaseCollection).GetItem(99).Rows, TablePartCollection).Count, 1).Start
                                CType(T.Tables, TableBaseCollection).GetItem(99).Rows.Add(TableAddPosition.After, 1)
                            End If
                            For j As Integer = 0 To dVstructure.Count - 1
                                ' Each cell of the newest row is filled from the grid row by
                                ' column key and type, in vpos order.
                                Me.fill_CellText_Bildschirmliste(CType(T.Tables, TableBaseCollection).GetItem(99).Cells.GetItem(CType(CType(T.Tables, TableBaseCollection).GetItem(99).Rows, TablePartCollection).Count, j + 1), s.Rows(i), dVstructure.Item(j).Item("key"), dVstructure.Item(j).Item("dtyp"))
                            Next
                        End If
                    Next
                    PlatzhalterAddText(T, "rwsCount", lRowCt, False, True)
                End If
                s = Nothing
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Prints all rows that pass the grid filter. It adds count-1 rows in one step, because the
        ''' sample row already provides one. Rows 2 to count+1 are then filled: for 5 rows, 4 are
        ''' added and rows 2 to 6 written.
        ''' </summary>
        Public Sub printRows()
            Try
                Dim dVstructure As System.Data.DataView = Me.viewTableStructure
                If G.Rows.FilteredInRowCount > 0 Then
                    Dim tbl As Table = CType(T.Tables, TableBaseCollection).GetItem(99)
                    tbl.Rows.Add(TableAddPosition.After, G.Rows.FilteredInRowCount - 1)
                    Dim AddIndex As Integer = 0
                    ' When a filter row is shown at visible index 0, every visible index is
                    ' shifted by one so that it is skipped.
                    If G.Rows.GetRowAtVisibleIndex(0).IsFilterRow Then
                        AddIndex = 1
                    End If
                    For i As Integer = 0 To G.Rows.FilteredInRowCount - 1
                        Dim rwG As UltraGridRow = G.Rows.GetRowAtVisibleIndex(i + AddIndex)
                        For j As Integer = 0 To dVstructure.Count - 1
                            Me.fill_CellText_Bildschirmliste(tbl.Cells.GetItem(i + 2, j + 1), rwG, dVstructure.Item(j).Item("key"), dVstructure.Item(j).Item("dtyp"))
                        Next
                    Next
                    tbl = Nothing
                    PlatzhalterAddText(T, "rwsCount", G.Rows.FilteredInRowCount, False, True)
                End If
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Sets the caption and period placeholders, then the standard placeholders filled by
        ''' fillStandardPLH.
        ''' </summary>
        Public Sub FillTextFields(ByVal Caption As String, ByVal DateRange As String)
            Try
                PlatzhalterFill(T, "Bezeichnung", Caption, False, True)
                PlatzhalterFill(T, "Zeitraum", DateRange, False, True)
                fillStandardPLH(T)
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Builds a new view on every call, sorted by the grid's visible position. Table column j+1
        ''' always corresponds to view row j, for example vpos 2, 0, 1 prints in the order 0, 1, 2.
        ''' </summary>
        Public ReadOnly Property viewTableStructure() As System.Data.DataView
            Get
                Try
                    Dim dv As New System.Data.DataView(tCs)
                    dv.Sort = "vpos"
                    Return dv
                Catch ex As Exception
                    sdsMessage(ex.Message)
                    Return Nothing
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Checks for the list table with ID 99; T must already be set.
        ''' </summary>
        Private Function containsFillTable() As Boolean
            Try
                If IsNothing(CType(T.Tables, TableBaseCollection).GetItem(99)) Then
                    Return False
                Else
                    Return True
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, , "Liste drucken (2)")
                Return False
            End Try
        End Function

    End Class

    ''' <summary>
    ''' List printer for invoice grids that prints document number columns as the grid displays
    ''' them.
    ''' </summary>
    Public Class InvoiceMonitorListPrinter
        Inherits PrintGridListHandler

        Private Sub fill_CellText_InvoiceList(ByVal TCell As TXTextControl.TableCell, _
                                       ByVal rwG As UltraGridRow, _
                                       ByVal cellkey As String, _
                                       ByVal cellDataTyp As String)
            Try
                ' Keys are compared case-insensitively. These number columns copy the grid cell's
                ' display text; all other columns go through fill_CellText_Bildschirmliste.
                If cellkey.ToLower = "nr" Or cellkey.ToLower = "irnr" Or cellkey.ToLower = "jnr" Or cellkey.ToLower = "rnf" Or cellkey.ToLower = "irnrf" Or cellkey.ToLower = "jnrf" Then
                    TCell.Text = rwG.Cells(cellkey).Text
                Else
                    fill_CellText_Bildschirmliste(TCell, rwG, cellkey, cellDataTyp)
                End If
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Unlike printRows, this calls InitalizeTableLayout itself. It walks G.Rows by index up to
        ''' G.Rows.Count instead of the filtered visible rows, and does not skip a filter row. The
        ''' same row count is written to rwsCount.
        ''' </summary>
        Public Sub printInvoiceRows()
            Try
                Dim dVstructure As System.Data.DataView = Me.viewTableStructure 'Tabellendefinition lesen
                If G.Rows.Count > 0 Then
                    Me.InitalizeTableLayout()      'Tabellenlayout initialisieren
                    Dim RowC As Integer = G.Rows.Count
                    Dim tbl As Table = CType(T.Tables, TableBaseCollection).GetItem(99)
                    ' One row already exists as the sample row, so Count-1 rows are added and rows
                    ' 2 to Count+1 are filled.
                    tbl.Rows.Add(TableAddPosition.After, G.Rows.Count - 1)
                    For RowIndex As Integer = 0 To G.Rows.Count - 1
                        For ColIndex As Integer = 0 To dVstructure.Count - 1
                            Me.fill_CellText_InvoiceList(tbl.Cells.GetItem(RowIndex + 2, ColIndex + 1), G.Rows.Item(RowIndex), dVstructure.Item(ColIndex).Item("key"), dVstructure.Item(ColIndex).Item("dtyp"))
                        Next
                    Next
                    tbl = Nothing
                    PlatzhalterAddText(T, "rwsCount", RowC, False, True)
                End If
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' Reads the layout of a rate table from its row count and placeholder text. One row means no
    ''' sum rows and three rows means both. Otherwise the cell that holds "[Bezeichnung]" decides:
    ''' row 2 column 1 marks an article sum, and row 1 column 1 marks an invoice sum.
    ''' </summary>
    Private Class PrintTableInvoiceRatesParameter

        ''' <summary>
        ''' Table being inspected; only read here.
        ''' </summary>
        Private pT As Table
        Private ArticleSum As Boolean
        Private IVCSum As Boolean

        Public Sub New(ByVal txTable As TXTextControl.Table)
            Try
                pT = txTable
                If pT.Rows.Count = 1 Then
                    ArticleSum = False
                    IVCSum = False
                ElseIf pT.Rows.Count = 3 Then
                    ArticleSum = True
                    IVCSum = True
                Else
                    ' For a two-row table with "[Bezeichnung]" in row 2, ArticleSum is True and
                    ' StartRowIndex becomes 2.
                    ArticleSum = (pT.Cells.GetItem(2, 1).Text = "[Bezeichnung]") 'Articelsum row contains Bezeichnung
                    IVCSum = (pT.Cells.GetItem(1, 1).Text = "[Bezeichnung]")    'Invoicesum/Total sum? or IVC row contains Bezeichnung
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, , "Parameter Drucktabelle Gesamtpreisrate")
            End Try
        End Sub

        Public ReadOnly Property containsArticleSum() As Boolean
            Get
                Try
                    Return ArticleSum
                Catch ex As Exception
                    sdsMessage(ex.Message, , "Parameter Drucktabelle Gesamtpreisrate")
                    Return False
                End Try
            End Get
        End Property

        Public ReadOnly Property containsInvoiceSum() As Boolean
            Get
                Try
                    Return IVCSum
                Catch ex As Exception
                    sdsMessage(ex.Message, , "Parameter Drucktabelle Gesamtpreisrate")
                    Return False
                End Try
            End Get
        End Property

        ''' <summary>
        ''' First table row for data: row 2 when an article sum row is present, otherwise row 1.
        ''' </summary>
        Public ReadOnly Property StartRowIndex() As Integer
            Get
                Try
                    If ArticleSum Then
                        Return 2
                    Else
                        Return 1
                    End If
                Catch ex As Exception
                    sdsMessage(ex.Message, , "Parameter Drucktabelle Gesamtpreisrate")
                    Return 1
                End Try
            End Get
        End Property

    End Class

End Module
