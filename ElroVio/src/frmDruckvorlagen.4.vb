' Edits print templates: the active row of UltraGrid1 supplies a stored template that is loaded
' into TextControl1, UltraGrid2 offers placeholders to insert, and the page controls push format
' and orientation into the editor. replace_Vorlage imports a .tx file but keeps it only when its
' marker table 111 names the same template type as typV(0). Form-level state ties the handlers
' together: blChange is set by TextControl1_Changed and cleared after each programmatic load, Uie
' holds the grid element under the mouse for the double-click handler, and blEditPage links
' entering and leaving edit mode on RL. Table IDs 98, 99 and 100 are renumbered on creation and
' also trigger row updates when their tables are deleted.
Imports TXTextControl

Partial Public Class frmDruckvorlagen
    Inherits System.Windows.Forms.Form

#Region "'replace' Vorlage per dialog aus DB-Datei"
    ' ------------------------------------------------
    Private Sub replace_Vorlage()
        ' An active row is required because a rejected file is replaced by that row's stored
        ' template. The chosen file is loaded into the editor before it is validated, so the
        ' editor content is lost on both the accept and the reject path.
        Try
            Dim lS As New TXTextControl.LoadSettings
            If IsNothing(UltraGrid1.ActiveRow) Then
                sdsMessage("Bitte wählen Sie zuerst eine Vorlage, die Sie ersetzen möchten.", MsgBoxStyle.OkOnly)
                Exit Sub
            End If

            With OpenFileDialog1
                .Filter = "Druck-Vorlage (*.tx)|*.tx"
                .FilterIndex = 2

                If .ShowDialog = DialogResult.OK Then

                    ' Vorlage an den redaktionellen Editor übergeben
                    Dim vName As String = .FileName

                    TextControl1.Load(vName, StreamType.InternalFormat, lS)
                    ' GetItem returns Nothing when the file has no table with ID 111, so SearchTab
                    ' stays Nothing and the file is rejected below.
                    Dim SearchTable As TXTextControl.Table = TextControl1.Tables.GetItem(111)
                    Dim SearchTab As TXTextControl.TableCellCollection = Nothing
                    If Not IsNothing(SearchTable) Then SearchTab = SearchTable.Cells

                    ' AndAlso stops GetItem(1, 7) from running when there is no marker table. Row
                    ' 1, column 7 of that table holds the type that must match typV(0).
                    If Not IsNothing(SearchTab) AndAlso SearchTab.GetItem(1, 7).Text = typV(0) Then ' Typ vorhanden und passend?

                        'Seiten-Paramter retten
                        TextControl1.Selection.Start = 0
                        TextControl1.PageMargins = lS.PageMargins
                        TextControl1.PageSize = lS.PageSize

                        'ggf. Kopfzeile
                        If SearchTab.GetItem(1, 9).Text.Length > 0 Then UltraGrid1.ActiveRow.Cells("Beschreibung").Value = SearchTab.GetItem(1, 9).Text

                        ' Table 111 is removed only after its cells 7 and 9 have been read and
                        ' before speichern() runs.
                        TextControl1.Tables.Remove(111)

                        'System-Vorlage dann automatisch Speichern
                        speichern()

                    Else
                        ' Load has already replaced the editor contents, so they are cleared and
                        ' rebuilt from the active row's "Vorlage" value. A DBNull value leaves the
                        ' editor empty.
                        sdsMessage("Die Vorlage, die Sie importieren möchten, gehört nicht zu dieser Rubrik.", MsgBoxStyle.Exclamation)
                        TextControl1.ResetContents()

                        If Not UltraGrid1.ActiveRow.Cells("Vorlage").Value Is DBNull.Value Then
                            ' Type 5 is stored as plain text and assigned through Text. Every
                            ' other type goes through loadTXT, which matches AfterRowActivate.
                            If typV(0) = 5 Then
                                TextControl1.Text = UltraGrid1.ActiveRow.Cells("Vorlage").Value
                            Else
                                loadTXT(TextControl1, UltraGrid1.ActiveRow.Cells("Vorlage").Value)
                            End If
                        End If
                        ' Resetting and reloading the editor can raise TextControl1_Changed, which
                        ' sets blChange; clearing it here marks the restored template as
                        ' unchanged.
                        blChange = False

                    End If
                    SearchTab = Nothing
                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub
#End Region

