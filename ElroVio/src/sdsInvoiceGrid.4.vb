' Provides the invoice list control's grid handling around UltraGrid1: saving and resetting the
' layout, column width limits, sorting and the Status filter, plus the document actions edit, new,
' cancel, set status, copy, delete related data and multi-conversion. Most actions work on the
' selected rows or fall back to UltraGrid1.ActiveRow. Editing and copying do not open forms
' themselves; they raise RowEditClicked or EditCloneClicked with event args for the host to
' handle. TypeInvoiceTable and typeList choose which table and captions are used, and GridBuffer
' holds the layout that saveLayoutGrid stores and resetGridLayout clears.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class sdsInvoiceGrid
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads a cell of the active row as Double. DBNull gives 0.0, and any exception beeps and also
    ''' returns 0.0, for example when there is no active row or the value cannot be converted. A
    ''' cell holding 19 returns 19.0.
    ''' </summary>
    Private Function getGridActiveRowDouble(ByVal Spalte As String) As Double
        Try
            ' Preset so that the DBNull path, which assigns nothing, still returns 0.0.
            getGridActiveRowDouble = 0.0
            With UltraGrid1.ActiveRow
                If Not .Cells(Spalte).Value Is DBNull.Value Then
                    getGridActiveRowDouble = CDbl(.Cells(Spalte).Value)
                End If
            End With
        Catch ex As Exception
            Beep()
            Return 0.0
        End Try
    End Function

    Public Sub saveLayoutGrid()
        Try
            ' save current layout to buffer
            With UltraGrid1.DisplayLayout.Bands(0)
                ' Filters are cleared before the layout is captured, so the saved layout carries
                ' no filter; the visible list also loses its current filter as a side effect.
                .ColumnFilters.ClearAllFilters()
            End With
            ' The same buffer object is kept in GridBuffer, which resetGridLayout uses, and is
            ' assigned to the user configuration.
            GridBuffer = New ElroVio.IGGrid.GridLayoutBuffer(UltraGrid1)
            CFG.User.layoutGridFaktura = GridBuffer
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Listen-Layout speichern")

        End Try
    End Sub

    Public Sub resetGridLayout()
        Try
            ' ResetDisplayLayout discards every grid setting, so the general defaults and then the
            ' column layout have to be applied again, in this order, or the grid keeps the
            ' control's built-in look.
            Me.GridBuffer.ResetBuffer()
            With UltraGrid1
                .ResetDisplayLayout()
                executeGrid1DefaultLayout(.DisplayLayout)
                executeGrid1ColumnsLayout(.DisplayLayout)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub

    Public Sub refreshGridColumnsLayout()
        Try
            With UltraGrid1
                ' Refreshing the column layout only re-runs the visible-column check; widths and
                ' sorting are left as they are.
                checkVisibleColumns()
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub
#Region "Column Width"
    ''' <summary>
    ''' With AutoFitWidth the last column takes the spare width while the listed keys get min and
    ''' max bounds; without it autofit is off and the same bounds are reset. Both branches must stay
    ''' in step, because a bound added in the first branch and not reset in the second remains after
    ''' autofit is switched off. Keys not listed are untouched in both branches.
    ''' </summary>
    Private Sub SetColumnWidthProperties(ByVal AutoFitWidth As Boolean)

        Try
            With UltraGrid1.DisplayLayout.Bands(0)
                If AutoFitWidth Then
                    UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
                    For Each ucol As UltraGridColumn In .Columns
                        ' For example, FID may then range from 65 to 115 pixels wide, while Kunde
                        ' and Objekt only get a minimum.
                        If ucol.Key = "FID" Then
                            ucol.MaxWidth = 115
                            ucol.MinWidth = 65
                        ElseIf ucol.Key = "Kunde" Then
                            ucol.MinWidth = 140
                        ElseIf ucol.Key = "Objekt" Then
                            ucol.MinWidth = 120
                        ElseIf ucol.Key = "Status" Then
                            ucol.MinWidth = 35
                            ucol.MaxWidth = 60
                        ElseIf ucol.Key = "keyB" Then
                            ucol.MaxWidth = 60

                        ElseIf ucol.Key = "RNR" Then
                            ucol.MinWidth = 45
                            ucol.MaxWidth = 115
                        ElseIf ucol.Key = "JNR" Then
                            ucol.MinWidth = 45
                            ucol.MaxWidth = 115
                        ElseIf ucol.Key = "YNR" Then
                            ucol.MinWidth = 45
                            ucol.MaxWidth = 115
                        ElseIf ucol.Key = "Datum" Then
                            ucol.MinWidth = 75
                            ucol.MaxWidth = 115
                        ElseIf ucol.Key = "GesamtPreis" Then
                            ucol.MinWidth = 90
                            ucol.MaxWidth = 115
                        ElseIf ucol.Key = "Brutto" Then
                            ucol.MinWidth = 90
                            ucol.MaxWidth = 115
                        ElseIf ucol.Key = "KLID" Then
                            ucol.MinWidth = 45
                            ucol.MaxWidth = 95
                        End If
                    Next
                Else
                    UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
                    For Each ucol As UltraGridColumn In .Columns
                        If ucol.Key = "FID" Then
                            ucol.ResetMaxWidth()
                            ucol.ResetMinWidth()
                        ElseIf ucol.Key = "Kunde" Then
                            ucol.ResetMinWidth()
                        ElseIf ucol.Key = "Objekt" Then
                            ucol.ResetMinWidth()
                        ElseIf ucol.Key = "Status" Then
                            ucol.ResetMaxWidth()
                            ucol.ResetMinWidth()
                        ElseIf ucol.Key = "keyB" Then
                            ucol.ResetMaxWidth()

                        ElseIf ucol.Key = "RNR" Then
                            ucol.ResetMaxWidth()
                            ucol.ResetMinWidth()
                        ElseIf ucol.Key = "YNR" Then
                            ucol.ResetMaxWidth()
                            ucol.ResetMinWidth()
                        ElseIf ucol.Key = "JNR" Then
                            ucol.ResetMaxWidth()
                            ucol.ResetMinWidth()
                        ElseIf ucol.Key = "Datum" Then
                            ucol.ResetMaxWidth()
                            ucol.ResetMinWidth()
                        ElseIf ucol.Key = "GesamtPreis" Then
                            ucol.ResetMaxWidth()
                            ucol.ResetMinWidth()
                        ElseIf ucol.Key = "Brutto" Then
                            ucol.ResetMaxWidth()
                            ucol.ResetMinWidth()
                        ElseIf ucol.Key = "KLID" Then
                            ucol.ResetMaxWidth()
                            ucol.ResetMinWidth()
                        End If
                    Next
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Texts longer than 240 characters are cut to their first 240 characters plus "...", so a
    ''' 300-character text returns 243 characters and a text of exactly 240 stays unchanged. Nothing
    ''' as input throws on Length and returns "-Fehler-".
    ''' </summary>
    Private Function getTextMaxLength(ByVal Value As String) As String
        Try
            If Value.Length > 240 Then
                getTextMaxLength = Value.Substring(0, 240) & "..."
            Else
                getTextMaxLength = Value
            End If
        Catch ex As Exception
            getTextMaxLength = "-Fehler-"
        End Try
    End Function
    Public Sub resetSort()
        Try
            With UltraGrid1.DisplayLayout.Bands(0)
                ' Removes sorting on band 0 only.
                .ResetSortedColumns()
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try

    End Sub

