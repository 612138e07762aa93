' Runs the project tab of the list form and its task archive. The project grid has two bands:
' projects in band 0 and, below each, child rows whose "kid" column is shown as a name. Toolbar
' clicks go to ProjectDoOperation, edit_Prokjekt, the grid's delete action, a split-orientation
' toggle, a letter and a phone-info dialog. Deleting a project goes through a confirmation that
' removes its project clients, and the rows are saved afterwards. The archive part shows or hides
' the archive view, reloads it by date range and opens or copies letter rows, using three row
' properties that fall back to defaults when a cell cannot be read.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Imports ElroVio.clsDataTask
Imports ElroVio.clsDataTemplates
Imports ElroVio.sdsSQL
Imports ElroVio.clsDataAdresse
Imports ElroVio.modDruck
Imports ElroVio.clsTypFaktura

Partial Public Class FListe
    Inherits System.Windows.Forms.Form

#Region "Allgemeines"

#End Region
    ' -- Projekt Tab - Daten     -------------------------------------------------------------------------------------------------------------------------------

#Region "Projekt-Grid"
    ''' <summary>
    ''' Runs one project-list command by key: "addProject" needs no selection, while "projectR",
    ''' "projectA" and "projectAB" open an invoice, offer or order for the selected project; "cloneTRK" is the
    ''' invoice list's own cloneTRK for its marked invoice (the next part invoice of its chain).
    ''' </summary>
    Private Sub ProjectDoOperation(ByVal key As String)
        Try
            If key = "addProject" Then
                Dim dlg As New dlgProjekt
                If (dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                    ' Re-sorting first puts the newly saved project in its sorted place, then
                    ' suchRow finds it by the ID the dialog returned.
                    UGridProjekte.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)
                    SGrid.suchRow(UGridProjekte, "ID", dlg.ProjectID.ToString, False, True)
                End If

            ElseIf key = "cloneTRK" Then
                ' The copy runs only when an invoice is marked in the invoice grid; an activeFID
                ' of 0 or less means none is marked and nothing happens.
                If SdsInvoiceGridR.activeFID > 0 Then SdsInvoiceGridR.cloneToTRK()
            ElseIf Not IsNothing(UGridProjekte.ActiveRow) Then
                ' A non-data active row, such as a group-by row, gets the "mark a project"
                ' message, while no active row at all does nothing.
                If UGridProjekte.ActiveRow.IsDataRow Then
                    Dim myProjectRow As UltraGridRow = Nothing
                    Dim t As New clsTypFaktura
                    ' A row in band 1 resolves to its parent project, so any row under a project
                    ' can start a new document for it.
                    If UGridProjekte.ActiveRow.Band.Index = 0 Then
                        myProjectRow = UGridProjekte.ActiveRow
                    Else
                        myProjectRow = UGridProjekte.ActiveRow.ParentRow
                    End If
                    If key = "projectR" Then
                        t.typFakturaListe = typFaktura.Rechnung
                    ElseIf key = "projectA" Then
                        t.typFakturaListe = typFaktura.Angebot
                    ElseIf key = "projectAB" Then
                        t.typFakturaListe = typFaktura.Auftrag
                    End If

                    ' The project's address ID is read before the child form opens, because it
                    ' decides below whether a customer is filled in.
                    Dim KLID As Long = SGrid.get_Cell_Long(myProjectRow, "KLID")
                    Dim initialized As Boolean = False
                    ' The flag is kept so that the ribbon is activated for the new child only when
                    ' this call returned True, and only after the child has been shown.
                    initialized = InitilizeFMDI()
                    frmFMDI.Show()
                    ' NewRow builds a row with the target table's schema without adding it to the
                    ' table; it only carries PRID to link the new document to the project and is
                    ' handed to FChild.
                    Dim nr As DataRow = Stg.cdFaktura.DataSet1.Tables(t.NameTabelle).NewRow
                    nr.Item("PRID") = myProjectRow.Cells("ID").Value
                    Dim fm As New FChild(t.typFakturaListe, t.NameBeleg, nr)
                    fm.MdiParent = frmFMDI
                    fm.Show()
                    ' An address ID of 0 or less leaves the new document without a customer.
                    If KLID > 0 Then
                        Dim c As New clsAdress(KLID, -1)
                        fm.setKunde(c, True)        'Snapin teil aktualisieren
                    Else
                        If CFG.User.FakturaEditParamater.ExpressByDefault Then
                        End If
                    End If
                    If initialized Then fm.activateRibbon()
                Else
                    MSG.showMessage("Bitte markieren Sie ein Projekt", MsgBoxStyle.OkOnly, Nothing)
                End If
            End If
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the project dialog for activeProjectID and does nothing when it is 0 or less; the
    ''' dialog result is not used here.
    ''' </summary>
    Private Sub edit_Prokjekt()
        Dim ID As Long
        Try
            ID = activeProjectID
            If ID > 0 Then
                Dim dlg As New dlgProjekt(ID)
                dlg.ShowDialog(Me)
            End If
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Each change of the active row reloads the invoice data shown for the newly active project;
    ''' errors are shown, not passed on.
    ''' </summary>
    Private Sub UGridProjekte_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UGridProjekte.AfterRowActivate
        Try
            showProjectInvoiceData()
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UGridProjekte_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UGridProjekte.DoubleClickRow
        Try
            ' Only project rows in band 0 open the editor; a double click on a child row does
            ' nothing.
            If e.Row.Band.Index = 0 Then
                edit_Prokjekt()
            End If
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UGridProjekte_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UGridProjekte.InitializeLayout
        Try
            With e.Layout
                ' A horizontal split leaves the grid wide, so columns keep their widths; a
                ' vertical split fits all columns into the narrow pane, and Plan, Bis and KLID are
                ' hidden further down for the same case.
                If SplitContainer1.Orientation = Orientation.Horizontal Then
                    .AutoFitStyle = AutoFitStyle.None
                Else
                    .AutoFitStyle = AutoFitStyle.ResizeAllColumns
                End If

                ' The value list is built once per layout. Status value "1" gets the first image
                ' of ImageList1; Item(1) is that second entry, and "0" shows no picture.
                If Not .ValueLists.Exists("valP") Then
                    Dim vali As New Infragistics.Win.ValueList
                    vali.Key = "valP"
                    vali.ValueListItems.Add("0")
                    vali.ValueListItems.Add("1")
                    vali.DisplayStyle = ValueListDisplayStyle.Picture
                    vali.ValueListItems.Item(1).Appearance.Image = ImageList1.Images(0)
                    .ValueLists.Add(vali)
                End If
            End With

            With e.Layout.Override
                .ExpansionIndicator = ShowExpansionIndicator.CheckOnExpand
                .SelectTypeRow = SelectType.Single
                .CellClickAction = CellClickAction.RowSelect
                .HeaderClickAction = HeaderClickAction.SortMulti
                .AllowColSizing = AllowColSizing.Free
                .ColumnSizingArea = ColumnSizingArea.EntireColumn
                .SelectTypeRow = SelectType.Single
            End With

            ' The combo lets the KLID column show the Bezeichnung text of an address instead of
            ' its numeric ID, because ValueMember is matched against the cell value.
            Dim ULC As New Infragistics.Win.UltraWinGrid.UltraCombo
            With ULC
                .DataSource = Stg.cdFaktura("Bezeichnung", True, False, True, False)
                .ValueMember = "KLID"
                .DisplayMember = "Bezeichnung"
            End With

            With e.Layout.Bands(0)
                ' Every column first gets the standard format and filter, then the key-specific
                ' settings below; any column not named here is hidden.
                For Each col As UltraGridColumn In .Columns
                    SGrid.standardCellFormat(col, True)
                    SGrid.standardColFilter(col)
                    If col.Key = "ID" Then
                        col.Header.Caption = "NR"
                        col.MinWidth = 35
                        col.MaxWidth = 80
                    ElseIf col.Key = "Plan" Then
                        col.Header.Caption = "Plan-Brutto"
                        col.MinWidth = 50
                        col.MaxWidth = 120
                        ' The hidden state of Plan, Bis and KLID follows the split orientation and
                        ' must stay in step with the "Window" toolbar toggle, which sets the same
                        ' three columns.
                        col.Hidden = SplitContainer1.Orientation = Orientation.Vertical
                    ElseIf col.Key = "Status" Then
                        col.ValueList = e.Layout.ValueLists.Item("valP")
                        col.Header.VisiblePosition = 1

                        col.CellActivation = Activation.NoEdit
                        col.CellAppearance.ImageHAlign = HAlign.Center
                        col.MinWidth = 20
                        col.MaxWidth = 25
                        col.Header.Caption = ""
                        col.FilterOperandStyle = FilterOperandStyle.DropDownList
                        SGrid.standardColFilterComboEditor(col)
                    ElseIf col.Key = "Projekt" Then
                        col.Width = 280
                    ElseIf col.Key = "Von" Then
                        col.Header.Caption = "Beginn"
                        col.Width = 70
                        col.Style = ColumnStyle.Edit
                        col.CellActivation = Activation.NoEdit
                    ElseIf col.Key = "Bis" Then
                        col.Width = 70
                        col.Style = ColumnStyle.Edit
                        col.Hidden = SplitContainer1.Orientation = Orientation.Vertical
                        col.CellActivation = Activation.NoEdit
                    ElseIf col.Key = "KLID" Then
                        col.Width = 280
                        col.EditorComponent = ULC
                        col.CellActivation = Activation.NoEdit
                        col.Header.Caption = "Adresse"
                        col.CellAppearance.TextHAlign = HAlign.Left
                        col.Header.VisiblePosition = 4
                        col.Hidden = SplitContainer1.Orientation = Orientation.Vertical
                    Else
                        col.Hidden = True
                    End If
                Next
            End With
            ' In the child band only "kid" is visible, shown as a name through the address combo;
            ' all other columns are hidden.
            With e.Layout.Bands(1)
                For Each col As UltraGridColumn In .Columns
                    If col.Key = "kid" Then
                        col.CellClickAction = CellClickAction.RowSelect
                        col.CellActivation = Activation.NoEdit
                        col.Header.Caption = "Name"
                        col.EditorComponent = Stg.cdFaktura.getGridEditorComboAdressen()
                        col.CellAppearance.TextHAlign = HAlign.Left
                    Else
                        col.Hidden = True
                    End If
                Next
            End With
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, "Layout Projektliste")
        End Try
    End Sub

    Private Sub UGridProjekte_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UGridProjekte.BeforeRowsDeleted
        Try
            ' Only the first row of the deletion is checked, which fits the single-row selection
            ' set in the layout.
            Dim myRow As UltraGridRow = e.Rows(0)
            If myRow.Band.Index = 0 Then
                ' For a project row the grid's own prompt is replaced by this confirmation, and
                ' the project's clients are deleted before the grid removes the row. Child rows
                ' keep the grid's default prompt.
                e.DisplayPromptMsg = False
                If (MSG.showMessage(melteLix.StringResources.DeleteRowsMessage(1, "das markierte Projekt"), _
                                   MsgBoxStyle.OkCancel, Nothing) = Windows.Forms.DialogResult.OK) Then
                    Stg.cdFaktura.ProjectClients.deleteProjectClients(myRow.Cells("ID").Value)
                Else
                    e.Cancel = True
                End If
            End If

        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            ' Any error cancels the deletion, so the project row stays in the grid.
            e.Cancel = True
        End Try
    End Sub
    Private Sub UGridProjekte_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UGridProjekte.AfterRowsDeleted

        Try
            ' The project table and the project clients are both saved after the grid has removed
            ' the rows, persisting the client deletion made in BeforeRowsDeleted.
            Stg.cdFaktura.speichern("Projekte")
            Stg.cdFaktura.ProjectClients.save()
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UGridProjekte_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UGridProjekte.MouseEnterElement
        Try
            ' GetContext gives the cell under the mouse, or Nothing over headers, scrollbars and
            ' other non-cell elements.
            Dim cell As UltraGridCell = e.Element.GetContext(GetType(UltraGridCell))
            If Not cell Is Nothing Then
                If cell.Row.IsDataRow Then
                    If cell.Column.Key = "Status" Then
                        ' For Status, numeric 0 shows "Offen" and any other number, e.g. 1, shows
                        ' "Erledigt"; a non-numeric value such as an empty cell also shows
                        ' "Offen".
                        If IsNumeric(cell.Value) Then
                            If cell.Value = 0 Then
                                cell.ToolTipText = "Offen"
                            Else
                                cell.ToolTipText = "Erledigt"
                            End If
                        Else
                            cell.ToolTipText = "Offen"
                        End If
                    Else
                        If cell.Row.Band.Index = 0 Then
                            With cell.Row
                                ' Trim makes a description of only blanks count as empty, so the
                                ' placeholder is shown instead.
                                If Not String.IsNullOrEmpty(Trim(.Cells("Beschreibung").Value.ToString)) Then
                                    cell.ToolTipText = .Cells("Beschreibung").Value.ToString
                                Else
                                    cell.ToolTipText = "- keine Beschreibung -"
                                End If
                            End With
                        ElseIf cell.Row.Band.Index = 1 Then
                            ' Child rows set a tooltip only when "anmerkung" has text; otherwise
                            ' the cell keeps whatever tooltip it already had.
                            If Not String.IsNullOrEmpty(Trim(cell.Row.Cells("anmerkung").Value.ToString)) Then
                                cell.ToolTipText = cell.Row.Cells("anmerkung").Value.ToString
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Projekt Tab  Steuerung"
    Private Sub UltraToolbarsManager2_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Try
            If e.Tool.Key = "Neu" Then
                ProjectDoOperation("addProject")
            ElseIf e.Tool.Key = "Edit" Then
                edit_Prokjekt()
            ElseIf e.Tool.Key = "Del" Then
                UGridProjekte.PerformAction(UltraGridAction.DeleteRows)
            ElseIf e.Tool.Key = "Window" Then
                ' The toggle flips the split and then applies the same AutoFitStyle and column
                ' hiding that InitializeLayout uses for the new orientation, so the grid matches
                ' it without a new layout pass.
                With SplitContainer1
                    If .Orientation = Orientation.Vertical Then
                        .Orientation = Orientation.Horizontal
                        UGridProjekte.DisplayLayout.AutoFitStyle = AutoFitStyle.None
                    Else
                        .Orientation = Orientation.Vertical
                        UGridProjekte.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
                    End If
                    With UGridProjekte.DisplayLayout.Bands(0)
                        .Columns("Plan").Hidden = SplitContainer1.Orientation = Orientation.Vertical
                        .Columns("Bis").Hidden = SplitContainer1.Orientation = Orientation.Vertical
                        .Columns("KLID").Hidden = SplitContainer1.Orientation = Orientation.Vertical
                    End With

                End With

            ElseIf e.Tool.Key = "letter" Then
                ProjectLetterNew()

            ElseIf e.Tool.Key = "InfoPhone" Then
                ' Four contacts are offered for the active project: the customer, the customer's
                ' contact person, the project contact and that contact's contact person.
                If activeProjectID > 0 Then
                    Dim info As New dlgPhoneInfo
                    With activeProjectCustomer
                        info.addContact(.Customer.ID)
                        info.addContact(.Customer.AnsprechpartnerID)
                        info.addContact(.ProjectContact.ID)
                        info.addContact(.ProjectContact.AnsprechpartnerID)
                    End With
                    info.ShowDialog(Me)
                End If

            End If
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


#End Region
    ' -- Ausfürende und Archivierte Aufgaben      ------------------------------------------------------------------------------------------------------------------

    Public Sub checkTaskOwnerList(ByVal TP As typTaskOwner, ByVal OwnerID As Long)
        Try

            ' Only the grid that owns the given owner type reloads its tasks; owner types not
            ' listed here cause no refresh.
            If TP = typTaskOwner.Angebot Then
                SdsInvoiceGridA.refreshTasks()
            ElseIf TP = typTaskOwner.Auftrag Then
                SdsInvoiceGridAB.refreshTasks()
            ElseIf TP = typTaskOwner.Rechnung Then
                SdsInvoiceGridR.refreshTasks()
            ElseIf TP = typTaskOwner.Projekt Then
                loadProjectTasks()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    '  ---------- Aufgaben Register Archivierte 
    ''' <remarks>Einlesen des Archivs  und change Auftragsansicht  </remarks>
    Public Sub TaskArchivInitialize()
        Try
            ' When the archive is enabled, its tab is selected or its tile shown, depending on the
            ' tab setting, and the data is loaded. When it is disabled, the view is hidden and no
            ' data is loaded; the sizing check runs in both cases.
            If CFG.Globale.TaskArchivEnabled Then
                If CFG.Globale.ModulFakturaUseTAB Then
                    UltraTabData.Tabs("SV").Selected = True
                Else
                    UltraTileT.Show()
                End If

                TaskArchivDataRefresh()
            Else
                If CFG.Globale.ModulFakturaUseTAB Then
                    UltraTabData.Tabs("SV").Visible = False
                Else
                    UltraTileT.Hide()
                End If
            End If
            checkSizingModeArchiv()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <remarks>  ClassData Brief initialisieren Zeitraum von ..sie ( Zeitraumsteuerung )     Archiv Data Refresh  Durch Filter </remarks>
    Public Sub TaskArchivDataRefresh()
        Try
            If CFG.Globale.TaskArchivEnabled Then
                ' With ZeitraumFenster above 0, only tasks in the chosen date range are loaded;
                ' otherwise all tasks are loaded. Either way the view below filters to the same
                ' range, and Stg.cdArchiv is replaced on every refresh.
                If CFG.Globale.ZeitraumFenster > 0 Then
                    Stg.cdArchiv = New clsDataTask(SdsDateRangeEditor1.sqlZeitraum("Erstellt", False))
                Else
                    Stg.cdArchiv = New clsDataTask
                End If
                ' The view is sorted by creation date, newest first, before the date filter is
                ' applied and bound to the archive grid.
                Dim dv As DataView = Stg.cdArchiv("Erstellt desc")
                dv.RowFilter = SdsDateRangeEditor1.sqlZeitraum("Erstellt", True)
                UGridArchiv.DataSource = dv
                countGridArchiv()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub TaskArchivRowEdit(ByVal e As UltraGridRow)
        Try
            ' Only letters can be edited. The stored document bytes from "BT" open with a task
            ' item built from this row, so the edit stays tied to the same archive record; notes
            ' and attachments do nothing.
            If TypeTaskRow(e) = TypTask.Brief Then
                Dim cdt As New clsDataTask.clsTaskItem(e)
                getLetterArchiv(DirectCast(e.Cells("BT").Value, Byte()), e.Cells("Bezeichnung").Value, cdt)
            ElseIf TypeTaskRow(e) = TypTask.Notiz Then
            ElseIf TypeTaskRow(e) = TypTask.Anlage Then
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub TaskArchivRowCopy(ByVal e As UltraGridRow)
        Try
            If TypeTaskRow(e) = TypTask.Brief Then
                ' A copy gets a new task item built only from the row's type, owner ID and owner
                ' type, so it becomes a separate record. Its name gets "-neu" appended, e.g.
                ' "Brief" becomes "Brief-neu".
                Dim d As New clsDataTask.clsTaskItem(TypeTaskRow(e), TaskRowOwnerID(e), TypeTaskRowOwner(e))
                getLetterArchiv(DirectCast(e.Cells("BT").Value, Byte()), e.Cells("Bezeichnung").Value.ToString & "-neu", d)
            Else
                Stg.sdsMessage("Archiv-Objekte vom Typ '" & TypeTaskRow(e).ToString & "' können nicht kopiert werden.", MsgBoxStyle.Exclamation, Nothing)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' This default property lets the form be indexed by a grid row to get the row's task type. If
    ''' TPTSK cannot be read, a message is shown and Brief is returned, so edit and copy then treat
    ''' the row as a letter.
    ''' </summary>
    Friend Default ReadOnly Property TypeTaskRow(ByVal rw As UltraGridRow) As TypTask
        Get
            Dim sv As TypTask
            Try
                sv = rw.Cells("TPTSK").Value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                sv = TypTask.Brief
            End Try
            Return sv
        End Get
    End Property
    ''' <summary>
    ''' If TPVZ cannot be read, a message is shown and the owner type falls back to Archiv.
    ''' </summary>
    Private ReadOnly Property TypeTaskRowOwner(ByVal rw As UltraGridRow) As typTaskOwner
        Get
            Dim sv As typTaskOwner
            Try
                sv = rw.Cells("TPVZ").Value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                sv = typTaskOwner.Archiv
            End Try
            Return sv
        End Get
    End Property
    Private ReadOnly Property TaskRowOwnerID(ByVal rw As UltraGridRow) As Long
        Get
            Try
                Dim c As UltraGridCell = rw.Cells("IDVZ")
                ' A non-numeric IDVZ, such as an empty cell, gives owner ID 0, and so does a read
                ' error after its message.
                If IsNumeric(c.Value) Then
                    Return c.Value
                Else
                    Return 0
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 0
            End Try
        End Get
    End Property

End Class