#Region "UTIL Texte füllen"
    ''' <summary>
    ''' Fills row iRow with values(i - 1) for column i, because table columns are 1-based and the
    ''' array is 0-based. With 3 columns and values "a","b","c","d", the cells get a, b and c and
    ''' "d" is ignored. Fewer values than columns throw; the exception is shown with the caption
    ''' "Dummy-Werte" after the earlier cells are already filled.
    ''' </summary>
    Private Sub txFillTableLine(ByVal T As TXTextControl.Table, ByVal iRow As Integer, ByVal ParamArray values() As String)
        Try
            With T
                For i As Integer = 1 To T.Columns.Count
                    .Cells.GetItem(iRow, i).Text = values(i - 1)
                Next
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Dummy-Werte")
        End Try
    End Sub
#End Region

#Region "UltraGrid 1  Rubriken-Grid"
    ''' <summary>
    ''' Each row activation rebuilds the editor from the row. Type 5 is loaded as plain text; other
    ''' types load through loadTXT and then pass through PlatzhalterFindMarkEmpty with "-Fehler-".
    ''' blChange is cleared last so that Changed events raised by the load do not count as user
    ''' edits.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            TextControl1.Text = ""
            TextControl1.ResetContents()
            With UltraGrid1.ActiveRow
                If Not .Cells("Vorlage").Value Is DBNull.Value Then
                    If typV(0) = 5 Then 'Formulare
                        TextControl1.Text = .Cells("Vorlage").Value
                    Else
                        loadTXT(TextControl1, .Cells("Vorlage").Value)
                        PlatzhalterFindMarkEmpty(TextControl1, "-Fehler-")
                    End If
                End If
                Vorlage_not_Muster()
                TextControl1.Focus()
            End With
            blChange = False
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only "Bezeichnung" stays visible, styled as an edit button; MouseEnterElement shows the info
    ''' popup for exactly that element type.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            With UltraGrid1.DisplayLayout.Bands(0)
                .HeaderVisible = False
                .ColHeadersVisible = False
                For j As Integer = 0 To .Columns.Count - 1
                    If .Columns(j).Key = "Bezeichnung" Then
                        .Columns(j).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
                    Else
                        .Columns(j).Hidden = True
                    End If
                Next
            End With

            With UltraGrid1.DisplayLayout.Appearance
                .BackColor = Color.AliceBlue
                .BackColor2 = Color.LightSteelBlue
                .BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
        
    End Sub
    ''' <summary>
    ''' Each committed row edit is written at once through cdFaktura.speichern for "StmVorlagen".
    ''' </summary>
    Private Sub UltraGrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            cdFaktura.speichern("StmVorlagen")
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' After saving, the first remaining row is activated, which raises AfterRowActivate and loads
    ''' its template. If no rows are left, the editor keeps its current content.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Try
            cdFaktura.speichern("StmVorlagen")
            If UltraGrid1.Rows.Count > 0 Then UltraGrid1.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First).Activate()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The grid's own prompt is suppressed in favour of these checks. One row with Typ 0 among the
    ''' selected rows cancels the whole deletion for non-admins. Admins, and deletions without Typ 0
    ''' rows, still have to confirm, and Cancel aborts.
    ''' </summary>
    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        Try
            e.DisplayPromptMsg = False
            Dim blMuster As Boolean = False
            For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                If r.Cells("Typ").Value = 0 Then blMuster = True
            Next
            If blMuster And Not blAdmin Then
                sdsMessage("Mustervorlagen können nicht gelöscht werden.", MsgBoxStyle.Exclamation)
                e.Cancel = True
            ElseIf sdsMessage("Wollen Sie die markierte Vorlage endgültig löschen?", MsgBoxStyle.OkCancel) = DialogResult.Cancel Then
                e.Cancel = True
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rows with Typ 0 cannot be edited in the grid unless blAdmin is set.
    ''' </summary>
    Private Sub UltraGrid1_BeforeEnterEditMode(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UltraGrid1.BeforeEnterEditMode
        Try
            With UltraGrid1.ActiveRow
                If .Cells("Typ").Value = 0 And Not blAdmin Then
                    e.Cancel = True
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


#Region "Info Popup Grid"

    ''' <summary>
    ''' Uie is updated for every element, not just edit buttons, because DoubleClick decides from it
    ''' what was clicked.
    ''' </summary>
    Private Sub UltraGrid1_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseEnterElement
        Try
            Uie = e.Element
            If e.Element.GetType Is GetType(Infragistics.Win.UltraWinGrid.EditButtonUIElement) Then
                Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell = e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell))

                If Not cell Is Nothing Then
                    showPopInfo(cell.Row)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clearing Uie makes a double-click outside any tracked element do nothing.
    ''' </summary>
    Private Sub UltraGrid1_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseLeaveElement
        Try
            Uie = Nothing
            Dim p As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = UltraToolbarsManager1.Tools("popInfo")
            p.ClosePopup()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' edit_Vorlage(False) runs only if the last element entered belongs to a row and is either the
    ''' cell text display or the row selector. Any exception is reported only with the generic text
    ''' "Fehler".
    ''' </summary>
    Private Sub UltraGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.DoubleClick
        Try
            If Not Uie Is Nothing Then

                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Uie.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
                If Not row Is Nothing And (Uie.GetType Is GetType(Infragistics.Win.EditorWithTextDisplayTextUIElement) Or Uie.GetType Is GetType(Infragistics.Win.UltraWinGrid.RowSelectorUIElement)) Then
                    edit_Vorlage(False)
                End If
            End If
        Catch ex As Exception
            sdsMessage("Fehler", , "Doppelklick")
        End Try
    End Sub
