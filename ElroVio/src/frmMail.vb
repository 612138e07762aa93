' Edits one outgoing mail in a window. The constructor loads the accounts, the text templates and
' either the stored mail or the default text; isLoading keeps change tracking and template
' insertion off during that setup. Every edit sets isChanged, which the closing handler turns into
' a save prompt. saveMail writes the mail row, rewrites all recipients and stores each new
' attachment, first its row, then its file under the new id. sendMail checks and saves before
' building the sending package, so every attachment is read from the stored files.
Imports System.Collections.ObjectModel
Imports ElroVio.priveVio.drabetroMail

''' <summary>
''' Writes, edits and sends one outgoing mail (MailOut, ToOut, AnlagenOut of the mail database
''' through Stg.MailTransfer.MailDataLists). ID 0 starts a new mail; it gets its ID when it is
''' saved. Sending saves the mail first and then hands it to Stg.MailTransfer, which stamps the
''' sending date when the SMTP server has taken it.
''' </summary>
Public Class frmMail

    ''' <summary>
    ''' An attachment: stored ones have their AnlagenOut id, new ones their bytes until saved.
    ''' </summary>
    Private Class MailAttachment
        ''' <summary>
        ''' 0 means not yet stored; saveMail sets the AnlagenOut id and then drops Value.
        ''' </summary>
        Public AttachmentID As Long = 0
        Public Name As String = ""
        Public Value() As Byte = Nothing
        ''' <summary>
        ''' ListAnlagen shows the attachment by this name.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    ''' <summary>
    ''' ishtml of a plain text mail (templateTextControl.templateTextFormat.PlainText).
    ''' </summary>
    Private Const MailFormatPlainText As Integer = 2

    ''' <summary>
    ''' 0 for a new mail; saveMail takes the row id after the write, and loadMail sets it back to 0
    ''' when the row is missing.
    ''' </summary>
    Private MailID As Long = 0
    Private _hasSaved As Boolean = False
    Private _preSelectAdress As New priveVio.sdsAdressen.AdressCombination
    Private AttachmentHandler As New drabetroMailAttachmentHandler
    ''' <summary>
    ''' Set by every edit and cleared by a successful save; FormClosing asks to save only while it
    ''' is True.
    ''' </summary>
    Private isChanged As Boolean = False
    ''' <summary>
    ''' Cleared at the end of the constructor, after the Try, so it is cleared even when loading
    ''' failed.
    ''' </summary>
    Private isLoading As Boolean = True

    Public Sub New(ByVal ID As Long)
        Me.InitializeComponent()
        Try
            MailID = ID
            ' Accounts are loaded first, so loadMail can replace the default account with the
            ' mail's sender.
            loadKonten()
            ' The mail text templates (dlgEMailVorlagen) to choose from; a new mail starts with their default text.
            comboVorlage.DataSource = Stg.MailTransfer.MailDataLists.stmViewMailTextListe(True)
            ' Only a new mail gets the default text; a stored one keeps its own body.
            If ID > 0 Then loadMail(ID) Else Body.Text = Stg.MailTransfer.MailDataLists.getDefaultMailTtext()
            setCaption()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "E-Mail")
        End Try
        isLoading = False
    End Sub

#Region "öffentliche Eigenschaften"

    ''' <summary>ID of the mail in MailOut, 0 while a new mail has not been saved.</summary>
    Public ReadOnly Property ID() As Long
        Get
            Return MailID
        End Get
    End Property

    ''' <summary>True once the mail was saved (or sent) from this window.</summary>
    Public ReadOnly Property hasSaved() As Boolean
        Get
            Return _hasSaved
        End Get
    End Property

    ''' <summary>id of the sending account (MailKonto), 0 when none is chosen.</summary>
    Public Property SenderKonto() As Long
        Get
            Try
                ' Nothing chosen gives 0, which checkMail rejects.
                If IsNumeric(comboKonto.Value) Then Return CLng(comboKonto.Value)
                Return 0
            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal value As Long)
            Try
                ' Zero or negative values are ignored and the current choice stays.
                If value > 0 Then comboKonto.Value = value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "E-Mail")
            End Try
        End Set
    End Property

    ''' <summary>The contact (and contact person) whose addresses loadAdressList preselected.</summary>
    Public ReadOnly Property preSelectAdress() As priveVio.sdsAdressen.AdressCombination
        Get
            Return _preSelectAdress
        End Get
    End Property

    ''' <summary>
    ''' RowFilter on Verbindungen for the mail addresses (Typ 3) of the preselected contact and
    ''' contact person; all mail addresses when none is preselected.
    ''' </summary>
    Public ReadOnly Property RowFilterAdress() As String
        Get
            ' With contact 12 and contact person 34 the filter is "Typ=3 and (kid=12 or kid=34)";
            ' without a contact person it is "Typ=3 and kid=12".
            If _preSelectAdress.ID <= 0 Then Return "Typ=3"
            If _preSelectAdress.AnsprechpartnerID > 0 Then
                Return "Typ=3 and (kid=" & _preSelectAdress.ID.ToString & " or kid=" & _preSelectAdress.AnsprechpartnerID.ToString & ")"
            End If
            Return "Typ=3 and kid=" & _preSelectAdress.ID.ToString
        End Get
    End Property

#End Region

#Region "öffentliche Methoden"

    ''' <summary>Adds one recipient (To).</summary>
    Public Sub addToAdress(ByVal Adress As String, ByVal DisplayName As String)
        Try
            ' Blank addresses are dropped and others trimmed; unlike typed input, no "@" is
            ' checked here.
            If Trim(Adress) = "" Then Exit Sub
            ListTo.addTo(Trim(Adress), DisplayName)
            isChanged = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "E-Mail")
        End Try
    End Sub

    ''' <summary>Adds an attachment from a stream; it is stored with the mail when it is saved.</summary>
    Public Sub addAttachement(ByVal Name As String, ByVal Value As System.IO.MemoryStream)
        Try
            If IsNothing(Value) Then Exit Sub
            Dim att As New MailAttachment
            att.Name = Name
            ' MemoryStream.ToArray copies the whole content regardless of the stream position; the
            ' bytes are written out only when the mail is saved.
            att.Value = Value.ToArray
            ListAnlagen.Items.Add(att)
            isChanged = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anlage hinzufügen")
        End Try
    End Sub

    ''' <summary>
    ''' Preselects the contact and puts its first mail address (the contact person's, if it has
    ''' one) into the recipients.
    ''' </summary>
    Public Sub loadAdressList(ByVal ContactID As Long, ByVal ContactPersonID As Long)
        Try
            ' Stored before any check, so RowFilterAdress restricts the address book even when
            ' nothing is added below.
            _preSelectAdress.ID = ContactID
            _preSelectAdress.AnsprechpartnerID = ContactPersonID
            If ContactID <= 0 Then Exit Sub
            ' The Verbindungen table must already be loaded in Stg.cdFaktura; otherwise no
            ' recipient is preselected.
            If Not Stg.cdFaktura.DataSet1.Tables.Contains("Verbindungen") Then Exit Sub

            Dim dv As New DataView(Stg.cdFaktura.DataSet1.Tables("Verbindungen"))
            Dim found As Boolean = False
            ' The contact person's address is tried first and the contact's only if none was
            ' found, so at most one recipient is added.
            If ContactPersonID > 0 Then
                dv.RowFilter = "Typ=3 and kid=" & ContactPersonID.ToString
                found = addFirstAdress(dv)
            End If
            If Not found Then
                dv.RowFilter = "Typ=3 and kid=" & ContactID.ToString
                found = addFirstAdress(dv)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "E-Mail Adressen")
        End Try
    End Sub

#End Region

#Region "Laden"

    Private Function addFirstAdress(ByVal dv As DataView) As Boolean
        ' Takes the first row in view order whose address contains "@"; the name comes from
        ' clsAdress, and a failed lookup leaves it empty. Adding goes through addToAdress, so the
        ' preselected recipient counts as a change.
        For i As Integer = 0 To dv.Count - 1
            Dim adr As String = dv(i)("lvn").ToString
            If adr.Contains("@") Then
                Dim nm As String = ""
                Try
                    Dim cName As New clsAdress(CLng(dv(i)("kid")))
                    nm = cName.KurzBezeichung(False)
                Catch ex As Exception
                End Try
                addToAdress(adr, nm)
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub loadKonten()
        With comboKonto
            .DataSource = Stg.MailTransfer.MailDataLists.viewKonten(False)
            .ValueMember = "id"
            .DisplayMember = "absender"
        End With
        ' Ohne Vorgabe das Standard-Konto für den Versand
        Dim defID As Long = Stg.MailTransfer.MailDataLists.DefaultMailOutKontoID
        ' Without a default account (0) nothing is chosen.
        If defID > 0 Then comboKonto.Value = defID
    End Sub

    Private Sub loadMail(ByVal ID As Long)
        With Stg.MailTransfer.MailDataLists
            Dim rw As DataRow = .getMailoutRow(ID)
            ' A missing mail resets MailID to 0, so the window goes on as a new mail.
            If IsNothing(rw) Then
                Stg.sdsMessage("Die E-Mail konnte nicht gefunden werden.", MsgBoxStyle.Exclamation, "E-Mail")
                MailID = 0
                Exit Sub
            End If
            Betreff.Text = rw("subject").ToString
            ' The plain text column is preferred; body is used only when bodytext is null.
            If Not rw.IsNull("bodytext") Then
                Body.Text = rw("bodytext").ToString
            Else
                Body.Text = rw("body").ToString
            End If
            ' The account is matched by the stored sender address; no match keeps the default
            ' account.
            Dim kid As Long = .KontoIdFromAbsender(rw("absender").ToString)
            If kid > 0 Then comboKonto.Value = kid

            'Empfänger
            Dim dvTo As DataView = .MailOutTo(ID)
            If Not IsNothing(dvTo) Then
                For i As Integer = 0 To dvTo.Count - 1
                    ' cc 0 means To and any other value CC, the same values saveMail writes.
                    If CInt(dvTo(i)("cc")) = 0 Then
                        ListTo.addTo(dvTo(i)("eadress").ToString, dvTo(i)("ename").ToString)
                    Else
                        ListCC.addTo(dvTo(i)("eadress").ToString, dvTo(i)("ename").ToString)
                    End If
                Next
            End If

            'Anlagen
            Dim dvA As DataView = .MailOutAttachmentsPreview(ID)
            If Not IsNothing(dvA) Then
                For i As Integer = 0 To dvA.Count - 1
                    ' Stored attachments get only their id and name; their bytes stay in the
                    ' attachment store.
                    Dim att As New MailAttachment
                    att.AttachmentID = CLng(dvA(i)("id"))
                    att.Name = dvA(i)("aname").ToString
                    ListAnlagen.Items.Add(att)
                Next
            End If
        End With
    End Sub

    Private Sub setCaption()
        If Betreff.Text = "" Then
            Me.Text = "E-Mail"
        Else
            Me.Text = "E-Mail: " & Betreff.Text
        End If
    End Sub

#End Region

#Region "Speichern und Senden"

    Private Function checkMail(ByVal toSend As Boolean) As Boolean
        ' Saving needs only an account; sending also needs a To recipient (CC alone does not
        ' count) and a subject or the user's consent.
        If SenderKonto <= 0 Then
            Stg.sdsMessage("Bitte wählen Sie das Konto für den Versand.", MsgBoxStyle.Exclamation, "E-Mail")
            comboKonto.Focus()
            Return False
        End If
        If toSend AndAlso Not ListTo.isNotEmpty Then
            Stg.sdsMessage("Bitte geben Sie mindestens einen Empfänger an.", MsgBoxStyle.Exclamation, "E-Mail")
            txNewAdress.Focus()
            Return False
        End If
        If toSend AndAlso Trim(Betreff.Text) = "" Then
            If Stg.sdsMessage("Die E-Mail hat keinen Betreff. Möchten Sie sie trotzdem senden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "E-Mail") <> DialogResult.Yes Then
                Betreff.Focus()
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the mail, its recipients and new attachments. Returns False when a step failed.
    ''' </summary>
    Private Function saveMail() As Boolean
        Try
            Cursor.Current = Cursors.WaitCursor
            With Stg.MailTransfer.MailDataLists
                ' The account row gives the sender address written into the mail.
                Dim rwKonto As DataRow = .rowKonto(SenderKonto)
                If IsNothing(rwKonto) Then
                    Stg.sdsMessage("Das Absender-Konto konnte nicht gefunden werden.", MsgBoxStyle.Exclamation, "E-Mail")
                    Return False
                End If

                ' For a new mail MailID is still 0 here.
                Dim rw As DataRow = .getMailoutRow(MailID)
                If IsNothing(rw) Then Return False
                rw("absender") = rwKonto("absender")
                rw("subject") = Betreff.Text
                rw("body") = Body.Text
                ' Body and bodytext get the same plain text, and ishtml is set to plain text.
                rw("bodytext") = Body.Text
                rw("ishtml") = MailFormatPlainText
                If rw.IsNull("archiv") Then rw("archiv") = 0
                If Not .speichernMailOut() Then Return False
                ' Read after speichernMailOut, because a new row has its id only once it is
                ' written.
                MailID = CLng(rw("id"))

                'Empfänger neu schreiben
                .deleteMailOutTo(MailID)
                ' After the delete the view is re-read and all current To (0) and CC (1)
                ' recipients are added anew, so removed recipients disappear.
                Dim dvTo As DataView = .MailOutTo(MailID)
                addRecipients(dvTo.Table, ListTo.getAdressCollection, 0)
                addRecipients(dvTo.Table, ListCC.getAdressCollection, 1)
                .speichernNoPrimary("ToOut")

                'neue Anlagen speichern und ablegen
                For Each att As MailAttachment In ListAnlagen.Items
                    ' Only attachments not yet stored are written; stored ones are left as they
                    ' are.
                    If att.AttachmentID = 0 AndAlso Not IsNothing(att.Value) Then
                        Dim ra As DataRow = .getNewAttachmentRow(MailID)
                        If IsNothing(ra) Then Return False
                        ra("aname") = att.Name
                        ra("afile") = att.Name
                        If Not .speichernAttachment() Then Return False
                        ' The row is saved first to get its id, and the file is then stored under
                        ' that id. Clearing Value afterwards keeps a second save from storing it
                        ' again.
                        att.AttachmentID = CLng(ra("id"))
                        If Not AttachmentHandler.copyAttachmentTo(att.Value, att.AttachmentID) Then Return False
                        att.Value = Nothing
                    End If
                Next
            End With
            ' Set only after every step succeeded; any earlier False return leaves isChanged set.
            _hasSaved = True
            isChanged = False
            setCaption()
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "E-Mail speichern")
            Return False
        Finally
            ' Also runs on the early returns, so the wait cursor is always reset.
            Cursor.Current = Cursors.Default
        End Try
    End Function

    Private Sub addRecipients(ByVal dt As DataTable, ByVal adr As Collection(Of drabetroMailAdress), ByVal cc As Integer)
        ' A Nothing collection adds no rows.
        If IsNothing(adr) Then Exit Sub
        For Each a As drabetroMailAdress In adr
            Dim r As DataRow = dt.NewRow
            r("mid") = MailID
            r("eadress") = a.Adress
            r("ename") = a.DisplayName
            r("cc") = cc
            dt.Rows.Add(r)
        Next
    End Sub

    ''' <summary>
    ''' Saves the mail and hands it to the mail sender. The window closes when the mail is on its
    ''' way; the sender reports failures and stamps the sending date.
    ''' </summary>
    Private Function sendMail() As Boolean
        Try
            If Not checkMail(True) Then Return False
            ' Saving first ensures every attachment has an id and a stored file, which the loop
            ' below reads.
            If Not saveMail() Then Return False

            Dim pack As drabetroMailSendingPackage
            With Stg.MailTransfer.MailDataLists
                Dim rwKonto As DataRow = .rowKonto(SenderKonto)
                pack = New drabetroMailSendingPackage(rwKonto, MailID, False)
                With pack.MailMsg
                    .Subject = Betreff.Text
                    .Body = Body.Text
                    ' The mail goes out as plain text, matching the ishtml value saveMail wrote.
                    .IsBodyHtml = False
                End With
                pack.readMailAdressList(ListTo.getAdressCollection, False)
                Dim cc As Collection(Of drabetroMailAdress) = ListCC.getAdressCollection
                ' CC recipients are added only when the list returns a collection.
                If Not IsNothing(cc) Then pack.readMailAdressList(cc, True)

                Dim dir As String = .AttachmentDir
                For Each att As MailAttachment In ListAnlagen.Items
                    ' The file is located by the attachment id in AttachmentDir, and the
                    ' attachment is named by the display name.
                    Dim a As New System.Net.Mail.Attachment(AttachmentHandler.getAttachmentOutName(att.AttachmentID, dir))
                    a.Name = att.Name
                    pack.MailMsg.Attachments.Add(a)
                Next
            End With

            ' On return the window closes; sending results are handled by Stg.MailTransfer.
            Stg.MailTransfer.sendMail(pack)
            Return True
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail versenden")
            Return False
        End Try
    End Function

