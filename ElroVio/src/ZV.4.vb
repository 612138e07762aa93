' Handles toolbar clicks for a form that lists incoming payments, outgoing payments and
' write-offs, and rearranges controls when its docked tab pane moves. Both handlers rely on form
' state set elsewhere: activeG is the grid that most tools act on, ZListe chooses the per-list
' behaviour, and UltraGrid1 and UltraGrid2 are addressed directly where a tool is tied to one
' list. Editing, printing, export, search and layout work is handed to helpers such as editZE,
' editZA, druckZahlungsBeleg and SGrid, and every exception is shown through sdsMessage instead of
' leaving the handler.
Partial Public Class ZV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispatch runs in three stages: first by tool category (column visibility, bank display
    ''' column), each ending in Exit Sub; then by tool key for list-wide actions; then, only when
    ''' activeG has an active data row, the row actions Copy, Edit, Del and druckB. Keys handled in
    ''' the second stage also reach the third stage but match nothing there, and a group-by row or
    ''' no active row skips the row actions silently.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try

            Dim spalten As Integer
            ' activeG.DisplayLayout.Bands(0) is resolved before any category is checked, so every
            ' tool, even Schliessen, needs activeG to be set.
            With activeG.DisplayLayout.Bands(0)

                If e.Tool.SharedProps.Category = "col" Then
                    spalten = CInt(e.Tool.SharedProps.Tag)
                    ' The Tag of a "col" tool is an index into these names; for example, Tag 2
                    ' toggles "RNR" in either list.
                    Dim spaltenNamen() As String = {"SKNR", "Kontobezeichnung", "RNR", "Konto", "MwSt", "MWST", "SK"}
                    ' For outgoing payments two indexes are redirected: 4 becomes 5 ("MwSt" to
                    ' "MWST") and 0 becomes 6 ("SKNR" to "SK"). A Tag outside 0 to 6, or one that
                    ' is not numeric, throws and ends in the Catch.
                    If ZListe = sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang Then
                        Select Case spalten
                            Case 4
                                spalten = 5
                            Case 0
                                spalten = 6
                        End Select
                    End If
                    .Columns(spaltenNamen(spalten)).Hidden = Not .Columns(spaltenNamen(spalten)).Hidden
                    Exit Sub
                ElseIf e.Tool.SharedProps.Category = "colZE" Then
                    ' Both column categories toggle the column whose key equals the tool key, so
                    ' each tool key must match a band-0 column of the active grid.
                    .Columns(e.Tool.Key).Hidden = Not .Columns(e.Tool.Key).Hidden
                    Exit Sub
                ElseIf e.Tool.SharedProps.Category = "colZA" Then
                    .Columns(e.Tool.Key).Hidden = Not .Columns(e.Tool.Key).Hidden
                    Exit Sub
                End If
            End With
            If e.Tool.SharedProps.Category = "disBK" Then
                ' The first two characters of the key are dropped to get the column name; for
                ' example, key "bkName" gives "Name". That name is applied to both Bank and
                ' clsBank, and both grids are then redrawn.
                Dim displaycolumn As String = e.Tool.Key.Substring(2)
                Me.Bank.DisplayMember = displaycolumn
                Me.clsBank.DisplayColumn = displaycolumn
                Me.UltraGrid1.Refresh()
                Me.UltraGrid2.Refresh()
                ' The Konto column is then shown in the active grid, even if the user had hidden
                ' it.
                With activeG.DisplayLayout.Bands(0).Columns("Konto")
                    .Hidden = False
                End With
                Exit Sub
            End If


            With e.Tool
                If e.Tool.Key = "druckBLall" Then
                    ' druckBLall and druckBLsel differ only in the last Boolean passed to
                    ' druckBildschirmListe; the title is the enum name of ZListe, for example
                    ' "Zahlungsausgang".
                    druckBildschirmListe(activeG, ZListe.ToString, SdsDateRangeEditor1.DateRangeCaption.Text, False)
                ElseIf e.Tool.Key = "druckBLsel" Then
                    druckBildschirmListe(activeG, ZListe.ToString, SdsDateRangeEditor1.DateRangeCaption.Text, True)
                ElseIf e.Tool.Key = "msXLS" Then
                    SGrid.exportExcel(activeG, "Mappe1", False, False, False)

                ElseIf .Key = "ZE" Then
                    editZE(sdsDeclarations.editStatus.Neu, Nothing)

                ElseIf .Key = "ZER" Then
                    Dim dlgZER As dlgZVOP = New dlgZVOP(0, "0", 0)

                    ' The dialog is modal. Entries are reloaded only when it reports
                    ' resValueChanged, first through clsZE.loadZE and then through loadDatenZE.
                    dlgZER.ShowDialog(Me)
                    If dlgZER.resValueChanged = True Then
                        clsZE.loadZE(Nothing, "")
                        loadDatenZE()
                    End If

                ElseIf e.Tool.Key = "ZA" Then
                    editZA(sdsDeclarations.editStatus.Neu, Nothing)

                ElseIf e.Tool.Key = "suchen" Then
                    Dim feld As String
                    Dim bez As String
                    Dim breite As String
                    Dim suchWert As String = "*"
                    ' The three comma lists pair up by position (field, caption, width) and each
                    ' ends in a trailing comma. Ausbuchungen takes the else branch, and both
                    ' branches pass UltraGrid1's layout regardless of activeG.
                    If Me.ZListe = sdsDeclarations.typZahlungsVerkehr.Zahlungseingang Then

                        feld = "Vermerk,ZID,FID,"
                        bez = "Vermerk,Beleg,RNR,"
                        breite = "0,1,1,"
                        Dim LDlg As dlgSuche = New dlgSuche(dlgSuche.typListe.OPZE, suchWert, bez, breite, feld, UltraGrid1.DisplayLayout)

                        LDlg.ShowDialog(Me)
                    Else

                        feld = "Vermerk,Beleg,RNR,"
                        bez = "Vermerk,Beleg,RNR,"
                        breite = "0,1,0,"
                        Dim LDlg As dlgSuche = New dlgSuche(dlgSuche.typListe.Zahlungen, suchWert, bez, breite, feld, UltraGrid1.DisplayLayout)

                        LDlg.ShowDialog(Me)
                    End If

                ElseIf e.Tool.Key = "first" Then
                    activeG.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInBand)
                ElseIf e.Tool.Key = "last" Then
                    activeG.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInBand)
                ElseIf e.Tool.Key = "a_row" Then
                    SGrid.GridRowBringToView(activeG, False)
                ElseIf e.Tool.Key = "autow" Then
                    With activeG.DisplayLayout
                        ' Only None switches to ExtendLastColumn; any other fit style switches to
                        ' None.
                        If .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None Then
                            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

                        Else
                            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
                        End If
                    End With
                ElseIf e.Tool.Key = "resetL" Then
                    ' For outgoing payments UltraGrid2 is reset whatever activeG is; otherwise
                    ' activeG is reset. Each branch clears the layout first and then applies
                    ' standard, default and fixed settings in that order, so later calls win where
                    ' they set the same property.
                    If ZListe = sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang Then
                        UltraGrid2.ResetDisplayLayout()
                        StandardGridLayout(UltraGrid2.DisplayLayout, Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn, True)
                        DefaultLayoutZA()
                        FixLayoutZA()
                    Else
                        activeG.ResetDisplayLayout()
                        StandardGridLayout(activeG.DisplayLayout, Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn, True)
                        DefaultLayoutZE(activeG.DisplayLayout.Bands(0))
                        FixLayoutZE(activeG.DisplayLayout.Bands(0))
                        GridLayoutInvoiceNumbers(activeG.DisplayLayout.Bands(0))
                    End If
                ElseIf e.Tool.Key = "showSum" Then
                    With activeG.DisplayLayout.Override
                        ' GroupByRowsFooter goes to None, and any other summary area goes to
                        ' GroupByRowsFooter.
                        If .SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter Then
                            .SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.None
                        Else
                            .SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.GroupByRowsFooter
                        End If
                    End With
                ElseIf e.Tool.Key = "modCalc" Then
                    openForm(typProgrammModul.Rechner)
                ElseIf .Key = "Schliessen" Then
                    Me.Close()
                End If

            End With

            If activeG.ActiveRow IsNot Nothing Then
                If activeG.ActiveRow.IsDataRow = True Then
                    If e.Tool.Key = "Copy" Then
                        If ZListe = sdsDeclarations.typZahlungsVerkehr.Zahlungseingang Then
                            editZE(sdsDeclarations.editStatus.Kopie, activeG.ActiveRow)
                        ElseIf ZListe = sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang Then
                            editZA(sdsDeclarations.editStatus.Kopie, activeG.ActiveRow)
                        End If
                    ElseIf e.Tool.Key = "Edit" Then
                        ' Edit treats write-offs like incoming payments, while Copy does nothing
                        ' for Ausbuchungen.
                        If ZListe = sdsDeclarations.typZahlungsVerkehr.Zahlungseingang Or ZListe = sdsDeclarations.typZahlungsVerkehr.Ausbuchungen Then
                            editZE(sdsDeclarations.editStatus.Bearbeiten, activeG.ActiveRow)
                        ElseIf ZListe = sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang Then

                            editZA(sdsDeclarations.editStatus.Bearbeiten, activeG.ActiveRow)

                        End If
                    ElseIf e.Tool.Key = "Del" Then
                        ' If any rows are selected, the grid's DeleteRows action removes the
                        ' selection; otherwise only the active row is deleted.
                        If activeG.Selected.Rows.Count > 0 Then
                            activeG.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DeleteRows)
                        Else

                            activeG.ActiveRow.Delete()
                        End If

                    ElseIf e.Tool.Key = "druckB" Then
                        If ZListe = sdsDeclarations.typZahlungsVerkehr.Zahlungseingang Then
                            ' Incoming payments print from UltraGrid1's active row: TZID 0 selects
                            ' Zahlungsverkehr_andere and any other value selects Zahlungsverkehr.
                            ' Every other list prints as Zahlungsverkehr_andere.
                            If UltraGrid1.ActiveRow.Cells("TZID").Value = 0 Then
                                druckZahlungsBeleg(UltraGrid1.ActiveRow, sdsDeclarations.typDruckBeleg.Zahlungsverkehr_andere)
                            Else
                                druckZahlungsBeleg(UltraGrid1.ActiveRow, Global.ElroVio.sdsDeclarations.typDruckBeleg.Zahlungsverkehr)
                            End If
                        Else
                            druckZahlungsBeleg(activeG.ActiveRow, sdsDeclarations.typDruckBeleg.Zahlungsverkehr_andere)
                        End If
                    ElseIf e.Tool.Key = "druckBL" Then
                    End If

                End If

            End If


        Catch ex As Exception
            ' Errors from any tool are shown OK-only and are not rethrown.
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraDockManager1_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles UltraDockManager1.AfterDockChange
        Try
            ' Runs after any docking change and arranges three controls according to where the
            ' pane holding UltraTabControl2 now sits.
            Dim L As Infragistics.Win.UltraWinDock.DockableControlPane = UltraDockManager1.PaneFromControl(UltraTabControl2)

            ' When the pane is docked left or right, all three controls dock Left and line up side
            ' by side. At any other location the month view and group box dock Top and Panel9
            ' docks Bottom.
            If L.DockAreaPane.DockedLocation = Infragistics.Win.UltraWinDock.DockedLocation.DockedRight Or L.DockAreaPane.DockedLocation = Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft Then
                Me.UltraMonthViewMulti1.Dock = System.Windows.Forms.DockStyle.Left
                Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Left
                Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
            Else
                Me.UltraMonthViewMulti1.Dock = System.Windows.Forms.DockStyle.Top
                Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
                Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