#Region "Grid 1 RefreshGrid"
    ''' <summary>
    ''' Does nothing without rows. When the first row is the filter row, the row after it becomes
    ''' active.
    ''' </summary>
    Private Sub gotoFirstRowGrid1()
        Try
            With UltraGrid1
                If .Rows.Count > 0 Then
                    If .Rows(0).IsFilterRow Then
                        ' When the filter row is the only row, no row becomes active.
                        If .Rows.Count > 1 Then .ActiveRow = .Rows(1)
                    Else
                        .ActiveRow = .Rows(0)
                    End If
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Returns True for zero or one selected rows, so callers must still check ActiveRow. With
    ''' several rows it shows a message built around msgDo, such as "stornieren", and returns False.
    ''' </summary>
    Private Function checkSingleRowSelected(ByVal msgDo As String) As Boolean
        Try
            If Me.UltraGrid1.Selected.Rows.Count > 1 Then
                Stg.sdsMessage("Sie können nur jeweils einen Beleg " & msgDo & ".", MsgBoxStyle.Exclamation)
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Prüfen")
            Return False
        End Try
    End Function

    Private Sub UltraGrid1_BeforeRowFilterDropDown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowFilterDropDownEventArgs) Handles UltraGrid1.BeforeRowFilterDropDown
        Try
            ' The grid's own filter list for Status is replaced by the toolbar popup; cancelling
            ' stops the built-in dropdown, and edit mode is left before the first data row is
            ' activated.
            If e.Column.Key = "Status" Then
                Me.UltraToolbarsManager1.ShowPopup("popFltStatus")
                e.Cancel = True
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                gotoFirstRowGrid1()
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub
    Private Sub setFilterStatus(ByVal index As Integer)
        Try
            With Me.UltraGrid1.DisplayLayout.Bands(0)
                ' Earlier Status conditions are removed first, so only the new condition filters;
                ' countGrid1 runs after it is in place.
                .ColumnFilters("Status").ClearFilterConditions()
                .ColumnFilters("Status").FilterConditions.Add(FilterComparisionOperator.Match, index)
                Me.countGrid1()
            End With
            gotoFirstRowGrid1()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Filter Status")

        End Try
    End Sub

