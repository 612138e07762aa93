' Handles every click on the form's toolbar by checking the clicked tool's key and category. The
' checks are several separate blocks run one after another, so one click can be handled by more
' than one block. The blocks cover: commands for the whole document (save, close, contact, print
' and export), commands for the active article row, grid and column layout commands, text-editor
' commands, and text formatting commands. The text commands act on whatever editor `activeT`
' holds. Grid data is committed before saving, and the print or export calls run after the preview
' step. Any exception is caught at the end and shown to the user as a message.
Imports ElroVio.ComDirective
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports TXTextControl
Imports System.Math
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Class FChild
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The If chains are independent, so matching a key in the first chain does not stop the later
    ''' checks. For example, "Speichern" still reaches the Artikelblatt block, and there it can call
    ''' rowActivation when a row is active.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.Key = "Beenden" Then
                Me.Close()
            ElseIf e.Tool.Key = "Speichern" Then

                ' Commits any cell still in edit mode to the data source, so storeBeleg sees the
                ' value the user is typing.
                UltraGrid1.UpdateData()
                storeBeleg(False)

            ElseIf e.Tool.Key = "addKontakt" Then

                ' After the modal dialog closes, a KLID greater than 0 means a contact was chosen.
                ' If it is 0 or less, the current customer is left unchanged.
                Dim pKD As New dlgKontakt(0, True, False)
                With pKD
                    .ShowDialog(Me)
                    If .KLID.ValueLong > 0 Then
                        Me.setKunde(New clsAdress(CInt(.KLID.ValueLong), -1), True)
                    End If
                End With

            ElseIf e.Tool.Key = "popRates" Then

                showRatesDialog()

            ElseIf e.Tool.Key = "Expand" Then
                UltraGrid1.Rows.ExpandAll(True)
            ElseIf e.Tool.Key = "Minimize" Then
                UltraGrid1.Rows.CollapseAll(True)

            ElseIf e.Tool.Key = "UnDo" Then
                Me.UnDo()
            ElseIf e.Tool.SharedProps.Category = "export" Then

                ' Every tool in the export category first runs readVorschau, unless the tab keyed
                ' "D" is already active. The print and save calls below all work on TextControl1
                ' after that step.
                If Not UltraTabControl1.ActiveTab.Key = "D" Then
                    readVorschau()
                End If

                If e.Tool.Key = "Drucken" Then
                    ' "Drucken" uses the document type's own print mode, while "DruckMan" always
                    ' uses the Druckmanager mode.
                    modDruck.druckT(typF.TypDruck, TextControl1, "Dokument1")
                ElseIf e.Tool.Key = "DruckMan" Then
                    modDruck.druckT(ElroVio.sdsDeclarations.typDruckBeleg.Druckmanager, TextControl1, "Dokument1")
                ElseIf e.Tool.Key = "svMSWord" Then
                    SaveAsFile(typFile.doc)
                ElseIf e.Tool.Key = "svDOCX" Then
                    SaveAsFile(typFile.docx)
                ElseIf e.Tool.Key = "svHTM" Then
                    SaveAsFile(typFile.html)
                ElseIf e.Tool.Key = "svPDF" Then
                    SaveAsFile(typFile.pdf)
                End If

            End If

            '###############
            '##- Artikelblatt
            If Not UltraGrid1.ActiveRow Is Nothing Then
                ' This block runs for any tool whenever the grid has an active row, not only for
                ' article tools.
                Dim activeRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid1.ActiveRow

                ' Runs rowActivation for the active row when no article position is tracked yet.
                ' This happens before the row tools below, and dlgFZR receives activeArtikelPos.
                If activeArtikelPos Is Nothing Then
                    rowActivation(activeRow)
                End If
                ' Row tools are enabled by the tab's position (index 2), not by its key.
                ' Reordering the tabs changes which tab enables them.
                If UltraTabControl1.ActiveTab.Index = 2 Then
                    If e.Tool.Key = "Auf" Then
                        ' "Auf" passes False and "Ab" passes True as the direction flag to
                        ' NrPlusMinus.
                        Fkts.NrPlusMinus(activeRow, False)
                    ElseIf e.Tool.Key = "Ab" Then
                        Fkts.NrPlusMinus(activeRow, True)
                    ElseIf e.Tool.Key = "Bearbeiten" Then
                        editGridRow(activeRow)
                    ElseIf e.Tool.Key = "Delete" Then
                        ' A changed row whose first cell is still DBNull is treated as an
                        ' uncommitted new row. Its edit is cancelled instead of deleted, and Exit
                        ' Sub leaves the handler, so none of the later blocks run for this click.
                        If activeRow.DataChanged = True Then
                            If activeRow.Cells(0).Value Is System.DBNull.Value Then
                                activeRow.CancelUpdate()
                                Exit Sub
                            End If
                        End If
                        UltraGrid1.PerformAction(UltraGridAction.DeleteRows)
                    ElseIf e.Tool.Key = "addZA" Then
                        ' Only rows of the Artikel band get surcharges. The row is committed and
                        ' its child rows expanded before dlgFZR opens on it.
                        If activeRow.Band.Key = "Artikel" Then
                            activeRow.Update()
                            activeRow.ExpandAll()
                            Dim FZArtikelR As New dlgFZR(clsP, activeRow, Me, activeArtikelPos, InstanceMarge.Value)
                            FZArtikelR.ShowDialog(Me)
                        End If
                    ElseIf e.Tool.Key = "addPicA" Then
                        importBild(activeRow)
                    ElseIf e.Tool.Key = "delPicA" Then
                        deleteBild(activeRow)
                    End If

                End If
            End If

            '###############
            '##- Positionblatt
            If Not UltraGrid1.DataSource Is Nothing Then
                ' This block depends only on the grid having a data source, not on the active tab
                ' or row.
                If e.Tool.Key = "addBlankoA" Then
                    putArtikelForm(False)
                ElseIf e.Tool.Key = "insertBlankoA" Then
                    putArtikelForm(True)
                ElseIf e.Tool.Key = "addRowA" Then
                    ' Passing 0 as the order number adds the new article under the active position
                    ' without a computed insert slot.
                    newArtikelRow(activePosID, 0, True)
                ElseIf e.Tool.Key = "insertRowA" Then

                    ' The position id is read once, so computing the order number and creating the
                    ' row both use the same position.
                    Dim posID As Long = activePosID
                    newArtikelRow(posID, clsP.GetInsertArticleNr(posID, ActiveArticleRowOrderNr), True)
                    ' Re-sorting the Artikel band shows the inserted row at its computed order
                    ' number instead of at the end.
                    UltraGrid1.DisplayLayout.Bands("Artikel").SortedColumns.RefreshSort(False)

                ElseIf e.Tool.Key = "copyPos" Or e.Tool.Key = "cutPos" Then
                    If UltraGrid1.Selected.Rows.Count > 0 Then
                        ' The cut images of the previous clipboard content are cleared before that
                        ' content is replaced.
                        If Not mParent.clipData Is Nothing Then
                            mParent.clipData.clear_CuttedImgages()
                        End If
                        ' The clipboard object records whether this is a cut by checking whether
                        ' the key is "cutPos". It takes the currently selected grid rows.
                        mParent.clipData = New clsClipBeleg(typF, Me, UltraGrid1.Selected.Rows, e.Tool.Key = "cutPos")
                    Else
                        Stg.sdsMessage("Bitte markieren Sie die Zeilen, die Sie kopieren möchten.", MsgBoxStyle.Exclamation)
                    End If
                ElseIf e.Tool.Key = "insertPos" Then
                    If Not mParent.clipData Is Nothing Then
                        Me.Cursor = Cursors.WaitCursor
                        ' The source band key is passed to configKzGlp before insertPos runs, and
                        ' the wait cursor is shown during the insert.
                        configKzGlp(mParent.clipData.SouceBandKey)
                        insertPos()
                        Me.Cursor = Cursors.Default
                    End If

                ElseIf e.Tool.Key = "addGLP" Then
                    ' Price-info documents reject position groupings with a message instead of
                    ' adding one.
                    If typF.typFakturaListe = ElroVio.typFaktura.Preisinfo Then
                        Stg.sdsMessage("In der Preisinfo sind Positions-Gliederungen nicht vorgesehen.", MsgBoxStyle.Exclamation)
                    Else
                        putPosition()
                    End If


                ElseIf e.Tool.Key = "CalcVolume" Then
                    Dim pVolume As New dlgFChildVolume(clsP.ToVolumeData())
                    ' The handler is attached only while the modal dialog is open and is removed
                    ' once ShowDialog returns.
                    AddHandler pVolume.AddVolumeArticle_Clicked, AddressOf AddVolumeArticle_Clicked
                    pVolume.ShowDialog(Me)
                    RemoveHandler pVolume.AddVolumeArticle_Clicked, AddressOf AddVolumeArticle_Clicked

                ElseIf e.Tool.Key = "editBrutto" Then
                    ' The gross and net total edits share editGesamtPreis and differ only in the
                    ' change type passed to it.
                    editGesamtPreis(dlgFChild.typBelegÄnderung.GesamtpreisBrutto)
                ElseIf e.Tool.Key = "editNetto" Then
                    editGesamtPreis(dlgFChild.typBelegÄnderung.GesamtpreisNetto)

                ElseIf e.Tool.Key = "editAZeit" Then
                    changeArtikelPositionenAZeit()

                ElseIf e.Tool.Key = "editGLP" Then
                    Dim currGLPID As Long = activePosID

                    ' A positive activePosID means a position row in a subtotal group is selected.
                    ' Zero or a negative value shows a hint instead.
                    If currGLPID > 0 Then
                        editGesamtPreisPosition(currGLPID)
                    Else
                        Stg.sdsMessage("Bitte markieren Sie eine Positionszeile in der Zwischensummengruppe.", MsgBoxStyle.Exclamation)
                    End If

                ElseIf e.Tool.Key = "ElmeliaDF" Then
                    ' The surcharge dialog needs at least one article position. It receives the
                    ' form title, the net total text and the workshop discount flag, and it adds
                    ' the surcharge only when closed with OK.
                    If clsP.hat_Artikelpositionen Then
                        Dim pElmeliaDlg As New dlgElroVio
                        With pElmeliaDlg
                            .showElmeliaKleinstBetragsKalkulation(Me.Text, gesNetto.Text, clsP.hat_ElmeliaWerkstattRabatt)
                            If .ShowDialog(Me) = DialogResult.OK Then
                                addElmeliaKleinstbetragsZuschlag(pElmeliaDlg)
                            End If
                        End With
                    Else
                        Stg.sdsMessage("Der Beleg enthält noch keine Artikelpositionen. Bitte legen Sie zumindest eine Position an.", MsgBoxStyle.Exclamation)
                    End If

                ElseIf e.Tool.SharedProps.Category = "gridheadplm" Then
                    'SETZEN
                    setGridHeaderPlacement(e.Tool.SharedProps.Tag)
                    ' The tool's Tag is applied to the grid and also stored in the user settings.
                    CFG.User.BelegCols.BandHeaderPlacement = e.Tool.SharedProps.Tag
                ElseIf e.Tool.SharedProps.Category = "cols" Then
                    If e.Tool.Key = "showBrutto" Then
                        ' Netto and Brutto always have opposite visibility, and the Artikel and
                        ' ZuAb bands are kept in step. For example, if showBrutto changes from
                        ' False to True, Netto is hidden and Brutto is shown in both bands.
                        showBrutto = Not (showBrutto)
                        With UltraGrid1.DisplayLayout.Bands("Artikel")
                            .Columns("Netto").Hidden = showBrutto
                            .Columns("Brutto").Hidden = Not showBrutto
                        End With
                        With UltraGrid1.DisplayLayout.Bands("ZuAb")
                            .Columns("Netto").Hidden = showBrutto
                            .Columns("Brutto").Hidden = Not showBrutto
                        End With
                    ElseIf e.Tool.Key = "showAufmass" Then
                        hideAufmass = Not (hideAufmass)

                        ' The measurements group box is only updated while the Artikel tab is
                        ' selected. The Höhe and Breite columns are toggled in every case.
                        If UltraTabControl1.SelectedTab.Key = "Artikel" Then
                            UGroupMasse.Visible = Not (hideAufmass)
                        End If
                        'Band Artikel
                        With UltraGrid1.DisplayLayout.Bands("Artikel")
                            .Columns("Höhe").Hidden = hideAufmass
                            .Columns("Breite").Hidden = hideAufmass
                        End With
                    ElseIf e.Tool.Key = "showNr" Then
                        ' The setting is toggled and then used directly as the Hidden value, so
                        ' True means the number column is hidden. The Position band is left alone
                        ' for EinfachBeleg documents.
                        CFG.User.BelegCols.PositionsNummer = Not CFG.User.BelegCols.PositionsNummer
                        With UltraGrid1.DisplayLayout
                            'hiede Pos wenn false
                            If Not clsP.EinfachBeleg Then .Bands("Position").Columns("Nr").Hidden = CFG.User.BelegCols.PositionsNummer
                            .Bands("Artikel").Columns("Nr").Hidden = CFG.User.BelegCols.PositionsNummer
                        End With
                    ElseIf e.Tool.Key = "work" Then
                        ' The column's hidden state is flipped, and that hidden state is stored in
                        ' Arbeitszeit.
                        With UltraGrid1.DisplayLayout.Bands("Artikel").Columns("azeit")
                            .Hidden = Not (.Hidden)
                            CFG.User.BelegCols.Arbeitszeit = .Hidden
                        End With
                    ElseIf e.Tool.Key = "autow" Then
                        ' The setting is toggled first and then used to pick between resizing all
                        ' columns and no auto fit.
                        CFG.User.BelegCols.AutoBreite = Not CFG.User.BelegCols.AutoBreite
                        With UltraGrid1.DisplayLayout
                            If CFG.User.BelegCols.AutoBreite Then
                                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
                            Else
                                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
                            End If
                        End With
                    ElseIf e.Tool.Key = "autoh" Then
                        With UltraGrid1.DisplayLayout.Bands("Artikel")
                            ' AutoFree becomes Free, and any other sizing mode becomes AutoFree.
                            If .Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree Then
                                .Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
                            Else
                                .Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
                            End If
                        End With
                    End If
                End If
            End If


            '#############
            '## TextBoxen
            If e.Tool.Key = "TABshow" Then
                ' The click has already toggled the state button, so Checked holds the new state.
                ' That state goes to both the editor and the user settings.
                Dim pBtn As Infragistics.Win.UltraWinToolbars.StateButtonTool = e.Tool
                activeT.ControlChars = pBtn.Checked
                CFG.User.txModes.txControlChars = pBtn.Checked
            ElseIf e.Tool.Key = "UB" Then
                Dim pBtn As Infragistics.Win.UltraWinToolbars.StateButtonTool = e.Tool
                If pBtn.Checked Then
                    activeT.InsertionMode = TXTextControl.InsertionMode.Overwrite
                Else
                    activeT.InsertionMode = TXTextControl.InsertionMode.Insert
                End If
                ' The resulting insertion mode is stored so the setting persists in the user
                ' configuration.
                CFG.User.txModes.txOverwriteMode = activeT.InsertionMode

            ElseIf e.Tool.Key = "saveTXB" Then
                ' A text block can only be saved from an existing selection. An empty selection
                ' shows a hint instead.
                If activeT.Selection.Length = 0 Then
                    Stg.sdsMessage("Erstellen Sie zunächst den Text im Beleg und markieren Sie dann die gewünschte Textpassage. Klicken Sie anschliessend erneut die 'Textbausten erstellen'- Schaltfläche.", MsgBoxStyle.Exclamation, "Textbaustein speichern:")
                Else
                    Dim pTBS As New priveVio.sdsTextBaustein()
                    pTBS.addTXB(activeT)
                End If
            ElseIf e.Tool.Key = "addTBL" Then

                Dim pTBL As New dlgWizzard(dlgWizzard.typFrmDialog.Tabelle)
                With pTBL
                    If .ShowDialog(Me) = DialogResult.OK Then
                        ' A numeric ID from the wizard is passed as the table id. Otherwise the
                        ' table is added with just rows and columns.
                        If IsNumeric(.ID.Value) Then
                            activeT.Tables.Add(.tblRows.Value, .tblCols.Value, .ID.Value)
                        Else
                            activeT.Tables.Add(.tblRows.Value, .tblCols.Value)
                        End If
                    End If
                End With
                ' The wizard is disposed explicitly once its values have been read.
                pTBL.Dispose()

            ElseIf e.Tool.Key = "txAZeit" Then
                setArbeitsZeitAnteilText()
            ElseIf e.Tool.Key = "popSonderzeichen" Then
                Me.popSonderzeichen.Show()

            End If

            '####################
            '## DIALOGE
            If e.Tool.SharedProps.Category = "DLG" Then
                TxT.txtDialog(e.Tool.Key, activeT, Me, Me.txtHuF)
            ElseIf e.Tool.SharedProps.Category = "Edit" Then
                TxT.txtEdit(e.Tool.Key, activeT, Nothing)
            ElseIf e.Tool.SharedProps.Category = "TBL" Then
                TxT.txtTabelle(e.Tool.Key, activeT, False)
            ElseIf e.Tool.SharedProps.Category = "KuF" Then
                TxT.txtKopfFussZeile(e.Tool.Key, activeT, False)
            ElseIf e.Tool.SharedProps.Category = "delKuF" Then
                TxT.txtKopfFussZeile(e.Tool.Key, activeT, True)

            ElseIf e.Tool.SharedProps.Category = "FontList" Then
                setListNumbering(e.Tool)

            ElseIf e.Tool.SharedProps.Category = "BsLine" Then

                ' The Tag gives the baseline offset. Baseline 0 restores the size to the editor
                ' font's points times 20 (a 10 pt font gives 200), and any other baseline uses 140
                ' in the same unit.
                With activeT.Selection
                    .Baseline = e.Tool.SharedProps.Tag
                    If .Baseline = 0 Then
                        .FontSize = activeT.Font.SizeInPoints * 20
                    Else
                        .FontSize = 140
                    End If
                End With

            ElseIf e.Tool.SharedProps.Category = "pgFormat" Then
                ' Nothing is done while IsReadingFont is set. When the orientation button ends up
                ' checked, width and height are swapped, so a 1000×1400 page becomes 1400×1000.
                If Not IsReadingFont Then
                    Dim pBtn As Infragistics.Win.UltraWinToolbars.StateButtonTool = e.Tool
                    If pBtn.Checked Then
                        With activeT
                            ''Quer- Hochformat
                            .PageSize = New System.Drawing.Size(.PageSize.Height, .PageSize.Width)
                        End With
                    End If
                End If

                'Hub Format
            ElseIf e.Tool.SharedProps.Category = "Font" Then
                setFontAttribute(e.Tool)

            ElseIf e.Tool.SharedProps.Category = "dAlign" Then
                If Not IsReadingFont Then
                    ' Setting AllowAllUp to False keeps one alignment button pressed. Keys other
                    ' than alignL, alignR and alignC fall through to Justify, and focus then
                    ' returns to the editor.
                    UltraToolbarsManager1.OptionSets("FAlign").AllowAllUp = False
                    Dim pButton As Infragistics.Win.UltraWinToolbars.StateButtonTool = e.Tool
                    If pButton.Checked Then
                        With activeT.Selection.ParagraphFormat

                            If pButton.Key = "alignL" Then
                                .Alignment = TXTextControl.HorizontalAlignment.Left
                            ElseIf pButton.Key = "alignR" Then
                                .Alignment = TXTextControl.HorizontalAlignment.Right
                            ElseIf pButton.Key = "alignC" Then
                                .Alignment = TXTextControl.HorizontalAlignment.Center
                            Else
                                .Alignment = TXTextControl.HorizontalAlignment.Justify
                            End If

                        End With
                        activeT.Focus()
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any exception from any block above is shown as a message, and the blocks not yet
            ' reached for this click are skipped.
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub


End Class
