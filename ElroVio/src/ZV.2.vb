' Shows one month of payments in three grids: UltraGrid1 (incoming, from clsZE), UltraGrid3
' (write-offs, also from clsZE) and UltraGrid2 (outgoing, from clsZA). Load creates both data
' objects for a month range, binds the lookup combos and then the grids, and changing the date
' range moves both objects to the new start date and rebinds. Double-clicking a row opens an edit
' dialog; after a save the form jumps to the saved row's month and selects it. activeG and ZListe
' pick which grid the info labels read, and the FID field carries a deleted row's invoice link
' from BeforeRowsDeleted to AfterRowsDeleted.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports tom = TXTextControl
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win


Partial Public Class ZV
    Inherits System.Windows.Forms.Form

    Private Sub ZV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SdsDateRangeEditor1.CMDButtonNavImage = CFG.User.DateRangeEditorNavigatorImage

            priveVio.sdsDesign.sizeFormular(Me)

            ' All three grids share one calc manager, and it is assigned before loadDatenZE and
            ' loadDatenZA set the data sources.
            UltraGrid1.CalcManager = UltraCalcManager1
            UltraGrid2.CalcManager = UltraCalcManager1
            UltraGrid3.CalcManager = UltraCalcManager1

            ' Both data objects start on a month range, and their month views are what the load
            ' methods bind, so they must exist before those calls.
            clsZE = New clsDataZE(sdsDeclarations.typDataRange.fürMonat, Nothing, "", 0L)
            clsZA = New clsDataZA(sdsDeclarations.typDataRange.fürMonat, Nothing, "")

            With Bank
                .DataSource = clsBank.viewDaten
                .ValueMember = "BID"
                .DisplayMember = clsBank.DisplayColumn
            End With
            With Lieferant
                ' The supplier view's current Sort expression doubles as the display member, so
                ' the combo shows whatever column the view is sorted by.
                Dim v As DataView = Stg.getViewLieferanten
                .DataSource = v
                .ValueMember = "KLID"
                .DisplayMember = v.Sort
            End With

            loadDatenZE()
            loadDatenZA()

            ' The dialog parameters make a round trip: they are read from user settings here,
            ' handed to each dlgZV in editZE/editZA, taken back after the dialog closes and
            ' written to the settings again in ZV_Closing.
            ParametersZAusgangDLG = CFG.User.ParametersDLGZahlungsAusgang
            ParametersZEingangDLG = CFG.User.ParametersDLGZahlungsEingang

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formular laden")
        End Try
    End Sub

    Private Sub ZV_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Filters are cleared before the layout is captured so the stored layout does not
            ' reopen the grid already filtered; InitializeLayout restores the buffer on the next
            ' open.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
            CFG.User.layoutGridZE = New IGGrid.GridLayoutBuffer(UltraGrid1)

            UltraGrid2.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
            CFG.User.layoutGridZA = New IGGrid.GridLayoutBuffer(UltraGrid2)

            CFG.User.ParametersDLGZahlungsAusgang = ParametersZAusgangDLG
            CFG.User.ParametersDLGZahlungsEingang = ParametersZEingangDLG
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub ZV_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Try
            Stg.closeForm(Me)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formular Zahlungsverkehr")
        End Try
    End Sub

    Private Sub loadDatenZE()
        Try
            With clsZE
                ' UltraGrid1 and UltraGrid3 are both fed from clsZE, but the row-count label is
                ' computed from UltraGrid1 only.
                UltraGrid1.DataSource = .ViewZEMonth

                UltraGrid3.DataSource = .ViewAusbuchungenMonth

                Me.AnzahlZV.Text = countGridFilteredRows(UltraGrid1, UltraGrid1.Rows.FilteredInRowCount, "Zeilen: ")
            End With
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub loadDatenZA(Optional ByVal datum As Object = Nothing, Optional ByVal ID As Long = 0)
        Try

            ' Only UltraGrid2 is rebound here; the write-off grid belongs to clsZE and is rebound
            ' in loadDatenZE.
            UltraGrid2.DataSource = clsZA.ViewZAMonth

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SdsDateRangeEditor1_DateRangeChanged(ByVal e As sdsDateRangeEditor.sdsDateRangeEventArgs) Handles SdsDateRangeEditor1.DateRangeChanged
        Try
            Cursor.Current = Cursors.WaitCursor

            ' Both data objects get only the start date of the new span, so each reloads the
            ' period that begins on that date before the grids are rebound below.
            clsZE.setZeitraum(e.DateSpan.DatumVon)
            clsZA.setZeitraum(e.DateSpan.DatumVon)


            loadDatenZE()
            loadDatenZA()


            ' Runs after both reloads so the label counts the freshly bound rows of whichever grid
            ' activeG points to.
            InfoRows()

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub InfoBeleg()
        Try
            With Me
                ' The labels are cleared first, so if there is no active row or the active row is
                ' a group or summary row, they stay empty.
                infoZVID.Text = ""
                infoZVText.Text = ""
                infoZETyp.Text = ""
            End With

            If clsZE IsNot Nothing Then

                With activeG
                    If .ActiveRow IsNot Nothing Then
                        If .ActiveRow.IsDataRow Then
                            ' Outgoing rows carry their document number in "Beleg"; write-off and
                            ' incoming rows use "ZID".
                            If ZListe = sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang Then
                                infoZVID.Text = "Beleg " & .ActiveRow.Cells("Beleg").Value.ToString
                                infoZVText.Text = .ActiveRow.Cells("Vermerk").Text
                            ElseIf ZListe = sdsDeclarations.typZahlungsVerkehr.Ausbuchungen Then
                                infoZVID.Text = "Beleg " & .ActiveRow.Cells("ZID").Value.ToString
                                infoZVText.Text = .ActiveRow.Cells("Vermerk").Text
                            Else
                                infoZVID.Text = "Beleg " & .ActiveRow.Cells("ZID").Value.ToString
                                infoZVText.Text = .ActiveRow.Cells("Vermerk").Text
                                ' A payment counts as tied to an invoice only if FID is numeric
                                ' and above zero; for example, a DBNull FID fails IsNumeric and an
                                ' FID of 0 fails the comparison, and both get the "nicht auf
                                ' Rechnung" text.
                                If IsNumeric(.ActiveRow.Cells("FID").Value) AndAlso .ActiveRow.Cells("FID").Value > 0 Then
                                    infoZETyp.Text = "Zahlung auf Rechnung"
                                Else
                                    infoZETyp.Text = "Zahlung nicht auf Rechnung"
                                End If
                            End If

                            UltraCalendarInfo1.GetDay(.ActiveRow.Cells("Datum").Value, True).Activated = True
                        End If
                    Else
                        ' With no active row, the calendar activates the start date of the
                        ' selected range.
                        UltraCalendarInfo1.GetDay(Me.SdsDateRangeEditor1.activeDateSpan.DatumVon, True).Activated = True
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Beleg-Info")
        End Try
    End Sub

    Private Sub InfoRows()
        Try
            Dim visibleRows As Integer
            Dim totalRows As Integer
            With activeG.Rows
                visibleRows = .FilteredInRowCount
                totalRows = .Count

                ' Example: 12 of 40 rows shown after filtering gives "12 von 40 Zeilen", 40 of 40
                ' gives "40 Zeilen", and 0 visible rows clears the label.
                If visibleRows > 0 Then
                    If visibleRows = totalRows Then
                        Me.AnzahlZV.Text = visibleRows.ToString() & " Zeilen"
                    Else
                        Me.AnzahlZV.Text = visibleRows.ToString() & " von " & totalRows.ToString & " Zeilen"
                    End If

                Else
                    Me.AnzahlZV.Text = ""
                End If
            End With
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anzahl Zeilen")
        End Try

    End Sub

    Private Sub editZE(ByVal typE As sdsDeclarations.editStatus, Optional ByVal rwZV As UltraGridRow = Nothing)
        Dim di As dlgZV
        Dim zop As dlgZVOP
        Dim FID As Long

        Try
            ' A row linked to an invoice (FID > 0) opens dlgZVOP instead and returns at once, so
            ' the dlgZV path below and the refresh after saving are skipped for it.
            FID = get_Cell_Long(rwZV, "FID")

            If FID > 0 Then
                zop = New dlgZVOP(CInt(rwZV.Cells("KLID").Value.ToString), rwZV.Cells("ZID").Value.ToString, CInt(FID))
                zop.ShowDialog(Me)
                Return
            End If

            With Me

                    ' The last argument is True only for editStatus.Kopie, which tells the dialog
                    ' to treat the row as a copy source.
                    di = New dlgZV(sdsDeclarations.typZahlungsVerkehr.Zahlungseingang, clsBank.viewDaten, Me, get_Cell_Long(rwZV, "ZID"), typE = sdsDeclarations.editStatus.Kopie)

                    With di
                        .FormularParameters = ParametersZEingangDLG

                        .ShowDialog(Me)

                        If .hasStored Then
                            ' If the saved date lies outside the loaded month, the date range
                            ' editor is moved to that date first so the new row can be found by
                            ' its ZID in the reloaded grid.
                            If Not clsZE.IsActiveZeitraum(Month(.newDatum), Year(.newDatum)) Then
                                SdsDateRangeEditor1.gotoDateRange(.newDatum)

                                suchRow(UltraGrid1, "ZID", .newID.ToString, False, True)

                                InfoRows()
                            Else
                                ' Within the same month, the grid is searched again only when the
                                ' dialog stored more than one row; otherwise only the info labels
                                ' are refreshed.
                                If .storedMoreRows Then
                                    suchRow(UltraGrid1, "ZID", .newID.ToString, False, True)
                                    InfoRows()
                                Else
                                    InfoBeleg()
                                End If
                            End If
                        End If

                        ' The parameters are taken back whether or not anything was stored, so
                        ' changes to the dialog settings persist even after a cancel.
                        ParametersZEingangDLG = .FormularParameters
                    End With
                End With
        Catch ex As Exception
            Cursor = Fkts.crEnd
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bearbeiten")
        End Try
    End Sub

    Private Sub editZA(ByVal typE As sdsDeclarations.editStatus, Optional ByVal rwZV As UltraGridRow = Nothing)
        Dim di As dlgZV

        Try

            With Me

                    ' Same flow as editZE, except that outgoing rows are keyed on the "Beleg"
                    ' column and there is no branch for invoice-linked rows.
                    di = New dlgZV(sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang, clsBank.viewDaten, Me, get_Cell_Long(rwZV, "Beleg"), typE = sdsDeclarations.editStatus.Kopie)

                    With di
                        .FormularParameters = ParametersZAusgangDLG

                        .ShowDialog(Me)

                        If .hasStored Then
                        If Not clsZE.IsActiveZeitraum(Month(.newDatum), Year(.newDatum)) Then
                            SdsDateRangeEditor1.gotoDateRange(.newDatum)
                            suchRow(UltraGrid2, "Beleg", .newID.ToString, False, True)

                            InfoBeleg()
                            InfoRows()
                        Else
                            If .storedMoreRows Then
                                suchRow(UltraGrid2, "Beleg", .newID.ToString, False, True)
                                InfoRows()
                            Else
                                InfoBeleg()
                            End If
                        End If
                        End If

                    ParametersZAusgangDLG = .FormularParameters
                End With
                End With
        Catch ex As Exception
            Cursor = Fkts.crEnd
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bearbeiten")
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        Try

            ' The total passed here is the row count of clsZE.Tabelle, not the grid's
            ' FilteredInRowCount as in loadDatenZE.
            Me.AnzahlZV.Text = countGridFilteredRows(UltraGrid1, clsZE.Tabelle.Rows.Count, "Zeilen: ")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try


            ' Double-clicks on group-by or summary rows are ignored; only data rows open the
            ' editor.
            If e.Row.IsDataRow Then
                editZE(sdsDeclarations.editStatus.Bearbeiten, e.Row)
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            With CFG.User.layoutGridZE
                ' An empty buffer means no layout was saved yet, so the default layout is built;
                ' otherwise the saved layout is restored.
                If .IsEmpty Then
                    StandardGridLayout(UltraGrid1.DisplayLayout, AutoFitStyle.ExtendLastColumn, True)
                    DefaultLayoutZE(e.Layout.Bands(0))
                Else
                    .LoadLayoutFromBuffer(UltraGrid1)
                End If

                ' These two run in both cases, so their settings win over anything in the saved
                ' layout.
                FixLayoutZE(e.Layout.Bands(0))
                GridLayoutInvoiceNumbers(e.Layout.Bands(0))
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Listenlayout")
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            InfoBeleg()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Try
            ' The deletion is saved at once. Then the FID captured in BeforeRowsDeleted triggers a
            ' recheck of that invoice's status, and FID is reset so the next deletion starts
            ' clean.
            clsZE.speichernZE(Nothing, True)

            If FID <> "" And FID <> "0" Then
                modFaktura.checkStatusRechnung(FID)
            End If
            FID = 0
            InfoRows()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        Try
            ' The grid's own prompt is turned off and replaced by this one, and only the first
            ' selected row's FID is kept for the invoice check after deletion.
            e.DisplayPromptMsg = False
            If Stg.sdsMessage("Wollen Sie den Zahlungsbeleg endgültig löschen?", MsgBoxStyle.OkCancel, Nothing) = DialogResult.OK Then
                FID = e.Rows(0).Cells("FID").Value
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseEnterElement

        Dim gridRow As UltraGridRow

        Try
            ' The context lookup returns Nothing when the pointer is over an element outside any
            ' row, such as a header, and that case is skipped.
            gridRow = e.Element.GetContext(GetType(UltraGridRow))
            If gridRow IsNot Nothing Then
                With gridRow
                    ' A tooltip is set only for rows without an invoice link (FID not numeric or
                    ' 0); rows with an FID keep whatever tooltip they already had.
                    If Not IsNumeric(.Cells("FID").Value) Then
                        gridRow.ToolTipText = "Zahlungseingang nicht auf Rechnung."
                    ElseIf .Cells("FID").Value = 0 Then
                        gridRow.ToolTipText = "Zahlungseingang nicht auf Rechnung."
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Called only when no saved layout exists, before FixLayoutZE runs.
    ''' </summary>
    Private Sub DefaultLayoutZE(ByVal bnd As UltraGridBand)
        Try
            bnd.Layout.AutoFitStyle = AutoFitStyle.None
            bnd.Columns("Konto").Hidden = True
            bnd.Columns("Skonto").Hidden = True
            bnd.Columns("Skonto").Width = 50
            ' Netto and mwstbetrag are checked first because they may be absent from the band; the
            ' other columns are accessed directly, so if one is missing the method stops in the
            ' Catch and the steps after it are skipped.
            If bnd.Columns.Exists("Netto") Then
                bnd.Columns("Netto").Hidden = True
            End If
            If bnd.Columns.Exists("mwstbetrag") Then
                bnd.Columns("mwstbetrag").Hidden = True
            End If
            ' Places the account number and its description in positions 6 and 7.
            bnd.Columns("SKNR").Header.VisiblePosition = 6
            bnd.Columns("Kontobezeichnung").Header.VisiblePosition = 7

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub UltraGrid2_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid2.AfterRowActivate
        Try
            InfoBeleg()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid2_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid2.AfterRowsDeleted
        Try
            ' Saves UltraGrid2 deletions at once through clsZA, then refreshes the row-count
            ' label.
            clsZA.speichernZahlungen()
            InfoRows()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid2_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid2.DoubleClickRow
        Try
            If e.Row.IsDataRow Then
                editZA(sdsDeclarations.editStatus.Bearbeiten, e.Row)
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
        Try
            With CFG.User.layoutGridZA
                If .IsEmpty Then
                    StandardGridLayout(UltraGrid2.DisplayLayout, AutoFitStyle.ExtendLastColumn, True)
                    ' As for UltraGrid1, the default layout is built only without a saved buffer,
                    ' and FixLayoutZA below is applied in either case.
                    DefaultLayoutZA()
                Else
                    .LoadLayoutFromBuffer(UltraGrid2)
                End If

                FixLayoutZA()
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Listenlayout")
        End Try
    End Sub

    Private Sub DefaultLayoutZA()
        Try
            With UltraGrid2.DisplayLayout.Bands(0)
                ' Hides account, invoice date, invoice number and both VAT columns in the first
                ' layout only; the user can show them again, and the saved layout keeps that
                ' choice.
                .Columns("Konto").Hidden = True
                .Columns("RDatum").Hidden = True
                .Columns("RNR").Hidden = True
                .Columns("MWSt").Hidden = True
                .Columns("mwstp").Hidden = True
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
