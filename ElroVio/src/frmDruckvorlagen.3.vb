' Manages print templates, which are rows of the StmVorlagen table shown in UltraGrid1, together
' with their TX Text Control document in TextControl1. It copies, creates, renames, exports and
' imports templates, and inserts placeholder tables. Rows with Typ 0 are protected sample
' templates, and Vorlage_not_Muster switches the editor and tab control between editable and
' protected state from that value and the shared blAdmin flag. typV(0) holds the current category,
' and copies, new rows and imports are all stamped with it. Export and import carry row metadata
' in a one-row, nine-column table with ID 111 appended to the document.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit
Imports TXTextControl
Partial Public Class frmDruckvorlagen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts a table at the current selection. IDs above 10 are passed on so the table can later
    ''' be found with GetItem; for example, ID 99 calls Tables.Add(r, c, 99). An ID of 10 or less
    ''' lets the control choose its own ID. A Long outside the Integer range makes CInt throw, and
    ''' the message is shown.
    ''' </summary>
    Public Sub TabelleAdd(ByVal RWs As Integer, ByVal Cols As Integer, ByVal ID As Long)
        Try
            If ID > 10 Then
                TextControl1.Tables.Add(RWs, Cols, CInt(ID))
            Else
                TextControl1.Tables.Add(RWs, Cols)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Duplicates the active grid row into a new StmVorlagen row and saves the table at once.
    ''' Errors jump to err_, which restores the cursor and shows the description.
    ''' </summary>
    Public Sub saveToCopy()
        On Error GoTo err_
        With UltraGrid1
            If .ActiveRow Is Nothing Then Exit Sub
            Dim i As Integer
            Fkts.CursorCurrentWait()
            Dim rwSource As UltraGridRow = .ActiveRow
            Dim rwT As DataRow = Stg.cdFaktura.DataSet1.Tables("StmVorlagen").NewRow
            ' The loop starts at 1, so cell 0 is never copied into the new row.
            For i = 1 To rwSource.Cells.Count - 1
                If rwSource.Cells(i).Column.Key = "Bezeichnung" Then
                    rwT.Item(rwSource.Cells(i).Column.Key) = "Kopie von " & rwSource.Cells(i).Value
                Else
                    ' The copy's S value is reset to 0 rather than taken from the source.
                    If rwSource.Cells(i).Column.Key = "S" Then
                        rwT.Item(rwSource.Cells(i).Column.Key) = 0
                    Else
                        ' DBNull cells are skipped, so those columns keep the new row's default.
                        If Not rwSource.Cells(i).Value Is DBNull.Value Then
                            rwT.Item(rwSource.Cells(i).Column.Key) = rwSource.Cells(i).Value
                        End If
                    End If
                End If
            Next
            ' Typ is overwritten with the current category, whatever the source row held.
            rwT.Item("Typ") = typV(0)
            Stg.cdFaktura.DataSet1.Tables("StmVorlagen").Rows.Add(rwT)
            Stg.cdFaktura.speichern("StmVorlagen")
            rwSource = Nothing
            Cursor.Current = Fkts.crEnd
        End With
        Exit Sub
