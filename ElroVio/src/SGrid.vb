' Provides shared helpers for Infragistics grids, combos, drop-downs and editors on the
' application's Windows Forms screens: column formats and filters, layout presets, loading bound
' combos, finding and navigating rows, Excel export, typed cell readers and small helper classes.
' The module procedures keep no state and write straight into the column, band, layout or control
' passed in, so a later call on the same object overrides an earlier one. Most routines catch
' their own errors and report them through sdsMessage or return a fallback value, so callers see
' no exception. The combo loaders read tables from cdFaktura.DataSet1 or cdArtikel.DataSet1, which
' must already hold data. The nested classes hold the only state: column parameter tables filled
' in constructors, handlers that keep a layout or band for later toggling, and a snapshot of a
' grid's active row.
Imports Infragistics.Win.UltraWinGrid
Imports System.IO
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Module SGrid

    ''' <summary>
    ''' Formats one column by its DataType. Integer and Long are only right-aligned. Double and
    ''' Decimal also get the "N" numeric format. Date gets the short "d" format and, by default, a
    ''' calendar drop-down editor. Any other type, such as String, is left unchanged.
    ''' </summary>
    Public Sub standardCellFormat(ByVal col As UltraGridColumn, Optional ByVal dateCombo As Boolean = True)
        Try
            If col.DataType Is GetType(Integer) Or col.DataType Is GetType(Long) Then
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Double) Then
                col.Format = "N"
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Decimal) Then
                col.Format = "N"
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Date) Then
                col.Format = "d"
                col.CellAppearance.TextHAlign = HAlign.Right
                If dateCombo Then
                    ' A new UltraCalendarCombo is created for each date column and becomes that
                    ' column's editor; nothing in this module disposes of it.
                    Dim Dc As New UltraCalendarCombo
                    col.EditorComponent = Dc
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, , "Standard- Zellformat")
        End Try
    End Sub
    ''' <summary>
    ''' Same formatting as the overload above, plus width limits. WidthRange(0) is the minimum and
    ''' WidthRange(1) the maximum width, e.g. {60, 120}.
    ''' </summary>
    Public Sub standardCellFormat(ByVal col As UltraGridColumn, ByVal WidthRange() As Integer, Optional ByVal dateCombo As Boolean = True)
        Try
            If col.DataType Is GetType(Integer) Or col.DataType Is GetType(Long) Then
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Double) Then
                col.Format = "N"
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Decimal) Then
                col.Format = "N"
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Date) Then
                col.Format = "d"
                col.CellAppearance.TextHAlign = HAlign.Right
                If dateCombo Then
                    Dim Dc As New UltraCalendarCombo
                    col.EditorComponent = Dc
                End If
            End If
            ' The widths are set after formatting. If the array has fewer than two elements, the
            ' index error happens here: the type-based formatting is already applied, and the
            ' catch block only shows the message.
            col.MinWidth = WidthRange(0)
            col.MaxWidth = WidthRange(1)
        Catch ex As Exception
            sdsMessage(ex.Message,, "Standard- Zellformat")
        End Try
    End Sub
    ''' <summary>
    ''' Builds an input mask for Double and Decimal columns. Integer columns are only aligned. Long
    ''' columns are not matched here and stay unchanged.
    ''' </summary>
    Public Sub standardCellFormatwithMask(ByVal col As UltraGridColumn)
        Try
            If col.DataType Is GetType(Integer) Then
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Double) Then
                col.Format = "N"
                ' The mask allows a leading minus sign, up to eight integer digits with group
                ' separators, and two decimals. The "N" format above controls how the value is
                ' shown when the cell is not being edited.
                col.MaskInput = "-nn,nnn,nnn.nn"
                ' The prompt character is set to Chr(0) rather than a visible placeholder for the
                ' empty mask positions.
                col.PromptChar = Chr(0)
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Decimal) Then
                col.Format = "N"
                col.MaskInput = "-nn,nnn,nnn.nn"
                col.PromptChar = Chr(0)
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Date) Then
                col.Format = "d"
                col.CellAppearance.TextHAlign = HAlign.Right
            End If
        Catch ex As Exception
            sdsMessage(ex.Message,, "Eingabe-Format festlegen")
        End Try
    End Sub
    ''' <summary>
    ''' Like standardCellFormatwithMask, but it also sets a lower bound. The minus sign is allowed
    ''' in the mask only when MinVal is negative. For example, the default MinVal = 0 gives
    ''' "nn,nnn,nnn.nn" and MinValue 0, while MinVal = -100 gives "-nn,nnn,nnn.nn" and MinValue
    ''' -100.
    ''' </summary>
    Public Sub standardCellNumericFormatWithMaskMinVal(ByVal col As UltraGridColumn, _
                                                      Optional ByVal MinVal As Integer = 0)
        Try
            ' Integer columns get only the bound and the alignment, with no mask. Columns of any
            ' other type, including Long and Date, are left untouched.
            If col.DataType Is GetType(Integer) Then
                col.CellAppearance.TextHAlign = HAlign.Right
                col.MinValue = MinVal
            ElseIf col.DataType Is GetType(Double) Then
                col.Format = "N"
                If MinVal < 0 Then
                    col.MaskInput = "-nn,nnn,nnn.nn"
                Else
                    col.MaskInput = "nn,nnn,nnn.nn"
                End If
                col.PromptChar = Chr(0)
                col.MinValue = MinVal
                col.CellAppearance.TextHAlign = HAlign.Right
            ElseIf col.DataType Is GetType(Decimal) Then
                col.Format = "N"
                If MinVal < 0 Then
                    col.MaskInput = "-nn,nnn,nnn.nn"
                Else
                    col.MaskInput = "nn,nnn,nnn.nn"
                End If
                col.PromptChar = Chr(0)
                col.MinValue = MinVal
                col.CellAppearance.TextHAlign = HAlign.Right
            End If
        Catch ex As Exception
            sdsMessage(ex.Message,, "Eingabe-Format festlegen")
        End Try
    End Sub

    ''' <summary>
    ''' Right-aligns every Integer, Date, Decimal and Double column in one band, band 0 by default.
    ''' Long columns are not matched. It sets no formats. An iBd beyond the band count throws,
    ''' because this procedure has no error handler.
    ''' </summary>
    Public Sub cellFormating(ByVal UGrid As UltraGrid, Optional ByVal iBd As Integer = 0)
        Dim B As UltraGridBand = UGrid.DisplayLayout.Bands(iBd)
        For i As Integer = 0 To B.Columns.Count - 1

            If B.Columns(i).DataType Is GetType(Integer) Or _
            B.Columns(i).DataType Is GetType(Date) Or _
            B.Columns(i).DataType Is GetType(Decimal) Or _
            B.Columns(i).DataType Is GetType(Double) Then
                B.Columns(i).CellAppearance.TextHAlign = HAlign.Right
            End If
        Next i

        ' This only clears the local reference; the band stays part of the grid layout.
        B = Nothing
    End Sub

    ''' <summary>
    ''' Sets the filter operator list and default operator only for String columns. Columns of other
    ''' types keep their current filter settings.
    ''' </summary>
    Public Sub standardColFilter(ByVal col As UltraGridColumn)
        Try
            If col.DataType Is GetType(String) Then
                ' Numeric enum values are cast directly. The same pair is used in
                ' standardColFilterStringComboEditor, so both routines give identical filter
                ' behaviour.
                col.FilterOperatorDropDownItems = CType(100352, FilterOperatorDropDownItems)
                col.FilterOperatorDefaultValue = CType(15, FilterOperatorDefaultValue)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message,, "Standard- Zellfilter")
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same operator list and default as standardColFilter but does not check the
    ''' column type. Use it for columns whose DataType is not String but that are filtered by text.
    ''' </summary>
    Public Sub standardColFilterStringComboEditor(ByVal col As UltraGridColumn)
        Try
            col.FilterOperatorDropDownItems = CType(100352, FilterOperatorDropDownItems)
            col.FilterOperatorDefaultValue = CType(15, FilterOperatorDefaultValue)
        Catch ex As Exception
            sdsMessage(ex.Message,, "Standard- Spaltenfilter")
        End Try
    End Sub
    ''' <summary>
    ''' Sets the operand style and operator location for the filter cell and makes Equals the
    ''' default operator. The drop-down operator list is left as it was.
    ''' </summary>
    Public Sub standardColFilterComboEditor(ByVal col As UltraGridColumn)
        Try
            col.FilterOperandStyle = CType(5, FilterOperandStyle)
            col.FilterOperatorLocation = CType(1, FilterOperatorLocation)
            col.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Equals
        Catch ex As Exception
            sdsMessage(ex.Message,, "Standard- Zellfilter")
        End Try
    End Sub

    ''' <summary>
    ''' Uses a different operator set and default from standardColFilter. Unlike the other filter
    ''' helpers, it reports errors without a caption.
    ''' </summary>
    Public Sub StandardColFilterEndsWith(ByVal col As UltraGridColumn)
        Try
            col.FilterOperatorDropDownItems = CType(108544, FilterOperatorDropDownItems)
            col.FilterOperatorDefaultValue = CType(13, FilterOperatorDefaultValue)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the standard read-only list layout. The row selection and sizing settings go on the
    ''' layout-wide Override, so every band inherits them. The filter row settings go only on band
    ''' 0, so child bands do not get a filter row from this routine.
    ''' </summary>
    Public Sub StandardGridLayout(ByVal e As UltraGridLayout, _
    Optional ByVal autofit As AutoFitStyle = AutoFitStyle.ExtendLastColumn, Optional ByVal showFilterRow As Boolean = True)
        Try
            e.AutoFitStyle = autofit
            With e.Override
                ' A click selects the whole row instead of entering a cell, and only one row can
                ' be selected at a time.
                .CellClickAction = CellClickAction.RowSelect
                .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
                .ColumnSizingArea = CType(3, ColumnSizingArea)
                .RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
                .AllowColSizing = AllowColSizing.Free
                .HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            End With

            ' Anzeige der Filterzeile
            With e.Bands(0).Override
                If showFilterRow Then
                    .AllowRowFiltering = DefaultableBoolean.True
                    .FilterUIType = FilterUIType.FilterRow
                    .FilterOperandStyle = CType(3, FilterOperandStyle)
                    ' The clear-filter button image comes from frmL.IcoFilterClear, which must be
                    ' loaded before this runs. If it is not, the settings before this line stay
                    ' applied and the error is shown.
                    .FilterClearButtonAppearance.Image = frmL.IcoFilterClear
                Else
                    ' When no filter row is wanted, the UI type is reset to Default and filtering
                    ' is switched off. This undoes an earlier call that used showFilterRow = True.
                    .FilterUIType = FilterUIType.Default
                    .AllowRowFiltering = DefaultableBoolean.False
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Styles an UltraDropDown used as a cell's pick list. It has no column headers by default,
    ''' one-row selection on click, light borders and hot-tracking. Border and row selectors can be
    ''' overridden by parameters.
    ''' </summary>
    Public Sub StandardDropDownLayout(ByVal G As UltraDropDown, _
    Optional ByVal autofit As AutoFitStyle = AutoFitStyle.ExtendLastColumn, _
    Optional ByVal rwSelectors As DefaultableBoolean = DefaultableBoolean.False, _
    Optional ByVal showColHeader As Boolean = False, Optional ByVal Border As UIElementBorderStyle = CType(1, UIElementBorderStyle))
        Try
            With G
                ' App styling and OS themes are switched off so that the explicit colours and
                ' borders set below are what gets drawn.
                .UseAppStyling = False
                .UseOsThemes = DefaultableBoolean.False
            End With
            With G.DisplayLayout
                .AutoFitStyle = autofit
                .ViewStyleBand = ViewStyleBand.Vertical
                .ScrollBarLook.ViewStyle = CType(3, Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle)
                .BorderStyle = Border
                .Appearance.BorderColor = Color.LightSteelBlue
            End With
            ' One Appearance object is shared by normal, selected and active rows. Selecting or
            ' activating a row therefore does not change its colours; only hot-tracking highlights
            ' a row.
            Dim app1 As New Appearance
            With app1
                .FontData.Bold = DefaultableBoolean.False
                .BackColor = Drawing.Color.White
                .ForeColor = Drawing.Color.Black
            End With
            With G.DisplayLayout.Override
                .ButtonStyle = CType(17, UIElementButtonStyle)
                .RowSelectors = rwSelectors
                .RowSelectorAppearance.BackColor = System.Drawing.Color.Gainsboro
                .RowSelectorAppearance.ForeColor = System.Drawing.Color.DarkRed
                .HeaderStyle = HeaderStyle.Default
                .BorderStyleHeader = CType(10, UIElementBorderStyle)
                .BorderStyleRowSelector = CType(1, UIElementBorderStyle)
                .BorderStyleRow = CType(1, UIElementBorderStyle)
                .BorderStyleCell = CType(1, UIElementBorderStyle)
                .BorderStyleFilterCell = CType(4, UIElementBorderStyle)
                .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
                .CellClickAction = CellClickAction.RowSelect
                .RowAppearance = app1
                .SelectedRowAppearance = app1
                .ActiveRowAppearance = app1
                .HotTrackRowAppearance.BackColor = System.Drawing.Color.LemonChiffon
                .SummaryFooterAppearance.BorderAlpha = Alpha.Transparent
            End With
            With G.DisplayLayout.Override.HotTrackRowCellAppearance

            End With
            ' Column headers are hidden unless showColHeader is True. The header gradient below is
            ' only set when the headers are visible.
            G.DisplayLayout.Bands(0).ColHeadersVisible = showColHeader
            If showColHeader Then
                With G.DisplayLayout.Override.HeaderAppearance
                    .BackColor = Color.LightGray
                    .BackColor2 = Color.White
                    .BackGradientStyle = CType(28, GradientStyle)
                    .BorderColor = Color.LightGray
                    .ForeColor = Color.LightSlateGray
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets an editable-grid preset on the Override passed in. A click enters edit mode, expansion
    ''' indicators are hidden unless showExpander is set, and a template add-row shows the Hinweis
    ''' prompt with 2 pixels of spacing above and below.
    ''' </summary>
    Public Sub StandardGridRowEditing(ByVal e As UltraGridOverride, _
    Optional ByVal showExpander As Boolean = False, _
    Optional ByVal Hinweis As String = "Eingeben: neuer Datensatz ...")
        Try
            With e
                If Not showExpander Then
                    .ExpansionIndicator = ShowExpansionIndicator.Never
                Else
                    .ExpansionIndicator = ShowExpansionIndicator.CheckOnExpand
                End If
                .CellClickAction = CellClickAction.Edit
                .RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
                .AllowColSizing = AllowColSizing.Free
                .ColumnSizingArea = CType(3, ColumnSizingArea)
                .HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
                .AllowAddNew = CType(7, AllowAddNew)
                .TemplateAddRowPrompt = Hinweis
                .TemplateAddRowSpacingBefore = 2
                .TemplateAddRowSpacingAfter = 2
            End With
        Catch ex As Exception
            sdsMessage(ex.Message,, "Standard-Editierlayout")
        End Try
    End Sub

    ''' <summary>
    ''' Shows a contact-number band compactly. The "Typ" column becomes an icon and/or label list
    ''' from the shared "Phones" value list. "LVN" or the computed "LVNB" column holds the number
    ''' text. Every other column is hidden, and column headers and row selectors are turned off.
    ''' </summary>
    Public Sub setLayoutPhones(ByVal bd As UltraGridBand, _
    Optional ByVal hideText As Boolean = False, _
    Optional ByVal StyleType As ValueListDisplayStyle = CType(5, ValueListDisplayStyle), _
    Optional ByVal Fett As Boolean = False)
        Try
            ' A new calc manager is attached to the band's grid on every call. The formula on the
            ' "LVNB" column needs a calc manager to be evaluated.
            Dim calcManager As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager
            bd.Layout.Grid.CalcManager = calcManager
            With bd.Layout.ValueLists
                ' The "Phones" list is created only once per layout. On later calls the existing
                ' list is reused, and its display style stays the one from the first call,
                ' whatever StyleType is passed now.
                If Not .Exists("Phones") Then
                    Dim vl As New ValueList
                    vl.Key = "Phones"
                    'Die ValueList füllen
                    vl.ValueListItems.Add(0, "Telefon:")
                    vl.ValueListItems.Add(1, "Mobil:")
                    vl.ValueListItems.Add(2, "Fax:")
                    vl.ValueListItems.Add(3, "E-Mail:")
                    vl.ValueListItems.Add(4, "Homepage:")
                    vl.DisplayStyle = StyleType
                    ' Item i gets image i from Adressen.ImageListPhones16. That image list must
                    ' hold at least five images, or the list is never added to the layout and the
                    ' whole column setup is skipped through the catch block.
                    For i As Integer = 0 To 4
                        vl.ValueListItems(i).Appearance.Image = Adressen.ImageListPhones16.Images(i)
                    Next i
                    .Add(vl)
                End If
            End With
            ' Rows are sorted ascending by "Typ", so numbers are grouped by kind in the order of
            ' the value list. The sort is added only if it is not already there, so repeated calls
            ' do not stack duplicates.
            If Not bd.SortedColumns.Exists("Typ") Then
                bd.SortedColumns.Add("Typ", False)
            End If

            bd.ColHeadersVisible = False
            bd.Override.RowSelectors = DefaultableBoolean.False

            ' Spalten formatieren
            'Suchen der Spalten
            Dim Col As UltraGridColumn
            For Each Col In bd.Columns

                If Col.Key = "Typ" Then
                    Col.ValueList = bd.Layout.ValueLists("Phones")
                    Col.Style = CType(1, ColumnStyle)

                    ' Column width depends on the display style. Style 5 gives a 23–28 pixel
                    ' column with a centred image. Style 3 gives 60–70 pixels, right-aligned, and
                    ' bold if Fett is set. Any other style gives 85–90 pixels. Fett has an effect
                    ' only in the style 3 branch.
                    If StyleType = CType(5, ValueListDisplayStyle) Then
                        Col.CellAppearance.ImageHAlign = HAlign.Center

                        Col.MinWidth = 23
                        Col.MaxWidth = 28
                    ElseIf StyleType = CType(3, ValueListDisplayStyle) Then
                        Col.MinWidth = 60
                        Col.MaxWidth = 70
                        Col.CellAppearance.TextHAlign = HAlign.Right
                        If Fett Then
                            Col.CellAppearance.FontData.Bold = DefaultableBoolean.True
                        End If
                    Else
                        Col.MinWidth = 85
                        Col.MaxWidth = 90
                    End If
                    Col.CellAppearance.ImageVAlign = VAlign.Middle
                ElseIf Col.Key = "LVN" Then
                    ' "LVN" is visible only when hideText is True, with a minimum width of 180.
                    ' When hideText is False, "LVN" is hidden and the combined "LVNB" column is
                    ' created or shown instead.
                    Col.Hidden = Not hideText
                    If hideText Then
                        Col.MinWidth = 180
                    Else
                        If Not bd.Columns.Exists("LVNB") Then
                            bd.Columns.Add("LVNB")
                        Else
                            bd.Columns("LVNB").Hidden = False
                        End If
                    End If
                ElseIf Col.Key = "LVNB" Then
                    ' The formula shows LVN alone when Bezeichnung is null. Otherwise it joins
                    ' both with a space and trims the result; for example, LVN "0123" and
                    ' Bezeichnung "Büro" give "0123 Büro".
                    Col.Formula = "if(isdbnull([Bezeichnung]),[LVN],trim([LVN] & ' ' & [Bezeichnung]))"
                    Col.CellAppearance.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
                Else
                    Col.Hidden = True
                End If

            Next Col
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Variant of setLayoutPhones for bands with a "Verbindung" column. It shows only "Typ" and
    ''' "Verbindung" and hides every other column. Unlike setLayoutPhones, it attaches images to the
    ''' value list only for display styles 4 and 5.
    ''' </summary>
    Public Sub setLayoutPhonesFormatted(ByVal bd As UltraGridBand, _
    Optional ByVal StyleType As ValueListDisplayStyle = CType(5, ValueListDisplayStyle))
        Try
            Dim calcManager As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager
            bd.Layout.Grid.CalcManager = calcManager
            With bd.Layout.ValueLists
                ' As in setLayoutPhones, an existing "Phones" list on the layout is reused
                ' unchanged. The first call on a layout decides whether the list carries images.
                If Not .Exists("Phones") Then
                    Dim vl As New ValueList
                    vl.Key = "Phones"
                    'Die ValueList füllen
                    vl.ValueListItems.Add(0, "Telefon:")
                    vl.ValueListItems.Add(1, "Mobil:")
                    vl.ValueListItems.Add(2, "Fax:")
                    vl.ValueListItems.Add(3, "E-Mail:")
                    vl.ValueListItems.Add(4, "Homepage:")
                    vl.DisplayStyle = StyleType
                    If StyleType = CType(4, ValueListDisplayStyle) Or StyleType = CType(5, ValueListDisplayStyle) Then
                        For i As Integer = 0 To 4
                            vl.ValueListItems(i).Appearance.Image = Adressen.ImageListPhones16.Images(i)
                        Next i
                    End If
                    .Add(vl)
                End If
            End With
            With bd.Override
                ' Row sizing is set on the band, so each row can take the height its content
                ' needs.
                .RowSizing = CType(5, RowSizing)
            End With
            If Not bd.SortedColumns.Exists("Typ") Then
                bd.SortedColumns.Add("Typ", False)
            End If

            bd.ColHeadersVisible = False
            bd.Override.RowSelectors = DefaultableBoolean.False

            ' Spalten formatieren
            'Suchen der Spalten
            Dim Col As UltraGridColumn
            For Each Col In bd.Columns

                If Col.Key = "Typ" Then
                    Col.ValueList = bd.Layout.ValueLists("Phones")
                    Col.Style = CType(1, ColumnStyle)

                    If StyleType = CType(5, ValueListDisplayStyle) Then
                        Col.CellAppearance.ImageHAlign = HAlign.Center

                        Col.MinWidth = 23
                        Col.MaxWidth = 28
                    ElseIf StyleType = CType(3, ValueListDisplayStyle) Then
                        Col.MinWidth = 60
                        Col.MaxWidth = 70
                        Col.CellAppearance.TextHAlign = HAlign.Right
                    Else
                        Col.MinWidth = 85
                        Col.MaxWidth = 90
                    End If
                    Col.CellAppearance.ImageVAlign = VAlign.Middle
                ElseIf Col.Key = "Verbindung" Then
                    ' The "Verbindung" column gets a numeric column style cast from an integer. No
                    ' width is set for it here.
                    Col.Style = CType(39, ColumnStyle)
                Else
                    Col.Hidden = True
                End If

            Next Col
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds a combo directly to a cdFaktura table and shows only column iText, sized to the
    ''' combo's width. strVal names the value column. When the table has rows, the combo's initial
    ''' value is set from the first row.
    ''' </summary>
    Public Sub loadDataCombo(ByVal dataC As UltraCombo, ByVal strTabelle As String, _
    ByVal iText As Integer, ByVal strVal As String, Optional ByVal sortDES As Boolean = False)
        Try
            dataC.DataSource = cdFaktura.DataSet1.Tables(strTabelle)
            With dataC.DisplayLayout.Bands(0)
                .ColHeadersVisible = False
                .Override.RowAppearance.BorderAlpha = Alpha.Transparent
                .Override.CellAppearance.BorderAlpha = Alpha.Transparent
                .Override.DefaultRowHeight = 12
                ' Sorting is done by the combo's own sorted-columns collection. sortDES = True
                ' sorts descending.
                .SortedColumns.Add(.Columns(iText), sortDES, False)
                For i As Integer = 0 To .Columns.Count - 1
                    If i = iText Then
                        .Columns(i).Width = dataC.Width
                    Else
                        .Columns(i).Hidden = True
                    End If
                Next i
            End With

            With dataC
                .ValueMember = strVal
                ' The display member is taken from column iText of the same table, so iText must
                ' be a valid index in both the grid band and the DataTable.
                .DisplayMember = cdFaktura.DataSet1.Tables(strTabelle).Columns(iText).ToString
                If cdFaktura.DataSet1.Tables(strTabelle).Rows.Count > 0 Then
                    ' Rows(0) is the table's first row in storage order. It is not necessarily the
                    ' top row of the sorted list, so the preselected item may appear anywhere in
                    ' the drop-down.
                    Dim Rw As DataRow = cdFaktura.DataSet1.Tables(strTabelle).Rows(0)
                    .Value = Rw.Item(strVal)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message,, strTabelle)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the first overload, but the combo is bound to a DataView restricted by strFilter. An
    ''' invalid filter expression raises an error that is reported with the table name as the
    ''' caption.
    ''' </summary>
    Public Sub loadDataCombo(ByVal dataC As UltraCombo, ByVal strTabelle As String, _
    ByVal iText As Integer, ByVal strVal As String, ByVal strFilter As String, Optional ByVal sortDES As Boolean = False)
        Try
            Dim dView As New DataView(cdFaktura.DataSet1.Tables(strTabelle))
            dView.RowFilter = strFilter
            dataC.DataSource = dView
            With dataC.DisplayLayout.Bands(0)
                .ColHeadersVisible = False
                .Override.RowAppearance.BorderAlpha = Alpha.Transparent
                .Override.CellAppearance.BorderAlpha = Alpha.Transparent
                .Override.DefaultRowHeight = 12
                .SortedColumns.Add(.Columns(iText), sortDES, False)
                For i As Integer = 0 To .Columns.Count - 1
                    If i = iText Then
                        .Columns(i).Width = dataC.Width
                    Else
                        .Columns(i).Hidden = True
                    End If
                Next i
            End With
            With dataC
                .ValueMember = strVal
                .DisplayMember = cdFaktura.DataSet1.Tables(strTabelle).Columns(iText).ToString
                ' The value is taken from the first row of the filtered view, so it matches
                ' strFilter.
                If dView.Count > 0 Then
                    .Value = dView(0)(strVal)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message,, strTabelle)
        End Try
    End Sub

    ''' <summary>
    ''' Overload that takes the value column by index (iVal). Sorting is done by a DataView sort
    ''' expression built from the column name, rather than by the combo's sorted columns. AutoFit
    ''' resizes the visible column to the combo width.
    ''' </summary>
    Public Sub loadDataCombo(ByVal dataC As UltraCombo, ByVal strTabelle As String, _
    ByVal iText As Integer, ByVal iVal As Integer, Optional ByVal sortDES As Boolean = False)
        Try
            Dim dView As New DataView(cdFaktura.DataSet1.Tables(strTabelle))
            If sortDES Then
                dView.Sort = dView.Table.Columns(iText).ColumnName & " desc"
            Else
                dView.Sort = dView.Table.Columns(iText).ColumnName
            End If

            dataC.DataSource = dView
            dataC.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            With dataC.DisplayLayout.Bands(0)
                .ColHeadersVisible = False
                .Override.RowAppearance.BorderAlpha = Alpha.Transparent
                .Override.CellAppearance.BorderAlpha = Alpha.Transparent
                .Override.DefaultRowHeight = 12
                For i As Integer = 0 To .Columns.Count - 1

                    If i <> iText Then
                        .Columns(i).Hidden = True
                    End If
                Next i
            End With
            With dataC
                .ValueMember = cdFaktura.DataSet1.Tables(strTabelle).Columns(iVal).ColumnName
                .DisplayMember = cdFaktura.DataSet1.Tables(strTabelle).Columns(iText).ColumnName
                ' The initial value comes from the table's first row, not from the first row of
                ' the sorted view. For example, with names stored as "Meier, Abel" and sorted
                ' ascending, the list starts at "Abel" but "Meier" is preselected.
                If cdFaktura.DataSet1.Tables(strTabelle).Rows.Count > 0 Then
                    Dim Rw As DataRow = cdFaktura.DataSet1.Tables(strTabelle).Rows(0)
                    .Value = Rw.Item(iVal)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message,, strTabelle)
        End Try
    End Sub

    ''' <summary>
    ''' General loader behind the load_combo* helpers. It binds any prepared DataView, keeps visible
    ''' only the column keyed displayCol, and preselects the view's first row. Because the view's
    ''' sort is already applied, the preselected value is the top entry of the list.
    ''' </summary>
    Public Sub loadDataCombo(ByVal dataC As UltraCombo, ByVal dv As DataView, _
    ByVal displayCol As String, ByVal valCol As String)
        Try

            dataC.DataSource = dv
            dataC.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            With dataC.DisplayLayout.Bands(0)
                .ColHeadersVisible = False
                .Override.RowAppearance.BorderAlpha = Alpha.Transparent
                .Override.CellAppearance.BorderAlpha = Alpha.Transparent
                .Override.DefaultRowHeight = 12
                For i As Integer = 0 To .Columns.Count - 1
                    ' Columns are compared by key, so valCol is hidden as well unless it is the
                    ' same as displayCol.
                    If .Columns(i).Key <> displayCol Then
                        .Columns(i).Hidden = True
                    End If
                Next i
            End With
            With dataC
                .ValueMember = valCol
                .DisplayMember = displayCol
                If dv.Count > 0 Then
                    .Value = dv(0)(valCol)
                End If
            End With
        Catch ex As Exception
            ' The error caption reads dv.Table. A view without a table or a Nothing view therefore
            ' fails again inside the handler.
            sdsMessage(ex.Message,, dv.Table.TableName)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the goods-group combo from cdArtikel's "Wgp" table. The view is read-only, keeps only
    ''' rows with Tp = 0 and sorts by name, so the first group in alphabetical order is preselected.
    ''' </summary>
    Public Sub load_comboWarenGruppe(ByVal combo As UltraCombo)
        Try
            Dim dv As New DataView(cdArtikel.DataSet1.Tables("Wgp"))
            With dv
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
                .RowFilter = "Tp=0"
                .Sort = "Warengruppe"
            End With
            loadDataCombo(combo, dv, "Warengruppe", "WgpID")
        Catch ex As Exception
            sdsMessage(ex.Message,, "Waren- Hauptgruppen")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the guide-value combo from "ArtikelRWP", sorted by "Preiseinheit", with "ID" as the
    ''' value. It has no row filter.
    ''' </summary>
    Public Sub load_comboRichtWert(ByVal combo As UltraCombo)
        Try
            Dim dv As New DataView(cdArtikel.DataSet1.Tables("ArtikelRWP"))
            With dv
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
                .Sort = "Preiseinheit"
            End With
            loadDataCombo(combo, dv, "Preiseinheit", "ID")
        Catch ex As Exception
            sdsMessage(ex.Message,, "Richtwerte")
        End Try
    End Sub
    ''' <summary>
    ''' Loads the product-group combo from "Produkt", sorted by name, with "ProID" as the value.
    ''' </summary>
    Public Sub load_comboProduktGruppe(ByVal combo As UltraCombo)
        Try
            Dim dv As New DataView(cdArtikel.DataSet1.Tables("Produkt"))
            With dv
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
                .Sort = "Produkt"
            End With
            loadDataCombo(combo, dv, "Produkt", "ProID")
        Catch ex As Exception
            sdsMessage(ex.Message,, "Produktgruppen")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same layout as loadDataCombo(dv, …) but does not bind data or preselect a value.
    ''' The combo must already have its DataSource, because only the columns that already exist in
    ''' band 0 are hidden.
    ''' </summary>
    Public Sub set_DisplayLayout_DataCombo(ByVal combo As UltraCombo, _
    ByVal displayCol As String, ByVal valCol As String)
        Try
            combo.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            With combo.DisplayLayout.Bands(0)
                .ColHeadersVisible = False
                .Override.RowAppearance.BorderAlpha = Alpha.Transparent
                .Override.CellAppearance.BorderAlpha = Alpha.Transparent
                .Override.DefaultRowHeight = 12
                For i As Integer = 0 To .Columns.Count - 1
                    If .Columns(i).Key <> displayCol Then
                        .Columns(i).Hidden = True
                    End If
                Next
            End With
            With combo
                .ValueMember = valCol
                .DisplayMember = displayCol
            End With
        Catch ex As Exception
            sdsMessage(ex.Message,, "Layout Combo-Box")
        End Try
    End Sub
    ''' <summary>
    ''' Fills a drop-down with the twelve months. "iMon" (1–12, hidden) is the value and "Monat" is
    ''' the name from MZeit.getMonatsName. A new table is built on each call, so the rows are never
    ''' added twice.
    ''' </summary>
    Public Sub load_DropDownMonthSelector(ByVal UDD As UltraDropDown)
        Try
            Dim dt As New DataTable("Monate")
            dt.Columns.Add("iMon", GetType(Short))
            dt.Columns.Add("Monat")
            Dim sMonatSort As Integer = 1
            Do Until sMonatSort > 12
                dt.Rows.Add(sMonatSort, MZeit.getMonatsName(sMonatSort))
                ' AcceptChanges marks each row as Unchanged, so the list carries no pending
                ' additions.
                dt.AcceptChanges()
                sMonatSort += 1
            Loop
            UDD.DataSource = dt
            With UDD.DisplayLayout
                .Override.RowSelectors = DefaultableBoolean.False
                .AutoFitStyle = AutoFitStyle.ExtendLastColumn
                .Scrollbars = CType(2, Scrollbars)
            End With
            With UDD.DisplayLayout.Bands(0)
                .ColHeadersVisible = False
                .Columns("iMon").Hidden = True
            End With

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the first row whose strCell text, including literals and prompts, equals strWert the
    ''' active row. Only the first row and its siblings in the same band are searched. An empty
    ''' strWert or a grid without rows does nothing.
    ''' </summary>
    Public Sub suchRow(ByVal Grid As UltraGrid, ByVal strCell As String, ByVal strWert As String, _
    Optional ByVal blSelected As Boolean = False, Optional ByVal showAtTop As Boolean = True)
        Dim Row As UltraGridRow
        Try
            Row = Grid.GetRow(ChildRow.First)
            ' And does not short-circuit, so both conditions are always evaluated. Both are safe
            ' to evaluate even when Row is Nothing.
            If Not String.IsNullOrEmpty(strWert) And Not IsNothing(Row) Then
                ' A match on the very first row exits right away, without scrolling it to the top.
                ' Only matches found in the loop below honour showAtTop.
                If Row.IsDataRow Then
                    If Row.Cells(strCell).GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth) = strWert Then
                        Grid.ActiveRow = Row
                        Row.Selected = blSelected
                        Exit Sub
                    End If
                End If
                Do While Row.HasNextSibling
                    Row = Row.GetSibling(SiblingRow.Next)
                    If Row.Cells(strCell).GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth) = strWert Then
                        Grid.ActiveRow = Row
                        Row.Selected = blSelected
                        If showAtTop Then
                            ' The scroll region is picked by the row's band index. For rows in
                            ' band 0 this is the first scroll region.
                            Grid.DisplayLayout.RowScrollRegions(Row.Band.Index).FirstRow = Row
                        End If
                        Exit Do
                    End If
                Loop
            End If
        Catch ex As Exception
            sdsMessage(ex.Message,, "Zeile aktivieren")
        End Try
    End Sub

    ''' <summary>
    ''' Scrolls the first row-scroll region so that the active row is at the top. With DoExpand it
    ''' also expands all the row's descendants. Nothing happens when no row is active.
    ''' </summary>
    Public Sub GridRowBringToView(ByVal G As UltraGrid, Optional ByVal DoExpand As Boolean = False)
        Try
            If Not G.ActiveRow Is Nothing Then
                G.DisplayLayout.RowScrollRegions(0).FirstRow = G.ActiveRow
                If DoExpand Then G.ActiveRow.ExpandAll()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a stored setting to a pane position. 0 floats the pane, 1 to 3 dock it on specific
    ''' sides, and any other value, including negative ones, uses the last branch.
    ''' </summary>
    Public Sub setDockLocation(ByVal dPane As Infragistics.Win.UltraWinDock.DockAreaPane, ByVal val As Integer)
        Try
            If val = 0 Then
                dPane.Float()
            ElseIf val = 1 Then
                dPane.Dock(CType(0, Infragistics.Win.UltraWinDock.DockedSide))
            ElseIf val = 2 Then
                dPane.Dock(CType(3, Infragistics.Win.UltraWinDock.DockedSide))
            ElseIf val = 3 Then
                dPane.Dock(CType(2, Infragistics.Win.UltraWinDock.DockedSide))
            Else
                dPane.Dock(CType(1, Infragistics.Win.UltraWinDock.DockedSide))
            End If
        Catch ex As Exception
            sdsMessage(ex.Message,, "Docken")
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation before deleting the marked records. It returns False when the user
    ''' clicks OK and True otherwise, so True means "do not delete".
    ''' </summary>
    Public Function dialog_Delete() As Boolean
        If sdsMessage("Sollen die markierten Datensätze endgültig gelöscht werden?", MsgBoxStyle.OkCancel) = Windows.Forms.DialogResult.OK Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Overload for a grid's BeforeRowsDeleted event. It turns off the grid's own prompt and shows
    ''' its own text, with the row count when there are several rows. For example, 3 rows give "Sie
    ''' beabsichtigen 3 Datensätze zu löschen…". The return value has the same meaning as the
    ''' overload above.
    ''' </summary>
    Public Function dialog_Delete(ByVal e As BeforeRowsDeletedEventArgs) As Boolean
        Try
            ' Without this line the grid would show its built-in confirmation as well as the
            ' custom one.
            e.DisplayPromptMsg = False
            Dim strT As String
            If e.Rows.Length > 1 Then
                strT = "Sie beabsichtigen " & e.Rows.Length.ToString & " Datensätze zu löschen. Sollen die Daten endgültig jetzt gelöscht werden?"
            Else
                strT = "Sollen der markierte Datensatz endgültig gelöscht werden?"
            End If
            If sdsMessage(strT, MsgBoxStyle.OkCancel) = Windows.Forms.DialogResult.OK Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ' After an error the function ends without Return, so it yields False, the same as a
            ' confirmed deletion.
            sdsMessage(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Puts a new row's cell into edit mode with default text and selects that whole text, so the
    ''' user's first keystroke replaces it. The cell must be activated before the grid action, which
    ''' works on the active cell.
    ''' </summary>
    Public Sub enterEdit_newRow(ByVal Grid As UltraGrid, ByVal rwCell As UltraGridCell, Optional ByVal strT As String = "Neu")
        Try
            With rwCell
                .Activate()
                Grid.PerformAction(CType(24, UltraGridAction))
                .Value = strT
                .SelStart = 0
                .SelLength = .Text.Length
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence for numeric key columns. The value is set as a Long, and its displayed text is
    ''' selected.
    ''' </summary>
    Public Sub enterEdit_newRow(ByVal Grid As UltraGrid, ByVal rwCell As UltraGridCell, ByVal lng As Long)
        Try
            With rwCell
                .Activate()
                Grid.PerformAction(CType(24, UltraGridAction))
                .Value = lng
                .SelStart = 0
                .SelLength = .Text.Length
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a row-count label for a filtered grid. For example, with 50 rows, 12 passing the
    ''' filter and iMax = 50, it returns "Zeilen: 12 von 50". When all 50 pass, it returns "Zeilen:
    ''' 50". When none pass, it returns an empty string.
    ''' </summary>
    Public Function countGridFilteredRows(ByVal G As UltraGrid, ByVal iMax As Integer, Optional ByVal strZ As String = "Zeilen: ") As String
        Dim iC As Integer
        Try
            iC = G.Rows.FilteredInRowCount
            ' Only top-level rows are counted. iMax is shown as the total but is not compared with
            ' the grid's count, so the caller decides what the total means.
            If iC > 0 And iC < G.Rows.Count Then
                Return strZ & iC.ToString & " von " & iMax.ToString
            ElseIf iC > 0 Then
                Return strZ & iMax.ToString
            Else
                Return ""
            End If
        Catch ex As Exception
            ' On failure the error text becomes the label instead of a message box.
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Returns the singular label for exactly one row, for example "1 Zeile", and the plural for
    ''' more, for example "7 Zeilen". Zero or fewer gives an empty string.
    ''' </summary>
    Public Function countGridRows(ByVal DV As DataView, _
    Optional ByVal sRows As String = " Zeilen", Optional ByVal sRow As String = " Zeile") As String
        Dim iC As Integer
        Try
            iC = DV.Count
            If iC = 1 Then
                Return iC.ToString & sRow
            ElseIf iC > 1 Then
                Return iC.ToString & sRows
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Lets the user choose an .xls file, exports the grid into a new workbook, saves it and, if
    ''' requested, opens it. If the dialog is cancelled, nothing is created.
    ''' </summary>
    Public Sub exportExcel(ByVal G As UltraGrid, _
    Optional ByVal SheetName As String = "Mappe1", _
    Optional ByVal UseFormulas As Boolean = False, _
    Optional ByVal UseBandSpacing As Boolean = False, _
    Optional ByVal OpenDocument As Boolean = False)
        Try
            Dim dialog As New SaveFileDialog
            With dialog
                ' AddExtension appends ".xls" when the user types a name without an extension.
                .AddExtension = True
                .Filter = "MS Excel-Dokument (*.xls)|*.xls"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim xls As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    xls.ExportFormulas = UseFormulas
                    ' Separate band spacing leaves space between child-band blocks in the sheet.
                    ' None packs them together.
                    If UseBandSpacing Then
                        xls.BandSpacing = Infragistics.Win.UltraWinGrid.ExcelExport.BandSpacing.Separate
                    Else
                        xls.BandSpacing = Infragistics.Win.UltraWinGrid.ExcelExport.BandSpacing.None
                    End If
                    Dim workbook As Infragistics.Documents.Excel.Workbook
                    Dim worksheet As Infragistics.Documents.Excel.Worksheet

                    ' create a new workbook
                    workbook = New Infragistics.Documents.Excel.Workbook()

                    worksheet = workbook.Worksheets.Add(SheetName)

                    ' export the grid to the workbook
                    xls.Export(G, workbook)

                    ' save the workbook
                    workbook.Save(.FileName)

                    ' open the saved workbook on request
                    If OpenDocument Then
                        Dim fileExcel As New FileInfo(.FileName)
                        ' The file is opened through the shell with the program registered for
                        ' .xls. The existence check skips this step if the save did not produce a
                        ' file.
                        If fileExcel.Exists Then System.Diagnostics.Process.Start(.FileName)
                    End If

                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handler to attach to the Enter event of editors, so that entering the control selects its
    ''' whole content. Senders of other types are ignored.
    ''' </summary>
    Public Sub AutoSelect_On_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Any error jumps to the label at the end, so failures are ignored silently rather than
        ' reported.
        On Error GoTo gehtNICHT

        If TypeOf (sender) Is UltraNumericEditor Then
            DirectCast(sender, UltraNumericEditor).SelectAll()
        ElseIf TypeOf (sender) Is UltraDateTimeEditor Then
            DirectCast(sender, UltraDateTimeEditor).SelectAll()
        ElseIf TypeOf (sender) Is UltraTextEditor Then
            DirectCast(sender, UltraTextEditor).SelectAll()
        End If

gehtNICHT:
    End Sub
    ''' <summary>
    ''' AfterSortChange handler. For band 0 it shows the key of the first sort column as the scroll
    ''' tip. If no column is sorted, the previous scroll tip field stays in place.
    ''' </summary>
    Public Sub UltraGrid1_AfterSortChange(ByVal sender As Object, ByVal e As BandEventArgs)
        Try
            If e.Band.Index = 0 Then
                If e.Band.SortedColumns.Count > 0 Then
                    ' tooltip will show first sort column name while scrolling...
                    e.Band.ScrollTipField = e.Band.SortedColumns(0).Key
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Activates the first or the last row through grid actions cast from numbers. For the first
    ''' row, a filter row that becomes active is moved past with another action, so a data row ends
    ''' up active.
    ''' </summary>
    Public Sub activateFistLast(ByVal G As UltraGrid, ByVal First As Boolean, Optional ByVal setSelected As Boolean = False)
        Try

            If First Then
                G.PerformAction(CType(31, UltraGridAction))
                With G
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.IsFilterRow Then
                            .PerformAction(CType(1, UltraGridAction))
                        End If
                    End If
                End With
            Else
                ' setSelected is passed as both the Shift and the Ctrl flag of PerformAction, so
                ' one switch controls how selection changes along with the move.
                G.PerformAction(CType(32, UltraGridAction), setSelected, setSelected)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps tooltip creation. The title defaults to empty, and on failure it returns Nothing,
    ''' which callers must be ready to receive.
    ''' </summary>
    Public Function getToolTip(ByVal strText As String, _
    Optional ByVal img As ToolTipImage = ToolTipImage.Info, _
    Optional ByVal strHead As String = "") As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Try
            Return New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo(strText, img, strHead, DefaultableBoolean.Default)
        Catch ex As Exception
            sdsMessage(ex.Message,, "ToolTip laden")
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Styles a data combo's drop-down with white background, light borders and no band header. The
    ''' column-header gradient depends on LayoutVariante: 1 gives a red-to-white header and any
    ''' other value the default blue scheme.
    ''' </summary>
    Public Sub StandardLayDataCombo(ByVal dataC As UltraCombo, Optional ByVal LayoutVariante As Integer = 0)
        Try
            With dataC
                .UseOsThemes = DefaultableBoolean.False
                .DisplayLayout.Appearance.BackColor = Color.White
                .DisplayLayout.Appearance.BorderColor = Color.LightSteelBlue
            End With
            With dataC.DisplayLayout.Bands(0)
                .HeaderVisible = False
                .Override.HeaderClickAction = HeaderClickAction.SortSingle
            End With

            With dataC.DisplayLayout.Override
                .RowAppearance.BorderAlpha = Alpha.Transparent
                .CellAppearance.BorderAlpha = Alpha.Transparent
            End With
            With dataC.DisplayLayout.Bands(0).Override.HeaderAppearance
                If LayoutVariante = 1 Then
                    .BackColor = Color.Firebrick
                    .BackColor2 = Color.White
                    .BackGradientStyle = CType(2, GradientStyle)
                    .ForeColor = Color.White
                Else
                    .BackColor = Color.AliceBlue
                    .BackColor2 = Color.LightSteelBlue
                    .BackGradientStyle = CType(7, GradientStyle)
                    .ForeColor = Color.Black
                End If

            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a new appearance for editor buttons on each call, so a caller can change its copy
    ''' without affecting other buttons. The gradient style is cast from a number.
    ''' </summary>
    Public Function appearEditorButton() As Appearance
        Dim app1 As New Appearance
        With app1
            .BackColor = System.Drawing.Color.Azure
            .BackColor2 = Drawing.Color.CornflowerBlue
            .BorderColor = System.Drawing.Color.White
            .BackGradientStyle = CType(5, GradientStyle)
            .FontData.Bold = DefaultableBoolean.True
            .FontData.SizeInPoints = 11
            .ForeColor = Color.DarkBlue
            .TextHAlign = HAlign.Center
            .ImageHAlign = HAlign.Center
        End With
        Return app1
    End Function

    ''' <summary>
    ''' Pressed-state counterpart of appearEditorButton. It has a flat gold background and no second
    ''' colour. A new instance is returned on each call.
    ''' </summary>
    Public Function appearEditorButtonPressed() As Appearance
        Dim app1 As New Appearance
        With app1
            .BackColor = Drawing.Color.Gold
            .BackColor2 = Nothing
            .BorderColor = Drawing.Color.White
            .BackGradientStyle = CType(1, GradientStyle)
        End With
        Return app1
    End Function

    Public Function appearAuswahlListe() As Infragistics.Win.Appearance
        Try
            Dim ap As New Appearance
            With ap
                .BackColor = Color.White
                .BorderColor = Color.Transparent
            End With
            Return ap
        Catch ex As Exception
            sdsMessage(ex.Message,, "SDS Appearance")
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Returns a new button appearance. Unselected buttons get transparent background and border
    ''' and dim-grey text. Selected buttons get only the alignment settings, so they keep their
    ''' inherited colours.
    ''' </summary>
    Public ReadOnly Property appearTextEditorButtons(ByVal selected As Boolean) As Infragistics.Win.Appearance
        Get
            Try
                Dim Appear As New Appearance
                With Appear
                    If Not selected Then
                        .BackColor = Color.Transparent
                        .BorderColor = Color.Transparent
                        .ForeColor = Color.DimGray
                    End If
                    .TextHAlign = HAlign.Center
                    .TextVAlign = VAlign.Bottom
                    .ImageHAlign = HAlign.Center
                    .ImageVAlign = VAlign.Middle
                End With
                Return Appear
            Catch ex As Exception
                sdsMessage(ex.Message,, "SDS Appearance")
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Discards pending edits. By default it cancels the whole active row. With acCell it cancels
    ''' only the active cell's edit, but only when that cell is in edit mode; an active cell not in
    ''' edit mode leaves everything unchanged. With no active cell, it falls back to the row.
    ''' </summary>
    Public Sub UnDo(ByRef Ugrid As UltraGrid, Optional ByVal acCell As Boolean = False)
        With Ugrid
            If Not acCell Then
                If Not IsNothing(.ActiveRow) Then .ActiveRow.CancelUpdate()
            Else
                If Not IsNothing(.ActiveCell) Then
                    If .ActiveCell.IsInEditMode Then .ActiveCell.CancelUpdate()
                Else ' Wenn keine Zelle Aktiv
                    If Not IsNothing(.ActiveRow) Then .ActiveRow.CancelUpdate()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Converts an empty combo value (Nothing) to DBNull.Value, so the result can be written
    ''' straight into a DataRow field.
    ''' </summary>
    Public Function get_Combo_Val(ByVal sender As UltraCombo) As Object
        Try
            If IsNothing(sender.Value) Then
                Return DBNull.Value
            Else
                Return sender.Value
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return DBNull.Value
        End Try
    End Function
    ''' <summary>
    ''' Reads a cell as text. DBNull gives "". String columns return the displayed text according to
    ''' mask, and other types use VB conversion, so an Integer 5 becomes "5". A missing key or a
    ''' failed conversion returns "Fehler: " plus the key.
    ''' </summary>
    Public Function get_Cell_Text(ByVal rw As UltraGridRow, ByVal cellKey As String, _
                 Optional ByVal mask As Infragistics.Win.UltraWinMaskedEdit.MaskMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth) As String
        Try
            If (rw.Cells(cellKey).Value Is DBNull.Value) Then Return ""
            ' The type is compared by its full name, so only System.String columns go through the
            ' masked text path.
            If rw.Cells(cellKey).Column.DataType.ToString = "System.String" Then
                Return rw.Cells(cellKey).GetText(mask)
            Else
                Return CType(rw.Cells(cellKey).Value, String)
            End If
        Catch ex As Exception
            Return "Fehler: " & cellKey
        End Try
    End Function
    ''' <summary>
    ''' Formats a cell value as a short date in the current culture. DBNull gives "". Errors give
    ''' "Fehler: " plus the key.
    ''' </summary>
    Public Function get_Cell_Datum(ByVal rw As UltraGridRow, ByVal cellKey As String, _
                   Optional ByVal mask As Infragistics.Win.UltraWinMaskedEdit.MaskMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth) As String
        Try
            If (rw.Cells(cellKey).Value Is DBNull.Value) Then Return ""
            Return Format(rw.Cells(cellKey).Value, CType("d", [String])).ToString
        Catch ex As Exception
            Return "Fehler: " & cellKey
        End Try
    End Function
    ''' <summary>
    ''' Formats a value with "n" and appends the currency symbol from get_symbol_Währung. For
    ''' example, 1234.5 under German settings becomes "1.234,50" followed by that symbol.
    ''' </summary>
    Public Function get_Cell_EURO(ByVal rw As UltraGridRow, ByVal cellKey As String, _
                 Optional ByVal mask As Infragistics.Win.UltraWinMaskedEdit.MaskMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, _
                 Optional ByVal SymbolW As sdsDeclarations.formatEURO = sdsDeclarations.formatEURO.Symbol) As String
        Try
            If (rw.Cells(cellKey).Value Is DBNull.Value) Then Return ""
            Return Format(rw.Cells(cellKey).Value, CType("n", [String])).ToString & get_symbol_Währung(SymbolW)
        Catch ex As Exception
            Return "Fehler: " & cellKey
        End Try
    End Function
    ''' <summary>
    ''' Extension method on UltraGridRow. DBNull counts as 0. By default it returns "n"-formatted
    ''' text plus mit_symbol, for example 0 gives "0,00" under German settings. With als_String =
    ''' False it returns the plain CStr text of the value.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function get_Cell_Double(ByVal rw As UltraGridRow, ByVal cellKey As String, _
                Optional ByVal mask As Infragistics.Win.UltraWinMaskedEdit.MaskMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, _
                Optional ByVal mit_symbol As String = "", _
                Optional ByVal als_String As Boolean = True) As String
        Dim Wert As Double
        Try
            If (rw.Cells(cellKey).Value Is DBNull.Value) Then
                Wert = 0
            Else
                Wert = CDbl(rw.Cells(cellKey).Value)
            End If

            If als_String Then
                Return Format(Wert, CType("n", [String])).ToString & mit_symbol
            Else
                Return CStr(Wert)
            End If
        Catch ex As Exception
            Return "Fehler: " & cellKey
        End Try
    End Function
    ''' <summary>
    ''' Like get_Cell_Double, but it reads the cell's displayed Text instead of its Value. Text that
    ''' IsNumeric rejects, such as "" or "abc", counts as 0.
    ''' </summary>
    Public Function get_CellText_Double(ByVal rw As UltraGridRow, ByVal cellKey As String, _
           Optional ByVal mask As Infragistics.Win.UltraWinMaskedEdit.MaskMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, _
           Optional ByVal mit_symbol As String = "", _
           Optional ByVal als_String As Boolean = True) As String
        Dim Wert As Double
        Try
            Wert = 0
            With rw.Cells(cellKey)
                If IsNumeric(.Text) Then Wert = CDbl(.Text)
            End With

            If als_String Then
                Return Format(Wert, CType("n", [String])).ToString & mit_symbol
            Else
                Return CStr(Wert)
            End If
        Catch ex As Exception
            Return "Fehler: " & cellKey
        End Try
    End Function
    ''' <summary>
    ''' Extension method returning the cell as an Integer. Both DBNull and any failed read or
    ''' conversion give 0, so 0 does not tell an empty cell from an error.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Function get_Cell_Integer(ByVal rw As UltraGridRow, ByVal cellKey As String) As Integer
        Try
            If IsDBNull(rw.Cells(cellKey).Value) Then Return 0
            Return CType(rw.Cells(cellKey).Value, Integer)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Same contract as get_Cell_Integer: DBNull or any failure returns 0.
    ''' </summary>
    Public Function get_Cell_Long(ByVal rw As UltraGridRow, ByVal cellKey As String) As Integer
        Try
            If IsDBNull(rw.Cells(cellKey).Value) Then Return 0
            Return CType(rw.Cells(cellKey).Value, Integer)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Returns DBNull when the editor is empty or holds an invalid date, so that only real dates
    ''' reach the data row.
    ''' </summary>
    Public Function get_DateTime_Value(ByVal ultaDateTEdit As UltraDateTimeEditor) As Object
        Try
            If IsNothing(ultaDateTEdit.Value) Or Not ultaDateTEdit.IsDateValid Then
                Return DBNull.Value
            Else
                Return ultaDateTEdit.Value
            End If
        Catch ex As Exception
            sdsMessage(ex.Message,, "Datum")
            Return DBNull.Value
        End Try
    End Function
    ''' <summary>
    ''' Maps an empty editor to DBNull and any other text to itself. set_CellValue_Memo applies the
    ''' same rule when writing to a grid cell.
    ''' </summary>
    Public Function get_Memo_TextValue(ByVal ultaTextEdit As UltraTextEditor) As Object
        Try
            With ultaTextEdit
                If .Text = "" Then
                    Return DBNull.Value
                Else
                    Return .Text
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message,, "Text")
            Return DBNull.Value
        End Try
    End Function
    ''' <summary>
    ''' Writes text to a cell, storing DBNull for an empty string, so empty memos stay null in the
    ''' data source.
    ''' </summary>
    Public Sub set_CellValue_Memo(ByVal rw As UltraGridRow, ByVal cellKey As String, ByVal strT As String)
        Try
            If strT = "" Then
                rw.Cells(cellKey).Value = DBNull.Value
            Else
                rw.Cells(cellKey).Value = strT
            End If
        Catch ex As Exception
            sdsMessage(ex.Message,, cellKey)
        End Try
    End Sub
    ''' <summary>
    ''' Sums column Col over rw and every following sibling; earlier siblings are not included. For
    ''' example, starting at the second of three rows adds rows two and three.
    ''' </summary>
    Public Function get_Row_Sum(ByVal rw As UltraGridRow, ByVal Col As String) As Double
        Dim Summe As Double
        Try
            ' Each value goes through get_Cell_Double's "n" text and is parsed back. It is
            ' therefore rounded to the culture's decimal places first: with two decimals, 1.234
            ' adds as 1.23. DBNull adds 0.
            Summe = CDbl(get_Cell_Double(rw, Col, Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, "", True))
            While rw.HasNextSibling
                rw = rw.GetSibling(SiblingRow.Next)
                Summe += CDbl(get_Cell_Double(rw, Col, Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, "", True))
            End While
            Return Summe
        Catch ex As Exception
            ' If any value cannot be read or parsed, the message is shown and the function returns
            ' 0.
            sdsMessage(ex.Message,, "Summe")
        End Try
    End Function

    ''' <summary>
    ''' Keeps per-column display settings: caption, tooltip, default hidden state and availability.
    ''' They are stored in two parallel collections that stay aligned because each add appends one
    ''' entry to both. Derived classes fill the table in their constructors, and callers read it
    ''' through the default property, for example handler("KLID").
    ''' </summary>
    Public Class GridColParamterHandler
        Structure GridColParamter
            Dim ColCaption As String
            Dim ToolTip As String
            Dim defaultHide As Boolean
            Dim unAvailable As Boolean
        End Structure
        ''' <summary>
        ''' key(i) belongs to Paramters(i). Duplicate keys are allowed, but a lookup only ever finds
        ''' the first one.
        ''' </summary>
        Private key As New System.Collections.ObjectModel.Collection(Of String)
        Private Paramters As New System.Collections.ObjectModel.Collection(Of GridColParamter)

        Public Sub addColParamter(ByVal colkey As String, ByVal caption As String, _
        ByVal coltip As String, ByVal hide As Boolean, ByVal notavailable As Boolean)
            Try
                key.Add(colkey)
                Dim CP As GridColParamter
                With CP
                    .ColCaption = caption
                    .ToolTip = coltip
                    .defaultHide = hide
                    .unAvailable = notavailable
                End With
                Paramters.Add(CP)
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Looks up a column by key. An unknown key returns an entry marked unavailable and hidden,
        ''' with empty caption and tooltip, so callers can treat unregistered columns the same as
        ''' withdrawn ones.
        ''' </summary>
        Default Public ReadOnly Property ColParamater(ByVal colkey As String) As GridColParamter
            Get
                Try
                    Dim indx As Integer
                    indx = key.IndexOf(colkey)
                    If indx >= 0 Then
                        Return Paramters(indx)
                    Else
                        Return New GridColParamter With {.unAvailable = True, .defaultHide = True}
                    End If
                Catch ex As Exception
                    sdsMessage(ex.Message)
                    Return New GridColParamter With {.unAvailable = True, .defaultHide = True}
                End Try
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Column table for the contacts grid. "Bezeichnung" is the only column marked unavailable. The
    ''' first five entries are visible by default, and the remaining nine, from "ZuAb" to "kStatus",
    ''' start hidden. An empty caption is registered as "".
    ''' </summary>
    Public Class GridColsContacts
        Inherits GridColParamterHandler

        Public Sub New()
            Try
                MyBase.addColParamter("KLID", "ID-Nr.", "", False, False)
                MyBase.addColParamter("Bezeichnung", "Name", "", False, True)
                MyBase.addColParamter("Strasse", "", "", False, False)
                MyBase.addColParamter("PLZ", "", "", False, False)
                MyBase.addColParamter("Ort", "", "", False, False)
                MyBase.addColParamter("ZuAb", "Konditionen", "Kundenkonditionen: genereller Zuschlag / Rabatt", True, False)
                MyBase.addColParamter("KatA", "Kategorie 1", "", True, False)
                MyBase.addColParamter("KatB", "Kategorie 2", "", True, False)
                MyBase.addColParamter("KNR", "Kunde", "Ist Kunde (In der Kundenliste anzeigen).", True, False)
                MyBase.addColParamter("LFNr", "Lieferant", "Ist Lieferant (In der Lieferantenliste antzeigen.)", True, False)
                MyBase.addColParamter("ZZID", "Zahlungsziel", "", True, False)
                MyBase.addColParamter("MS", "Mahnverfahren", "", True, False)
                MyBase.addColParamter("PG", "Preisgruppe", "", True, False)
                MyBase.addColParamter("kStatus", "Status", "Adress-Status", True, False)
            Catch ex As Exception
                sdsMessage(ex.Message,, "Spaltenanzeige")
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' Column table for the project reference grid with seven entries. "KLID" and "Kunde" start
    ''' hidden, and none is marked unavailable.
    ''' </summary>
    Public Class GridColsProjectREFS
        Inherits GridColParamterHandler

        Public Sub New()
            Try
                MyBase.addColParamter("FID", "NR", "", False, False)
                MyBase.addColParamter("Status", "", "", False, False)
                MyBase.addColParamter("Datum", "", "", False, False)
                MyBase.addColParamter("GesamtPreis", "Brutto", "Brutto-Gesamtbetrag", False, False)
                MyBase.addColParamter("Objekt", "", "", False, False)
                MyBase.addColParamter("KLID", "KNR", "", True, False)
                MyBase.addColParamter("Kunde", "", "", True, False)
            Catch ex As Exception
                sdsMessage(ex.Message,, "Spaltenanzeige")
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' Sets up a grid layout with a filter row and an add-row and keeps the layout so toggleAddRow
    ''' can switch them later. Filtering and adding new rows are always switched together: with the
    ''' filter row shown, AllowAddNew gets one value, and without it, another.
    ''' </summary>
    Public Class GridAddAndFilterRowHandler
        Private GL As UltraGridLayout

        Public Sub New(ByVal e As UltraGridLayout, _
        Optional ByVal showFilterRow As Boolean = True)
            Try
                ' The layout is stored first, so toggleAddRow can work on it even if a later
                ' setting here fails.
                GL = e
                With e.Override
                    .ColumnSizingArea = CType(3, ColumnSizingArea)
                    .RowSelectors = Infragistics.Win.DefaultableBoolean.True
                    .AllowColSizing = AllowColSizing.Free
                    .HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
                    .CellClickAction = CellClickAction.EditAndSelectText
                    .SpecialRowSeparator = CType(8, SpecialRowSeparator)
                    .BorderStyleSpecialRowSeparator = CType(10, UIElementBorderStyle)
                End With

                With e.Override
                    .FilterOperandStyle = CType(3, FilterOperandStyle)
                    .FilterClearButtonAppearance.Image = frmL.IcoFilterClear
                    ' The UI type stays FilterRow in both cases; only AllowRowFiltering decides
                    ' whether the filter row is active.
                    .FilterUIType = FilterUIType.FilterRow
                    If showFilterRow Then
                        .AllowRowFiltering = DefaultableBoolean.True
                        .AllowAddNew = CType(2, AllowAddNew)
                    Else
                        .AllowRowFiltering = DefaultableBoolean.False
                        .AllowAddNew = CType(7, AllowAddNew)
                    End If

                End With
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Overload that also sets the height of the separator between special rows and the space
        ''' above the add-row template, both in pixels.
        ''' </summary>
        Public Sub New(ByVal e As UltraGridLayout, ByVal SeparatorHeight As Integer, _
        ByVal SpaceBeforeAddRowTemplate As Integer,
        Optional ByVal showFilterRow As Boolean = True)
            Try
                GL = e
                With e.Override
                    .ColumnSizingArea = CType(3, ColumnSizingArea)
                    .RowSelectors = Infragistics.Win.DefaultableBoolean.True
                    .AllowColSizing = AllowColSizing.Free
                    .HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
                    .CellClickAction = CellClickAction.EditAndSelectText
                    .SpecialRowSeparator = CType(8, SpecialRowSeparator)
                    .SpecialRowSeparatorHeight = SeparatorHeight
                    .BorderStyleSpecialRowSeparator = CType(10, UIElementBorderStyle)
                    .TemplateAddRowSpacingBefore = SpaceBeforeAddRowTemplate
                End With

                With e.Override
                    .FilterOperandStyle = CType(3, FilterOperandStyle)
                    .FilterClearButtonAppearance.Image = frmL.IcoFilterClear
                    .FilterUIType = FilterUIType.FilterRow
                    If showFilterRow Then
                        .AllowRowFiltering = DefaultableBoolean.True
                        .AllowAddNew = CType(2, AllowAddNew)
                    Else
                        .AllowRowFiltering = DefaultableBoolean.False
                        .AllowAddNew = CType(7, AllowAddNew)
                    End If

                End With
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Switches filtering and the add-row mode together on the stored layout, using the same
        ''' two value pairs as the constructors.
        ''' </summary>
        Public Sub toggleAddRow(ByVal FilterVisible As Boolean)
            Try
                With GL.Override
                    If FilterVisible Then
                        .AllowRowFiltering = DefaultableBoolean.True
                        .AllowAddNew = CType(2, AllowAddNew)
                    Else
                        .AllowRowFiltering = DefaultableBoolean.False
                        .AllowAddNew = CType(7, AllowAddNew)
                    End If
                End With
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub
    End Class


    ''' <summary>
    ''' Band-level version of GridAddAndFilterRowHandler. It writes to a single band's Override, so
    ''' other bands keep their own settings. It sets no special-row separator.
    ''' </summary>
    Public Class GridBandAddAndFilterRowHandler
        Private BND As UltraGridBand

        Public Sub New(ByVal e As UltraGridBand, _
        Optional ByVal showFilterRow As Boolean = True)
            Try
                BND = e
                With e.Override
                    .ColumnSizingArea = CType(3, ColumnSizingArea)
                    .RowSelectors = Infragistics.Win.DefaultableBoolean.True
                    .AllowColSizing = AllowColSizing.Free
                    .HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
                    .CellClickAction = CellClickAction.EditAndSelectText
                End With

                With e.Override
                    .FilterOperandStyle = CType(3, FilterOperandStyle)
                    .FilterClearButtonAppearance.Image = frmL.IcoFilterClear
                    .FilterUIType = FilterUIType.FilterRow
                    If showFilterRow Then
                        .AllowRowFiltering = DefaultableBoolean.True
                        .AllowAddNew = CType(2, AllowAddNew)
                    Else
                        .AllowRowFiltering = DefaultableBoolean.False
                        .AllowAddNew = CType(7, AllowAddNew)
                    End If

                End With
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Same switch as the layout handler, applied only to the stored band.
        ''' </summary>
        Public Sub toggleAddRow(ByVal FilterVisible As Boolean)
            Try
                With BND.Override
                    If FilterVisible Then
                        .AllowRowFiltering = DefaultableBoolean.True
                        .AllowAddNew = CType(2, AllowAddNew)
                    Else
                        .AllowRowFiltering = DefaultableBoolean.False
                        .AllowAddNew = CType(7, AllowAddNew)
                    End If
                End With
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

    End Class


    ''' <summary>
    ''' Takes a snapshot of the grid's active row when it is constructed and records whether it is
    ''' an editable data row. Later changes to the grid's active row do not update it.
    ''' </summary>
    Public Class GridActiveEditRow
        ''' <summary>
        ''' Set only by the constructors. IsEmpy and checkRow read only this flag, so assigning
        ''' EditRow later does not change their results.
        ''' </summary>
        Private canEdit As Boolean = False
        Public EditRow As UltraGridRow = Nothing

        ''' <summary>
        ''' Gives an empty snapshot: EditRow is Nothing and checkRow fails.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal G As UltraGrid)
            Try
                If Not IsNothing(G.ActiveRow) Then
                    ' A row qualifies only if it is a data row that is neither the add-row nor
                    ' hidden by a filter. Otherwise EditRow stays Nothing.
                    If G.ActiveRow.IsDataRow And Not G.ActiveRow.IsAddRow And Not G.ActiveRow.IsFilteredOut Then
                        EditRow = G.ActiveRow
                        canEdit = True
                    End If
                End If
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Same test, and the row must also belong to the band with key BandKey, for example so
        ''' that a child-band row does not count as an edit of the parent band.
        ''' </summary>
        Public Sub New(ByVal G As UltraGrid, ByVal BandKey As String)
            Try
                If Not IsNothing(G.ActiveRow) Then
                    If G.ActiveRow.IsDataRow And Not G.ActiveRow.IsAddRow And Not G.ActiveRow.IsFilteredOut And _
                    G.ActiveRow.Band.Key = BandKey Then
                        EditRow = G.ActiveRow
                        canEdit = True
                    End If
                End If
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Same test with the band chosen by index instead of key.
        ''' </summary>
        Public Sub New(ByVal G As UltraGrid, ByVal BandIndex As Integer)
            Try
                If Not IsNothing(G.ActiveRow) Then
                    If G.ActiveRow.IsDataRow And Not G.ActiveRow.IsAddRow And _
                    Not G.ActiveRow.IsFilteredOut And G.ActiveRow.Band.Index = BandIndex Then
                        EditRow = G.ActiveRow
                        canEdit = True
                    End If
                End If
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        Public ReadOnly Property IsEmpy() As Boolean
            Get
                Try
                    Return Not canEdit
                Catch ex As Exception
                    sdsMessage(ex.Message)
                    Return True
                End Try
            End Get
        End Property
        ''' <summary>
        ''' Returns whether a usable row was captured. By default it asks the user to mark a row
        ''' when there is none; showMessage = False suppresses this.
        ''' </summary>
        Public Function checkRow(Optional ByVal showMessage As Boolean = True) As Boolean
            Try
                If canEdit Then
                    Return True
                Else
                    If showMessage Then sdsMessage("Bitte markieren Sie eine Zeile.", MsgBoxStyle.Exclamation)
                    Return False
                End If

            Catch ex As Exception
                sdsMessage(ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Variant that shows the caller's own text instead of the default prompt when no row was
        ''' captured.
        ''' </summary>
        Public Function checkRow(ByVal EmptyMessage As String) As Boolean
            Try
                If canEdit Then
                    Return True
                Else
                    sdsMessage(EmptyMessage, MsgBoxStyle.Exclamation)
                    Return False
                End If

            Catch ex As Exception
                sdsMessage(ex.Message)
                Return False
            End Try
        End Function

    End Class

End Module
