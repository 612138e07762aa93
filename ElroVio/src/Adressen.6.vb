' Handles toolbar clicks on the Adressen form and resizes the GridAP columns after the calc
' manager finishes. The tool's shared category picks the branch, and within most branches the tool
' key picks the action. Tools in any other category are matched by key alone. Each handler catches
' exceptions and shows the message through sdsMessage instead of letting them escape the event.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinCalcManager

Partial Public Class Adressen
    Inherits System.Windows.Forms.Form

    Enum typeVzClient
        ProjectContact
    End Enum
    Enum typVerbindung
        Telefon
        Mobil
        FAX
        Mail
        Home
    End Enum
#Region "Toolbar"
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Dispatch is on the category first and the key second; a key not matched in the Else
            ' branch does nothing.
            Select Case e.Tool.SharedProps.Category
                Case "Menu"
                    showAdressen()

                Case "Kontakt"
                    executeKontakt(e.Tool.Key)
                Case "Phone"
                    addPhone(e.Tool)
                Case "AP"
                    executeAP(e.Tool.Key)
                Case "move"
                    ' Key "a_row" scrolls the active row into view; any other key in this category
                    ' jumps to the first or last row, first only for key "first".
                    If e.Tool.Key = "a_row" Then
                        GridRowBringToView(UltraGrid1, False)
                    Else
                        activateFistLast(UltraGrid1, (e.Tool.Key = "first"), False)
                    End If
                Case "SV"
                    Dim adr As clsAdress
                    ' Letters and labels need an active address id; with activeKLID zero or below,
                    ' the click is silently ignored.
                    If activeKLID > 0 Then
                        adr = New clsAdress(CInt(activeKLID), -1)
                        If e.Tool.Key = "printlabel" Then
                            Dim fLabel As New frmLabelPrint
                            ' The label gets the entry of adr selected by
                            ' typAnschrift.Postfach_bevorzugt through the class's default indexer.
                            fLabel.setSingleData(adr(sdsDeclarations.typAnschrift.Postfach_bevorzugt))
                            fLabel.Show()
                        Else
                            ' Key "letterDV" passes True; every other key in this category passes
                            ' False.
                            createLetter(adr, (e.Tool.Key = "letterDV"))
                        End If
                    End If
                Case "FAV"
                    ExecuteFavorite(e.Tool.Key)
                Case Else
                    If e.Tool.Key = "Schliessen" Then
                        Me.Close()
                    ElseIf e.Tool.Key = "Refresh" Then
                        refreshData()
                    ElseIf e.Tool.Key = "mergeDuplicate" Then
                        MergeContactInitialize()

                    ElseIf e.Tool.Key = "exportXLS" Then
                        exportExcel(UltraGrid1, activeListName, False, False, False)
                    ElseIf e.Tool.Key = "printList" Then
                        ' The last argument is True only when more than one grid row is selected.
                        druckBildschirmListe(UltraGrid1, activeListName, "", UltraGrid1.Selected.Rows.Count > 1)
                    ElseIf e.Tool.Key = "CFGphone" Then
                        Using dlg As New dlgWizzard(dlgWizzard.typFrmDialog.PhoneInpuMask)
                            dlg.ShowDialog(Me)
                        End Using
                    End If
            End Select

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region




    Private Sub UltraCalcManager1_CalculationsCompleted(ByVal sender As Object, ByVal e As EventArgs) Handles UltraCalcManager1.CalculationsCompleted
        Try
            ' Column widths are fitted to the visible rows of band 0 so they match the values just
            ' calculated.
            GridAP.DisplayLayout.Bands.Item(0).PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