err_:
        Cursor.Current = Fkts.crEnd
        Stg.sdsMessage(Err.Description)
    End Sub

    ''' <summary>
    ''' Lists the comma-separated column names stored in the active row's Spalten field as display
    ''' names from modDruck.convertSpaltenName. For "a,b" the result is the header, a blank line,
    ''' and then one converted name per line. It returns an empty string when there is no active row
    ''' or Spalten is null, and "-Fehler-" after an exception.
    ''' </summary>
    Public Function tblInfo() As String
        Dim strSplit() As String
        Dim strT As String, i As Integer
        Try
            strT = ""
            With UltraGrid1
                If Not .ActiveRow Is Nothing Then
                    If Not .ActiveRow.Cells("Spalten").Value Is DBNull.Value Then
                        strSplit = Fkts.GetArrayFromString(CStr(.ActiveRow.Cells("Spalten").Value), ",")
                        If strSplit.Length > 0 Then
                            strT = "Im aktuellen Dokument:" & vbNewLine
                            For i = 0 To strSplit.Length - 1
                                strT = strT & vbNewLine & modDruck.convertSpaltenName(strSplit(i))
                            Next
                        End If
                    End If
                End If
            End With
            tblInfo = strT
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            tblInfo = "-Fehler-"
        End Try
    End Function
    ''' <summary>
    ''' Inserts the cash journal placeholder tables, which use the fixed IDs 99 and 98. If either ID
    ''' already exists, the user must confirm; Cancel leaves the document untouched, and otherwise
    ''' both old tables are removed before new ones are added.
    ''' </summary>
    Public Sub setTableCashJournal(ByVal TableDef As priveVio.PrintOut.CashJournalListing)
        Dim ID As Integer, c As Integer
        Try
            ID = 0
            With TextControl1
                If Not .Tables.GetItem(98) Is Nothing Then
                    ID = 98
                ElseIf Not .Tables.GetItem(99) Is Nothing Then
                    ID = 99
                End If
                If ID <> 0 Then
                    If Stg.sdsMessage("Wollen Sie die vorhandene Auflistung ersetzen?", MsgBoxStyle.OkCancel) = DialogResult.Cancel Then Exit Sub
                    If Not .Tables.GetItem(98) Is Nothing Then
                        .Tables.Remove(98)
                    End If
                    If Not .Tables.GetItem(99) Is Nothing Then
                        .Tables.Remove(99)
                    End If
                End If
                ' In single-table mode, table 99 has three rows: captions, "Wert" placeholders and
                ' "Summe" in columns 3 and 4, plus column 5 when PrintTax is set. Cell indexes are
                ' 1-based, hence c + 1.
                If TableDef.SeparatTables = False Then
                    .Tables.Add(3, TableDef.ColumnsCount, 99)
                    With .Tables.GetItem(99)
                        For c = 0 To TableDef.ColumnsCount - 1
                            .Cells.GetItem(1, c + 1).Text = TableDef.ColumnsCaption(c)
                            .Cells.GetItem(2, c + 1).Text = "Wert"
                        Next
                        .Cells.GetItem(3, 3).Text = "Summe"
                        .Cells.GetItem(3, 4).Text = "Summe"
                        If TableDef.PrintTax Then .Cells.GetItem(3, 5).Text = "Summe"
                    End With
                Else
                    ' In separate mode, each heading is typed at the selection and each table is
                    ' inserted after it. Income goes to table 99 and expenses to table 98, with
                    ' captions from ColumnsCaptionOut. Sums sit in column 3, plus column 4 with
                    ' PrintTax.
                    .Selection.Text = "Einnahmen:" & vbNewLine & vbNewLine
                    .Tables.Add(3, TableDef.ColumnsCount, 99)
                    .Selection.Text = vbNewLine & vbNewLine & "Ausgaben:" & vbNewLine & vbNewLine
                    .Tables.Add(3, TableDef.ColumnsCount, 98)
                    With .Tables.GetItem(99)
                        For c = 0 To TableDef.ColumnsCount - 1
                            .Cells.GetItem(1, c + 1).Text = TableDef.ColumnsCaption(c)
                            .Cells.GetItem(2, c + 1).Text = "Wert"
                        Next
                        .Cells.GetItem(3, 3).Text = "Summe"
                        If TableDef.PrintTax Then .Cells.GetItem(3, 4).Text = "Summe"
                    End With
                    With .Tables.GetItem(98)
                        For c = 0 To TableDef.ColumnsCount - 1
                            .Cells.GetItem(1, c + 1).Text = TableDef.ColumnsCaptionOut(c)
                            .Cells.GetItem(2, c + 1).Text = "Wert"
                        Next
                        .Cells.GetItem(3, 3).Text = "Summe"
                        If TableDef.PrintTax Then .Cells.GetItem(3, 4).Text = "Summe"
                    End With
                End If

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Puts an icon on each row's Bezeichnung cell: image 0 for Typ 0 and image 1 for every other
    ''' Typ.
    ''' </summary>
    Private Sub initial_MusterV()
        Dim i As Integer
        Try
            With UltraGrid1
                If .Rows.Count > 0 Then
                    For i = 0 To .Rows.Count - 1
                        If .Rows(i).Cells("Typ").Value = 0 Then
                            .Rows(i).Cells("Bezeichnung").Appearance.Image = ImageList1.Images(0)
                        Else
                            .Rows(i).Cells("Bezeichnung").Appearance.Image = ImageList1.Images(1)
                        End If
                    Next
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the shared blAdmin flag by comparing the entered text with a fixed value. It then
    ''' reruns Vorlage_not_Muster so that the editor and tabs follow the new flag at once.
    ''' </summary>
    Private Sub get_Admin()
        Try
            blAdmin = (InputBox("Änderungen sind nur durch den Hersteller erlaubt. Bitte geben Sie das Passwort an:", "Mustervorlagen ändern") = "son")
            Vorlage_not_Muster()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the active template may be edited. Category 5 never gets the button bar.
    ''' For a non-admin on a row whose Typ is 0, it returns False, switches to UsePassword mode and
    ''' removes the button bar. Admins, and rows with a null or other Typ, stay editable. After an
    ''' exception the result is the default False.
    ''' </summary>
    Private Function Vorlage_not_Muster() As Boolean
        Dim retvalue As Boolean
        Try
            retvalue = True
            ' Starts in edit mode. The tab and editor state below depends on whether
            ' the active row is a protected sample template.
            TextControl1.EditMode = EditMode.Edit
            If typV(0) = 5 Then
                TextControl1.ButtonBar = Nothing
            Else
                TextControl1.ButtonBar = ButtonBar1
            End If
            If Not blAdmin Then
                With UltraGrid1
                    If Not .ActiveRow Is Nothing Then
                        If Not .ActiveRow.Cells("Typ").Value Is DBNull.Value Then
                            If .ActiveRow.Cells("Typ").Value = 0 Then
                                retvalue = False
                                TextControl1.EditMode = EditMode.UsePassword
                                TextControl1.ButtonBar = Nothing
                            End If
                        End If
                    End If
                End With
            End If
            ' An editable template selects the first tab, hides tab 3 and uses the Wizard style. A
            ' protected template shows and selects tab 3 in the VisualStudio2005 style.
            With UltraTabControl1
                If retvalue Then
                    .Tabs(0).Selected = True
                    .Tabs(3).Visible = False
                    .Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
                Else
                    .Tabs(3).Visible = True
                    .Tabs(3).Selected = True
                    .Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
                End If
            End With
            Vorlage_not_Muster = retvalue
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Mustervorlagen")
        End Try
    End Function
    ''' <summary>
    ''' With neu False, it edits the active row's name and description through dlgInput; with neu
    ''' True, it creates a new template row. Nothing changes unless the dialog returns OK.
    ''' </summary>
    Private Sub edit_Vorlage(Optional ByVal neu As Boolean = False)
        Try
            ' Editing needs an active row, but creating a new template does not.
            If Not neu And UltraGrid1.ActiveRow Is Nothing Then Exit Sub
            Dim dlg As New dlgInput(dlgInput.typInput.Text_und_Beschreibung, 0.0, "")
            With dlg
                If Not neu Then
                    With UltraGrid1.ActiveRow
                        dlg.Bezeichnung2.Text = CStr(.Cells("Bezeichnung").Value)
                        dlg.Beschreibung.Text = SGrid.get_Cell_Text(UltraGrid1.ActiveRow, "Beschreibung", MaskMode.IncludeBoth)
                    End With
                Else
                    With dlg.Bezeichnung2
                        .Text = "Neue Vorlage"
                    End With
                End If
                dlg.ShowDialog(Me)
                Dim rwT As DataRow
                If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
                    If neu Then
                        ' Pending grid edits are committed before the table receives a new row.
                        UltraGrid1.UpdateData()
                        With Stg.cdFaktura.DataSet1.Tables("StmVorlagen")
                            rwT = .NewRow
                            rwT("Bezeichnung") = dlg.Bezeichnung2.Text
                            If Not String.IsNullOrEmpty(Trim(dlg.Bezeichnung2.Text)) Then rwT("Bezeichnung") = dlg.Bezeichnung2.Text
                            rwT("Typ") = typV(0)
                            rwT("TypCopy") = typV(0)
                            rwT("S") = 0
                            .Rows.Add(rwT)
                            ' The row is saved before suchRow looks it up by its ID and activates
                            ' it. Vorlage_not_Muster and the standard font are then applied to
                            ' that new active row.
                            Stg.cdFaktura.speichern("StmVorlagen")
                            SGrid.suchRow(UltraGrid1, "ID", CStr(rwT.Item("ID")), True, True)
                            Vorlage_not_Muster()
                            TxT.setSelectionStandardFont(TextControl1)
                        End With
                    Else
                        With UltraGrid1.ActiveRow
                            .Cells("Bezeichnung").Value = dlg.Bezeichnung2.Text
                            SGrid.set_CellValue_Memo(UltraGrid1.ActiveRow, "Beschreibung", dlg.Beschreibung.Text)
                            ' Update commits the changed cells of the active row to its data
                            ' source.
                            .Update()
                        End With
                    End If

                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Bearbeiten")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the popInfo popup with the row's name and description, 25 pixels to the right of the
    ''' mouse pointer.
    ''' </summary>
    Private Sub showPopInfo(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Dim pt As Point
        Try
            infoText.Text = SGrid.get_Cell_Text(rw, "Bezeichnung", MaskMode.IncludeBoth) & ":" & vbNewLine & SGrid.get_Cell_Text(rw, "Beschreibung", MaskMode.IncludeBoth)
            pt = New Point(Cursor.Position.X + 25, Cursor.Position.Y)
            UltraToolbarsManager1.ShowPopup("popInfo", pt)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the active template as a .tx file. Sample templates (Typ 0) and text blocks (Typ 4 or
    ''' 5) are refused with a message.
    ''' </summary>
    Private Sub export_Vorlage()
        Try
            Dim sv As New TXTextControl.SaveSettings
            With UltraGrid1
                If Not .ActiveRow Is Nothing Then
                    If .ActiveRow.Cells("Typ").Value = 0 Then
                        Stg.sdsMessage("Mustervorlagen können nicht exportiert werden.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    ElseIf .ActiveRow.Cells("Typ").Value = 4 Or .ActiveRow.Cells("Typ").Value = 5 Then
                        Stg.sdsMessage("Textbausteine können nicht exportiert werden.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    Dim sf As SaveFileDialog = Me.SaveFileDialog1
                    sf.Filter = "Druck-Vorlage (*.tx)|*.tx"
                    sf.FilterIndex = 1
                    sf.AddExtension = True
                    If sf.ShowDialog() = DialogResult.OK Then
                        Dim sFile As String = sf.FileName
                        With TextControl1
                            ' Moves the selection to the end and appends table 111. Its nine cells
                            ' hold name, Spalten, Zeilen, Format1, TypSumme, Typ, TypCopy, S and
                            ' Beschreibung in that order, and import_Vorlage reads the same
                            ' positions back.
                            .Selection.Start = .Text.Length
                            .Tables.Add(1, 9, 111)
                        End With
                        With TextControl1.Tables.GetItem(111).Cells
                            .GetItem(1, 1).Text = SGrid.get_Cell_Text(UltraGrid1.ActiveRow, "Bezeichnung", MaskMode.IncludeBoth)
                            .GetItem(1, 2).Text = SGrid.get_Cell_Text(UltraGrid1.ActiveRow, "Spalten", MaskMode.IncludeBoth)
                            .GetItem(1, 3).Text = SGrid.get_Cell_Text(UltraGrid1.ActiveRow, "Zeilen", MaskMode.IncludeBoth)
                            .GetItem(1, 4).Text = SGrid.get_Cell_Text(UltraGrid1.ActiveRow, "Format1", MaskMode.IncludeBoth)
                            .GetItem(1, 5).Text = SGrid.get_Cell_Text(UltraGrid1.ActiveRow, "TypSumme", MaskMode.IncludeBoth)
                            .GetItem(1, 6).Text = SGrid.get_Cell_Text(UltraGrid1.ActiveRow, "Typ", MaskMode.IncludeBoth)
                            .GetItem(1, 7).Text = SGrid.get_Cell_Text(UltraGrid1.ActiveRow, "TypCopy", MaskMode.IncludeBoth)
                            .GetItem(1, 8).Text = SGrid.get_Cell_Text(UltraGrid1.ActiveRow, "S", MaskMode.IncludeBoth)
                            .GetItem(1, 9).Text = SGrid.get_Cell_Text(UltraGrid1.ActiveRow, "Beschreibung", MaskMode.IncludeBoth)
                        End With
                        Me.TextControl1.Save(sFile, TXTextControl.StreamType.InternalFormat, sv)
                    End If
                    sf = Nothing
                    ' Whether the file was saved or the dialog was cancelled, the editor is
                    ' cleared and reloaded from the row's Vorlage field. This removes table 111
                    ' from the document being edited.
                    Me.TextControl1.Text = ""
                    TxT.loadTXT(TextControl1, CStr(.ActiveRow.Cells("Vorlage").Value))
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads a .tx file into the editor and turns its table 111 metadata into a new grid row.
    ''' </summary>
    Private Sub import_Vorlage()
        Try
            Dim ls As New TXTextControl.LoadSettings
            With OpenFileDialog1
                .Filter = "Druck-Vorlage (*.tx)|*.tx"
                .FilterIndex = 2
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim sFile As String = .FileName
                    ' A new grid row is added first so the metadata can be written into it. If the
                    ' file is rejected, this row is cancelled again.
                    UltraGrid1.DisplayLayout.Bands(0).AddNew()
                    Me.TextControl1.Load(sFile, TXTextControl.StreamType.InternalFormat, ls)
                    Dim SearchTable As TXTextControl.Table = TextControl1.Tables.GetItem(111)
                    Dim SearchTab As TXTextControl.TableCellCollection = Nothing
                    If Not IsNothing(SearchTable) Then SearchTab = SearchTable.Cells
                    With SearchTab
                        ' Cell 7 holds the exported "TypCopy" value. A file is accepted only if it
                        ' has table 111 and matches the current category typV(0).
                        If Not IsNothing(SearchTab) AndAlso .GetItem(1, 7).Text = typV(0) Then
                            ' Page margins and size are taken from the LoadSettings filled in by
                            ' Load.
                            TextControl1.Selection.Start = 0
                            TextControl1.PageMargins = ls.PageMargins
                            TextControl1.PageSize = ls.PageSize
                            ' Typ, TypCopy and S are first set to category defaults and then
                            ' overwritten by the stored texts in cells 6 to 8. Cell 7 has already
                            ' matched typV(0), so TypCopy ends up unchanged.
                            UltraGrid1.ActiveRow.Cells("Typ").Value = typV(0)
                            UltraGrid1.ActiveRow.Cells("TypCopy").Value = typV(0)
                            UltraGrid1.ActiveRow.Cells("S").Value = 0
                            UltraGrid1.ActiveRow.Cells("Bezeichnung").Value = sdsFile.FileFunctions.FileGetName(sFile, False)
                            UltraGrid1.ActiveRow.Cells("Spalten").Value = .GetItem(1, 2).Text
                            UltraGrid1.ActiveRow.Cells("Zeilen").Value = .GetItem(1, 3).Text
                            UltraGrid1.ActiveRow.Cells("Format1").Value = .GetItem(1, 4).Text
                            UltraGrid1.ActiveRow.Cells("TypSumme").Value = .GetItem(1, 5).Text
                            UltraGrid1.ActiveRow.Cells("Typ").Value = .GetItem(1, 6).Text
                            UltraGrid1.ActiveRow.Cells("TypCopy").Value = .GetItem(1, 7).Text
                            UltraGrid1.ActiveRow.Cells("S").Value = .GetItem(1, 8).Text
                            ' The description is only set when the stored text is not empty.
                            If .GetItem(1, 9).Text.Length > 0 Then UltraGrid1.ActiveRow.Cells("Beschreibung").Value = .GetItem(1, 9).Text
                            ' Table 111 is removed before speichern() runs, so the metadata table
                            ' does not stay in the imported document.
                            TextControl1.Tables.Remove(111)
                            speichern()
                        Else
                            Stg.sdsMessage("Die Vorlage, die Sie importieren möchten, gehört nicht zu dieser Rubrik.", MsgBoxStyle.Exclamation)
                            ' The added row is discarded. The first remaining row is activated, or
                            ' the editor is emptied when the grid has no rows.
                            UltraGrid1.ActiveRow.CancelUpdate()
                            If UltraGrid1.Rows.Count > 0 Then
                                UltraGrid1.ActiveRow = UltraGrid1.Rows(0)
                            Else
                                TextControl1.ResetContents()
                            End If
                        End If
                    End With
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

End Class
