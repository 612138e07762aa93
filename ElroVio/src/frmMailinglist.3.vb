' Drives the data side of the mail list form. ListSelection switches the grid between outgoing,
' draft and incoming mail, loading either current data or, while the archive panel is visible, the
' start year of the date range. refreshMailData replaces Stg.MailTransfer, reloads the accounts
' and the active list while stepping the status-bar progress, and is refused while mail is being
' sent. recieveMail passes each account flagged for fetching to getKontoMails, which parses each
' POP3 message, stores it with its attachments and recipients through cdEingang, and marks it for
' deletion only once a row id came back. The search box narrows the bound DataView, and the
' preview methods push a row into the preview control and the calendar.
Imports ElroVio.Stg
Imports ElroVio.priveVio.drabetroMail
Imports SDS.Net.Mime
Imports System.Net.Mail
Partial Public Class frmMailinglist
    Inherits System.Windows.Forms.Form

#Region "Allgemeine Eigenschaften"

    ''' <summary>
    ''' On OK the chosen folder is saved in the client settings, shown in the status bar and handed
    ''' to the preview control as the archive attachment folder. Cancelling changes nothing.
    ''' </summary>
    Private Sub GetMailArchiveAttachmentDir()
        Try
            Dim fbrGetDir As New System.Windows.Forms.FolderBrowserDialog
            If fbrGetDir.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                CFG.Client.DirectoryEmailArchive = fbrGetDir.SelectedPath
                Me.UltraStatusBar1.Panels.Item("Info").Text = "Anlagenverzeichnis: " & CFG.Client.DirectoryEmailArchive
                Me.TemplateMailPreview1.AttachmentArchive = CFG.Client.DirectoryEmailArchive
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Archive mode is read from the archive panel's visibility, which SetMailArchive switches, so
    ''' no separate flag has to be kept in step. If reading fails, the error is shown and False is
    ''' returned.
    ''' </summary>
    Private ReadOnly Property UseArchiv As Boolean
        Get
            Try
                Return Me.UltraPanelArchiv.Visible
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return False
            End Try
        End Get
    End Property

#End Region

#Region "Search"
    ''' <summary>
    ''' Filtering runs only while the search group is shown. Grid column filters are cleared first
    ''' so they do not combine with the RowFilter set here.
    ''' </summary>
    Private Sub txSearch_ValueChanged(sender As Object, e As System.EventArgs) Handles txSearch.ValueChanged
        Try
            If Me.GroupSearch.Visible Then
                Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                ' Relies on the grid being bound to a DataView, as ListSelection binds it.
                Dim dv As DataView = Me.UltraGrid1.DataSource

                ' The inbox has no base filter, so the search term stands alone. Outgoing and
                ' drafts keep their base filter from activeListRowFilter and add the search with
                ' "and". Single quotes are doubled to stay inside the literal, so it's gives
                ' bodytext like '*it''s*'.
                If activeList = typMailingList.Eingang Then
                    If Trim(Me.txSearch.Text) = "" Then
                        dv.RowFilter = ""
                    Else
                        dv.RowFilter = "bodytext like '*" & Me.txSearch.Text.Replace("'", "''") & "*'"
                    End If
                Else
                    If Trim(Me.txSearch.Text) = "" Then
                        dv.RowFilter = activeListRowFilter
                    Else
                        dv.RowFilter = activeListRowFilter & " and bodytext like '*" & Me.txSearch.Text.Replace("'", "''") & "*'"
                    End If

                End If
                countGrid1()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The text is cleared while the group is still visible, so the ValueChanged handler still runs
    ''' and resets the view to the list's base filter before the group is hidden.
    ''' </summary>
    Private Sub cmdCloseSearch_Click(sender As System.Object, e As System.EventArgs) Handles cmdCloseSearch.Click
        Try
            Me.txSearch.Text = ""
            Me.GroupSearch.Visible = False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "Liste ändern"

    ''' <summary>
    ''' Shows only the toolbar of the chosen list, tells the preview whether it shows incoming mail,
    ''' empties it and closes any search, then rebinds the grid. Outgoing lists are read from
    ''' Stg.MailTransfer, so callers that replace it must do so before calling.
    ''' </summary>
    Private Sub ListSelection(ByVal tp As typMailingList)
        Try
            With Me.UltraToolbarsManager1
                .Toolbars.Item("Ausgang").Visible = (tp = typMailingList.Ausgang)
                .Toolbars.Item("Entwurf").Visible = (tp = typMailingList.Entwurf)
                .Toolbars.Item("Eingang").Visible = (tp = typMailingList.Eingang)
            End With

            Me.activeList = tp
            Me.TemplateMailPreview1.IncomingMail = (tp = typMailingList.Eingang)

            Me.showPreview()
            ' The group is hidden before the text is cleared, so the ValueChanged handler does not
            ' filter a view that is about to be replaced.
            If Me.GroupSearch.Visible Then
                Me.GroupSearch.Visible = False
                Me.txSearch.Text = ""
            End If

            ' Cleared before rebinding. The ScrollRowIntoView step at the end runs only if binding
            ' made a row active again.
            Me.UltraGrid1.ActiveRow = Nothing
            If Me.UseArchiv Then

                ' Outgoing and drafts come from the same viewMailOut call and differ only by its
                ' Boolean argument. In archive mode the year passed is the start year of the date
                ' range.
                If tp = typMailingList.Ausgang Then
                    Me.UltraGrid1.DataSource = Stg.MailTransfer.MailDataLists.viewMailOut(Me.SdsDateRangeEditor1.activeDateSpan.DatumVon.Year, True)
                ElseIf tp = typMailingList.Entwurf Then
                    Me.UltraGrid1.DataSource = Stg.MailTransfer.MailDataLists.viewMailOut(Me.SdsDateRangeEditor1.activeDateSpan.DatumVon.Year, False)
                ElseIf tp = typMailingList.Eingang Then
                    ' The archive inbox is always reloaded, since its year can differ from the
                    ' last load. Outside the archive, cdEingang is reused and loaded only when it
                    ' is Nothing, which refreshMailData forces by clearing it.
                    loadMailEingang()
                    Me.UltraGrid1.DataSource = Me.cdEingang.viewMailIn(True)
                End If
            Else

                If tp = typMailingList.Ausgang Then
                    Me.UltraGrid1.DataSource = Stg.MailTransfer.MailDataLists.viewMailOut(True)
                ElseIf tp = typMailingList.Entwurf Then
                    Me.UltraGrid1.DataSource = Stg.MailTransfer.MailDataLists.viewMailOut(False)
                ElseIf tp = typMailingList.Eingang Then
                    If IsNothing(cdEingang) Then loadMailEingang()
                    Me.UltraGrid1.DataSource = cdEingang.viewMailIn(True)

                End If
            End If
            With Me.UltraGrid1
                If Not IsNothing(.ActiveRow) Then .DisplayLayout.ColScrollRegions(0).ScrollRowIntoView(.ActiveRow)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on whatever Stg.MailTransfer currently holds, so refreshMailData calls it only after
    ''' creating the new sender.
    ''' </summary>
    Private Sub loadListData()
        Try
            With Stg.MailTransfer.MailDataLists
                .checkMailDB(True)
                .loadKonten()
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces cdEingang with a new instance and loads the mails of the range's start year in
    ''' archive mode, or the current mails otherwise. getKontoMails and storeIncomingMail write
    ''' through this instance, so it must exist before mail is fetched.
    ''' </summary>
    Private Sub loadMailEingang()
        Try
            Me.cdEingang = New clsDataEMail
            If Me.UseArchiv Then
                Me.cdEingang.loadIncomingMails(Me.SdsDateRangeEditor1.activeDateSpan.DatumVon.Year)
            Else
                Me.cdEingang.loadIncomingMails()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Indexes the array by the integer value of activeList, so the enum order must match: 0
    ''' Postausgang, 1 Email-Entwürfe, 2 Posteingang. A value outside 0 to 2 throws, is shown, and
    ''' yields -Fehler-.
    ''' </summary>
    Private ReadOnly Property activeListName As String
        Get
            Try
                Dim varTeamORD As String() = {"Postausgang", "Email-Entwürfe", "Posteingang"}
                Return varTeamORD(CInt(activeList))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return "-Fehler-"
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Uses the same index order as activeListName. Outgoing shows rows with outok not 0, drafts
    ''' show rows with outok 0, and the inbox has no filter. txSearch_ValueChanged appends the
    ''' search term to this filter.
    ''' </summary>
    Private ReadOnly Property activeListRowFilter As String
        Get
            Try
                Dim varTeamORD As String() = {"outok<>0", "outok=0", ""}
                Return varTeamORD(CInt(activeList))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return "-Fehler-"
            End Try
        End Get
    End Property

#End Region

#Region "Daten holen"

    ''' <summary>
    ''' Refused while Stg.MailTransfer is sending, because that sender is replaced here. The maximum
    ''' of 4 matches the four setProgressInfo calls with text, and the final call without text hides
    ''' the bar and resets it.
    ''' </summary>
    Private Sub refreshMailData()
        Try

            If Stg.MailTransfer.isSendingMail Then
                sdsMessage("Die Daten können erst aktualisiert werden, wenn der Email- Versand abgeschlossen ist.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
            Me.UltraProgressBar1.Maximum = 4
            Me.GroupSearch.Visible = False : Me.txSearch.Text = ""
            setProgressInfo("Daten aktualisieren:")
            Stg.MailTransfer = New ElroVio.priveVio.drabetroMail.drabetroMailSender
            ' Clearing cdEingang makes ListSelection reload the inbox instead of reusing the old
            ' instance.
            Me.cdEingang = Nothing

            setProgressInfo("Stammdaten:")
            loadListData()

            setProgressInfo("Email-Liste:")
            Me.ListSelection(Me.activeList)

            setProgressInfo("Aktualisierung abschliessen:")


            setProgressInfo()
            Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#Region "Mails abholen"

    ''' <summary>
    ''' Accounts are fetched one after another, each one whose abruf column is non-zero. Null pport
    ''' and ssl values become 0, which getKontoMails turns into port 110 and a plain connection.
    ''' Afterwards the grid's active row is set through SGrid.activateFistLast.
    ''' </summary>
    Private Sub recieveMail()
        Try
            Dim dv As DataView = Stg.MailTransfer.MailDataLists.viewKonten(False)
            dv.RowFilter = "abruf<>0"
            If dv.Count > 0 Then

                For cc As Integer = 0 To dv.Count - 1

                    Dim pport As Integer = 0
                    If Not dv(cc).Row.IsNull("pport") Then pport = dv.Item(cc)("pport")
                    Dim sll As Integer = 0
                    If Not dv(cc).Row.IsNull("ssl") Then sll = dv.Item(cc)("ssl")

                    getKontoMails(dv.Item(cc).Item("pophost").ToString, dv.Item(cc).Item("benutzer").ToString, dv.Item(cc).Item("pwd").ToString, pport, sll)

                Next
                SGrid.activateFistLast(Me.UltraGrid1, True, False)
            Else
                sdsMessage("Es sind keine Konten für den Email- Empfang definiert.", MsgBoxStyle.Exclamation)
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail empfangen")
        End Try
    End Sub

    ''' <summary>
    ''' A failed connect or login is reported and does not end the method, and errors in the message
    ''' loop are reported under Mail-Eingang abfragen. Each message is parsed twice: the header
    ''' alone gives sender, first recipient, subject and date, and the full message gives bodies,
    ''' attachments and the read-receipt header.
    ''' </summary>
    Private Sub getKontoMails(ByVal mailServer As String, ByVal userName As String, ByVal password As String, ByVal port As Integer, ByVal UseSSL As Integer)

        ' Holds the message being processed, so the outer handler can offer to mark it for
        ' deletion.
        Dim tmpM As SDS.Net.POP3.Client.POP3_ClientMessage = Nothing
        Try
            Dim lstMsg As New List(Of SDS.Net.POP3.Client.POP3_ClientMessage)
            Dim cp As New SDS.Net.POP3.Client.POP3_Client
            ' A port of 0 or less, as recieveMail passes for a null pport, falls back to the
            ' standard POP3 port 110.
            If port <= 0 Then port = 110
            Try
                Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                If UseSSL <> 0 Then
                    cp.Connect(mailServer, port, True)
                Else
                    cp.Connect(mailServer, port, False)
                End If

                cp.Authenticate(userName, password, True)
                Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            Catch ex As Exception
                Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Verbindung")

            End Try
            Try
                If cp.Messages.Count > 0 Then
                    ' The bar runs from 0 to the message count, one setProgressInfo step per
                    ' message, so 12 messages give Maximum 12 and twelve steps.
                    Me.UltraProgressBar1.Maximum = cp.Messages.Count
                    Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

                    Dim msCount As Integer = 0
                    For Each msg As SDS.Net.POP3.Client.POP3_ClientMessage In cp.Messages
                        msCount += 1
                        tmpM = msg

                        lstMsg.Add(msg)

                        Dim M1 As SDS.Net.Mime.Mime = SDS.Net.Mime.Mime.Parse(msg.HeaderToByte())

                        Dim incTo As String = ""
                        incTo = readIncomingTo(M1)


                        Dim abs As String = "<keine Angabe>"
                        If M1.MainEntity.From.Count > 0 Then
                            abs = M1.MainEntity.From.Mailboxes(0).EmailAddress

                            ' Sender addresses are cut to 255 characters, so a 300-character
                            ' address keeps its first 255.
                            If abs.Length > 255 Then abs = abs.Substring(0, 255)
                        End If
                        Dim Subject As String
                        If Not String.IsNullOrEmpty(M1.MainEntity.Subject) Then
                            Subject = M1.MainEntity.Subject
                        Else
                            Subject = "<keine Angabe>"
                        End If
                        Dim mDate As DateTime = M1.MainEntity.Date
                        ' Size is shown in units of 1000 bytes with two decimals, so 2500 bytes
                        ' reads 2.50KB.
                        Dim mSize As Single = msg.Size / 1000.0F
                        setProgressInfo("Email empfangen: " & mailServer & " " & msCount.ToString & " von " & cp.Messages.Count & " (" & mSize.ToString("f2") & "KB)")
                        Dim mailMime As SDS.Net.Mime.Mime = SDS.Net.Mime.Mime.Parse(msg.MessageToByte)
                        Dim oid As Int64 = 0
                        Dim DN As String = ""

                        ' Any header whose name starts with Disposition-Notification-To sets DN.
                        ' If several match, the last one wins.
                        For Each fld As HeaderField In mailMime.MainEntity.Header
                            If fld.Name.StartsWith("Disposition-Notification-To") Then DN = fld.Value.ToString
                        Next
                        ' Without an HTML body, the plain text is stored as body. With one, the
                        ' HTML goes to body and the plain text to bodytext, the column the search
                        ' filters on.
                        If IsNothing(mailMime.BodyHtml) Then

                            oid = storeIncomingMail(abs, incTo, Subject, mDate, mailMime.BodyText, DN)
                        Else

                            oid = storeIncomingMail(abs, incTo, Subject, mDate, mailMime.BodyHtml, mailMime.BodyText, DN)
                        End If

                        ' Attachments are stored only when the mail row got an id. Each attachment
                        ' first gets a saved AnlagenIn row, and its data is then written to the
                        ' attachment folder under that row's id with the .mia extension, so id 57
                        ' gives 57.mia.
                        If mailMime.Attachments.Length > 0 And oid > 0 Then
                            Dim ccA As New clsDataEMail
                            For cc As Integer = 0 To mailMime.Attachments.Length - 1
                                Dim rwAI As DataRow = ccA.getNewAttachmentRow(oid, "AnlagenIn")
                                rwAI.Item("aname") = mailMime.Attachments(cc).ContentType_Name
                                ccA.speichernAttachment("AnlagenIn")
                                Dim fln As String = ccA.AttachmentDir & "\" & rwAI.Item("id").ToString & ".mia"
                                mailMime.Attachments(cc).DataToFile(fln)
                            Next
                        End If

                        ' Each To mailbox becomes a ToIn row. Apostrophes are removed from the
                        ' address and the display name because both are placed inside quoted SQL
                        ' literals.
                        If Not IsNothing(M1.MainEntity.To) Then
                            If M1.MainEntity.To.Mailboxes.Length > 0 Then
                                For cc As Integer = 0 To M1.MainEntity.To.Mailboxes.Length - 1
                                    Dim dn1 As String = M1.MainEntity.To.Mailboxes(cc).DisplayName.ToString.Replace("'", "")
                                    Dim adr1 As String = M1.MainEntity.To.Mailboxes(cc).EmailAddress.Replace("'", "")
                                    cdEingang.executeCommandOnMessage("insert into ToIn values(" & oid & ",'" & adr1 & "','" & dn1 & "',0)", True)
                                Next
                            End If
                        End If

                        ' A message is marked for deletion only after its row was stored, so a
                        ' mail that failed to store stays on the server.
                        If oid > 0 Then msg.MarkForDeletion()
                    Next

                    Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    setProgressInfo()
                End If
            Catch ex As Exception
                Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Eingang abfragen")
            End Try
            cp.Disconnect()

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Eingang abfragen")
            ' If a message was being processed when the error arrived here, the user may choose to
            ' mark it for deletion without fetching it.
            If Not IsNothing(tmpM) Then
                If sdsMessage("Möchten Sie die fehlerhafte E-Mail aus dem Postkorb löschen, ohne sie abzuholen?", MsgBoxStyle.YesNo) = Windows.Forms.DialogResult.Yes Then
                    tmpM.MarkForDeletion()
                End If
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Returns the first To address, or an empty string when there is none. If reading throws, for
    ''' example because To is Nothing, it returns -fehlerhaft -.
    ''' </summary>
    Private Function readIncomingTo(ByVal M As SDS.Net.Mime.Mime) As String
        Try
            If M.MainEntity.To.Count > 0 Then
                Return M.MainEntity.To.Mailboxes(0).EmailAddress
            Else
                Return ""
            End If
        Catch ex As Exception
            Return "-fehlerhaft -"
        End Try
    End Function

    ''' <summary>
    ''' Plain-text overload: the same text fills body and bodytext. ishtml is 1 when the text is
    ''' longer than 5 characters and starts with {\rtf in any letter case, otherwise 2, so {\RTF1...
    ''' gives 1 and Hello gives 2. Any failure is shown and returns 0, which makes getKontoMails
    ''' skip the attachments and the server deletion.
    ''' </summary>
    Private Function storeIncomingMail(ByVal absender As String, ByVal an As String, ByVal subject As String, ByVal erstellt As Date, _
                                       ByVal body As String, ByVal DN As String) As Int64
        Try

            Dim dt As DataTable = Me.cdEingang.DataSet1.Tables("MailIn")
            Dim neRow As DataRow = dt.NewRow

            neRow.Item("absender") = absender
            neRow.Item("an") = an
            neRow.Item("subject") = subject

            neRow.Item("erstellt") = erstellt
            neRow.Item("body") = body
            neRow.Item("bodytext") = body


            If body.Length > 5 Then
                If body.Substring(0, 5).ToLower = "{\rtf" Then
                    neRow.Item("ishtml") = 1
                Else
                    neRow.Item("ishtml") = 2
                End If
            Else
                neRow.Item("ishtml") = 2
            End If


            neRow.Item("isread") = 0
            neRow.Item("archiv") = 0
            neRow.Item("gesendet") = Now

            If Not String.IsNullOrEmpty(DN) Then neRow.Item("dn") = DN

            dt.Rows.Add(neRow)
            cdEingang.speichern("MailIn", "")
            ' Returns the id the new row holds after speichern has saved the MailIn table.
            Return neRow.Item("id")

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Eingang speichern")
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' HTML overload: body takes the HTML and bodytext the plain text, so the bodytext search still
    ''' finds HTML mail. The row is saved at once and its id returned, with 0 on failure as in the
    ''' plain-text overload.
    ''' </summary>
    Private Function storeIncomingMail(ByVal absender As String, ByVal an As String, ByVal subject As String, ByVal erstellt As Date, _
                                  ByVal body As String, ByVal bodytext As String, ByVal DN As String) As Int64

        Try

            Dim dt As DataTable = Me.cdEingang.DataSet1.Tables("MailIn")
            Dim neRow As DataRow = dt.NewRow

            neRow.Item("absender") = absender
            neRow.Item("an") = an
            neRow.Item("subject") = subject

            neRow.Item("erstellt") = erstellt
            neRow.Item("body") = body
            neRow.Item("bodytext") = bodytext


            If body.Length > 5 Then
                If body.Substring(0, 5).ToLower = "{\rtf" Then
                    neRow.Item("ishtml") = 1
                Else
                    neRow.Item("ishtml") = 0
                End If
            Else
                neRow.Item("ishtml") = 2
            End If
            neRow.Item("ishtml") = 0
            neRow.Item("isread") = 0
            neRow.Item("archiv") = 0
            neRow.Item("gesendet") = Now
            If Not String.IsNullOrEmpty(DN) Then neRow.Item("dn") = DN
            dt.Rows.Add(neRow)
            cdEingang.speichern("MailIn", "")
            Return neRow.Item("id")

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Eingang speichern")
            Return 0
        End Try
    End Function

#End Region

#End Region

#Region "Preview"
    ''' <summary>
    ''' Without a row the preview is cleared. With one, the preview shows that row and the calendar
    ''' moves to its date.
    ''' </summary>
    Private Sub showPreview(Optional ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing)
        Try
            If IsNothing(rw) Then
                Me.TemplateMailPreview1.SetValue()
            Else
                Me.TemplateMailPreview1.SetValue(rw)
                activateCalendar(rw)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing happens for an empty grid, a non-data row or a DBNull body. Otherwise the row's body
    ''' text is passed to the preview so its images are loaded.
    ''' </summary>
    Private Sub showPreviewLoadImages()
        Try
            With Me.UltraGrid1
                If Not IsNothing(.ActiveRow) Then
                    If .ActiveRow.IsDataRow Then
                        Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                        If Not IsDBNull(.ActiveRow.Cells("body").Value) Then Me.TemplateMailPreview1.getBodyImagesLoaded(.ActiveRow.Cells("body").Value.ToString)
                        Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    End If
                End If
            End With
        Catch ex As Exception
            Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts are dated by erstellt and all other lists by gesendet, and the calendar day for that
    ''' date is activated. Errors are swallowed, so a bad date leaves the calendar as it was.
    ''' </summary>
    Private Sub activateCalendar(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            Dim spName As String = "gesendet"
            If activeList = typMailingList.Entwurf Then spName = "erstellt"
            If Not IsDBNull(rw.Cells(spName).Value) Then
                Dim dy As Infragistics.Win.UltraWinSchedule.UltraCalendarDay = Me.UltraCalendarInfo1.GetDay(CDate(rw.Cells(spName).Value), True)
                dy.Activated = True

            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Opens the row in a separate frmMailPreview. IncomingMail is set before SetValue, the same
    ''' order ListSelection keeps for the embedded preview.
    ''' </summary>
    Private Sub openPreview(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            Dim nu As New frmMailPreview
            nu.Show()
            nu.TemplateMailPreview1.IncomingMail = (Me.activeList = typMailingList.Eingang)
            nu.TemplateMailPreview1.SetValue(rw)

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region




End Class
