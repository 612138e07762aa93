' Lists the template rows sorted by name and edits the text of the active row in a separate box
' that writes back into MVal, with isLoading suppressing write-back while the box is filled by
' code. A cell-update handler clears IVal on every other row when one row is checked, keeping at
' most one default. New rows get their name from dlgInput. Edits stay pending in the table until
' speichernEinstellungen runs, from Speichern or from the close prompt, where No rejects them
' instead.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Edits the mail text templates (stmEinstellungen rows with K=2 of the mail database): name
''' (SVal), text (MVal) and the default mark (IVal, one template at most) that new mails start
''' with.
''' </summary>
Public Class dlgEMailVorlagen

    ''' <summary>K of the mail texts in stmEinstellungen (clsDataEMail.CFGMail.MailTextListe).</summary>
    Private Const KMailText As Integer = 2

    ''' <summary>
    ''' The table from stmTableMailTexte. New rows are added to it, and GetChanges and RejectChanges
    ''' act on it.
    ''' </summary>
    Private TBL As DataTable = Nothing
    ''' <summary>
    ''' True until the constructor ends and while showText fills the box, so txDetail_ValueChanged
    ''' ignores text set by code.
    ''' </summary>
    Private isLoading As Boolean = True

    ''' <summary>
    ''' The DataView sorted by SVal lists templates alphabetically by name.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        Try
            TBL = Stg.MailTransfer.MailDataLists.stmTableMailTexte
            Dim dv As New DataView(TBL)
            dv.Sort = "SVal"
            UltraGrid1.DataSource = dv
            showText()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
        isLoading = False
    End Sub

    ''' <summary>
    ''' With no active data row, the box is cleared and disabled so no text can be typed without a
    ''' target row.
    ''' </summary>
    Private Sub showText()
        isLoading = True
        With UltraGrid1
            If IsNothing(.ActiveRow) OrElse Not .ActiveRow.IsDataRow Then
                txDetail.Text = ""
                txDetail.Enabled = False
            Else
                txDetail.Enabled = True
                txDetail.Text = .ActiveRow.Cells("MVal").Value.ToString
            End If
        End With
        isLoading = False
    End Sub

    ''' <summary>
    ''' UpdateData commits a cell still in edit mode, so a just-checked default or renamed template
    ''' counts as a change.
    ''' </summary>
    Private Function hasChanges() As Boolean
        If IsNothing(TBL) Then Return False
        UltraGrid1.UpdateData()
        Return Not IsNothing(TBL.GetChanges)
    End Function

    ''' <summary>
    ''' Commits the grid and saves; unlike the accounts dialog, no validation runs before
    ''' speichernEinstellungen.
    ''' </summary>
    Private Function saveTexte() As Boolean
        UltraGrid1.UpdateData()
        Return Stg.MailTransfer.MailDataLists.speichernEinstellungen()
    End Function

    ''' <summary>
    ''' Only the name (first position) and the default check box (70 wide) are visible; MVal is
    ''' edited through txDetail, and K, id and the rest are hidden.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            e.Layout.Override.CellClickAction = CellClickAction.EditAndSelectText
            For Each clm As UltraGridColumn In e.Layout.Bands(0).Columns
                Select Case clm.Key.ToLower
                    Case "sval"
                        clm.Header.Caption = "Vorlage"
                        clm.Header.VisiblePosition = 0
                    Case "ival"
                        clm.Header.Caption = "Standard"
                        clm.Style = ColumnStyle.CheckBox
                        clm.Width = 70
                    Case Else
                        clm.Hidden = True
                End Select
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            showText()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after any committed cell, but acts only when IVal becomes nonzero. Every other
    ''' non-deleted row with a nonzero IVal is set to 0; for example, checking template B while A
    ''' has IVal 1 leaves only B marked. Unchecking a row sets no replacement, so no default at all
    ''' is possible.
    ''' </summary>
    Private Sub UltraGrid1_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.AfterCellUpdate
        Try
            ' Nur eine Vorlage ist Standard
            If e.Cell.Column.Key.ToLower = "ival" AndAlso Not IsDBNull(e.Cell.Value) AndAlso CInt(e.Cell.Value) <> 0 Then
                Dim id As Object = e.Cell.Row.Cells("id").Value
                For Each r As DataRow In TBL.Rows
                    If r.RowState = DataRowState.Deleted Then Continue For
                    If Not r("id").Equals(id) AndAlso Not r.IsNull("IVal") AndAlso CInt(r("IVal")) <> 0 Then r("IVal") = 0
                Next
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Copies each change into MVal and commits the row with Update, so hasChanges sees it.
    ''' </summary>
    Private Sub txDetail_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txDetail.ValueChanged
        Try
            If isLoading Then Exit Sub
            With UltraGrid1
                If IsNothing(.ActiveRow) OrElse Not .ActiveRow.IsDataRow Then Exit Sub
                .ActiveRow.Cells("MVal").Value = txDetail.Text
                .ActiveRow.Update()
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' If dlgInput is not confirmed with OK, nothing is added. The row gets K so it belongs to the
    ''' mail texts, and IVal 0 so a new template never becomes the default by itself. It is then
    ''' activated by its trimmed name, and focus moves to the text box.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Try
            Dim dlg As New dlgInput(dlgInput.typInput.Text, Nothing, "Neue Textvorlage")
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Dim r As DataRow = TBL.NewRow
            r("K") = KMailText
            r("IVal") = 0
            r("SVal") = Trim(dlg.Bezeichnung.Text)
            r("MVal") = ""
            TBL.Rows.Add(r)
            SGrid.suchRow(UltraGrid1, "SVal", Trim(dlg.Bezeichnung.Text), True, False)
            showText()
            txDetail.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Delete(False) skips the grid's own prompt because the message box has already asked. The row
    ''' stays as Deleted in TBL until saved or rejected.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            With UltraGrid1
                If IsNothing(.ActiveRow) OrElse Not .ActiveRow.IsDataRow Then Exit Sub
                If Stg.sdsMessage("Möchten Sie die Vorlage '" & .ActiveRow.Cells("SVal").Text & "' löschen?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text) = DialogResult.Yes Then
                    .ActiveRow.Delete(False)
                    showText()
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' The return value of saveTexte is not used here.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            saveTexte()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Yes closes only if saveTexte succeeds, otherwise the form stays open. No rejects every
    ''' pending edit in TBL. Cancel keeps the form open.
    ''' </summary>
    Private Sub dlgEMailVorlagen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If hasChanges() Then
                Dim res As DialogResult = Stg.sdsMessage("Möchten Sie die Änderungen an den Vorlagen speichern?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, Me.Text)
                If res = DialogResult.Cancel Then
                    e.Cancel = True
                ElseIf res = DialogResult.Yes Then
                    If Not saveTexte() Then e.Cancel = True
                Else
                    TBL.RejectChanges()
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

End Class
