' Handles price edits, clipboard pasting and grid events for the document form's position grid,
' whose bands are "Position", "Artikel" (articles) and "ZuAb" (additions and deductions). The
' price dialog either adds a signed "Zuschlag"/"Rabatt" article row or hands the new price to
' clsP.Preisanpassung. Pasting goes from insertPos to insertEbene, which recurses Position →
' Artikel → ZuAb and calls newZeile for each row; the returned key becomes the parent ID of the
' next level. The grid handlers save changed rows, recompute totals and store the document.
' blChangeArtikelpreis links code that changes an article price to the next AfterRowUpdate, which
' recalculates that article's ZuAb rows and then clears the flag.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports sd_Tools
Imports ElroVio.clsDataPositionen

Partial Public Class FChild
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Changes the whole document's gross or net total. The dialog starts from the shown total
    ''' text, and on OK its nDiff (difference to the current total) picks the action: zero only
    ''' beeps. With OptPreise 0 the difference becomes one new article row. Otherwise
    ''' clsP.Preisanpassung applies the dialog's nPreis and nProz at document level, and the totals
    ''' are recalculated.
    ''' </summary>
    Private Sub editGesamtPreis(ByVal typ As dlgFChild.typBelegÄnderung)
        Try
            Dim dlg As New dlgFChild(typ)
            With dlg
                If typ = dlgFChild.typBelegÄnderung.GesamtpreisBrutto Then
                    .modifyPreis(gesBrutto.Text)
                Else
                    .modifyPreis(gesNetto.Text)
                End If
                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                    If .nDiff.Value <> 0 Then
                        ' OptPreise 0 keeps the existing rows unchanged and records the whole
                        ' difference as one separate line.
                        If .OptPreise.Value = 0 Then
                            Dim rw As UltraGridRow = newArtikelRow(0, 0, True)
                            If .nDiff.Value > 0 Then
                                ' The label follows the sign, and the amount keeps the sign: nDiff
                                ' 12.5 gives "Zuschlag" 12.5, while nDiff -12.5 gives "Rabatt"
                                ' -12.5, which lowers the total.
                                rw.Cells("Bezeichnung").Value = "Zuschlag"
                            Else
                                rw.Cells("Bezeichnung").Value = "Rabatt"
                            End If
                            ' The entered difference is stored in the price column that matches
                            ' the dialog type, and the other column is derived from it using the
                            ' new row's MWSt.
                            If typ = dlgFChild.typBelegÄnderung.GesamtpreisBrutto Then
                                rw.Cells("Brutto").Value = .nDiff.Value
                                rw.Cells("Netto").Value = calcBruttoNetto(rw.Cells("MWSt").Value, .nDiff.Value, 2)
                            Else
                                rw.Cells("Netto").Value = .nDiff.Value
                                rw.Cells("Brutto").Value = calcNettoBrutto(rw.Cells("MWSt").Value, .nDiff.Value, 2)
                            End If
                            ' Must be set before rw.Update, because the AfterRowUpdate raised by
                            ' that commit reads the flag to recalculate ZuAb and then clears it.
                            blChangeArtikelpreis = True
                            calcStückpreis(rw, rw.Cells("Netto").Value)
                            rw.Update()
                        Else
                            If typ = dlgFChild.typBelegÄnderung.GesamtpreisBrutto Then
                                ' "0" is passed as the ID because the adjustment targets the
                                ' document level, not one position.
                                clsP.Preisanpassung("0", .nPreis.Value, True, clsDataPositionen.dpEbene.Beleg, .nProz.Value)
                            Else
                                clsP.Preisanpassung("0", .nPreis.Value, False, clsDataPositionen.dpEbene.Beleg, .nProz.Value)
                            End If
                            ' Preisanpassung changes rows outside this form's row events, so the
                            ' totals must be rebuilt here.
                            calcGesamtPreise()
                        End If
                    Else
                        Beep()
                    End If
                End If
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as editGesamtPreis, but for the single position PID. showBrutto picks gross or
    ''' net, the dialog starts from that position's article sum, and a correction row is created
    ''' under this PID instead of at document level.
    ''' </summary>
    Private Sub editGesamtPreisPosition(ByVal PID As Int64)
        Try
            Dim typ As dlgFChild.typBelegÄnderung = dlgFChild.typBelegÄnderung.PositionspreisNetto
            If showBrutto Then
                typ = dlgFChild.typBelegÄnderung.PositionspreisBrutto
            End If
            Dim dlg As New dlgFChild(typ)
            With dlg
                If typ = dlgFChild.typBelegÄnderung.PositionspreisBrutto Then
                    .modifyPreis(clsP.ArtikelSumme(PID, False))
                Else
                    .modifyPreis(clsP.ArtikelSumme(PID, True))
                End If

                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    If .nDiff.Value <> 0 Then
                        If .OptPreise.Value = 0 Then
                            ' Passing PID places the "Zuschlag"/"Rabatt" row inside the edited
                            ' position, so the difference only affects that position's sum.
                            Dim rw As UltraGridRow = newArtikelRow(PID, 0, True)
                            If .nDiff.Value > 0 Then
                                rw.Cells("Bezeichnung").Value = "Zuschlag"
                            Else
                                rw.Cells("Bezeichnung").Value = "Rabatt"
                            End If
                            If typ = dlgFChild.typBelegÄnderung.PositionspreisBrutto Then
                                rw.Cells("Brutto").Value = .nDiff.Value
                                rw.Cells("Netto").Value = calcBruttoNetto(rw.Cells("MWSt").Value, .nDiff.Value, 2)
                            Else
                                rw.Cells("Netto").Value = .nDiff.Value
                                rw.Cells("Brutto").Value = calcNettoBrutto(rw.Cells("MWSt").Value, .nDiff.Value, 2)
                            End If
                            blChangeArtikelpreis = True
                            calcStückpreis(rw, rw.Cells("Netto").Value)
                            rw.Update()
                        Else
                            If typ = dlgFChild.typBelegÄnderung.PositionspreisBrutto Then
                                ' Position-level adjustment keyed by PID; the True/False argument
                                ' tells Preisanpassung whether nPreis is gross.
                                clsP.Preisanpassung(PID, .nPreis.Value, True, clsDataPositionen.dpEbene.Position, .nProz.Value)
                            Else
                                clsP.Preisanpassung(PID, .nPreis.Value, False, clsDataPositionen.dpEbene.Position, .nProz.Value)
                            End If
                            calcGesamtPreise()
                        End If
                    Else
                        Beep()
                    End If
                End If
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Makes room for a row that will follow rw. Every later sibling's Nr is raised by Wert, while
    ''' rw itself stays unchanged, and the result is rw's Nr plus Wert, the number for the new row.
    ''' Example: rw Nr 3, siblings 4 and 5, Wert 1 → siblings become 5 and 6 and the function
    ''' returns 4.
    ''' </summary>
    Public Function NrSiblingsEdit(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow, Optional Wert As Integer = 1) As Integer
        Dim lRtr As Integer = rw.Cells("Nr").Value + Wert
        Dim rw2 As UltraGridRow
        ' Without a next sibling nothing is renumbered, but the result is still rw's Nr plus Wert.
        If rw.HasNextSibling Then
            rw2 = rw.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next)
            rw2.Cells("Nr").Value = rw2.Cells("Nr").Value + Wert
            ' Each shifted sibling is committed on its own, so every renumbered row goes through
            ' the row-update handling.
            rw2.Update()
            Do While rw2.HasNextSibling
                rw2 = rw2.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next)
                rw2.Cells("Nr").Value = rw2.Cells("Nr").Value + Wert
                rw2.Update()
            Loop
        End If
        Return lRtr
    End Function

    ''' <summary>
    ''' Order number of the article being edited. For a ZuAb row it is the parent article's Nr. It
    ''' is 0 for any other band, when no row is being edited, or after an error, which is shown to
    ''' the user.
    ''' </summary>
    Private ReadOnly Property ActiveArticleRowOrderNr() As Int32
        Get
            Try
                Dim g As New SGrid.GridActiveEditRow(UltraGrid1)
                If Not g.IsEmpy Then
                    With g.EditRow
                        If .Band.Key = "Artikel" Then
                            Return .Cells("Nr").Value
                        ElseIf .Band.Key = "ZuAb" Then
                            Return .ParentRow.Cells("Nr").Value
                        End If
                    End With
                End If
                Return 0
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Pastes the rows held in the parent's clipData. clsInputPos checks, from the source band and
    ''' the active grid position, whether they fit here, and supplies the start number and parent
    ''' ID. Returns False when the clipboard is empty, the paste is refused (with its message shown)
    ''' or an error occurs.
    ''' </summary>
    Public Function insertPos() As Boolean
        Try
            Dim clipData As clsClipBeleg = mParent.clipData
            If clipData.DataSet1.Tables.Count = 0 Then
                Return False
            End If
            ' The number of source rows lets clsInputPos judge the insert position and the
            ' starting number.
            Dim ptBand As Int32 = clipData.DataSet1.Tables(clipData.SouceBandKey).Rows.Count
            Dim objClsInputPos As New clsInputPos(clipData.SouceBandKey, Me.UltraGrid1, ptBand)
            If objClsInputPos.Einfügbar Then
                Dim dvP As New DataView(clipData.DataSet1.Tables(clipData.SouceBandKey))
                Me.insertEbene(UltraGrid1, clipData.DataSet1, objClsInputPos.Num, clipData.SouceBandKey, dvP, objClsInputPos.parentID)
                Me.UltraGrid1.Selected.Rows.Clear()
                ' Re-sorts band 0 so the newly numbered rows appear in order.
                Me.UltraGrid1.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)
                If Me.UltraGrid1.ActiveRow IsNot Nothing Then
                    rowActivation(Me.UltraGrid1.ActiveRow)
                End If

                ' The image column is shown only while the document has article images, which a
                ' paste may have added.
                Me.UltraGrid1.DisplayLayout.Bands("Artikel").Columns("Img").Hidden = Not clsP.hat_ArtikelBild
            Else
                Stg.sdsMessage(objClsInputPos.strMeldung, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Position einfügen")
                Return False
            End If
            ' Reached only after a successful paste, so a pending cut is completed only when the
            ' rows were actually inserted.
            clipData.checkDoCutting()
            Dim strRetr As Boolean = objClsInputPos.Einfügbar
            objClsInputPos = Nothing
            Return strRetr
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zwischenablage (Zeilen) einfügen")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies a clipboard row into a new grid row of the given band and returns the new row's key
    ''' (PID, AID or ZAID) for use as the children's parent. An error is passed on. Columns are
    ''' matched by index, so the clipboard table and the band must share column order. Column 0 is
    ''' skipped, as are read-only and null source values. The parent link column is set afterwards.
    ''' </summary>
    Private Function newZeile(ByVal rwC As DataRow, ByVal Nr As String, ByVal strEbene As String, Optional ByVal ID As String = "0") As String
        Try
            If strEbene = "Position" Then
                Dim rw As UltraGridRow = Me.UltraGrid1.DisplayLayout.Bands(strEbene).AddNew()
                With rw
                    For i = 1 To rwC.Table.Columns.Count - 1
                        If rwC.Table.Columns(i).ReadOnly = False Then
                            If rw.Cells(i).Column.Key <> "RID" Or rw.Cells(i).Column.Key = "Nr" Then
                                If rwC.IsNull(i) = False Then
                                    rw.Cells(i).Value = rwC(i)
                                End If
                            End If
                        End If
                    Next
                    ' The document link and the new number are written after the copy loop, so
                    ' they override whatever was copied from the clipboard.
                    rw.Cells("RID").Value = Me.BelegID
                    rw.Cells("Nr").Value = Nr
                    .Update()
                    Return .Cells("PID").Value
                End With
            ElseIf strEbene = "Artikel" Then
                ' isLoading is True only while AddNew runs for the Artikel band.
                Me.isLoading = True
                Dim rw As UltraGridRow = Me.UltraGrid1.DisplayLayout.Bands(strEbene).AddNew()
                Me.isLoading = False
                With rw
                    For i = 1 To rwC.Table.Columns.Count - 1
                        If rwC.Table.Columns(i).ReadOnly = False Then
                            If rw.Cells(i).Column.Key <> "PID" Or rw.Cells(i).Column.Key = "FNr" Or rw.Cells(i).Column.Key = "Nr" Then
                                If rwC.IsNull(i) = False Then
                                    rw.Cells(i).Value = rwC(i)
                                End If
                            End If
                        End If
                    Next
                    rw.Cells("PID").Value = ID
                    rw.Cells("FNr").Value = Me.BelegID
                    rw.Cells("Nr").Value = Nr
                    ' A pasted article gets the current time as its creation date instead of the
                    ' source's date.
                    rw.Cells("ErstDat").Value = Now
                    .Update()
                    ' The key is read after Update and handed back to insertEbene as parent ID for
                    ' the pasted ZuAb rows and images.
                    Return .Cells("AID").Value
                End With
            Else
                Dim rw As UltraGridRow = Me.UltraGrid1.DisplayLayout.Bands(strEbene).AddNew()
                With rw
                    For i = 1 To rwC.Table.Columns.Count - 1
                        If rwC.Table.Columns(i).ReadOnly = False Then
                            If rw.Cells(i).Column.Key <> "AID" Or rw.Cells(i).Column.Key = "FNr" Or rw.Cells(i).Column.Key = "Nr" Then
                                If rwC.IsNull(i) = False Then
                                    rw.Cells(i).Value = rwC(i)
                                End If
                            End If
                        End If
                    Next
                    rw.Cells("AID").Value = ID
                    rw.Cells("FNr").Value = Me.BelegID
                    rw.Cells("Nr").Value = Nr
                    .Update()
                    Return .Cells("ZAID").Value
                End With
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Recursively inserts clipboard rows of one level and then their children. Rows of this level
    ''' are numbered NrStart, NrStart+1, and so on, while children always start again at 1 under
    ''' their new parent. Example: NrStart 4 with three positions gives Nr 4, 5, 6, and each
    ''' position's articles become 1, 2, and so on. Errors are rethrown to insertPos.
    ''' </summary>
    Private Sub insertEbene(ByRef UGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal dsC As DataSet, ByVal NrStart As Integer, ByVal strEbene As String, ByVal dvC As DataView, Optional ByVal ID As String = "0")
        Dim strRteNewID As String
        Try
            If strEbene = "Position" Then
                For i = 0 To dvC.Count - 1
                    strRteNewID = Me.newZeile(dvC(i).Row, CStr(NrStart + i), "Position", "0")
                    If Not dsC.Tables("Artikel") Is Nothing Then
                        Dim dvSub As New DataView(dsC.Tables("Artikel"))
                        ' Child articles are found by the source position's PID and attached to
                        ' the newly created PID returned by newZeile.
                        dvSub.RowFilter = "PID=" & CStr(dsC.Tables("Position").Rows(i).Item("PID"))
                        If dvSub.Count > 0 Then
                            Me.insertEbene(UGrid, dsC, 1, "Artikel", dvSub, strRteNewID)
                        End If
                    End If
                Next
            ElseIf strEbene = "Artikel" Then
                For i = 0 To dvC.Count - 1
                    strRteNewID = Me.newZeile(dvC(i).Row, CStr(NrStart + i), "Artikel", ID)
                    If Not dsC.Tables("ZuAb") Is Nothing Then
                        Dim dvSub As New DataView(dsC.Tables("ZuAb"))
                        ' ZuAb rows are matched by the source article's AID and linked to the new
                        ' article's key.
                        dvSub.RowFilter = "AID=" & CStr(dvC(i).Row.Item("AID"))
                        If dvSub.Count > 0 Then
                            Me.insertEbene(UGrid, dsC, 1, "ZuAb", dvSub, strRteNewID)
                        End If
                    End If
                    ' A positive Bild value marks an article with images. Its images are fetched
                    ' by the source AID, and each non-null one is attached to the new article.
                    Dim lngBildID As Long = Fkts.get_DataRow_Long(dvC(i).Row, "Bild")
                    If lngBildID > 0 Then
                        Dim dt As DataTable = mParent.clipData.getImages(dvC(i)("AID"))
                        If dt.Rows.Count > 0 Then
                            For j As Int32 = 0 To dt.Rows.Count - 1
                                If Not dt.Rows(j).IsNull("img") Then
                                    clsP.add_ArtikelBild(dt.Rows(j).Item("img"), strRteNewID)
                                End If
                            Next
                        End If
                        ' Runs once per article that has images, after its images are copied.
                        mParent.clipData.resetImageTable()
                    End If
                Next
            Else
                For i = 0 To dvC.Count - 1
                    strRteNewID = Me.newZeile(dvC(i).Row, CStr(NrStart + i), "ZuAb", ID)
                Next
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub


    Private Sub UltraGrid1_AfterRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            ' In Preisinfo mode only the changed row is saved. Otherwise the whole band named by
            ' the row's key is saved.
            If typF.typFakturaListe = typFaktura.Preisinfo Then
                clsP.speichernPos(e.Row)
            Else
                clsP.speichernPos(e.Row.Band.Key)
            End If
            ' Only an article whose price was changed in code has its ZuAb rows recalculated from
            ' its new Netto and MWSt.
            If e.Row.Band.Key = "Artikel" And blChangeArtikelpreis Then
                clsP.recalc_ZuAb(e.Row.Cells("AID").Value, SGrid.get_Cell_Double(e.Row, "Netto", Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, "", True), SGrid.get_Cell_Double(e.Row, "MWSt", Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, "", True), 0)
            End If
            ' Cleared after every row update, whatever the band, so the flag never carries over to
            ' a later, unrelated update.
            blChangeArtikelpreis = False
            ' Position rows carry no prices of their own, so only article and ZuAb changes trigger
            ' recalculating totals and storing the document.
            If e.Row.Band.Key <> "Position" Then
                calcGesamtPreise()
                storeBeleg(True)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Speichern")
        End Try
    End Sub

    ''' <summary>
    ''' Price and quantity cells are never left as DBNull. A cleared value becomes 0, so later
    ''' calculations that read these cells get a number.
    ''' </summary>
    Private Sub UltraGrid1_AfterCellUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.AfterCellUpdate
        Try
            If e.Cell.Column.Key = "Anzahl" Or e.Cell.Column.Key = "Breite" Or e.Cell.Column.Key = "Höhe" Or e.Cell.Column.Key = "MWSt" Or e.Cell.Column.Key = "Brutto" Or e.Cell.Column.Key = "Netto" Then
                If e.Cell.Value Is DBNull.Value Then
                    e.Cell.Value = 0
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Feld speichern")
        End Try
    End Sub

    Private Sub UltraGrid1_AfterEnterEditMode(sender As Object, e As EventArgs) Handles UltraGrid1.AfterEnterEditMode
        Try
            ' The context menu is reset on each edit, so the work-time menu stays only on the
            ' azeit cell.
            UltraToolbarsManager1.SetContextMenuUltra(Me.UltraGrid1, "dummyGrid1")
            With UltraGrid1.ActiveCell
                If .Column.Key = "Anzahl" Then
                    ' Puts the caret at the start of the quantity field.
                    .SelStart = 0
                ElseIf .Column.Key = "azeit" Then
                    UltraToolbarsManager1.SetContextMenuUltra(Me.UltraGrid1, "popAZeit")
                    ' A new work-time parameter object is bound to the cell being edited.
                    activeAZeit = New ParameterArbeitsZeit
                    activeAZeit.GridCell = UltraGrid1.ActiveCell
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            ' Activation during row creation is ignored; rowActivation runs only for rows the user
            ' activates.
            If isAddingNew Then
                Exit Sub
            End If
            rowActivation(UltraGrid1.ActiveRow)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowsDeleted(sender As Object, e As EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Try
            ' The remaining rows are renumbered before saving, so the stored order has no gaps.
            clsP.ReihenfolgeNummern_aktualisieren()
            If Not typF.typFakturaListe = typFaktura.Preisinfo Then
                ' All three bands are saved, parents first, because a deletion can remove rows
                ' from several levels at once.
                clsP.speichernPos("Position")
                clsP.speichernPos("Artikel")
                clsP.speichernPos("ZuAb")
                calcGesamtPreise()
                storeBeleg(False)
            Else
                calcGesamtPreise()
            End If

            ' The change flag is reset after saving, and the first row is activated so the grid
            ' keeps an active row.
            Me.blChange = False
            If Me.UltraGrid1.Rows.Count > 0 Then
                Me.UltraGrid1.GetRow(ChildRow.First).Activate()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Löschen")
        End Try
    End Sub

    Private Sub UltraGrid1_BeforeEnterEditMode(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles UltraGrid1.BeforeEnterEditMode
        Try
            Dim c As UltraGridCell = Me.UltraGrid1.ActiveCell
            ' For an article whose text is held in TextBT, inline editing of the description is
            ' cancelled. A rich-text popup opens at the cell's position instead, loaded with that
            ' text.
            If c.Column.Key = "Bezeichnung" And c.Band.Key = "Artikel" Then
                If Not IsDBNull(c.Row.Cells("TextBT").Value) Then
                    e.Cancel = True
                    Dim pt As New Point(c.GetUIElement.Rect.X, c.GetUIElement.Rect.Y)
                    Me.popRTFText.Show(Me.UltraGrid1.PointToScreen(pt))
                    Me.SdsTemplateSimpleTX1.setValue(c.Row.Cells("TextBT").Value)
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


End Class
