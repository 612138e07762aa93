' Loads a serialized DataTable from a file the user picks, shows it read-only, and on OK merges
' its rows into the ledger account table of Stg.cdFaktura and saves it. cmdFile_Click accepts a
' file only when it deserializes to a DataTable with a Konto column; it then stores the table in
' ImportTable and enables OK if the table has rows. cmdOK_Click passes the overwrite checkbox to
' importAccounts, which matches rows by Konto, copies the columns both tables share and can write,
' and saves. ImportTable is the only state the handlers share.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Imports ledger accounts (Sachkonten) from a file written by the export of frmStamm (*.sk.dat,
''' the serialized account table). Accounts are matched by their number (Konto): new numbers are
''' added, existing ones are overwritten only when chosen. Returns OK after a saved import.
''' </summary>
Public Class dlgImportData

    ''' <summary>
    ''' Stays Nothing until cmdFile_Click accepts a file. A later rejected file leaves the
    ''' previously accepted table in place.
    ''' </summary>
    Private ImportTable As DataTable = Nothing

    Public Sub New()
        Me.InitializeComponent()
        ' OK stays disabled until a file with at least one row has been loaded.
        cmdOK.Enabled = False
    End Sub

    Private Sub cmdFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFile.Click
        Try
            Dim dlg As New SDSFileDialogManager
            Dim ft As New SDSFileExplorerDialog.CustomFileType("SDS Datendatei", ".sk.dat")
            If dlg.showOpenFileDialog(Me, ft) <> Windows.Forms.DialogResult.OK Then Exit Sub
            Dim bh As New priveVio.sdsHandler.BinaryHandler
            ' Any read or deserialization error lands in the Catch and is shown as a message.
            Dim o As Object = bh.BinaryObjectFromByte(bh.BinaryFileToByte(dlg.FileName))
            ' OrElse short-circuits, so the cast to DataTable only runs after the type test has
            ' passed.
            If Not TypeOf o Is DataTable OrElse Not CType(o, DataTable).Columns.Contains("Konto") Then
                Stg.sdsMessage("Die Datei enthält keine Sachkonten.", MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End If
            ImportTable = CType(o, DataTable)
            ' Only the grid's view is sorted by Konto, with no row filter; importAccounts walks
            ' ImportTable in its own row order.
            UltraGrid1.DataSource = New DataView(ImportTable, "", "Konto", DataViewRowState.CurrentRows)
            ' An empty table is accepted and listed, but it leaves OK disabled.
            cmdOK.Enabled = ImportTable.Rows.Count > 0
            lblInfo.Text = dlg.FileName & ": " & ImportTable.Rows.Count.ToString & " Konten"
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            For Each clm As UltraGridColumn In e.Layout.Bands(0).Columns
                ' Every column is read-only, and only konto, bezeichnung and mwst stay visible;
                ' the key is lower-cased, so any casing of these names matches.
                clm.CellActivation = Activation.NoEdit
                Select Case clm.Key.ToLower
                    Case "konto", "bezeichnung", "mwst"
                    Case Else : clm.Hidden = True
                End Select
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Copies the accounts into the account table and saves it; counts the added and changed ones.</summary>
    Private Function importAccounts(ByVal overwrite As Boolean, ByRef added As Integer, ByRef changed As Integer) As Boolean
        Dim target As DataTable = Stg.cdFaktura.SachKonten.Table
        For Each src As DataRow In ImportTable.Rows
            ' Deleted rows and rows without Konto are skipped and counted neither as added nor as
            ' changed.
            If src.RowState = DataRowState.Deleted OrElse src.IsNull("Konto") Then Continue For
            ' Single quotes are doubled so the number stays one literal in the filter, e.g. 12'3
            ' becomes Konto='12''3'.
            Dim found() As DataRow = target.Select("Konto='" & Replace(src("Konto").ToString, "'", "''") & "'")
            Dim dst As DataRow
            If found.Length > 0 Then
                ' Without overwrite an existing account is left as it is and not counted.
                If Not overwrite Then Continue For
                dst = found(0)
                changed += 1
            Else
                dst = target.NewRow
                added += 1
            End If
            For Each col As DataColumn In ImportTable.Columns
                ' The target row's ID is never taken from the file. Columns missing from the
                ' target, read-only columns and computed columns are skipped, because assigning to
                ' them would throw.
                If col.ColumnName.ToUpper = "ID" Then Continue For
                If Not target.Columns.Contains(col.ColumnName) Then Continue For
                If target.Columns(col.ColumnName).ReadOnly OrElse target.Columns(col.ColumnName).Expression <> "" Then Continue For
                dst(col.ColumnName) = src(col.ColumnName)
            Next
            ' A new row joins the table only after its columns are filled; existing rows were
            ' edited in place.
            If found.Length = 0 Then target.Rows.Add(dst)
        Next
        ' The counters have already been raised by this point; the result of Save decides whether
        ' the caller reports them.
        Return Stg.cdFaktura.SachKonten.Save()
    End Function

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            If IsNothing(ImportTable) Then Exit Sub
            Dim added As Integer = 0, changed As Integer = 0
            Cursor.Current = Cursors.WaitCursor
            Dim ok As Boolean = importAccounts(checkOption.Checked, added, changed)
            Cursor.Current = Cursors.Default
            ' If Save returns False, the dialog stays open and no message is shown from here.
            If ok Then
                Stg.sdsMessage(added.ToString & " Konten hinzugefügt, " & changed.ToString & " Konten aktualisiert.", MsgBoxStyle.Information, Me.Text)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