#End Region

#End Region

#Region "UltraGrid 2  Platzhalter-Grid"
    ''' <summary>
    ''' Key "PhoneList" first opens a wizard. The field key it returns is inserted with the fixed
    ''' caption "Telefonverbindungen", and cancelling the wizard inserts nothing. All other keys go
    ''' straight to PlatzhalterAdd with their own caption; ID is passed through unchanged.
    ''' </summary>
    Private Sub PlatzHalterAddFromRow(ByVal Key As String, ByVal Caption As String, ByVal ID As Integer)
        Try
            If Key = "PhoneList" Then
                Dim sWizzard As New dlgWizzard(dlgWizzard.typFrmDialog.PhoneListField)
                If sWizzard.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then PlatzhalterAdd(sWizzard.PhoneListFieldKey, "Telefonverbindungen", ID)
            Else
                PlatzhalterAdd(Key, Caption, ID)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Only data rows outside band "plhFakt" insert a placeholder. "Inhalt" becomes the key, "Set"
    ''' the caption, and the ID is 98.
    ''' </summary>
    Private Sub UltraGrid2_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid2.DoubleClickRow
        Try
            If e.Row.IsDataRow Then
                If e.Row.Band.Key <> "plhFakt" Then
                    PlatzHalterAddFromRow(e.Row.Cells("Inhalt").Value, e.Row.Cells("Set").Value, 98)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    'formatieren
    Private Sub UltraGrid2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
        Try


            With e.Layout.Override
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            End With

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            For i As Integer = 0 To UltraGrid2.DisplayLayout.Bands.Count - 1
                With e.Layout.Bands.Item(i)
                    .HeaderVisible = False
                    .ColHeadersVisible = False
                    ' Only the second band is sorted by Bezeichnung ascending. The Contains check
                    ' avoids adding the sort column twice when the layout is initialised again.
                    If i = 1 Then
                        If Not .SortedColumns.Contains("Bezeichnung") Then
                            .SortedColumns.Add("Bezeichnung", False, False)
                        End If
                    End If

                    For j As Integer = 0 To .Columns.Count - 1
                        ' The empty Then branch leaves Bezeichnung visible; every other column in
                        ' every band is hidden.
                        If .Columns(j).Key = "Bezeichnung" Then
                        Else
                            .Columns(j).Hidden = True
                        End If
                    Next

                End With
            Next

            ' The image goes on the Bezeichnung cells of band "PLH" only, and this throws if that
            ' band or column is absent.
            UltraGrid2.DisplayLayout.Bands.Item("PLH").Columns.Item("Bezeichnung").CellAppearance.Image = ImageList1.Images.Item(2)

            With UltraGrid2.DisplayLayout.Appearance
                .BackColor = Color.AliceBlue
                .BackColor2 = Color.LightSteelBlue
                .BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The tooltip comes from the hidden "HT" column. An empty or DBNull value, whose ToString is
    ''' empty, leaves any earlier tooltip in place.
    ''' </summary>
    Private Sub UltraGrid2_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid2.MouseEnterElement
        Try
            Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell = e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell))
            If Not cell Is Nothing Then
                If cell.Row.IsDataRow And Not cell.Band.Key = "plhFakt" Then ' Im Rechnungskopf sind keine KundenDaten möglich und sinnvoll
                    If cell.Column.Key = "Bezeichnung" Then
                        If Not String.IsNullOrEmpty((cell.Row.Cells("HT").Value).ToString) Then
                            cell.ToolTipText = (cell.Row.Cells("HT").Value).ToString
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter and F2 repeat the double-click path for keyboard users, including the "plhFakt"
    ''' exclusion and ID 98.
    ''' </summary>
    Private Sub UltraGrid2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid2.KeyUp
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Or e.KeyCode = Windows.Forms.Keys.F2 Then
                If Not IsNothing(UltraGrid2.ActiveRow) Then
                    With UltraGrid2.ActiveRow
                        If .Band.Key <> "plhFakt" Then ' Im Rechnungskopf sind keine KundenDaten möglich und sinnvoll
                            PlatzHalterAddFromRow(.Cells("Inhalt").Value, .Cells("Set").Value, 98)
                        End If
                    End With
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "Allgem. Einstellungen"
    Private Sub A4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles A4.Click
        Try
            formatA4(TextControl1, False)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub A5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles A5.Click
        Try
            formatA5(TextControl1)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only RL's events are wired here. The flag tells AfterExitEditMode that an edit session took
    ''' place, and the whole text is selected so that typing replaces the value.
    ''' </summary>
    Private Sub Pg_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles RL.AfterEnterEditMode
        Try
            blEditPage = True
            With DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).Editor
                .SelectionStart = 0
                .SelectionLength = .TextLength
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When setPageSetting returns False, getPageSetting(TextControl1, PSet) is called instead. The
    ''' flag is cleared either way, so a later exit without a new edit applies nothing.
    ''' </summary>
    Private Sub Pg_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles RL.AfterExitEditMode
        Try
            If blEditPage Then
                If Not setPageSetting(TextControl1, sender) Then
                    getPageSetting(TextControl1, PSet)
                End If
            End If
            blEditPage = False
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter applies the value without leaving edit mode. blEditPage stays set, so leaving edit
    ''' mode afterwards calls setPageSetting a second time.
    ''' </summary>
    Private Sub Pg_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RL.KeyUp
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                If Not setPageSetting(TextControl1, sender) Then
                    getPageSetting(TextControl1, PSet)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub optH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optH.Click
        Try
            setPageSetting(TextControl1, sender)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub optQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optQ.Click
        Try
            setPageSetting(TextControl1, sender)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A height greater than the width shows optH as checked, for example pageH 297 against pageB
    ''' 210. Equal values, such as 210 and 210, show optQ as checked. Only the images change here;
    ''' the page itself is not touched.
    ''' </summary>
    Private Sub pageH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pageB.ValueChanged, pageH.ValueChanged
        Try
            If pageH.Value > pageB.Value Then
                optH.Appearance.Image = Stg.picOPT_checked
                optQ.Appearance.Image = Stg.picOPT_unchecked
            Else
                optQ.Appearance.Image = Stg.picOPT_checked
                optH.Appearance.Image = Stg.picOPT_unchecked
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Formatierung von TX-Textcontrol"
    ''' <summary>
    ''' txtHuF holds the active header or footer, and formatKUF is usable only while one is active.
    ''' Deactivation clears both again.
    ''' </summary>
    Private Sub TextControl1_HeaderFooterActivated(ByVal sender As Object, ByVal e As TXTextControl.HeaderFooterEventArgs) Handles TextControl1.HeaderFooterActivated
        Try
            UltraToolbarsManager1.Tools("formatKUF").SharedProps.Enabled = True
            txtHuF = e.HeaderFooter
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub TextControl1_HeaderFooterDeactivated(ByVal sender As Object, ByVal e As TXTextControl.HeaderFooterEventArgs) Handles TextControl1.HeaderFooterDeactivated
        Try
            UltraToolbarsManager1.Tools("formatKUF").SharedProps.Enabled = False
            txtHuF = Nothing
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' New tables with ID 98 or 99 are renumbered to 100. Errors produce only a beep.
    ''' </summary>
    Private Sub TextControl1_TableCreated(ByVal sender As Object, ByVal e As TXTextControl.TableEventArgs) Handles TextControl1.TableCreated
        Try
            If Not IsNothing(e.Table) Then
                If e.Table.ID = 98 Or e.Table.ID = 99 Then e.Table.ID = 100
            End If
        Catch ex As Exception
            Beep()
        End Try
    End Sub

    ''' <summary>
    ''' Deleting table 98 clears the active row's "Spalten", and deleting table 99 sets "TypSumme"
    ''' to 0. Any exception is swallowed without a message.
    ''' </summary>
    Private Sub TextControl1_TableDeleted(ByVal sender As Object, ByVal e As TXTextControl.TableEventArgs) Handles TextControl1.TableDeleted
        Try
            If Not UltraGrid1.ActiveRow Is Nothing Then
                If e.Table.ID = 98 Then
                    UltraGrid1.ActiveRow.Cells("Spalten").Value = ""
                ElseIf e.Table.ID = 99 Then
                    UltraGrid1.ActiveRow.Cells("TypSumme").Value = 0
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every edit refreshes the "Seite" placeholder with the current page count and then marks the
    ''' template as changed.
    ''' </summary>
    Private Sub TextControl1_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.Changed
        Try
            PlatzhalterFill(TextControl1, "Seite", TextControl1.Pages, False, True)
            blChange = True
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

   
End Class
