' Part of the mailing-list form that handles status-bar progress, switching the mail preview
' between browser and non-browser mode, checking whether archiving is due, and entering or leaving
' the mail archive view. Entering the archive and changing its date range both replace the shared
' Stg.MailTransfer with a new drabetroMailSender and reload the active list through ListSelection.
' A confirmed archiving dialog, or leaving the archive, reloads the data through refreshMailData.
' Every method catches its exceptions and shows the message through Stg.sdsMessage instead of
' passing them on.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports ElroVio.priveVio.drabetroMail
Imports ElroVio.sdsAppointment.sdsAppointmentClass
Imports ElroVio.Stg
Partial Public Class frmMailinglist
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the status bar: clears the info text, hides the progress panel and sets the bar back
    ''' to 0. Call it before a new run so the step count of the Info overload starts from zero.
    ''' </summary>
    Private Sub setProgressInfo()
        Try
            With UltraStatusBar1
                .Panels("Info").Text = ""
                .Panels("Progress").Visible = False
                UltraProgressBar1.Value = 0

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub
    ''' <summary>
    ''' Each call advances the bar by one step and shows the panel. Refresh repaints at once, so the
    ''' text changes while work continues.
    ''' </summary>
    Private Sub setProgressInfo(ByVal Info As String)
        Try
            With UltraStatusBar1
                .Panels("Info").Text = Info
                .Panels("Progress").Visible = True
                UltraProgressBar1.PerformStep()
                .Refresh()
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub
    ''' <summary>
    ''' The loadimg tool is shown only while browser preview is off. The choice is saved in
    ''' CFG.User.EMailUseBrowser, and the preview is redrawn only for an active row that is a data
    ''' row.
    ''' </summary>
    Private Sub SetPreviewControl(ByVal STB As StateButtonTool)
        Try
            Me.UltraToolbarsManager1.Tools("loadimg").SharedProps.Visible = Not STB.Checked


            CFG.User.EMailUseBrowser = STB.Checked
            With Me.UltraGrid1
                If Not IsNothing(.ActiveRow) Then
                    If .ActiveRow.IsDataRow Then
                        showPreview(.ActiveRow)

                    End If

                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub
    ''' <summary>
    ''' Sets the button from a given value and syncs loadimg, but neither saves the setting nor
    ''' redraws the preview.
    ''' </summary>
    Private Sub SetPreviewControl(ByVal STB As StateButtonTool, ByVal UseBrowser As Boolean)
        Try
            STB.Checked = UseBrowser
            Me.UltraToolbarsManager1.Tools("loadimg").SharedProps.Visible = Not STB.Checked
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub CheckArchiving()
        Dim sender As drabetroMailSender
        Try
            sender = Stg.MailTransfer
            ' When rows are over count, the dialog opens without measuring the attachment folder.
            ' Otherwise the folder size in megabytes is compared to MaxAttachmentDirectorySize: a
            ' 600 MB folder with a limit of 500 opens the dialog.
            If sender.MailDataLists.CheckArchiving = True Then
                If sender.MailDataLists.RowsOverCount = True Then
                    ShowArchivingDialog()
                Else
                    Dim di As New IO.DirectoryInfo(Stg.MailTransfer.MailDataLists.AttachmentDir)
                    ' CLng keeps the folder size in Long range, so folders larger than 2 GB are
                    ' measured as well.
                    If sdsCalculation.CalulationFunctions.ToMegaByte(CLng(sdsFile.FolderFunction.DirectorySize(di.FullName)), 1) > sender.MailDataLists.MaxAttachmentDirectorySize Then
                        ShowArchivingDialog()
                    End If
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Sub
    Private Sub ShowArchivingDialog()
        Try
            Dim dlgArchivat As New dlgEMailArchiving
            ' Only OK reloads the mail data. Cancelling leaves the list as it was.
            If dlgArchivat.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                refreshMailData()

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub
    Private Sub SdsDateRangeEditor1_DateRangeChanged(ByVal e As sdsDateRangeEditor.sdsDateRangeEventArgs) Handles SdsDateRangeEditor1.DateRangeChanged
        Try
            ' Outside the archive, a date range change is ignored. In the archive, a fresh sender
            ' reloads the list for the new range.
            If UseArchiv = True Then
                Stg.MailTransfer = New drabetroMailSender
                ListSelection(activeList)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub
    Private Sub SetMailArchive(ByVal e As StateButtonTool)
        Try
            ' Archive mode is refused while mails are being sent, and the button is unchecked so
            ' its state matches the unchanged view.
            If Stg.MailTransfer.isSendingMail = True Then
                Stg.sdsMessage("Sie können das Archiv nicht nutzen, solange noch Emails versendet werden.", MsgBoxStyle.Exclamation, Nothing)
                e.Checked = False
                Exit Sub
            End If
            ' Moves the date editor to December 31 of ArchiveLastYear.
            Me.SdsDateRangeEditor1.gotoDateRange(New Date(Stg.MailTransfer.MailDataLists.ArchiveLastYear, 12, 31))
            With Me.UltraToolbarsManager1
                ' Send, new mail, fetch, edit and refresh are hidden in the archive. archivatmdir
                ' is enabled only there, and dlgArchiving only outside it.
                .Tools("send").SharedProps.Visible = Not e.Checked
                .Tools("newmail").SharedProps.Visible = Not e.Checked
                .Tools("abholen").SharedProps.Visible = Not e.Checked
                .Tools("edit").SharedProps.Visible = Not e.Checked
                .Tools("refresh").SharedProps.Visible = Not e.Checked
                .Tools("archivatmdir").SharedProps.Enabled = e.Checked
                .Tools("dlgArchiving").SharedProps.Enabled = Not e.Checked

            End With
            Me.UltraPanelArchiv.Visible = e.Checked
            If e.Checked = True Then

                ' A fresh sender replaces the shared one before ListSelection reloads the active
                ' list.
                Stg.MailTransfer = New drabetroMailSender

                ListSelection(activeList)

                ' A missing archive directory only brings up a warning. The archived list is still
                ' shown, but attachments can't be opened yet.
                If String.IsNullOrEmpty(CFG.Client.DirectoryEmailArchive) = True Then
                    Stg.sdsMessage("Der Zugriff auf archivierte Anlagen ist derzeit nicht möglich. Wählen Sie vor dem Öffnen von Anlagen " + _
                                       "das entsprechende Verzeichnis mit den archivierten Daten. " + _
                                       "Stellen Sie gegebenenfalls zunächst eine Verbindung zu dem Sicherungsmedium her.", MsgBoxStyle.Exclamation, "Anlagenverzeichnis")
                Else
                    Me.UltraStatusBar1.Panels("Info").Text = "Anlagenverzeichnis: " & CFG.Client.DirectoryEmailArchive
                End If
            Else
                ' Leaving the archive clears the preview's archive path and the status text, then
                ' reloads the live data.
                Me.TemplateMailPreview1.AttachmentArchive = String.Empty
                Me.UltraStatusBar1.Panels("Info").Text = String.Empty

                refreshMailData()


            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Sub
End Class
