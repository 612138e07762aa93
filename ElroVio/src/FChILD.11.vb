' Event handlers for the three-band grid UltraGrid1 (bands "Position", "Artikel", "ZuAb"). They
' confirm row deletions and pass them on to clsP, recalculate dimensions, unit prices and
' Brutto/Netto while a cell is edited, and handle cell buttons and double-clicks. They also
' configure every column when the layout initialises, reset bad numeric input to 0, track the cell
' under the mouse in activeGridCell, create rows on F2/F3 and activate the row under a drag. Price
' edits raise the shared flag blChangeArtikelpreis. Staffel prices read calcBreite/calcHöhe only
' after calcAufmass has run for the row.
Imports SDSLC.Validation
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports SDSLC.Formate

Partial Public Class FChild
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One confirmation covers all rows being deleted, worded by count: 1 row gives "1 Zeile
    ''' endgültig löschen?", 3 rows give "3 Zeilen …". Only the first row's band is read, so every
    ''' row in the selection is handled as that band. Position rows pass their PID to
    ''' delete_DurchgriffArtikelebene and Artikel rows pass their AID to
    ''' delete_DurchgriffZuschlagsebene. ZuAb rows get no extra call.
    ''' </summary>
    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        Dim frmMDI As FMDI
        Dim fC As Integer
        Dim band As String
        Dim strKey As String
        Try
            ' Turns off the grid's built-in prompt so the user sees only the message below.
            e.DisplayPromptMsg = False
            band = e.Rows(0).Band.Key
            frmMDI = MdiParent
            strKey = If(e.Rows.Length > 1, " Zeilen ", " Zeile ")
            ' OrElse skips the prompt while isCutting is set, so a cut deletes without asking.
            If isCutting OrElse Stg.sdsMessage(e.Rows.Length.ToString & strKey & "endgültig löschen?", MsgBoxStyle.OkCancel, Nothing) = DialogResult.OK Then
                If band = "Position" Then
                    For fC = 0 To e.Rows.Length - 1
                        clsP.delete_DurchgriffArtikelebene(get_Cell_Long(e.Rows(fC), "PID"))
                    Next
                ElseIf band = "Artikel" Then
                    For fC = 0 To e.Rows.Length - 1
                        clsP.delete_DurchgriffZuschlagsebene(get_Cell_Long(e.Rows(fC), "AID"))
                    Next
                End If
            Else
                ' Any answer other than OK keeps the rows.
                e.Cancel = True
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs while a cell is being edited. Null, empty and Position-band cells are ignored.
    ''' Dimension and quantity edits reprice the row from its staffel type, Brutto/Netto edits
    ''' derive the other value through MWSt, and MWSt edits recompute Brutto. Quantity and dimension
    ''' changes finally recalculate the band.
    ''' </summary>
    Private Sub UltraGrid1_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.CellChange
        Dim CurCell As UltraGridCell = e.Cell
        Dim pr As clsDataPreislisten.typStaffelPreis
        Dim broWert As Double
        Dim nettoWert As Double
        Try
            If CurCell.Value Is DBNull.Value Then Exit Sub
            If CurCell.Value.ToString = "" Then Exit Sub
            If CurCell.Band.Key = "Position" Then Exit Sub
            ' The hidden column keyP holds the staffel-price type as an integer, which is compared
            ' against clsDataPreislisten.typStaffelPreis.
            pr = get_Cell_Integer(CurCell.Row, "keyP")
            If CurCell.Column.Key = "Breite" Or CurCell.Column.Key = "Höhe" Then
                'Aufmass
                calcAufmass(e.Cell.Row)
                ' Stückpreis changes only when keyP matches one of the three tier types. Any other
                ' type keeps the price already in the row. Each tier result passes through
                ' getMargeOnListPrice.
                If pr = clsDataPreislisten.typStaffelPreis.Aufmass Then
                    'Aufmass
                    CurCell.Row.Cells("Stückpreis").Value = getMargeOnListPrice(activeArtikelPos.getStaffelPreisAufmass(calcBreite.Value, calcHöhe.Value))
                ElseIf pr = clsDataPreislisten.typStaffelPreis.Menge Then
                    'Menge
                    CurCell.Row.Cells("Stückpreis").Value = getMargeOnListPrice(activeArtikelPos.getStaffelPreisMenge(get_Menge(e.Cell.Row)))
                ElseIf pr = clsDataPreislisten.typStaffelPreis.LangeSeite Then
                    CurCell.Row.Cells("Stückpreis").Value = getMargeOnListPrice(activeArtikelPos.getStaffelPreisLangeSeite(calcBreite.Value, calcHöhe.Value))
                End If
            ElseIf CurCell.Column.Key = "Anzahl" Then
                ' Only the quantity tier depends on Anzahl, so for area or long-side pricing the
                ' unit price stays as it is.
                calcAufmass(e.Cell.Row)
                If pr = clsDataPreislisten.typStaffelPreis.Menge Then
                    'Menge
                    CurCell.Row.Cells("Stückpreis").Value = getMargeOnListPrice(activeArtikelPos.getStaffelPreisMenge(get_Menge(e.Cell.Row)))
                End If
            ElseIf CurCell.Column.Key = "Brutto" Then
                broWert = 0
                ' Reads the text currently typed rather than the committed Value. Text that is not
                ' numeric, such as a lone "-", leaves broWert at 0.
                If IsNumeric(CurCell.GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth)) Then broWert = CurCell.GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth)
                CurCell.Row.Cells("Netto").Value = calcBruttoNetto(CurCell.Row.Cells("MWSt").Value, broWert, 2)
                If CurCell.Band.Key = "Artikel" Then
                    blChangeArtikelpreis = True
                    calcStückpreis(CurCell.Row, CurCell.Row.Cells("Netto").Value)
                ElseIf CurCell.Band.Key = "ZuAb" Then
                    calcStückPreisZuAb(CurCell.Row, CurCell.Row.Cells("Netto").Value, broWert)
                End If
            ElseIf CurCell.Column.Key = "Netto" Then
                nettoWert = 0
                ' Same pattern as for Brutto. Non-numeric input counts as 0 net.
                If IsNumeric(e.Cell.GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth)) Then nettoWert = CurCell.GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth)
                CurCell.Row.Cells("Brutto").Value = calcNettoBrutto(CurCell.Row.Cells("MWSt").Value, nettoWert, 2)

                If CurCell.Band.Key = "Artikel" Then
                    blChangeArtikelpreis = True
                    calcStückpreis(CurCell.Row, nettoWert)
                ElseIf CurCell.Band.Key = "ZuAb" Then
                    ' Passes the Brutto value just written on the line above, so it matches the
                    ' new net amount.
                    calcStückPreisZuAb(CurCell.Row, nettoWert, CurCell.Row.Cells("Brutto").Value)
                End If
            ElseIf CurCell.Column.Key.ToUpper = "MWST" Then
                'MWST
                If IsNumeric(CurCell.GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw)) Then
                    ' Raw text drops mask literals such as "%" from the rate, while Netto is read
                    ' as its formatted text.
                    CurCell.Row.Cells("Brutto").Value = calcNettoBrutto(CurCell.GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw), CurCell.Row.Cells("Netto").GetText(Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth), 2)
                Else
                    ' A non-numeric rate, for example an empty cell, makes Brutto equal to Netto,
                    ' as if no tax applied.
                    CurCell.Row.Cells("Brutto").Value = CurCell.Row.Cells("Netto").Value
                End If
            End If

            ' Runs after the unit price above has been written, so band totals use the new
            ' Stückpreis. The flag is set here for every band, not only Artikel.
            If (CurCell.Column.Key = "Anzahl" Or CurCell.Column.Key = "Breite" Or CurCell.Column.Key = "Höhe") Then
                blChangeArtikelpreis = True
                If CurCell.Band.Key = "Artikel" Then
                    calcArtikelPreise()
                ElseIf CurCell.Band.Key = "ZuAb" Then
                    calcZuAbPreise()
                End If
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Eingabefeld")
        End Try
    End Sub
    ''' <summary>
    ''' The azeit button toggles between 0 and 100: null gives 100, 50 gives 0, and 0 gives 100.
    ''' Row.Update commits the change at once. The Bezeichnung button opens an auto-text selection
    ''' dialog for Artikel rows and the popup menu "menGLP" for Position rows.
    ''' </summary>
    Private Sub UltraGrid1_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.ClickCellButton
        Dim dia As dlgSelectionGrid
        Try

            If e.Cell.Column.Key = "azeit" Then
                '****************************************************
                'Anteil Arbeitszeit
                If IsDBNull(e.Cell.Value) Then
                    e.Cell.Value = 100
                Else
                    If e.Cell.Value > 0 Then
                        e.Cell.Value = 0
                    Else
                        e.Cell.Value = 100
                    End If
                End If
                e.Cell.Row.Update()
            ElseIf e.Cell.Column.Key = "Bezeichnung" Then
                '****************************************************
                'Selection Grid
                If e.Cell.Band.Key = "Artikel" Then
                    dia = New dlgSelectionGrid(dlgSelectionGrid.typSelectionGrid.PlainAutoText, "")
                    If dia.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        ' SelText puts the chosen text in place of the current selection in the
                        ' editor instead of overwriting the whole cell.
                        e.Cell.SelText = dia.LabelPreview.Text
                        e.Cell.Row.Update()
                    End If
                ElseIf e.Cell.Band.Key = "Position" Then
                    UltraToolbarsManager1.ShowPopup("menGLP")
                End If
            End If



        Catch ex As Exception
            ' If toggling azeit fails, for example on a value that cannot be compared with 0, the
            ' cell is reset to 0 without any message.
            If e.Cell.Column.Key = "azeit" Then
                e.Cell.Value = 0
                e.Cell.Row.Update()
            Else
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End If
        End Try
    End Sub
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try
            If Not IsNothing(UltraGrid1.ActiveCell) Then
                ' A double-click inside a cell being edited (for example to select a word) must
                ' not open the row editor.
                If UltraGrid1.ActiveCell.IsInEditMode Then Exit Sub
            End If

            editGridRow(e.Row)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Applies grid-wide overrides, then sorts every band by "Nr" and formats each column:
    ''' standardCellFormat first, then per-key overrides. Columns with no matching key, including
    ''' keyP, PID and AID, end up hidden. Finally it expands the layout and activates the first row.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim c As Integer
        Dim col As UltraGridColumn
        Dim vl As ValueList
        Dim cell_appear As Infragistics.Win.ConditionValueAppearance
        Dim a1 As Infragistics.Win.Appearance
        Dim ierr As Integer
        Try
            setGridHeaderPlacement(CFG.User.BelegCols.BandHeaderPlacement)
            UltraGrid1.AllowDrop = True
            ' Writes each cell change to the data source straight away instead of waiting until
            ' the row is left.
            UltraGrid1.UpdateMode = UpdateMode.OnCellChange

            With UltraGrid1.DisplayLayout.Override
                .ExpansionIndicator = ShowExpansionIndicator.CheckOnExpand
                .HeaderClickAction = HeaderClickAction.Select
                .SelectTypeCol = SelectType.None
                .SelectTypeRow = SelectType.Extended
                .AllowColSizing = AllowColSizing.Free
                .ColumnSizingArea = ColumnSizingArea.EntireColumn
                .ButtonStyle = UIElementButtonStyle.Office2010Button
            End With
            '***********************************************
            'Layout Überprüfung
            With e.Layout
                If CFG.User.BelegCols.AutoBreite Then .AutoFitStyle = AutoFitStyle.ResizeAllColumns
                ' Creates the "img" value list only once. Value 1 shows an image and value 0 shows
                ' nothing, and the Img column binds to this list.
                If Not .ValueLists.Exists("img") Then

                    vl = New ValueList
                    vl.Key = "img"
                    vl.ValueListItems.Add(0)
                    vl.ValueListItems.Add(1)
                    vl.ValueListItems(1).Appearance.Image = ImageListDivers.Images(0)
                    vl.DisplayStyle = ValueListDisplayStyle.Picture
                    .ValueLists.Add(vl)

                End If

                For ierr = 0 To .Bands.Count - 1
                    .Bands(ierr).SortedColumns.Clear()
                    ' The two False arguments mean ascending, not grouped.
                    .Bands(ierr).SortedColumns.Add("Nr", False, False)
                    For c = 0 To .Bands(ierr).Columns.Count - 1
                        col = .Bands(ierr).Columns(c)
                        standardCellFormat(col, True)
                        If col.Key = "Nr" Then
                            col.MaxWidth = 65
                            col.CellClickAction = CellClickAction.RowSelect
                            If col.Band.Key = "ZuAb" Then
                                col.Hidden = True
                            Else
                                ' The PositionsNummer setting is used directly as Hidden, so True
                                ' hides the number column.
                                col.Hidden = CFG.User.BelegCols.PositionsNummer
                                col.CellActivation = Activation.NoEdit
                            End If
                        ElseIf col.Key = "Anzahl" Then
                            col.MaxWidth = 65
                            col.CellAppearance.TextHAlign = HAlign.Right
                            col.MaskInput = "n,nnn,nnn.nn"
                            ' An empty PromptChar shows no placeholder characters in the unfilled
                            ' parts of the mask.
                            col.PromptChar = ""
                            col.MinValue = 0
                            ' Null is not allowed here. Invalid input is turned into 0 by
                            ' UltraGrid1_Error instead.
                            col.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow
                        ElseIf .Bands(ierr).Columns(c).Key = "ME" Then
                            col.MaxWidth = 80
                        ElseIf col.Key = "Breite" Or col.Key = "Höhe" Then
                            col.MaxWidth = 75
                            col.CellAppearance.TextHAlign = HAlign.Right
                            col.MaskInput = "n,nnn,nnn.nn"
                            col.PromptChar = ""
                            col.MinValue = 0
                            col.Hidden = hideAufmass
                            col.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow
                        ElseIf col.Key = "Brutto" Or col.Key = "Netto" Then
                            col.CellAppearance.TextHAlign = HAlign.Right
                            col.MaskInput = "-n,nnn,nnn.nn"
                            col.PromptChar = ""
                            cell_appear = New Infragistics.Win.ConditionValueAppearance
                            a1 = New Infragistics.Win.Appearance
                            ' Cloned after TextHAlign is set so negative values keep right
                            ' alignment. Any value below 0, for example -12.50, is drawn red.
                            a1 = col.CellAppearance.Clone
                            a1.ForeColor = Color.Red
                            cell_appear.Add(New Infragistics.Win.OperatorCondition(Infragistics.Win.ConditionOperator.LessThan, 0), a1)
                            col.ValueBasedAppearance = cell_appear
                            ' Exactly one of the two columns is visible: showBrutto True shows
                            ' Brutto and hides Netto, and False does the reverse.
                            If col.Key = "Netto" Then col.Hidden = showBrutto Else col.Hidden = Not showBrutto
                            col.MaxWidth = 110
                        ElseIf col.Key = "azeit" Then
                            col.Hidden = CFG.User.BelegCols.Arbeitszeit
                            col.MinValue = 0
                            col.MaxValue = 100
                            col.PromptChar = ""
                            col.MaskInput = "nnn.nn %"
                            col.Format = "##0.00 '%'"
                            col.CellAppearance.TextHAlign = HAlign.Right
                            col.Header.Caption = "Zeit"
                            col.Header.ToolTipText = "Anteil Arbeitszeit"
                            col.MinWidth = 50
                            col.MaxWidth = 75
                            ' The edit button raises ClickCellButton, which toggles the value
                            ' between 0 and 100.
                            col.Style = ColumnStyle.EditButton
                            col.CellButtonAppearance.Image = ImageToolBar16.Images(17)
                        ElseIf col.Key = "Bezeichnung" Then
                            col.CellMultiLine = DefaultableBoolean.True
                            If .Bands(ierr).Key = "Position" Then
                                col.AutoSizeEdit = DefaultableBoolean.True
                                col.MinWidth = 150
                                col.Width = 300
                                col.Header.Caption = "Abschnitt"
                                ' Always shows the button that opens the "menGLP" popup for
                                ' Position rows.
                                col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                            Else
                                col.AutoSizeEdit = DefaultableBoolean.True
                                col.Width = 300
                            End If
                        ElseIf col.Key.ToUpper = "MWST" Then
                            IGValueList.IGValueList.setting_Cell_MWST(UltraGrid1, col, "nnn.nn %", "##0.00 '%'")
                            col.Header.Caption = "MWST"
                            col.MinWidth = 55
                            col.MaxWidth = 85
                        ElseIf col.Key = "Img" Then
                            col.MaxWidth = 50
                            col.CellActivation = Activation.ActivateOnly
                            ' The picture column is shown only when clsP reports that article
                            ' images exist.
                            col.Hidden = Not clsP.hat_ArtikelBild
                            col.Header.Caption = "Bild"
                            col.ValueList = .ValueLists("img")
                            col.CellAppearance.ImageHAlign = HAlign.Center
                        Else
                            ' Every column not listed above is hidden.
                            col.Hidden = True
                        End If
                    Next
                Next
                layExpanded()

            End With
            ' Activates the first row only when there are rows.
            If UltraGrid1.Rows.Count > 0 Then UltraGrid1.GetRow(ChildRow.First).Activate()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A data error in Anzahl, Breite or Höhe, such as text that cannot be converted, suppresses
    ''' the grid's error message and stores 0 instead. Other columns keep the grid's default error
    ''' handling.
    ''' </summary>
    Private Sub UltraGrid1_Error(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ErrorEventArgs) Handles UltraGrid1.Error
        Try

            If e.ErrorType = ErrorType.Data Then
                With e.DataErrorInfo.Cell
                    If .Column.Key = "Anzahl" Or .Column.Key = "Breite" Or .Column.Key = "Höhe" Then
                        e.Cancel = True
                        .Value = 0
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraGrid1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.MouseEnter
        Try
            ' Closes the popMasse popup as soon as the pointer returns to the grid.
            popMasse.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseLeaveElement
        Try
            ' The hovered cell is cleared on leaving any element and set again only when an
            ' element that belongs to a cell is entered.
            activeGridCell = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Private Sub UltraGrid1_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseEnterElement
        Dim cell As UltraGridCell
        Try
            ' GetContext returns Nothing for elements outside a cell, such as headers, so
            ' activeGridCell is left unchanged there.
            cell = e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell))
            If Not IsNothing(cell) Then activeGridCell = cell
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' F2 appends a new Artikel row to the active position, passing 0 as its number. Ctrl+F2
    ''' inserts a row at the number that clsP.GetInsertArticleNr derives from the active article
    ''' row. F3 calls putArtikelForm, with True when Ctrl is held. Nothing happens while the grid
    ''' has no data source.
    ''' </summary>
    Private Sub UltraGrid1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyUp
        Dim artPosID As Long
        Try
            If e.KeyCode = Windows.Forms.Keys.F2 Then
                If Not UltraGrid1.DataSource Is Nothing Then
                    If e.Control Then
                        'CTRL + F2
                        artPosID = activePosID
                        newArtikelRow(artPosID, clsP.GetInsertArticleNr(artPosID, ActiveArticleRowOrderNr), True) 'Control gedrückt
                        ' Re-sorts the Artikel band so the inserted row appears at its number
                        ' rather than at the end.
                        UltraGrid1.DisplayLayout.Bands("Artikel").SortedColumns.RefreshSort(False)
                    Else
                        'F2
                        newArtikelRow(activePosID, 0, True)
                    End If
                End If
            ElseIf e.KeyCode = Windows.Forms.Keys.F3 Then
                If Not UltraGrid1.DataSource Is Nothing Then
                    If e.Control Then
                        'CTRL + F3
                        putArtikelForm(True)
                    Else
                        'F3
                        putArtikelForm(False)
                    End If
                End If
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraGrid1.DragOver
        Dim element As Infragistics.Win.UIElement
        Dim row As UltraGridRow
        Try
            ' e.X and e.Y are screen coordinates, so they are converted to grid client coordinates
            ' before the hit test.
            element = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(UltraGrid1.PointToClient(New Point(e.X, e.Y)))
            If Not element Is Nothing Then
                row = element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
                ' Makes the row under the pointer the active row, so it follows the pointer during
                ' the drag.
                If Not row Is Nothing Then UltraGrid1.ActiveRow = row
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Drag and Drop")
        End Try
    End Sub

    Private Sub UltraGrid1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraGrid1.DragEnter
        Try
            ' Offers Copy for every drag entering the grid, whatever data it carries.
            e.Effect = DragDropEffects.Copy
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Drag and Drop")
        End Try
    End Sub
End Class