#Region "Add Edit Storno"
    ''' <summary>
    ''' For FID greater than 0 the row is looked up in the bound view and the event is raised only
    ''' when it is found; otherwise the method returns silently. FID of 0 or less creates a new row
    ''' of the TypeInvoiceTable table for the host to fill.
    ''' </summary>
    Private Sub Bearbeiten(ByVal FID As Long)
        Try
            Dim ea As New InvoiceEditEventArgs
            ea.Customer = Nothing
            ea.ID = FID

            If FID > 0 Then
                ' The DataSource must be a DataView, and Find searches its sort key, so the view
                ' has to be sorted by FID; a failing cast or lookup ends in the catch message.
                Dim dv As DataView = Me.UltraGrid1.DataSource
                Dim Index As Integer = dv.Find(FID)
                If Index > -1 Then
                    ' The caption joins the table type and the number without a separator, for
                    ' example the type name followed by 1234.
                    ea.InvoiceRow = dv(Index).Row
                Else
                    Exit Sub
                End If
                ea.EditCaption = Me.TypeInvoiceTable.ToString & FID.ToString
            Else
                ea.InvoiceRow = Stg.cdFaktura.getTable(TypeInvoiceTable).NewRow
                ea.EditCaption = typeList.ToString
            End If

            RaiseEvent RowEditClicked(Me, ea)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Works like the new-document branch of Bearbeiten, but also passes the requested document
    ''' kind in keyB.
    ''' </summary>
    Private Sub neuRechnungsArt(ByVal typRechnung As Integer)
        Try
            Dim ea As New InvoiceEditEventArgs

            ea.Customer = Nothing
            ea.ID = 0
            ea.InvoiceRow = Stg.cdFaktura.getTable(TypeInvoiceTable).NewRow
            ea.keyB = typRechnung
            ea.EditCaption = typeList.ToString

            RaiseEvent RowEditClicked(Me, ea)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Works on ActiveRow after checking that at most one row is selected. A Status below 5 can be
    ''' cancelled, 5 gives the already-cancelled message, and higher values end without any message.
    ''' </summary>
    Private Sub Storno()
        Try
            If Me.checkSingleRowSelected("stornieren") Then
                With UltraGrid1.ActiveRow
                    If .Cells("Status").Value < 5 Then
                        If Stg.sdsMessage("Wollen Sie die Rechnung Nr.: " & .Cells("FID").Value & "  stornieren?", MsgBoxStyle.OkCancel) = DialogResult.OK Then

                            ' Only a numeric WorkflowID leads to the preparation step; if it
                            ' fails, the method returns before the status is changed. A DBNull or
                            ' other non-numeric value skips this step.
                            Dim _arfID As Object = .Cells("WorkflowID").Value
                            If IsNumeric(_arfID) Then
                                If Stg.cdFaktura.PrepairStornoARF(.Cells("FID").Value, _arfID) Then
                                    ' After successful preparation the row becomes a plain
                                    ' Abschlagsrechnung and its workflow fields are cleared.
                                    .Cells("keyB").Value = typeInvoice.Abschlagsrechnung
                                    .Cells("WorkflowID").Value = DBNull.Value
                                    .Cells("mType").Value = DBNull.Value
                                    .Cells("mData").Value = DBNull.Value
                                    .Cells("arfze").Value = DBNull.Value
                                    .Cells("arfmwst").Value = DBNull.Value
                                Else
                                    Exit Sub
                                End If
                            End If

                            ' The reference is dropped straight away, so only constructing the
                            ' object with the FID and True has an effect here.
                            Dim stornoBeleg As New clsStorno(CInt(.Cells("FID").Value), True)
                            stornoBeleg = Nothing
                            .Cells("Status").Value = 5
                            .Cells("storniert").Value = -1

                            ' Update commits the changed cells to the data source before
                            ' speichern("R") saves, so the save sees Status 5.
                            .Update()

                            Stg.cdFaktura.speichern("R")
                            ' Uses the local copy because the WorkflowID cell has already been set
                            ' to DBNull.
                            If IsNumeric(_arfID) Then
                                RefreshStatusARF(_arfID)
                            End If
                        End If
                    ElseIf .Cells("Status").Value = 5 Then
                        Stg.sdsMessage("Die Rechnung ist bereits storniert.")
                    End If

                End With

            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Storno")

        End Try
    End Sub

#End Region

    Private Sub setBelegStatus()
        Try

            ' Order lists use the order status dialog; every other list type uses the quotation
            ' status dialog.
            Dim _type As dlgFBelegStatus.typDLG = If(typeList = InvoiceListType.Auftrag, dlgFBelegStatus.typDLG.StatusAB, dlgFBelegStatus.typDLG.StatusAngebot)

            ' With a selection, one dialog sets the status of all selected data rows and
            ' UpdateData commits them together; non-data rows such as group rows are skipped.
            ' Without a selection only the active data row is changed.
            If UltraGrid1.Selected.Rows.Count > 0 Then
                Dim dlg As New dlgFBelegStatus(UltraGrid1.Selected.Rows.Count, _type)
                If dlg.ShowDialog(Me) = DialogResult.OK Then
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    For Each rw As UltraGridRow In UltraGrid1.Selected.Rows
                        If rw.IsDataRow Then

                            rw.Cells("Status").Value = dlg.UltraOptionSetStatus.Value
                        End If
                    Next
                    UltraGrid1.UpdateData()
                    System.Windows.Forms.Cursor.Current = Cursors.Default
                End If
            Else
                If Not IsNothing(UltraGrid1.ActiveRow) Then
                    With UltraGrid1.ActiveRow
                        If .IsDataRow Then
                            Dim dlg As New dlgFBelegStatus(1, _type)

                            If dlg.ShowDialog(Me) = DialogResult.OK Then
                                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                                .Cells("Status").Value = dlg.UltraOptionSetStatus.Value
                                .Update()

                                System.Windows.Forms.Cursor.Current = Cursors.Default

                            End If
                        End If
                    End With
                End If
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' On the single-row path the event is raised only for a new ID above 0. On the multi-row path
    ''' only IDs above 0 are counted and passed, and the event carries ID 0 with the list in IDs.
    ''' showBelegInfo runs after either path.
    ''' </summary>
    Private Sub cloneBelegTo(ByVal BelegID As Long, ByVal toBeleg As clsFakturaBaseData.TableFakturaModul)
        Try

            With Me.UltraGrid1.Selected
                ' With more than one row selected, BelegID is ignored and every selected row is
                ' copied. The count in the message is the number of new IDs.
                If .Rows.Count > 1 Then
                    Dim IDs As New System.Collections.ObjectModel.Collection(Of Long)
                    For Each rw As UltraGridRow In .Rows
                        Dim cloneID As Long = Cloning.CloneFunctions.CloneInvoice(CLng(rw.Cells("FID").Value), Me.TypeInvoiceTable, toBeleg, Nothing, "Wollen Sie eine Kopie des markierten Belegs erstellen?")
                        If cloneID > 0 Then IDs.Add(cloneID)
                    Next
                    Dim lCnt As Integer = IDs.Count
                    If Stg.sdsMessage(lCnt.ToString & " Belege wurden erstellt. Möchten Sie alle neuen Belege sofort zur weiteren Bearbeitung öffnen.", MsgBoxStyle.YesNo) = DialogResult.Yes Then
                        Dim ea As New InvoiceEditCloneEventArgs(0, toBeleg)
                        ea.IDs = IDs
                        RaiseEvent EditCloneClicked(Me, ea)
                    End If

                Else
                    Dim neueID As Long = 0
                    neueID = Cloning.CloneFunctions.CloneInvoice(BelegID, Me.TypeInvoiceTable, toBeleg, Nothing, "Wollen Sie eine Kopie des markierten Belegs erstellen?")
                    If neueID > 0 Then
                        RaiseEvent EditCloneClicked(Me, New InvoiceEditCloneEventArgs(neueID, toBeleg))
                    End If
                End If
                showBelegInfo()
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the rows belonging to one document from the tables named after
    ''' typFBeleg.NameTabelle: for a name T these are TArtikel and TZuAb by FNr, TPosition by RID,
    ''' IVCRate by FID and the type index, and imgT by refa. The document row itself is not deleted
    ''' here.
    ''' </summary>
    Private Sub deleteICVRelatetData(ByVal FID As Long)
        Try
            Dim oprt As New clsDataOperator

            oprt.executeCommand("delete from " & typFBeleg.NameTabelle & "Artikel where FNr=" & FID.ToString, True)
            oprt.executeCommand("delete from " & typFBeleg.NameTabelle & "ZuAb where FNr=" & FID.ToString, True)
            oprt.executeCommand("delete from " & typFBeleg.NameTabelle & "Position where RID=" & FID.ToString, True)
            oprt.executeCommand("delete from IVCRate where FID=" & FID.ToString & " and TPIVC=" & typFBeleg.Index.ToString, True)
            oprt.executeCommand("delete from img" & typFBeleg.NameTabelle & " where refa=" & FID.ToString, True)
            oprt = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Several selected rows are passed one by one with help off; otherwise the active invoice is
    ''' passed with help on.
    ''' </summary>
    Private Sub MultiCloneExexcuteToR()
        Try
            If UltraGrid1.Selected.Rows.Count > 1 Then
                For Each rw As UltraGridRow In UltraGrid1.Selected.Rows
                    MultiCloneToR(New modFaktura.InvoiceInfo(rw), False)
                Next
            Else
                MultiCloneToR(ActiveInvoiceInfo, True)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only documents with status Offen can be converted; others get a message naming the number.
    ''' An open dialog of this type found by GetApplicationForm is reused, so repeated calls add to
    ''' the same dialog; otherwise a new one is shown.
    ''' </summary>
    Private Sub MultiCloneToR(e As modFaktura.InvoiceInfo, Optional ByVal AcitevateHelp As Boolean = False)
        Try
            With e
                If Not .Status = sdsDeclarations.typeStateInvoice.Offen Then
                    Stg.sdsMessage("Der Beleg kann nicht mehr gewandelt werden.", MsgBoxStyle.Exclamation, "Nr.: " & .FID.ToString)

                Else
                    Dim MCit As dlgInvoiceMultiClone = Nothing
                    Dim aef As ElroVio.Stg.GetApplicationFormEventArgs = ElroVio.Stg.GetApplicationForm(GetType(dlgInvoiceMultiClone))

                    If aef.IsValid Then
                        MCit = DirectCast(aef.Value, dlgInvoiceMultiClone)
                    Else
                        MCit = New ElroVio.dlgInvoiceMultiClone
                        MCit.Show()

                    End If
                    ' Only the first row matching the FID is added; without a match nothing is
                    ' added, although a newly created dialog stays open.
                    Dim _fRows() As DataRow = Me.MyInvoiceTable.Select("FID=" & .FID.ToString)
                    If _fRows.Length > 0 Then
                        MCit.AddInvoice(_fRows(0), typeList, AcitevateHelp)
                    End If
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
End Class
