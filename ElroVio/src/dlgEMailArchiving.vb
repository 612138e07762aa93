''' <summary>
''' Runs a one-time cleanup of the mail database and its attachment folder for all mails older than
''' a chosen cutoff date. UltraOptionSet1 picks one of three modes: move attachments to an archive
''' folder and flag the mails (0), delete attachments and flag the mails (1), or delete both (any
''' other value). The load handler fills the controls from Stg.MailTransfer.MailDataLists and
''' CFG.Client, and cmdCFG writes them back. cmdOK validates through CheckArchiveDir and CheckDate,
''' loads the ids of affected incoming, outgoing and draft mails, and hands each id to
''' CopyAttachment or DeleteAttachment before running the matching SQL command. Those two helpers
''' share DirAttachment, which cmdOK sets first, and report failures only through
''' AttachmentArchivingHasErrors, which decides the closing message.
''' </summary>
Public Class dlgEMailArchiving
    ''' <summary>
    ''' Set to True by either file helper when a file operation throws. Nothing in the form sets it
    ''' back to False, so once set it stays set for the rest of the form's life.
    ''' </summary>
    Private AttachmentArchivingHasErrors As Boolean = False
    ''' <summary>
    ''' Source folder of the attachment files. It stays empty until cmdOK copies the configured
    ''' attachment directory into it, so the helpers build wrong paths if called earlier.
    ''' </summary>
    Private DirAttachment As String = String.Empty

    ''' <summary>
    ''' Moves one attachment by copying it and then deleting the original, so the original survives
    ''' whenever the copy fails. CopyTo without overwrite throws if a file of that name already
    ''' exists in the archive folder. Any exception only sets AttachmentArchivingHasErrors, so the
    ''' calling loop carries on with the next id.
    ''' </summary>
    Private Sub CopyAttachment(ByVal AttachmentName As String)
        Try
            Dim fle As New IO.FileInfo(DirAttachment & "\" & AttachmentName)
            ' A missing source file is skipped silently and is not counted as an error.
            If fle.Exists Then
                fle.CopyTo(UltraTextArchiveDir.Text & "\" & AttachmentName)
                fle.Delete()
            End If
        Catch ex As Exception
            AttachmentArchivingHasErrors = True
        End Try
    End Sub

    ''' <summary>
    ''' Removes one attachment from DirAttachment, with the same silent skip and error flag as
    ''' CopyAttachment.
    ''' </summary>
    Private Sub DeleteAttachment(ByVal AttachmentName As String)
        Try
            Dim fle As New IO.FileInfo(DirAttachment & "\" & AttachmentName)
            If fle.Exists Then
                fle.Delete()
            End If
        Catch ex As Exception
            AttachmentArchivingHasErrors = True
        End Try
    End Sub

    ''' <summary>
    ''' Refresh repaints the label at once, because cmdOK does all its work inside the click handler
    ''' and the label would otherwise not update until the handler returns.
    ''' </summary>
    Private Sub SetActionText(ByVal e As String)
        Try
            With LabelAction
                .Text = e
                .Refresh()
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the user confirms with OK. It returns False for a too-recent cutoff,
    ''' for Cancel, or for any exception.
    ''' </summary>
    Private Function CheckDate() As Boolean
        Try
            ' DateDiff by month counts the calendar month boundaries crossed, not full months. A
            ' cutoff of 31.01 with today 01.02 gives 1, while a cutoff of 01.02 with today 28.02
            ' gives 0 and is rejected below.
            Dim months As Integer = DateDiff(DateInterval.Month, CDate(UltraDateTimeEditor1.Value), Today)
            ' This check also rejects future cutoffs, whose month count is negative.
            If months < 1 Then
                Stg.sdsMessage("Die Emails der vergangenen 4 Wochen können nicht archiviert werden.", MsgBoxStyle.Exclamation)
                Return False
            End If
            Dim tmp As String = String.Empty

            ' Any value other than 0 or 1 gets the deletion wording, which matches the Else branch
            ' in cmdOK.
            With UltraOptionSet1
                If .Value = 0 Then
                    tmp = "archivieren?"
                ElseIf .Value = 1 Then
                    tmp = "archivieren und die dazu gehörenden Anlagen löschen?"
                Else
                    tmp = "gelöschen? Der Vorgang kann nicht rückgängig gemacht werden!"
                End If
            End With

            Dim mnt As String = String.Empty
            ' Example: a cutoff five months back adds " (nur 5 Monate!)" to the question.
            If months < 6 Then
                mnt = " (nur " & months.ToString & " Monate!)"
            End If

            ' A cutoff under six months, or any mode other than 0, gets the dialog with the
            ' warning image. The default twelve-month cutoff with mode 0 takes the plain path.
            If months < 6 Or UltraOptionSet1.Value <> 0 Then
                If Stg.sdsMessageShowImage("Möchten Sie alle Emails, die älter sind als " & Format(UltraDateTimeEditor1.Value, "dd.MM.yyyy") & mnt & vbNewLine & " jetzt " & tmp,
                                dlgMessage.DialogImages.Warning, MsgBoxStyle.OkCancel) = DialogResult.OK Then
                    Return True
                End If
            Else
                If Stg.sdsMessage("Möchten Sie alle Emails, die älter sind als " & Format(UltraDateTimeEditor1.Value, "dd.MM.yyyy") & mnt & vbNewLine & " jetzt " & tmp, MsgBoxStyle.OkCancel) = DialogResult.OK Then
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only mode 0 needs a target folder. The check tests for non-empty text, not for an existing
    ''' folder, so a bad path shows up later only as copy errors.
    ''' </summary>
    Private Function CheckArchiveDir() As Boolean
        Try
            If UltraOptionSet1.Value = 0 Then
                If String.IsNullOrEmpty(UltraTextArchiveDir.Text) Then
                    Stg.sdsMessage("Bitte wählen Sie ein Verzeichnis aus, in das Sie die Anlagen verschieben möchten.", MsgBoxStyle.Exclamation)
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows the current size of the attachment folder and the stored settings, and sets the cutoff
    ''' to twelve months before today.
    ''' </summary>
    Private Sub dlgEMailArchiving_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LabelAction.Text = String.Empty
            Dim path As New IO.DirectoryInfo(Stg.MailTransfer.MailDataLists.AttachmentDir)
            LabelSize.Text = "Aktuelle Größe des Anlagenverzeichnisses:" & vbNewLine & "ca. " & sdsCalculation.CalulationFunctions.ToMegaByte(sdsFile.FolderFunction.DirectorySize(path.FullName), 1) & " MB"
            With Stg.MailTransfer.MailDataLists
                MaxMB.Value = .MaxAttachmentDirectorySize
                MaxRows.Value = .MaxEmailRows
                UltraCheckAuto.Checked = .CheckArchiving
            End With
            UltraTextArchiveDir.Value = CFG.Client.DirectoryEmailArchive
            UltraDateTimeEditor1.Value = DateAdd(DateInterval.Month, -12, Today)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the limits, the automatic-check flag and the archive folder without touching any mail.
    ''' </summary>
    Private Sub cmdCFG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCFG.Click
        Try
            With Stg.MailTransfer.MailDataLists
                .MaxAttachmentDirectorySize = CType(MaxMB.Value, Long)
                .MaxEmailRows = CType(MaxRows.Value, Long)
                .CheckArchiving = UltraCheckAuto.Checked
            End With
            CFG.Client.DirectoryEmailArchive = UltraTextArchiveDir.Text
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDir.Click
        Try
            Dim fbd As New FolderBrowserDialog
            If fbd.ShowDialog(Me) = DialogResult.OK Then
                UltraTextArchiveDir.Text = fbd.SelectedPath
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraOptionSet1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraOptionSet1.ValueChanged
        Try
            With UltraOptionSet1
                ' The folder panel is used only when moving attachments, so it is enabled for
                ' value 0 alone.
                PanDir.Enabled = .Value = 0
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both checks run before any data is touched, so a False from either one leaves everything
    ''' unchanged.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            If CheckArchiveDir() = False Then
                Exit Sub
            End If
            If CheckDate() = False Then
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor
            SetActionText("Postfächer vorbereiten")
            With UltraProgressBar1
                ' Seven matches the PerformStep calls on every path: one here, four in whichever
                ' mode branch runs, and two for the drafts.
                .Maximum = 7
                .PerformStep()
            End With

            ' This must be set before any CopyAttachment or DeleteAttachment call, because both
            ' build their paths from it.
            DirAttachment = Stg.MailTransfer.MailDataLists.AttachmentDir

            Dim acc As New clsAccessOperator
            acc.AccessDBFile = CFG.Client.FileNameMailDB
            ' All three id lists are loaded before anything changes, so the later flag and delete
            ' commands cannot alter which attachments get handled.
            acc.loadDaten("mailin", SQLEngine.SQLStrings.EMailArchivingAttachmentIn(UltraDateTimeEditor1.Value))
            acc.loadDaten("mailout", SQLEngine.SQLStrings.EMailArchivingAttachmentOut(UltraDateTimeEditor1.Value))
            acc.loadDaten("inwork", SQLEngine.SQLStrings.EMailArchivingAttachmentInWork(UltraDateTimeEditor1.Value))

            If UltraOptionSet1.Value = 0 Then
                'Alle Anlagen und Emails archivieren
                'Anlagen verschieben
                SetActionText("Anlagen Posteingang archivieren")
                UltraProgressBar1.PerformStep()
                Dim di As DataTable = acc.DataSet1.Tables("mailin")
                If di.Rows.Count > 0 Then
                    For i As Integer = 0 To di.Rows.Count - 1
                        ' Incoming attachments are named by id plus ".mia", outgoing ones by id
                        ' plus ".moa".
                        CopyAttachment(di.Rows(i).Item("id").ToString & ".mia")
                    Next
                End If

                'Emails archivieren
                SetActionText("Posteingang archivieren")
                UltraProgressBar1.PerformStep()
                ' This receives the same cutoff value as the id query loaded above.
                acc.executeCommand(SQLEngine.SQLStrings.EMailArchivingSetFlagMailIn(UltraDateTimeEditor1.Value), True)

                SetActionText("Anlagen Postausgang archivieren")
                UltraProgressBar1.PerformStep()
                Dim dou As DataTable = acc.DataSet1.Tables("mailout")
                If dou.Rows.Count > 0 Then
                    For i As Integer = 0 To dou.Rows.Count - 1
                        CopyAttachment(dou.Rows(i).Item("id").ToString & ".moa")
                    Next
                End If

                'Emails archivieren
                SetActionText("Postausgang archivieren")
                UltraProgressBar1.PerformStep()
                acc.executeCommand(SQLEngine.SQLStrings.EMailArchivingSetFlagMailOut(UltraDateTimeEditor1.Value), True)
                ' Only mode 0 stores the chosen folder, and the load handler offers it again next
                ' time.
                CFG.Client.DirectoryEmailArchive = UltraTextArchiveDir.Text
            ElseIf UltraOptionSet1.Value = 1 Then
                'Anlagen löschen, Email archivieren
                SetActionText("Anlagen Posteingang löschen")
                UltraProgressBar1.PerformStep()
                Dim di As DataTable = acc.DataSet1.Tables("mailin")
                If di.Rows.Count > 0 Then
                    For i As Integer = 0 To di.Rows.Count - 1
                        ' Mode 1 deletes the files but then runs the same flag commands as mode 0,
                        ' not the delete commands.
                        DeleteAttachment(di.Rows(i).Item("id").ToString & ".mia")
                    Next
                End If

                'Emails archivieren
                SetActionText("Posteingang archivieren")
                UltraProgressBar1.PerformStep()
                acc.executeCommand(SQLEngine.SQLStrings.EMailArchivingSetFlagMailIn(UltraDateTimeEditor1.Value), True)

                SetActionText("Anlagen Postausgang löschen")
                UltraProgressBar1.PerformStep()
                Dim dou As DataTable = acc.DataSet1.Tables("mailout")
                If dou.Rows.Count > 0 Then
                    For i As Integer = 0 To dou.Rows.Count - 1
                        DeleteAttachment(dou.Rows(i).Item("id").ToString & ".moa")
                    Next
                End If

                'Emails archivieren
                SetActionText("Postausgang archivieren")
                UltraProgressBar1.PerformStep()
                acc.executeCommand(SQLEngine.SQLStrings.EMailArchivingSetFlagMailOut(UltraDateTimeEditor1.Value), True)


            Else
                'Anlagen löschen, Email löschen
                SetActionText("Anlagen Posteingang löschen")
                UltraProgressBar1.PerformStep()
                ' Every option value other than 0 and 1 ends up here, where the delete commands
                ' remove the mail rows after their files.
                Dim di As DataTable = acc.DataSet1.Tables("mailin")
                If di.Rows.Count > 0 Then
                    For i As Integer = 0 To di.Rows.Count - 1
                        DeleteAttachment(di.Rows(i).Item("id").ToString & ".mia")
                    Next
                End If

                'Emails löschen
                SetActionText("Posteingang löschen")
                UltraProgressBar1.PerformStep()
                acc.executeCommand(SQLEngine.SQLStrings.EMailArchivingDeleteMailIn(UltraDateTimeEditor1.Value), True)

                SetActionText("Anlagen Postausgang löschen")
                UltraProgressBar1.PerformStep()
                Dim dou As DataTable = acc.DataSet1.Tables("mailout")
                If dou.Rows.Count > 0 Then
                    For i As Integer = 0 To dou.Rows.Count - 1
                        DeleteAttachment(dou.Rows(i).Item("id").ToString & ".moa")
                    Next
                End If

                'Emails löschen
                SetActionText("Postausgang löschen")
                UltraProgressBar1.PerformStep()
                acc.executeCommand(SQLEngine.SQLStrings.EMailArchivingDeleteMailOut(UltraDateTimeEditor1.Value), True)
            End If

            'Entwürfe löschen
            SetActionText("Anlagen der Entwürfe löschen")
            UltraProgressBar1.PerformStep()
            ' Draft attachments are deleted in every mode, also by id plus ".moa", and the drafts
            ' themselves are deleted after them. Drafts are never moved to the archive.
            Dim dowork As DataTable = acc.DataSet1.Tables("inwork")
            If dowork.Rows.Count > 0 Then
                For i As Integer = 0 To dowork.Rows.Count - 1
                    DeleteAttachment(dowork.Rows(i).Item("id").ToString & ".moa")
                Next
            End If
            SetActionText("Entwürfe löschen")
            UltraProgressBar1.PerformStep()
            acc.executeCommand(SQLEngine.SQLStrings.EMailArchivingDeleteInWork(UltraDateTimeEditor1.Value), True)

            Cursor.Current = Cursors.Default
            ' File failures never stop the run and only change this message. An exception from a
            ' database call jumps to the Catch instead, which skips the remaining steps and leaves
            ' DialogResult unset.
            If AttachmentArchivingHasErrors Then
                Stg.sdsMessageShowImage("Die Archivierung ist abgeschlossen. Beim Archivieren der Anlagen sind Fehler aufgetreten.", dlgMessage.DialogImages.Warning)
            Else
                Stg.sdsMessageShowImage("Die Archivierung ist abgeschlossen.", dlgMessage.DialogImages.Info)
            End If

            ' Setting DialogResult closes the form when it was shown modally.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' The cursor is restored here as well, otherwise the wait cursor set earlier would
            ' remain.
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
End Class
