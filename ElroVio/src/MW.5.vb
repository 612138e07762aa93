' Handles the ribbon clicks of the dunning form and the tick of its status-bar timer. Tools in
' category listMV pick the shown list and reapply the list filter, while tools in category colOP
' show or hide a column of UltraGrid1. Every other key is dispatched to a dunning run, a
' dunning-status change, a dialog or a grid command on ActiveMainGrid. Commands that change data
' or layout then call setOpListenFilter or refreshOPListe so the grid reflects the new state.
' Errors are reported as messages instead of being passed on.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class MW
    Inherits System.Windows.Forms.Form

#Region "Menü"
    ''' <summary>
    ''' Verteilt die Ribbon-Befehle: Listenwahl (Kategorie listMV: MVL, OPL, MLA), Spalten
    ''' ein-/ausblenden (Kategorie colOP, Schlüssel = Spaltenname), Mahnlauf (doML), Einzelmahnung
    ''' (doMLE), Mahnung aussetzen/zurücksetzen (noM, okM), Mahnungen drucken (printM) und die
    ''' Listenbefehle für das aktive Hauptgitter.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Both category branches exit early, so their keys never reach the Select Case further
            ' down.
            If e.Tool.SharedProps.Category = "listMV" Then
                ' Die Zustandsschalter einer Gruppe: nur der gedrückte Schalter wählt die Liste.
                If Not IGMisc.ToolBarStateButtenChecked(CType(e.Tool, StateButtonTool)) Then Exit Sub
                Select Case e.Tool.Key
                    Case "OPL" : Liste = "Alle Offenen Posten"
                    Case "MVL" : Liste = "Mahnvorschlagsliste"
                    ' Any other key of this category, such as MLA, selects the list of suspended
                    ' dunnings.
                    Case Else : Liste = "Mahnung ausgesetzt"
                End Select
                setOpListenFilter()
                Exit Sub
            ElseIf e.Tool.SharedProps.Category = "colOP" Then
                With UltraGrid1.DisplayLayout.Bands(0)
                    ' A key that matches no column is ignored, and each click flips the column
                    ' between hidden and visible.
                    If .Columns.Exists(e.Tool.Key) Then .Columns(e.Tool.Key).Hidden = Not .Columns(e.Tool.Key).Hidden
                End With
                Exit Sub
            End If

            Select Case e.Tool.Key
                Case "doML"
                    run_Mahnlauf()
                Case "doMLE"
                    run_Mahnung_Einzeln()
                Case "noM", "okM"
                    ' Schaltet das Mahnkennzeichen M der aktiven Rechnung um; die Liste filtert sie dann aus.
                    setMahnStatus()
                    setOpListenFilter()
                Case "printM"
                    Dim frmMLauf As New dlgMahnlauf
                    frmMLauf.ShowDialog(Me)
                Case "druckBL"
                    druckBildschirmListe(ActiveMainGrid, Liste, "", False)
                Case "msXLS"
                    SGrid.exportExcel(ActiveMainGrid, "Mappe1", False, False, False)
                Case "first"
                    ActiveMainGrid.PerformAction(UltraGridAction.FirstRowInBand)
                Case "last"
                    ActiveMainGrid.PerformAction(UltraGridAction.LastRowInBand)
                Case "a_row"
                    SGrid.GridRowBringToView(ActiveMainGrid, False)
                Case "showSum"
                    layoutSummen()
                Case "autowidth"
                    With ActiveMainGrid.DisplayLayout
                        ' Any style other than None, not just ExtendLastColumn, switches back to
                        ' None.
                        If .AutoFitStyle = AutoFitStyle.None Then
                            .AutoFitStyle = AutoFitStyle.ExtendLastColumn
                        Else
                            .AutoFitStyle = AutoFitStyle.None
                        End If
                    End With
                Case "Layout"
                    ' Resetting drops all user changes to the layout, so the default layout and
                    ' then the list filter have to be applied again in this order.
                    UltraGrid1.ResetDisplayLayout()
                    DefaultLayoutGrid1()
                    setOpListenFilter()
                Case "kStatus"
                    ' Kundenstatus: Rechnungsstatus der aktiven Rechnung prüfen und melden.
                    If activeOpListeFID > 0 Then
                        ' An empty status text shows no message, but the list is still refreshed.
                        Dim strS As String = checkStatusRechnung(activeOpListeFID)
                        If strS <> "" Then sdsMessage(strS)
                        refreshOPListe()
                    End If
                Case "Einstellungen"
                    Dim dlg As New dlgEinstellungen(typEinstellungen.Zahlungsgverkehr)
                    dlg.ShowDialog(Me)
                    ' The list is refreshed however the dialog was closed.
                    refreshOPListe()
                Case "Schliessen"
                    Me.Close()
            End Select
        Catch ex As Exception
            ' The failing command is abandoned and the error is shown with the caption Mahnwesen.
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mahnwesen")
        End Try
    End Sub

    ''' <summary>Beendet nach 10 Sekunden die Laufschrift mit dem Datum des letzten Mahnlaufs.</summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Disabling the timer first makes it fire only once for each start.
            Timer1.Enabled = False
            With UltraStatusBar1.Panels("Info")
                .MarqueeInfo.Stop()
                .Style = PanelStyle.Text
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

End Class
