' Binds a view of the mail accounts to a grid and edits the password of the active row in a
' separate text box, which writes back into the row's pwd cell. The isLoading flag is raised
' whenever that box is filled by code, so its ValueChanged handler only reacts to typing. All
' edits stay as pending changes in the accounts table until saveKonten commits the grid, validates
' each account and calls speichernKonten. On closing, pending changes lead to a choice: save,
' discard with RejectChanges, or keep the form open.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Edits the mail accounts (MailKonto) used for sending: name, sender address, SMTP server,
''' port, SSL, user and password. Works on the accounts of Stg.MailTransfer.MailDataLists, so
''' frmMail and the mail list see the changes at once; Speichern writes them.
''' </summary>
Public Class dlgEMailKonto

    ''' <summary>
    ''' Comes from viewKonten(True). The grid binds to this view, and its Table is where new rows
    ''' are added, rows are checked and changes are detected or rejected.
    ''' </summary>
    Private dvKonten As DataView = Nothing
    ''' <summary>
    ''' Stays True until the constructor ends and while showPassword fills the box, so
    ''' txDetail_ValueChanged does not write text set by code back into a row.
    ''' </summary>
    Private isLoading As Boolean = True

    ''' <summary>
    ''' isLoading is cleared after the Try, so it is reset even when loading the accounts fails.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        Try
            dvKonten = Stg.MailTransfer.MailDataLists.viewKonten(True)
            UltraGrid1.DataSource = dvKonten
            showPassword()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
        isLoading = False
    End Sub

    ''' <summary>
    ''' When no data row is active (empty grid, or just after a delete), the box is cleared and
    ''' disabled so nothing can be typed without a target row.
    ''' </summary>
    Private Sub showPassword()
        isLoading = True
        With UltraGrid1
            If IsNothing(.ActiveRow) OrElse Not .ActiveRow.IsDataRow Then
                txDetail.Text = ""
                txDetail.Enabled = False
            Else
                txDetail.Enabled = True
                txDetail.Text = .ActiveRow.Cells("pwd").Value.ToString
            End If
        End With
        isLoading = False
    End Sub

    ''' <summary>
    ''' UpdateData first commits a cell still in edit mode to the table; without it, a value just
    ''' typed would not appear in GetChanges and closing would not ask. GetChanges returns Nothing
    ''' when no row is added, modified or deleted.
    ''' </summary>
    Private Function hasChanges() As Boolean
        If IsNothing(dvKonten) Then Return False
        UltraGrid1.UpdateData()
        Return Not IsNothing(dvKonten.Table.GetChanges)
    End Function

    ''' <summary>
    ''' Deleted rows are skipped because their current values cannot be read. The first failing row
    ''' ends the check with a message; a sender is only required to be non-blank and contain "@", so
    ''' "a@b" passes.
    ''' </summary>
    Private Function checkKonten() As Boolean
        For Each r As DataRow In dvKonten.Table.Rows
            If r.RowState = DataRowState.Deleted Then Continue For
            If Trim(r("absender").ToString) = "" OrElse Not r("absender").ToString.Contains("@") Then
                Stg.sdsMessage("Bitte geben Sie für jedes Konto eine gültige Absender-Adresse an.", MsgBoxStyle.Exclamation, Me.Text)
                Return False
            End If
            If Trim(r("smtphost").ToString) = "" Then
                Stg.sdsMessage("Bitte geben Sie für das Konto '" & r("absender").ToString & "' den SMTP-Server an.", MsgBoxStyle.Exclamation, Me.Text)
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Commits pending grid edits before validating, so the check sees what is on screen. A failed
    ''' check returns False without calling speichernKonten; otherwise its result is returned.
    ''' </summary>
    Private Function saveKonten() As Boolean
        UltraGrid1.UpdateData()
        If Not checkKonten() Then Return False
        Return Stg.MailTransfer.MailDataLists.speichernKonten()
    End Function

    ''' <summary>
    ''' Only the listed columns are shown, with German captions; all others, including pwd, timeo
    ''' and abruf, are hidden, and pwd is edited through txDetail instead.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            e.Layout.Override.CellClickAction = CellClickAction.EditAndSelectText
            For Each clm As UltraGridColumn In e.Layout.Bands(0).Columns
                Select Case clm.Key.ToLower
                    Case "konto" : clm.Header.Caption = "Konto"
                    Case "absender" : clm.Header.Caption = "Absender (E-Mail)"
                    Case "smtphost" : clm.Header.Caption = "SMTP-Server"
                    Case "mport" : clm.Header.Caption = "Port"
                    Case "ssl"
                        clm.Header.Caption = "SSL"
                        clm.Style = ColumnStyle.CheckBox
                    Case "benutzer" : clm.Header.Caption = "Benutzer"
                    Case "usealias"
                        clm.Header.Caption = "Kontoname anzeigen"
                        clm.Style = ColumnStyle.CheckBox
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
            showPassword()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Every keystroke is copied into the pwd cell, and Update commits the row to the table, so
    ''' hasChanges sees it.
    ''' </summary>
    Private Sub txDetail_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txDetail.ValueChanged
        Try
            If isLoading Then Exit Sub
            With UltraGrid1
                If IsNothing(.ActiveRow) OrElse Not .ActiveRow.IsDataRow Then Exit Sub
                .ActiveRow.Cells("pwd").Value = txDetail.Text
                .ActiveRow.Update()
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Defaults: port 25, ssl 0, timeo 100000, abruf and usealias -1. absender and smtphost start
    ''' empty, so checkKonten refuses to save until both are filled. The new row is then activated
    ''' by searching for its name.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Try
            Dim dt As DataTable = dvKonten.Table
            Dim r As DataRow = dt.NewRow
            r("konto") = "Neues Konto"
            r("absender") = ""
            r("smtphost") = ""
            r("mport") = 25
            r("ssl") = 0
            r("timeo") = 100000
            r("abruf") = -1
            r("usealias") = -1
            dt.Rows.Add(r)
            SGrid.suchRow(UltraGrid1, "konto", "Neues Konto", True, False)
            showPassword()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Delete(False) removes the row without the grid's own prompt, since the message box has
    ''' already asked. The row remains in the table as Deleted until saved or rejected.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            With UltraGrid1
                If IsNothing(.ActiveRow) OrElse Not .ActiveRow.IsDataRow Then Exit Sub
                If Stg.sdsMessage("Möchten Sie das Konto '" & .ActiveRow.Cells("konto").Text & "' löschen?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text) = DialogResult.Yes Then
                    .ActiveRow.Delete(False)
                    showPassword()
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' The result is not used here; a failed check has already shown its own message.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            saveKonten()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Yes closes only if saveKonten succeeds, otherwise the form stays open. No rejects all
    ''' pending edits on the table, which belongs to MailDataLists. Cancel keeps the form open.
    ''' </summary>
    Private Sub dlgEMailKonto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If hasChanges() Then
                Dim res As DialogResult = Stg.sdsMessage("Möchten Sie die Änderungen an den Konten speichern?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, Me.Text)
                If res = DialogResult.Cancel Then
                    e.Cancel = True
                ElseIf res = DialogResult.Yes Then
                    If Not saveKonten() Then e.Cancel = True
                Else
                    dvKonten.Table.RejectChanges()
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

End Class
