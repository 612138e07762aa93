' Runs the editor form's grid of positions, articles and "ZuAb" rows, its print preview and its
' text-formatting tools. Dragging a row selector starts a drag that carries the row itself.
' UltraGrid1_DragDrop either reorders rows inside UltraGrid1 through RowMoveInnerGrid, or hands a
' row from another grid to mParent.addArtikelPos. Edits set the shared flags blChange and
' blChangeVorschau, and readVorschau uses blChange to store the Beleg before it renders the
' preview. The toolbar handlers write formatting into whichever text control activeT currently
' refers to, and they are held back while IsReadingFont is set.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports TXTextControl.DocumentServer
Imports TXTextControl
Imports SDSLC.SDSPrint.Common.Utils

Partial Public Class FChild
    Inherits System.Windows.Forms.Form

#Region " Properties "
    ' Grids
    ' Text
    ' Beleg speichern

#End Region
#Region "Position einfügen"
    ''' <summary>
    ''' The drop target is always UltraGrid1.ActiveRow, and the drop point in e is never hit-tested.
    ''' A row from UltraGrid1 is moved and renumbered. A row from any other grid makes mParent add a
    ''' new article position under the active row. Errors are shown in a message box and are not
    ''' rethrown.
    ''' </summary>
    Private Sub UltraGrid1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraGrid1.DragDrop
        Try
            ' get the row being dragged
            Dim FromRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim ToRow As Infragistics.Win.UltraWinGrid.UltraGridRow

            Dim PrPID As Long
            Dim tmpNr As Long

            ' GetData returns Nothing when the payload is not an UltraGridRow, so drops of any
            ' other data format leave everything unchanged.
            FromRow = CType(e.Data.GetData(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), UltraGridRow)
            ' row data comes from **inside** the grid
            If FromRow IsNot Nothing Then
                If FromRow.Band.Layout.Grid Is UltraGrid1 Then

                    If UltraGrid1.ActiveRow IsNot Nothing Then
                        ' Dropping the active row onto itself does nothing.
                        If FromRow IsNot UltraGrid1.ActiveRow Then
                            ToRow = UltraGrid1.ActiveRow
                            'If ZuAb => parent (=Pos)
                            If ToRow.Band.Key = "ZuAb" Then ToRow = ToRow.ParentRow

                            'Sonderregel Position auf Artikel verschieben
                            If (ToRow.Band.Key = "Artikel") And (FromRow.Band.Key = "Position") Then
                                ' No cell changes for this combination. The user only hears a
                                ' beep.
                                Beep()
                            Else
                                Cursor = Cursors.WaitCursor
                                RowMoveInnerGrid(FromRow, ToRow)
                                ' Nr values have just changed, so the active row is re-sorted into
                                ' its new place.
                                UltraGrid1.ActiveRow.RefreshSortPosition()
                                Cursor = Cursors.Default
                            End If

                        End If
                    End If
                Else
                    'Row data from outside
                    PrPID = 0
                    ' When no row is active, zeros go to addArtikelPos for both the parent PID and
                    ' the number.
                    tmpNr = 0

                    If UltraGrid1.ActiveRow IsNot Nothing Then
                        Dim ToDragRow = UltraGrid1.ActiveRow

                        ' A ZuAb target is replaced by its parent row. A Position that already has
                        ' children is replaced by its last child, so the new article is placed
                        ' relative to that child.
                        If ToDragRow.Band.Key = "ZuAb" Then
                            ToDragRow = ToDragRow.ParentRow
                        ElseIf ToDragRow.Band.Key = "Position" And ToDragRow.HasChild Then
                            ToDragRow = ToDragRow.GetChild(ChildRow.Last)
                        End If

                        ' The PID cell of the chosen row, not its own key, becomes the parent ID
                        ' for the new position.
                        PrPID = CType(ToDragRow.Cells("PID").Value, Long)

                        If ToDragRow.Band.Key = "Artikel" Then
                            ' The number is computed only when the target is an Artikel row;
                            ' Position targets without children keep tmpNr = 0.
                            tmpNr = NrSiblingsEdit(ToDragRow, 1)
                        End If

                    End If 'if cell active
                    mParent.addArtikelPos(PrPID, tmpNr)

                End If
                ' Both paths end by re-sorting the active band on its sorted columns, so changed
                ' Nr values show up in the grid order.
                If UltraGrid1.ActiveRow IsNot Nothing Then UltraGrid1.ActiveRow.Band.SortedColumns.RefreshSort(False)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Drag / Drop")
        End Try

    End Sub

    ''' <summary>
    ''' A drag starts only with the left button held, no cell in edit mode, and the pointer over a
    ''' row selector.
    ''' </summary>
    Private Sub UltraGrid1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseMove
        ' drag to outer grid
        Try
            If e.Button = MouseButtons.Left Then
                ' No drag starts while a cell is being edited, so dragging the mouse inside the
                ' editor does not start one.
                If UltraGrid1.ActiveCell IsNot Nothing Then If UltraGrid1.ActiveCell.IsInEditMode Then Exit Sub
                Dim FromElement As UIElement = CType(UltraGrid1.DisplayLayout.UIElement, UIElement)
                Dim pt As Point = New Point(e.X, e.Y)
                Dim FromMeElement As UIElement = FromElement.ElementFromPoint(pt)

                ' if origination element is known
                If Not (FromMeElement Is Nothing) Then

                    ' Get the row selector element.
                    If FromMeElement.GetType() Is GetType(RowSelectorUIElement) Then
                        Dim FromindexElem As RowSelectorUIElement = CType(FromMeElement, RowSelectorUIElement)
                        'Do not drag Zus/Ab 
                        If FromindexElem.Row.IsDataRow And (Not FromindexElem.Row.Band.Key = "ZuAb") Then
                            ' The payload is the UltraGridRow object itself, which
                            ' UltraGrid1_DragDrop reads back by that type.
                            UltraGrid1.DoDragDrop(FromindexElem.Row, DragDropEffects.Copy)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers the Nr cells around a move. First every sibling after rwDrag goes down by 1 to
    ''' close the gap. Then rwDrag goes either first under a Position target or right after rwDrop.
    ''' Example with siblings 1 to 5, dragging 2 onto 4: rows 3, 4 and 5 become 2, 3 and 4. The old
    ''' row 5 goes back to 5, and rwDrag gets 3 + 1 = 4.
    ''' </summary>
    Private Sub RowMoveInnerGrid(ByVal rwDrag As UltraGridRow, ByVal rwDrop As UltraGridRow)
        Dim rw As UltraGridRow
        Try
            If rwDrag.HasNextSibling Then
                rw = rwDrag.GetSibling(SiblingRow.Next)
                rw.Cells("Nr").Value = rw.Cells("Nr").Value - 1
                ' Update commits each renumbered row to the data source as soon as it changes,
                ' before the next sibling is read.
                rw.Update()
                Do Until rw.HasNextSibling = False
                    rw = rw.GetSibling(SiblingRow.Next)
                    rw.Cells("Nr").Value = rw.Cells("Nr").Value - 1
                    rw.Update()
                Loop
            End If

            ' A non-Position row dropped on a Position becomes that Position's first child. Every
            ' existing child moves up by 1, and the dragged row takes PID from the target and gets
            ' Nr = 1.
            If rwDrag.Band.Key <> "Position" And rwDrop.Band.Key = "Position" Then
                If rwDrop.HasChild Then
                    'move all childs down 
                    rw = rwDrop.GetChild(ChildRow.First)
                    rw.Cells("Nr").Value = rw.Cells("Nr").Value + 1
                    rw.Update()
                    Do Until rw.HasNextSibling = False
                        rw = rw.GetSibling(SiblingRow.Next)
                        rw.Cells("Nr").Value = rw.Cells("Nr").Value + 1
                        rw.Update()
                    Loop
                End If

                rwDrag.Cells("PID").Value = rwDrop.Cells("PID").Value
                rwDrag.Cells("Nr").Value = 1
                rwDrag.Update()
            Else
                'move all 'Nr's down 
                If rwDrop.HasNextSibling Then
                    rw = rwDrop.GetSibling(SiblingRow.Next)
                    rw.Cells("Nr").Value = rw.Cells("Nr").Value + 1
                    rw.Update()
                    Do Until rw.HasNextSibling = False
                        rw = rw.GetSibling(SiblingRow.Next)
                        rw.Cells("Nr").Value = rw.Cells("Nr").Value + 1
                        rw.Update()
                    Loop
                End If


                ' A Position keeps its PID. Any other row adopts rwDrop's PID, so it joins the
                ' same parent as the row it was dropped on.
                If (rwDrag.Band.Key <> "Position") Then
                    rwDrag.Cells("PID").Value = rwDrop.Cells("PID").Value
                End If
                rwDrag.Cells("Nr").Value = rwDrop.Cells("Nr").Value + 1
                rwDrag.Update()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Einfügen")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Always clears activeArtikelPos first. For an Artikel row it recalculates the Aufmass and,
    ''' unless isLoading is set, builds a new clsArtikelPosBase. A ZuAb row recalculates its
    ''' parent's Aufmass, and any other band resets the calculation.
    ''' </summary>
    Public Sub rowActivation(ByVal arw As UltraGridRow)
        Try
            Dim rw As UltraGridRow = arw

            activeArtikelPos = Nothing

            If rw.Band.Key = "Artikel" Then

                calcAufmass(arw)
                If Not isLoading Then
                    ' A DBNull in plID, plTyp or aTyp gives a default position of zeros with
                    ' typPreisliste.Zentral and the Allgemein parameter type.
                    If IsDBNull(rw.Cells("plID").Value) Or IsDBNull(rw.Cells("plTyp").Value) Or IsDBNull(rw.Cells("aTyp").Value) Then
                        activeArtikelPos = New clsArtikelPosBase(0, typPreisliste.Zentral, 0, clsArtikelPosBase.typArtikelParameter.Allgemein, 0)
                    Else
                        activeArtikelPos = New clsArtikelPosBase(rw.Cells("plID").Value, rw.Cells("plTyp").Value, rw.Cells("plVersion").Value, rw.Cells("aTyp").Value, SGrid.get_Cell_Long(arw, "ArtID"))
                        ' Article parameters are read from the aData byte array only when that
                        ' cell is not DBNull.
                        If Not rw.Cells("aData").Value Is DBNull.Value Then activeArtikelPos.readArtikelParameter(CType(rw.Cells("aData").Value, Byte()))
                    End If

                End If
            ElseIf rw.Band.Key = "ZuAb" Then
                calcAufmass(rw.ParentRow)
            Else
                resetAufmassCalc()
            End If

            rw = Nothing

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zeileneinstellungen")
        End Try
    End Sub
    ''' <summary>
    ''' ZuAb column headers show only for index 0 and 1, and headers stay fixed on top only for 1
    ''' and 3. For example, index 2 hides the ZuAb headers and uses the default placement.
    ''' </summary>
    Private Sub setGridHeaderPlacement(ByVal index As Integer)
        Try
            Dim layout As UltraGridLayout
            layout = Me.UltraGrid1.DisplayLayout
            layout.Bands("ZuAb").ColHeadersVisible = index < 2
            If index = 1 Or index = 3 Then
                layout.Override.HeaderPlacement = HeaderPlacement.FixedOnTop
            Else
                ''Default
                layout.Override.HeaderPlacement = HeaderPlacement.Default
            End If

            layout = Nothing
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Any change to the header or footer text sets blChange, which makes readVorschau store the
    ''' Beleg before it renders.
    ''' </summary>
    Private Sub KopfFusstext_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kopftext.Changed, Fusstext.Changed
        Try
            blChange = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#Region "Vorlage"
    ''' <summary>
    ''' Writes the template ID into column "V", marks the Beleg changed and re-renders it into
    ''' TextControl1 with that ID. In Preisinfo mode it only shows a message.
    ''' </summary>
    Public Sub setVorlage(ByVal ID As Long)
        Try
            If typF.typFakturaListe = typFaktura.Preisinfo Then
                sdsMessage("Druckvorlagen sind für die Preisinfo nicht verfügbar.", MsgBoxStyle.Information, "Preisinfo")
            Else
                rwBeleg("V") = ID
                blChange = True
                druckFaktura(CStr(rwBeleg("FID")), rwBeleg.Table.TableName, TextControl1, CLng(ID.ToString))
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Vorlage ändern")
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Marks the preview as edited. readVorschau clears this flag after a successful render.
    ''' </summary>
    Private Sub TextControl1_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.Changed
        Try
            blChangeVorschau = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' UpdateData first commits pending grid edits. For Preisinfo it renders clsP, if present.
    ''' Otherwise, when FID is not null, it stores any changes, renders with the template ID from
    ''' "V" (0 when null), and passes the ID that druckFaktura returns to mParent.activateVorlage.
    ''' </summary>
    Private Sub readVorschau()
        Try
            UltraGrid1.UpdateData()
            TextControl1.ZoomFactor = 75
            If typF.typFakturaListe = typFaktura.Preisinfo Then
                If Not clsP Is Nothing Then
                    druckPreisInfo(TextControl1, clsP)
                    TextControl1.Focus()
                End If
            Else
                If Not rwBeleg.IsNull("FID") Then
                    If UltraGrid1.ActiveRow IsNot Nothing Then
                        ' A changed active row is committed and the Beleg is stored, so the
                        ' rendered preview reflects the latest grid values.
                        If UltraGrid1.ActiveRow.DataChanged Then
                            UltraGrid1.ActiveRow.Update()
                            storeBeleg(False)
                        End If
                    End If
                    If blChange Then storeBeleg(False)
                    Dim vID As Long = 0
                    If Not rwBeleg.IsNull("V") Then vID = CLng(rwBeleg("V"))
                    vID = druckFaktura(CStr(rwBeleg("FID")), rwBeleg.Table.TableName, TextControl1, vID)
                    mParent.activateVorlage(vID)
                End If
            End If
            ' The flag is also cleared when nothing was rendered (no clsP or null FID), but not
            ' when an exception occurred.
            blChangeVorschau = False
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formular-Einstellungen")
        End Try
    End Sub
    ''' <summary>
    ''' Refuses to run while activeT is the preview TextControl1. Otherwise it opens the
    ''' working-time wizard prefilled with the net and gross totals. The VAT rate comes from the
    ''' Beleg's default when one exists, else from the global setting.
    ''' </summary>
    Private Sub setArbeitsZeitAnteilText()
        Try
            If activeT Is TextControl1 Then
                sdsMessage("Bitte wechseln Sie entweder zum Fuss- oder Kopftext.", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            End If
            Dim zeigeResultat As New dlgWizzard(dlgWizzard.typFrmDialog.Arbeitszeitanteil)
            With zeigeResultat
                ' CDbl parses the displayed totals with the current culture. Non-numeric text
                ' throws and ends up in the message box below.
                .valNetto = CDbl(gesNetto.Text)
                .valBrutto = CDbl(gesBrutto.Text)
                .workGesamt.Text = gesNetto.Text & " EUR"
                If MWST_hatBelegVorgabe(True) Then
                    .workMWST.Value = MWST_BelegVorgabeSatz
                Else
                    .workMWST.Value = CFG.Globale.MWST
                End If
                .WorkText.Text = CFG.Globale.textArbeitszeitAnteilManuell
                ' On OK the entered text is kept as the new global default. The selection is
                ' replaced by that text, a line break, and the net, VAT and gross strings joined
                ' with "; ".
                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    CFG.Globale.textArbeitszeitAnteilManuell = .WorkText.Text
                    activeT.Selection.Text = .WorkText.Text & ControlChars.CrLf & _
                        .workNettoString & "; " & .workMWSTString & "; " & .workBruttoString
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#Region "Text"
    ''' <summary>
    ''' On every text change the "Seite" placeholder is filled with the current page count as text,
    ''' and the toolbar's font state is refreshed.
    ''' </summary>
    Private Sub activeT_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles activeT.Changed
        Try
            PlatzhalterFill(Me.activeT, "Seite", CStr(activeT.Pages), False, True)
            getFontSettings()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub activeT_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles activeT.KeyDown
        Try
            getFontSettings()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' A right click picks the context menu by what is at the current position: a text field first,
    ''' then a table, else the general edit menu.
    ''' </summary>
    Private Sub activeT_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles activeT.MouseDown
        Try
            getFontSettings()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                With activeT
                    If Not (.TextFields.GetItem Is Nothing) Then
                        Me.UltraToolbarsManager1.SetContextMenuUltra(activeT, "menPLH")
                    ElseIf Not .Tables.GetItem Is Nothing Then
                        Me.UltraToolbarsManager1.SetContextMenuUltra(activeT, "menTBL")
                    Else
                        Me.UltraToolbarsManager1.SetContextMenuUltra(activeT, "menEdit")
                    End If
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub activeT_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles activeT.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                getFontSettings()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the new table in activeTBL and passes the same event arguments on through
    ''' TableCreated1.
    ''' </summary>
    Private Sub activeT_TableCreated(ByVal sender As System.Object, ByVal e As TXTextControl.TableEventArgs) Handles activeT.TableCreated
        Try
            activeTBL = e.Table
            RaiseEvent TableCreated1(e)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Druckdokument")
        End Try
    End Sub
    ''' <summary>
    ''' Nothing is written while IsReadingFont is True. An unchecked button removes list formatting,
    ''' the "Numbered" key gives a numbered list, and any other checked key gives bullets.
    ''' </summary>
    Private Sub setListNumbering(ByVal stl As Infragistics.Win.UltraWinToolbars.StateButtonTool)
        Try
            If Not IsReadingFont Then
                With activeT.Selection.ListFormat
                    'ok to do this (stil_states_button_group)
                    If stl.Checked = False Then
                        .Type = TXTextControl.ListType.None
                    ElseIf stl.Key = "Numbered" Then
                        .Type = TXTextControl.ListType.Numbered
                    Else
                        .Type = TXTextControl.ListType.Bulleted
                    End If
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Writes to the selection only for the four keys Bold, ULined, Italic and Strike, and only
    ''' while IsReadingFont is False. Underline is switched only between Single and None.
    ''' </summary>
    Private Sub setFontAttribute(ByVal stl As Infragistics.Win.UltraWinToolbars.StateButtonTool)
        Try
            If Not IsReadingFont Then
                If stl.Key = "Bold" Then
                    activeT.Selection.Bold = stl.Checked
                ElseIf stl.Key = "ULined" Then
                    If stl.Checked Then
                        activeT.Selection.Underline = TXTextControl.FontUnderlineStyle.Single
                    Else
                        activeT.Selection.Underline = TXTextControl.FontUnderlineStyle.None
                    End If
                ElseIf stl.Key = "Italic" Then
                    activeT.Selection.Italic = stl.Checked
                ElseIf stl.Key = "Strike" Then
                    activeT.Selection.Strikeout = stl.Checked
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Only while the font-size dropdown is open does picking a row copy its FS value into
    ''' UNumFontSize and close the list. DirectCast throws if the first right button is not a
    ''' DropDownEditorButton, and that error is caught below.
    ''' </summary>
    Private Sub GridFS_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridFS.AfterRowActivate
        Try
            Dim datep As DropDownEditorButton = DirectCast(UNumFontSize.ButtonsRight(0), DropDownEditorButton)
            If datep.IsDroppedDown Then
                UNumFontSize.Value = GridFS.ActiveRow.Cells("FS").Value
                datep.CloseUp()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' The font-size list fills its width and shows no column headers.
    ''' </summary>
    Private Sub GridFS_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridFS.InitializeLayout
        Try
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Bands(0).ColHeadersVisible = False
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Applies a size only while the user edits the field, IsReadingFont is False and the value is
    ''' not DBNull. This way, values set by code do not change the selection.
    ''' </summary>
    Private Sub UNumFontSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UNumFontSize.ValueChanged
        Try
            If IsReadingFont = False And Not Me.UNumFontSize.Value Is DBNull.Value And UNumFontSize.IsInEditMode = True Then
                With activeT
                    ' TX Text Control measures font size in twips, 1/20 of a point, so 12 points
                    ' becomes 240.
                    .Selection.FontSize = UNumFontSize.Value * 20
                    .Focus()
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

End Class