#End Region

#Region "Ereignisse"

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        Try
            ' A successful send has just saved, so isChanged is False and closing asks nothing.
            If sendMail() Then Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "E-Mail")
        End Try
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            ' A manual save checks only the account.
            If checkMail(False) Then saveMail()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "E-Mail")
        End Try
    End Sub

    Private Sub cmdAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAttach.Click
        Try
            Using dlg As New OpenFileDialog
                dlg.Title = "Anlage hinzufügen"
                dlg.Multiselect = True
                If dlg.ShowDialog(Me) = DialogResult.OK Then
                    For Each f As String In dlg.FileNames
                        Dim att As New MailAttachment
                        att.Name = System.IO.Path.GetFileName(f)
                        ' The whole file is read into memory at once and stored only when the mail
                        ' is saved; the name keeps just the file name.
                        att.Value = System.IO.File.ReadAllBytes(f)
                        ListAnlagen.Items.Add(att)
                    Next
                    isChanged = True
                End If
            End Using
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anlage hinzufügen")
        End Try
    End Sub

    Private Sub ListAnlagen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListAnlagen.KeyDown
        Try
            ' ENTF entfernt die markierte Anlage; eine gespeicherte wird mit ihrer Datei gelöscht
            If e.KeyCode = Keys.Delete AndAlso ListAnlagen.SelectedIndex >= 0 Then
                Dim att As MailAttachment = CType(ListAnlagen.SelectedItem, MailAttachment)
                ' A stored attachment needs confirmation and is then deleted at once from
                ' AnlagenOut and the store, not at the next save; an unsaved one is just dropped
                ' from the list.
                If att.AttachmentID > 0 Then
                    If Stg.sdsMessage("Möchten Sie die Anlage '" & att.Name & "' löschen?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Anlage") <> DialogResult.Yes Then Exit Sub
                    Stg.MailTransfer.MailDataLists.executeCommand("delete from AnlagenOut where id=" & att.AttachmentID.ToString, True)
                    AttachmentHandler.deleteAttachment(att.AttachmentID)
                End If
                ListAnlagen.Items.Remove(att)
                isChanged = True
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anlage")
        End Try
    End Sub

    Private Sub cmdAdressBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdressBook.Click
        Try
            Dim dv As New DataView(Stg.cdFaktura.DataSet1.Tables("Verbindungen"))
            ' The address book is limited to the preselected contact, if any.
            dv.RowFilter = RowFilterAdress
            Dim dlg As New dlgEMailAddress
            dlg.ListTo.addTo(ListTo)
            dlg.ListCC.addTo(ListCC)
            dlg.configureAdressSelection(dv, Me)
            ' The dialog works on copies of both lists; OK replaces them completely, and Cancel
            ' leaves them unchanged.
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                ListTo.clear()
                ListTo.addTo(dlg.ListTo)
                ListCC.clear()
                ListCC.addTo(dlg.ListCC)
                isChanged = True
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Adressen")
        End Try
    End Sub

    Private Sub txNewAdress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txNewAdress.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter is consumed, so it is not handled any further.
                e.Handled = True
                Dim adr As String = Trim(txNewAdress.Text)
                If adr = "" Then Exit Sub
                ' The only check is for an "@"; the option decides between CC and To.
                If Not adr.Contains("@") Then
                    Stg.sdsMessage("Ungültige EMail-Adresse: Zeichen '@' fehlt.", MsgBoxStyle.Exclamation, "E-Mail")
                    Exit Sub
                End If
                If optNewAdressCC.Checked Then
                    ListCC.addTo(adr, "")
                Else
                    ListTo.addTo(adr, "")
                End If
                txNewAdress.Text = ""
                isChanged = True
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "E-Mail")
        End Try
    End Sub

    ''' <summary>A chosen text template is inserted into the text at the cursor.</summary>
    Private Sub comboVorlage_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboVorlage.ValueChanged
        Try
            ' Ignored during construction, and for a value that is not numeric.
            If isLoading OrElse Not IsNumeric(comboVorlage.Value) Then Exit Sub
            ' Replaces the selected text, or inserts at the cursor when nothing is selected.
            Body.SelectedText = Stg.MailTransfer.MailDataLists.getStmMailTtext(CLng(comboVorlage.Value))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textvorlage")
        End Try
    End Sub

    Private Sub Text_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Betreff.ValueChanged, Body.ValueChanged
        If Not isLoading Then isChanged = True
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmMail_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If isChanged Then
                ' Yes saves after checking, and a failed check or save keeps the window open; No
                ' closes and drops the changes; Cancel keeps the window open.
                Dim res As DialogResult = Stg.sdsMessage("Möchten Sie die Änderungen an der E-Mail speichern?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "E-Mail")
                If res = DialogResult.Cancel Then
                    e.Cancel = True
                ElseIf res = DialogResult.Yes Then
                    If Not (checkMail(False) AndAlso saveMail()) Then e.Cancel = True
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "E-Mail")
        End Try
    End Sub

#End Region

End Class
