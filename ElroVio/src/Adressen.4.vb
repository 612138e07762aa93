' Manages the address grid UltraGrid1 and the GridAP detail grid, which shows the contact
' assignments of the active address. Activating an address row calls readKontaktDetails, which
' filters the vzkontakt table of cdFaktura.DataSet1 by the address ID and refreshes the labels and
' the phone list. Filter changes, deletions and updates refresh the count in the status bar. A
' committed row update in either grid is saved at once through a cdFaktura save method. A
' double-click on an address row adds it to a merge, adds it to favourites or opens it for
' editing, depending on state set by MergeContactInitialize and FavEnabled.
Imports SDSLC
Imports SDS
Imports ElroVio.IGGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.win.UltraWinGrid


Partial Public Class Adressen

    Inherits System.Windows.Forms.Form

#Region "Allgemein"
    ''' <summary>
    ''' With rows selected, one confirmation deactivates every selected row; otherwise only the
    ''' active row is deactivated, and only when activeKLID returns a positive ID. Setting KzAktiv
    ''' to 0 and calling Update raises UltraGrid1_AfterRowUpdate, which saves the addresses through
    ''' speichernAdressen. Any exception is shown as a message and not rethrown.
    ''' </summary>
    Private Sub setKontaktDeactive()
        Try
            With UltraGrid1
                Dim txtMsgWarningContacts = " Durch das Deaktivieren werden alle Ansprechpartner-Zuordnungen des Kontakts entfernt."
                If .Selected.Rows.Count > 0 Then
                    If Stg.sdsMessage("Möchten Sie " & .Selected.Rows.Count.ToString & " jetzt deaktivieren?" & txtMsgWarningContacts, MsgBoxStyle.OkCancel, Nothing) = DialogResult.OK Then
                        ' Adressen_initialInaktivData runs once, before any row is changed, in
                        ' both the multi-row and the single-row path.
                        cdFaktura.Adressen_initialInaktivData()
                        For Each selR As UltraGridRow In .Selected.Rows
                            Dim deactKLID = CLng(selR.Cells("KLID").Value)
                            selR.Cells("KzAktiv").Value = 0
                            selR.Update()
                            ' The multi-row path passes False to removeVzKontaktFromKLID for each
                            ' row, while the single-row path passes True; cdFaktura defines what
                            ' the flag does.
                            cdFaktura.removeVzKontaktFromKLID(deactKLID, False)
                        Next
                        ' closeConn runs once, after every selected row has been processed.
                        closeConn()
                    End If
                Else
                    ' A non-positive ID means no address row is active, so the user is asked to
                    ' mark a row instead.
                    Dim deactKLID = activeKLID()
                    If deactKLID > 0 Then
                        If sdsMessage("Möchten Sie " & activeKontaktName() & " jetzt deaktivieren?" & txtMsgWarningContacts, MsgBoxStyle.OkCancel, Nothing) = DialogResult.OK Then
                            cdFaktura.Adressen_initialInaktivData()
                            .ActiveRow.Cells("KzAktiv").Value = 0
                            .ActiveRow.Update()
                            cdFaktura.removeVzKontaktFromKLID(deactKLID, True)
                        End If
                    Else
                        sdsMessage("Bitte markieren Sie eine Zeile.", MsgBoxStyle.Exclamation, Nothing)
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Region "Grid Contacts"
#Region "column chooser"
    ''' <summary>
    ''' The clicked check editor arrives as sender and decides which UltraGrid1 column SetVisibility
    ''' shows or hides. Focus moves to the chooser panel first.
    ''' </summary>
    Private Sub ContactColumnChooser_ChooserElementClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContactColumnChooser.ChooserElementClicked
        Try
            PanelColumnChooser.Focus()
            ContactColumnChooser.SetVisibility(UltraGrid1, CType(sender, UltraCheckEditor))
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Builds the status bar text from the total and the filtered-in row counts. Example: 120 rows
    ''' with 15 passing the filter gives "15 von 120 Adressen", 120 of 120 gives "120 Adressen", 1
    ''' of 1 gives "1 Adresse", and an empty grid clears the text.
    ''' </summary>
    Private Sub countGrid1()
        Try
            Dim AnzStatus = UltraStatusBar1.Panels.Item("Anzahl")
            With UltraGrid1.Rows
                If .Count > 0 Then
                    Dim c1 = .Count
                    Dim c2 = .FilteredInRowCount
                    If c1 = 1 And c2 = 1 Then
                        AnzStatus.Text = "1 Adresse"
                    ElseIf c1 = c2 Then
                        AnzStatus.Text = c1.ToString & " Adressen"
                    Else
                        AnzStatus.Text = c2.ToString & " von " & c1.ToString & " Adressen"
                    End If
                Else
                    AnzStatus.Text = ""
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub gotoFirstRowGrid1()
        Try
            With UltraGrid1
                ' With no rows nothing is activated. The filter row at index 0 is skipped.
                If .Rows.Count > 0 Then
                    If .Rows(0).IsFilterRow Then
                        ' When the filter row is the only row, no row is activated.
                        If .Rows.Count > 1 Then .ActiveRow = .Rows(1)
                    Else
                        .ActiveRow = .Rows(0)
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdRowToView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRowToView.Click
        Try
            GridRowBringToView(UltraGrid1, False)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the detail area for the active address. With KLID 4711, GridAP is bound to a DataView
    ''' over vzkontakt with the filter "RID=4711". The phone list and the name label are refreshed
    ''' in every case, and getPhoneList receives the ID even when it is zero or less.
    ''' </summary>
    Private Sub readKontaktDetails()
        Try
            Dim aktKLID = activeKLID()
            ' The detail grid is unbound first, so a non-positive ID leaves it empty instead of
            ' showing the previous address's assignments.
            GridAP.DataSource = Nothing
            If aktKLID > 0 Then
                With GridAP
                    Dim dv As New DataView(cdFaktura.DataSet1.Tables("vzkontakt"))
                    dv.RowFilter = "RID=" & aktKLID.ToString
                    .DataSource = dv
                End With
                LabelKontaktID.Text = "ID-Nr. " & aktKLID.ToString
                ' Expands the assignment rows without recursing, so their child-band rows, such as
                ' phone connections, are visible at once.
                GridAP.Rows.ExpandAll(False)
            Else
                LabelKontaktID.Text = ""
            End If
            TemplatePhones1.getPhoneList(aktKLID)
            LabelKontaktName.Text = activeKontaktName()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Region "Eventhandler: UltraGrid1"
    Private Sub LabelKontakName_Click(sender As Object, e As EventArgs) Handles LabelKontaktName.Click
        Try
            DDKontaktHead.DropDown()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Every row change in UltraGrid1 reloads the whole detail area through readKontaktDetails.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            readKontaktDetails()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        Try
            countGrid1()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A deletion can remove the active row and lower the total, so both the details and the count
    ''' are refreshed.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Try
            readKontaktDetails()
            countGrid1()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Every committed edit in UltraGrid1 is saved at once, including the KzAktiv change that
    ''' setKontaktDeactive makes.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowUpdate(sender As Object, e As RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            cdFaktura.speichernAdressen()
            countGrid1()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Merge mode, active while MergeKLID is positive after MergeContactInitialize, takes priority
    ''' over favourites mode, which takes priority over editing. Rows that are not data rows, such
    ''' as the filter row, are ignored.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try
            With e.Row
                If .IsDataRow Then
                    If MergeKLID > 0 Then
                        MergeAddContact(e.Row)
                    ElseIf FavEnabled.Checked Then
                        FavAddContact(e.Row)
                    Else
                        editKontakt(CLng(e.Row.Cells("KLID").Value))
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A layout held in MainGridBuffer is restored; without one the standard layout is applied.
    ''' Column visibility defaults and the position of Bezeichnung are applied only when the buffer
    ''' is empty, so a restored layout keeps its own settings. Only the band with key KL is
    ''' configured, and every other band is hidden.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            With MainGridBuffer
                If .IsEmpty Then
                    StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, True)
                Else
                    .LoadLayoutFromBuffer(UltraGrid1)
                End If
            End With

            With e.Layout
                With .Override
                    .ExpansionIndicator = ShowExpansionIndicator.Never
                    .HeaderPlacement = HeaderPlacement.FixedOnTop
                    .FilterClearButtonLocation = FilterClearButtonLocation.Cell
                End With
                For Each band As UltraGridBand In .Bands
                    If band.Key = "KL" Then
                        For Each col As UltraGridColumn In band.Columns
                            ' Each KL column looks up its captions, tooltip and visibility
                            ' defaults in contactListColumns by its key.
                            Dim colP = contactListColumns(col.Key)
                            ' A column that is both unAvailable and defaultHide is hidden even
                            ' under a restored layout. A column that is only defaultHide is hidden
                            ' only when no layout is buffered.
                            If colP.unAvailable And colP.defaultHide Then
                                col.Hidden = True
                            ElseIf MainGridBuffer.IsEmpty Then
                                col.Hidden = colP.defaultHide
                            End If
                            If Not String.IsNullOrEmpty(colP.ColCaption) Then
                                col.Header.Caption = colP.ColCaption
                            End If
                            If Not String.IsNullOrEmpty(colP.ToolTip) Then
                                col.Header.ToolTipText = colP.ToolTip.ToString
                            End If
                            ' The shared cell and filter formatting comes before the key-specific
                            ' settings below, so those settings win wherever they set the same
                            ' property.
                            standardCellFormat(col, True)
                            standardColFilter(col)
                            If col.Key = "KLID" Then
                                ' This caption replaces any caption already taken from
                                ' contactListColumns.
                                col.Header.Caption = "ID-Nr."
                                col.MaxWidth = 80
                                col.MinWidth = 50
                                col.Header.Appearance.TextHAlign = HAlign.Right
                            ElseIf col.Key = "Bezeichnung" Then
                                If MainGridBuffer.IsEmpty Then
                                    col.Header.VisiblePosition = 1
                                End If
                            ElseIf col.Key = "Strasse" OrElse col.Key = "PLZ" OrElse col.Key = "Ort" Then
                            ElseIf col.Key = "Titel" Then
                                col.FilterOperandStyle = FilterOperandStyle.Edit
                                col.FilterOperandDropDownItems = FilterOperandDropDownItems.CellValues
                                ' Set after the buffer checks, so Titel is hidden whenever
                                ' IsFirmenList is true, whatever the restored layout says.
                                col.Hidden = IsFirmenList
                            ElseIf col.Key = "ZZID" Then
                                ' ZZID, MS and KatA are editable through the form's editor
                                ' components of the same names.
                                col.CellActivation = Activation.AllowEdit
                                col.EditorComponent = ZZID
                            ElseIf col.Key = "MS" Then
                                col.CellActivation = Activation.AllowEdit
                                col.EditorComponent = MS
                            ElseIf col.Key = "ZuAb" Then
                                col.MaxWidth = 45
                            ElseIf col.Key = "KatA" Then
                                col.CellActivation = Activation.AllowEdit
                                col.EditorComponent = KatA
                                col.FilterOperandStyle = FilterOperandStyle.Edit
                                col.FilterOperatorLocation = FilterOperatorLocation.Hidden
                                col.CellAppearance.TextHAlign = HAlign.Right
                            ElseIf col.Key = "KatB" Then
                                col.FilterOperandStyle = FilterOperandStyle.Edit
                                col.FilterOperatorLocation = FilterOperatorLocation.Hidden
                            ElseIf col.Key = "KNR" Or col.Key = "LFNr" Then
                                col.Style = ColumnStyle.CheckBox
                            ElseIf col.Key = "PG" Then
                                col.MaxWidth = 45
                            ElseIf col.Key = "kStatus" Then
                                ' Each layout initialization creates a new UltraCombo bound to
                                ' cdFaktura.ContactStatus. Its filter drop-down offers cell
                                ' values, blanks and custom conditions, with the operator selector
                                ' hidden.
                                Dim uc As New UltraCombo
                                cdFaktura.ContactStatus.BindDataSource(uc)
                                col.EditorComponent = uc
                                col.CellAppearance.TextHAlign = HAlign.Right
                                col.CellActivation = Activation.AllowEdit
                                col.FilterOperandStyle = FilterOperandStyle.Edit
                                col.FilterOperandDropDownItems = FilterOperandDropDownItems.CellValues Or _
                                                                         FilterOperandDropDownItems.Blanks Or _
                                                                         FilterOperandDropDownItems.Custom
                                col.FilterOperatorLocation = FilterOperatorLocation.Hidden
                            End If
                        Next
                        ' While the user scrolls the band, the scroll tip shows the Bezeichnung
                        ' value.
                        band.ScrollTipField = "Bezeichnung"
                    Else
                        band.Hidden = True
                    End If
                Next
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
#End Region
#End Region

#Region "Grid Ansprechpartner"
    Private Sub cmdEditAP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEditAP.Click
        Try
            editGridAP()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdDelAP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelAP.Click
        Try
            ' PerformAction with DeleteRows raises GridAP_BeforeRowsDeleted and
            ' GridAP_AfterRowsDeleted, so the prompt and the saves below apply to this button too.
            GridAP.PerformAction(UltraGridAction.DeleteRows)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Region "Eventhandler: GridAP"
    ''' <summary>
    ''' After any deletion both the assignments and the connections are saved, since rows of either
    ''' band may have been removed.
    ''' </summary>
    Private Sub GridAP_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridAP.AfterRowsDeleted
        Try
            cdFaktura.speichernKontaktZuordnungen()
            cdFaktura.speichernVerbindungen()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Only the table behind the updated row's band is saved: vzkontakt rows save assignments, and
    ''' rows of any other band save connections.
    ''' </summary>
    Private Sub GridAP_AfterRowUpdate(sender As Object, e As RowEventArgs) Handles GridAP.AfterRowUpdate
        Try
            If e.Row.Band.Key = "vzkontakt" Then
                cdFaktura.speichernKontaktZuordnungen()
            Else
                cdFaktura.speichernVerbindungen()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' For vzkontakt rows the grid's own prompt is replaced by a three-way question. Yes deletes
    ''' only the assignment, No also removes the contact itself through clsKontakt.remove before the
    ''' grid deletes the assignment, and Cancel stops the deletion. Band 0 allows only single-row
    ''' selection, so the first row's KID identifies the contact.
    ''' </summary>
    Private Sub GridAP_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridAP.BeforeRowsDeleted
        Try
            If e.Rows(0).Band.Key = "vzkontakt" Then
                e.DisplayPromptMsg = False
                Dim msg = sdsMessage("Es wird empfohlen, lediglich die Zuordnung zu entfernen und die Kontaktadresse selbst nicht zu löschen, damit diese weiterhin verfügbar bleibt. Bestätigen Sie mit 'Ja', wenn Sie nur die Ansprechpartnerzuordnung löschen möchten, oder 'Nein', wenn Sie den Ansprechpartner komplett löschen möchten.", MsgBoxStyle.YesNoCancel, Nothing)
                If msg = DialogResult.Cancel Then
                    e.Cancel = True
                ElseIf msg = DialogResult.No Then
                    Dim deleteContact As New clsKontakt(CLng(e.Rows(0).Cells("KID").Value))
                    deleteContact.remove()
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click and the edit button both go through editGridAP.
    ''' </summary>
    Private Sub GridAP_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridAP.DoubleClickRow
        Try
            editGridAP()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows each assignment as a single, headerless, auto-height row sorted ascending by KID. The
    ''' only visible column is AP. Band 0 gets a templateGridRowCP edit template, and the
    ''' VerbindungAP band gets a templateGridRowPhones template.
    ''' </summary>
    Private Sub GridAP_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridAP.InitializeLayout
        Try
            StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            With e.Layout
                With .Override
                    .ExpansionIndicator = ShowExpansionIndicator.CheckOnExpand
                    .RowSelectors = DefaultableBoolean.False
                End With
                With .Bands(0)
                    .ColHeadersVisible = False
                    .Override.RowSizing = RowSizing.AutoFixed
                    .Override.SelectTypeRow = SelectType.Single
                    ' GridAP is rebound on every address change, which can run this handler again,
                    ' so the sort column and the AP column are added only when missing.
                    If Not .SortedColumns.Exists("KID") Then
                        .SortedColumns.Add("KID", False)
                    End If
                    If Not .Columns.Exists("AP") Then
                        .Columns.Add("AP")
                    End If
                    Dim TCP As New templateGridRowCP
                    TCP.InitilaizeTemplate(False, True)
                    .RowEditTemplate = TCP
                End With
                Dim T As New templateGridRowPhones
                T.setDesign()
                .Bands("VerbindungAP").RowEditTemplate = T
                For Each col As UltraGridColumn In .Bands(0).Columns
                    If col.Key = "KID" Then
                        ' KID stays hidden and read-only, but comboAP is its editor, so the edit
                        ' template can show the contact.
                        col.EditorComponent = comboAP
                        col.CellActivation = Activation.NoEdit
                        col.Hidden = True
                    ElseIf col.Key = "AP" Then
                        ' AP is a calculated column: its value is the Anmerkung field passed
                        ' through GridConverterAP, trimmed with an ellipsis when it is too long.
                        col.Formula = "[Anmerkung]"
                        col.FormulaValueConverter = New priveVio.sdsAdressen.GridConverterAP
                        col.CellAppearance.TextTrimming = TextTrimming.EllipsisCharacter
                    Else
                        col.Hidden = True
                    End If
                Next
                ' The child band shows phone entries with both text and picture.
                setLayoutPhonesFormatted(.Bands(1), ValueListDisplayStyle.DisplayTextAndPicture)
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub GridAP_MouseEnterElement(sender As Object, e As UIElementEventArgs) Handles GridAP.MouseEnterElement
        Try
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region
#End Region

    ''' <summary>
    ''' Runs only when checkRow(True) accepts the active row of UltraGrid1. It stores that row's
    ''' KLID in MergeKLID, which switches double-click into merge mode. It then binds a new
    ''' two-column table (ID, Adresse) to UltraGridMerge, replacing any earlier merge list, and
    ''' selects the second tab.
    ''' </summary>
    Private Sub MergeContactInitialize()
        Try
            Dim editRow As New SGrid.GridActiveEditRow(UltraGrid1)
            If editRow.checkRow(True) Then
                MergeTBL = New DataTable
                With editRow.EditRow
                    MergeKLID = CLng(.Cells("KLID").Value)
                    ' The label reads, for example, "ID-Nr.: 12", a line break, then "Name -
                    ' Street - 12345 Town".
                    LabelMerge.Text = "ID-Nr.: " & MergeKLID.ToString & vbCrLf & .Cells("Bezeichnung").Value.ToString & " - " & .Cells("Strasse").Value.ToString & " - " & .Cells("PLZ").Value.ToString & " " & .Cells("Ort").Value.ToString
                End With
                With MergeTBL
                    .Columns.Add("ID", GetType(Long))
                    .Columns.Add("Adresse")
                End With
                UltraGridMerge.DataSource = MergeTBL
                UltraTabControl1.Tabs(1).Selected = True
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
