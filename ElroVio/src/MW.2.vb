' Manages the dunning (payment reminder) side of the main form: it loads the open-items and
' dunning-proposal data, shows one of three filtered lists in UltraGrid1, and creates reminders
' either in a batch run or for a single invoice. Shared state is the clsM data object and its
' viewMVL view, whose RowFilter both setOpListenFilter and run_Mahnlauf overwrite. After any
' change to reminder data, the code follows the same sequence: rebuild clsM, call loadOPListe
' (which reapplies the list filter), update the status bar with the last run date, and refresh the
' invoice list on frmL. UltraGrid2 holds the reminders of the active invoice, and editMahnung,
' printing and deleting act on its rows.
Partial Public Class MW
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

#Region "Subs Mahnung"
    ''' <summary>
    ''' Replaces clsM with a freshly loaded dunning-proposal data set, binds the MS combo to its
    ''' dunning-procedure view and reapplies the current list filter; callers that only need a
    ''' refresh still come through here so grid and combo never point at a stale clsM.
    ''' </summary>
    Private Sub loadOPListe()
        Try
            clsM = New clsDataMahn(sdsDeclarations.typDataRange.MahnVorschlagsListe)
            With MS
                .DataSource = clsM.viewMahnverfahren
                .ValueMember = "MS"
                .DisplayMember = "Mahnverfahren"
            End With
            setOpListenFilter()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the grid source from the Liste text: "Alle Offenen Posten" shows viewOPL unfiltered,
    ''' "Mahnvorschlagsliste" shows rows with M&lt;&gt;0, and any other text shows rows with M=0;
    ''' the last two share viewMVL and differ only in filter, FID button image and which toolbar
    ''' tools are shown or enabled.
    ''' </summary>
    Private Sub setOpListenFilter()
        Try
            ' For the open-items list, the per-row buttons noM/okM are hidden and the run tools
            ' doML/doMLE are disabled, so a run cannot start from an unfiltered list.
            If Liste = "Alle Offenen Posten" Then
                UltraGrid1.DataSource = clsM.viewOPL
                UltraGrid1.DisplayLayout.Bands(0).Columns("FID").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
                UltraToolbarsManager1.Tools("noM").SharedProps.Visible = False
                UltraToolbarsManager1.Tools("okM").SharedProps.Visible = False
                UltraToolbarsManager1.Tools("doML").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("doMLE").SharedProps.Enabled = False
            ElseIf Liste = "Mahnvorschlagsliste" Then
                ' MSDATAVIEW muss statt > nur >1 heissen
                With clsM.viewMVL
                    ' Same criteria as run_Mahnlauf uses (MS above 1, open amount positive, due
                    ' date not after today) plus the configured deadline suffix, so the proposal
                    ' list shows the invoices a run would pick up.
                    .RowFilter = "MS>1 and OP>0 and M<>0 and Mahnbeginn <=#" & convertDatumSQL(Today) & "#" & ElroVio.CFG.Globale.MahnlaufFristRowfilter
                    UltraGrid1.DataSource = clsM.viewMVL
                    UltraGrid1.DisplayLayout.Bands(0).Columns("FID").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
                    UltraToolbarsManager1.Tools("noM").SharedProps.Visible = True
                    UltraToolbarsManager1.Tools("okM").SharedProps.Visible = False
                    UltraGrid1.DisplayLayout.Bands(0).Columns("FID").CellButtonAppearance.Image = ImageList1.Images(0)
                    UltraToolbarsManager1.Tools("doML").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("doMLE").SharedProps.Enabled = True
                End With
            Else
                With clsM.viewMVL
                    ' Rows with M=0 are those excluded from dunning; this branch omits the
                    ' configured deadline suffix and keeps the run tools disabled.
                    .RowFilter = "MS>1 and OP>0 and M=0 and Mahnbeginn <=#" & convertDatumSQL(Today) & "#"
                    UltraGrid1.DataSource = clsM.viewMVL
                    UltraGrid1.DisplayLayout.Bands(0).Columns("FID").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
                    UltraToolbarsManager1.Tools("noM").SharedProps.Visible = False
                    UltraToolbarsManager1.Tools("okM").SharedProps.Visible = True
                    UltraGrid1.DisplayLayout.Bands(0).Columns("FID").CellButtonAppearance.Image = ImageList1.Images(1)
                    UltraToolbarsManager1.Tools("doML").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("doMLE").SharedProps.Enabled = False
                End With
            End If
            ' Footer caption and row count are recomputed after every rebinding because the grid
            ' source or filter may have changed.
            SetSummaryFooterCpation()
            countGrid1()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Listenauswahl")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the dunning data, shows the last run date in the status bar, refreshes invoice data
    ''' on frmL and then calls suchRow on column FID with the FID of the grid's active row.
    ''' </summary>
    Private Sub refreshOPListe()
        Try
            clsM = New clsDataMahn(sdsDeclarations.typDataRange.MahnVorschlagsListe)
            loadOPListe()
            UltraStatusBar1.Panels("Info").Text = clsM.getLastMahnDatum
            frmL.InvoiceDataRefresh(clsFakturaBaseData.TableFakturaModul.R)
            suchRow(UltraGrid1, "FID", activeOpListeFID, False, True)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reports which list the toolbar state buttons select: OPL is checked first, then MVL, and
    ''' neither gives Stopped; an error shows a message and falls back to OP.
    ''' </summary>
    Private ReadOnly Property ActiveListing() As TypeDemandListing
        Get
            Try
                If IGMisc.ToolBarStateButtenChecked(UltraToolbarsManager1.Tools("OPL")) Then Return TypeDemandListing.OP
                If IGMisc.ToolBarStateButtenChecked(UltraToolbarsManager1.Tools("MVL")) Then Return TypeDemandListing.MV
                Return TypeDemandListing.Stopped
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return TypeDemandListing.OP
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Returns UltraGridMK when the tab at index 1 is selected, otherwise UltraGrid1; on error it
    ''' returns Nothing, so callers must handle a null grid.
    ''' </summary>
    Private ReadOnly Property ActiveMainGrid() As Infragistics.Win.UltraWinGrid.UltraGrid
        Get
            Try
                If Me.UltraTabControl1.Tabs(1).Selected = True Then Return Me.UltraGridMK
                Return Me.UltraGrid1
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Lets the user change fee, interest and note of the active reminder in UltraGrid2 through the
    ''' wizard dialog; nothing happens unless the active row is a data row and the dialog returns
    ''' OK.
    ''' </summary>
    Private Sub editMahnung()
        Try
            With UltraGrid2
                If CBool(Not .ActiveRow Is Nothing) Then
                    If .ActiveRow.IsDataRow Then
                        Dim frmMahnung As dlgWizzard = New dlgWizzard(dlgWizzard.typFrmDialog.Mahnung)
                        frmMahnung.Zins.Value = .ActiveRow.Cells("Zins").Value
                        frmMahnung.Geb.Value = .ActiveRow.Cells("Geb").Value
                        ' A DBNull note is left as the dialog's default text rather than assigned,
                        ' since DBNull cannot be put into a text property.
                        If Not .ActiveRow.Cells("Anmerkung").Value Is DBNull.Value Then frmMahnung.Anmerkung.Text = .ActiveRow.Cells("Anmerkung").Value
                        frmMahnung.lblMahnung.Text = "Mahnung vom " & .ActiveRow.Cells("Datum").Value & " für Rechnung Nr. " & .ActiveRow.Cells("FID").Value
                        frmMahnung.ShowDialog(Me)
                        If frmMahnung.DialogResult = Windows.Forms.DialogResult.OK Then
                            ' The notice prints the totals MGeb, MZins and OP: they take the change of fee and interest.
                            .ActiveRow.Cells("OP").Value += frmMahnung.Geb.Value - .ActiveRow.Cells("Geb").Value + frmMahnung.Zins.Value - .ActiveRow.Cells("Zins").Value
                            ' The deltas are taken against the old Geb and Zins cells, so those
                            ' cells may only be overwritten after OP, MGeb and MZins are adjusted;
                            ' e.g. Geb 5 to 7 and Zins 2 to 3 adds 3 to OP, 2 to MGeb and 1 to
                            ' MZins.
                            .ActiveRow.Cells("MGeb").Value += frmMahnung.Geb.Value - .ActiveRow.Cells("Geb").Value
                            .ActiveRow.Cells("MZins").Value += frmMahnung.Zins.Value - .ActiveRow.Cells("Zins").Value
                            .ActiveRow.Cells("Zins").Value = frmMahnung.Zins.Value
                            ' An empty note is stored as DBNull rather than as an empty string.
                            If frmMahnung.Anmerkung.Text = "" Then
                                .ActiveRow.Cells("Anmerkung").Value = DBNull.Value
                            Else
                                .ActiveRow.Cells("Anmerkung").Value = frmMahnung.Anmerkung.Text
                            End If

                            .ActiveRow.Cells("Geb").Value = frmMahnung.Geb.Value
                            ' Writes the edited row back to its data source before the invoice
                            ' status is rechecked for that FID.
                            .ActiveRow.Update()
                            checkStatusRechnung(.ActiveRow.Cells("FID").Value)
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a batch dunning over every proposal row that passes the filter, after a date check
    ''' against the last run, then reloads all data and shows either an error log or the run dialog.
    ''' </summary>
    Private Sub run_Mahnlauf()
        Try
            Dim dv As DataView = clsM.viewMVL
            With dv
                ' Overwrites the shared viewMVL filter; the grid is rebound through loadOPListe at
                ' the end of a run, so the list display is rebuilt from the new data.
                .RowFilter = "M <> 0 and MS > 1 and OP>0 and Mahnbeginn <=#" & convertDatumSQL(Today) & "#" & ElroVio.CFG.Globale.MahnlaufFristRowfilter
                If .Count > 0 Then
                    If Not clsM.lastMahnDatum = Nothing Then
                        ' A run on the same day as the last one is refused, one within fewer than
                        ' 8 days needs an extra warning confirmation, and older runs or no
                        ' previous run only need a plain confirmation.
                        If DateDiff(DateInterval.Day, clsM.lastMahnDatum, Today) = 0 Then
                            sdsMessage("Die letzte Mahnung datiert von heute. Heute ist daher kein Mahnlauf mehr möglich, aber Sie können  Rechnungsbelege einzeln mahnen.", MsgBoxStyle.Exclamation)
                            Exit Sub
                        ElseIf DateDiff(DateInterval.Day, clsM.lastMahnDatum, Today) < 8 Then
                            If sdsMessage("Der letzte Mahnlauf wurde vor weniger als 8 Tagen durchgeführt! Wollen Sie jetzt wirklich einen erneuten Mahnlauf starten? Der Vorgang kann nicht rückgängig gemacht werden.", MsgBoxStyle.OkCancel) = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
                        Else
                            If sdsMessage("Wollen Sie den Mahnlauf jetzt starten?", MsgBoxStyle.OkCancel) = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
                        End If
                    Else
                        If sdsMessage("Wollen Sie den Mahnlauf jetzt starten?", MsgBoxStyle.OkCancel) = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
                    End If
                    Dim tableMahnfehler As New DataTable("MFehler")
                    tableMahnfehler.Columns.Add("Fehler")
                    UltraProgressBar1.Value = 0
                    ' The progress bar maximum equals the number of filtered rows, and the loop
                    ' advances it by PerformStep once per row.
                    UltraProgressBar1.Maximum = .Count
                    UltraStatusBar1.Panels("Info").Appearance.Image = Nothing
                    Dim i As Integer
                    Dim returnMessageMahnlauf As String
                    For i = 0 To .Count - 1
                        UltraStatusBar1.Panels("Info").Text = "Mahnung erstellen: R-Nr " & dv(i).Item("FID")
                        ' Each invoice gets its own clsDataMahn loaded for that FID;
                        ' create_Mahnung returns an empty string on success and an error text
                        ' otherwise, which is collected instead of stopping the run.
                        Dim clsOM As clsDataMahn = New clsDataMahn(sdsDeclarations.typDataRange.idRechnung, dv(i).Item("FID"))
                        returnMessageMahnlauf = clsOM.create_Mahnung(CLng(dv(i).Item("FID")), dv(i).Item("KLID"), CDbl(dv(i).Item("GesamtPreis")), dv(i).Item("MS"), Today, dv(i).Item("WorkflowID"))
                        If Not returnMessageMahnlauf = "" Then
                            Dim newFehlerRow As DataRow = tableMahnfehler.NewRow
                            newFehlerRow(0) = returnMessageMahnlauf
                            tableMahnfehler.Rows.Add(newFehlerRow)
                        End If
                        UltraProgressBar1.PerformStep()
                    Next
                    UltraProgressBar1.Value = 0
                    UltraStatusBar1.Panels("Info").Appearance.Image = LabelWarning.Appearance.Image
                    ' clsM is rebuilt before loadOPListe so the lists and the last run date
                    ' reflect the reminders just created.
                    clsM = New clsDataMahn(sdsDeclarations.typDataRange.MahnVorschlagsListe)
                    loadOPListe()
                    UltraStatusBar1.Panels("Info").Text = clsM.getLastMahnDatum
                    frmL.InvoiceDataRefresh(clsFakturaBaseData.TableFakturaModul.R)
                    sdsMessage("Der Mahnlauf ist beendet.", MsgBoxStyle.Exclamation)
                    ' With errors, a Druck window is filled with the log while hidden and shown
                    ' only once the text is complete; without errors, the run dialog dlgMahnlauf
                    ' opens instead.
                    If tableMahnfehler.Rows.Count > 0 Then
                        Dim newDruck As New Druck
                        newDruck.Visible = False
                        newDruck.Show()
                        With newDruck.TextControl1.Selection
                            .Bold = True
                            .Underline = CType(16912, TXTextControl.FontUnderlineStyle)
                            .Text = "Fehlerprotokoll:" & vbCrLf & vbCrLf
                            .Underline = CType(20992, TXTextControl.FontUnderlineStyle)
                            .Text = "Mahnlauf vom " & Format(Today, "d") & vbCrLf & vbCrLf
                            .Bold = False
                            For i = 0 To tableMahnfehler.Rows.Count - 1
                                .Text = tableMahnfehler.Rows(i).Item(0) & vbCrLf
                            Next
                            .Text = vbCrLf & "Bitte starten Sie den Mahndruck später manuell, nachdem Sie diese Fehlerinformationen geprüft haben."
                        End With
                        newDruck.setUserZoomfactor()
                        newDruck.Visible = True
                    Else
                        Dim frmMLauf As New dlgMahnlauf
                        frmMLauf.ShowDialog(Me)
                    End If
                Else
                    sdsMessage("Es liegen keine zu mahnenden Rechnungen vor.", MsgBoxStyle.Exclamation)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reminds the active invoice of UltraGrid1 alone; activeOpListeFID is 0 for no row or a
    ''' non-data row, so those cases do nothing.
    ''' </summary>
    Private Sub run_Mahnung_Einzeln()
        Try
            If activeOpListeFID > 0 Then
                Dim rwM As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid1.ActiveRow
                'Rechnung einzeln mahnen
                If CFG.Globale.MahnSystem = TypMahnverfahren.Permanent Then
                    If sdsMessage("Möchten Sie die Rechnung Nr.: " & rwM.Cells("FID").Value.ToString & " mit heutigem Datum einzeln mahnen?", MsgBoxStyle.OkCancel) = System.Windows.Forms.DialogResult.OK Then
                        ExecuteMahnungSingle(UltraGrid1.ActiveRow, Today)
                    End If
                Else
                    ' Single reminders outside the permanent procedure need at least one earlier
                    ' run, because they are dated with it.
                    If clsM.getLastMahnDatum <> "" Then
                        ' When the check fails, the invoice already belongs to the last run and
                        ' the user is pointed to editing its reminder record instead.
                        If clsM.checkRechnungMahnungEinzeln(rwM.Cells("FID").Value.ToString) Then
                            If sdsMessage("Möchten Sie die Rechnung Nr.: " & rwM.Cells("FID").Value.ToString & " jetzt einzeln mahnen und zum letzten Mahnlauf hinzufügen?", MsgBoxStyle.OkCancel) = System.Windows.Forms.DialogResult.OK Then
                                ExecuteMahnungSingle(UltraGrid1.ActiveRow, clsM.lastMahnDatum)
                            End If
                        Else
                            sdsMessage("Die Rechnung wurde mit dem letzten Mahnlauf gemahnt. Sie können Änderungen vornehmen, indem Sie den Mahndatensatz bearbeiten.", MsgBoxStyle.Exclamation)
                        End If
                    Else
                        sdsMessage("Eine manuelle Mahnung kann erst erfolgen, wenn mindestens ein automatischer Mahnlauf durchgeführt wurde.", MsgBoxStyle.Exclamation)
                    End If
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Creates one reminder for the given grid row and date, copies the refreshed Anzahl, MLF and
    ''' maxS values from the open-items data into that row, refreshes frmL and rereads the detail
    ''' panes.
    ''' </summary>
    Private Sub ExecuteMahnungSingle(ByVal rwM As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal MahnDatum As Date)
        Try
            With rwM
                Dim clsOM As clsDataMahn = New clsDataMahn(sdsDeclarations.typDataRange.idRechnung, .Cells("FID").Value.ToString)
                Dim strM As String
                strM = clsOM.create_Mahnung(CStr(.Cells("FID").Value), .Cells("KLID").Value.ToString, .Cells("GesamtPreis").Value, .Cells("MS").Value.ToString, MahnDatum, .Cells("WorkflowID").Value)
                ' When getOPDataRechnung returns no row, the grid row, frmL and details stay
                ' unchanged, but the result message is still shown.
                Dim rowZ As DataRow = clsM.getOPDataRechnung(.Cells("FID").Value)
                If Not rowZ Is Nothing Then
                    ' Only these three columns are copied back; other cells of the grid row keep
                    ' their old values until the list is reloaded.
                    Dim strZeilen() As String = {"Anzahl", "MLF", "maxS"}
                    Dim i As Integer
                    For i = 0 To strZeilen.Length - 1
                        .Cells(strZeilen(i)).Value = rowZ.Item(strZeilen(i))
                    Next
                    .Update()
                    frmL.InvoiceDataRefresh(clsFakturaBaseData.TableFakturaModul.R)
                    Dim rowEdit As New ElroVio.SGrid.GridActiveEditRow(Me.UltraGrid1)
                    If Not rowEdit.IsEmpy Then
                        ReadRowDetail(rowEdit.EditRow)
                    End If
                End If

                ' A non-empty return text from create_Mahnung is the error description.
                If strM <> "" Then
                    sdsMessage(strM, MsgBoxStyle.Exclamation, "Fehler")
                Else
                    sdsMessage("Die Mahnung wurde erfolgreich erstellt.", MsgBoxStyle.Exclamation)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "Events Mahnung"
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Try
            editMahnung()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            With Me.UltraGrid2
                ' Deletes the selected rows of UltraGrid2 through the grid's own delete action.
                .PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DeleteRows)
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Try
            druckMahnung(Me.UltraGrid2, New System.Drawing.Printing.PrintDocument, True)

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    Private Sub cmdPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreview.Click
        Try
            With UltraGrid2
                ' A preview needs an active data row in UltraGrid2; group or filter rows are
                ' skipped.
                If Not IsNothing(.ActiveRow) Then
                    If .ActiveRow.IsDataRow Then
                        druckMahnung(UltraGrid2.ActiveRow)
                    End If
                End If

            End With

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' FID of the active UltraGrid1 row, or 0 when there is no active row, it is not a data row, or
    ''' reading fails; callers test for a value above 0.
    ''' </summary>
    Private ReadOnly Property activeOpListeFID() As Long
        Get
            Try
                With UltraGrid1
                    If CBool(Not .ActiveRow Is Nothing) Then
                        If .ActiveRow.IsDataRow Then
                            Return .ActiveRow.Cells("FID").Value
                        Else
                            Return 0
                        End If
                    Else
                        Return 0
                    End If
                End With
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return 0
            End Try
        End Get

    End Property

    ''' <summary>
    ''' Loads the detail panes for a data row; for other rows it clears the FID label and unbinds
    ''' the reminder grids UltraGrid2 and UltraGrid3.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            With UltraGrid1.ActiveRow
                If .IsDataRow Then
                    ReadRowDetail(UltraGrid1.ActiveRow)
                Else
                    Me.LabelFID.Text = ""
                    Me.UltraGrid2.DataSource = Nothing
                    Me.UltraGrid3.DataSource = Nothing
                End If
            End With
        Catch ex As Exception
            ' Errors here only mark the label instead of opening a message box.
            Me.LabelFID.Text = "-Fehler-"
        End Try
    End Sub

End Class
