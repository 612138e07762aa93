' Drives the mail list form's grid of incoming, draft or outgoing mails and the actions launched
' from it. The shared activeList value picks the behaviour throughout: which store is saved after
' edits and deletes, which preview or print method runs, which columns show and how they are
' captioned. Edit forms opened by editMail and responseMail are non-modal and report back only
' through MailEdit_FormClosing, which refreshes the grid and keeps the last saved sender account
' in DefaultMailOutKonto. AutoSave lets code-driven row updates skip the save prompt in
' BeforeRowUpdate, and WartungsIndex is raised for edits of existing mails and for each deleted
' row.
Imports System.Net.Mail
Imports Infragistics.Win.UltraWinGrid
Imports Stg = SDSStandard
Imports SGrid = SDSStandard.SDSGrid
Imports templateTextControl = SDSStandard.templateTextControl.templateTextControl
Imports iglist = ElroVio.IGValueList.IGValueList

Partial Public Class frmMailinglist
    Inherits System.Windows.Forms.Form

    'Wartung

    'aktuelles Konto

    'InMailings

    '--------------------------------------------------------------

#Region "interne Funktionen"

    '###################################################
    '# Druckvorschau öffnen
    Private Sub openPrintPreview()
        ' The preview form is opened only for a data row and is shown before its content is
        ' filled. The incoming list uses the incoming print method, and every other list type
        ' (drafts and outgoing) uses the outgoing one.
        Try
            'aktuelle Zeile ermitteln
            If Not IsNothing(UltraGrid1.ActiveRow) Then
                Dim rw As UltraGridRow = UltraGrid1.ActiveRow
                If rw.IsDataRow Then
                    Dim ppw As New frmMailPreview
                    ppw.Show()
                    If activeList = typMailingList.Eingang Then
                        ppw.printPreviewIncomingMail(UltraGrid1.ActiveRow)
                    Else
                        ppw.printPreviewOutMail(UltraGrid1.ActiveRow)
                    End If
                End If

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    '###################################################
    '# Email bearbeiten oder neue Erstellen
    Private Sub editMail(ByVal ID As Long)
        ' An ID of 0 opens an empty editor. Only a positive ID counts toward WartungsIndex. Any
        ' negative ID falls into the new-mail branch and gets the default sender account.
        Try
            Dim ObjMF As New frmMail(ID) 'wenn ID = 0 neue Email
            If ID > 0 Then 'Index bei neuer Email nicht erhöhen
                WartungsIndex += 1
            Else
                'konto nicht überschreiben wenn edit
                ObjMF.SenderKonto = DefaultMailOutKonto
            End If
            ' The handler is attached before Show because the editor is non-modal. Its result
            ' reaches this form only when it closes.
            AddHandler ObjMF.FormClosing, AddressOf MailEdit_FormClosing
            ObjMF.Show()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    '###################################################
    '# Antwort auf markierte EMail
    Private Sub responseMail()
        'aktuelle Zeile ermitteln

        Try
            ' Builds a reply as a new mail (ID 0) without going through editMail. So WartungsIndex
            ' is not raised and no sender account is preset. The active row's sender becomes the
            ' recipient with an empty display name, and the subject gets the prefix "Antwort: ".
            With UltraGrid1
                If Not IsNothing(.ActiveRow) Then
                    If .ActiveRow.IsDataRow Then
                        'neue Email anlegen
                        Dim ObjMF As New frmMail(0)

                        'Betreff
                        ObjMF.Betreff.Text = "Antwort: " & .ActiveRow.Cells("subject").Value.ToString

                        'Adresse auffüllen wenn möglich
                        ObjMF.addToAdress(.ActiveRow.Cells("absender").Value.ToString, "")
                        ' As in editMail, the closing handler is how a saved reply updates the
                        ' grid and DefaultMailOutKonto.
                        AddHandler ObjMF.FormClosing, AddressOf MailEdit_FormClosing
                        ObjMF.Show()
                    End If
                End If
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    '###################################################
    '# Funktion zum versenden eines Mailouts
    Private Sub sendMail(ByVal rw As UltraGridRow)
        ' Turns one outgoing grid row into a sending package. First the sender account row is
        ' looked up from the "absender" cell, then the subject and body are set, then the
        ' recipients and attachments are added. Only after all of that is the package handed to
        ' Stg.MailTransfer.sendMail. Any exception along the way skips the hand-over, so a mail is
        ' never passed on half-built.
        Try
            'bulkmail wenn spalte "dn" numerisch  wenn nicht deaktif
            'dn kann auch als statusvalue betractet werden

            'absender konto ermitteln ------------------------------------------------------
            Dim srow As DataRow = Stg.MailTransfer.MailDataLists.rowKontoFromName(rw.Cells("absender").Value.ToString)

            ' Without a matching account row nothing is built, and the user sees a warning
            ' instead.
            If IsNothing(srow) Then
                Stg.sdsMessage("Das Absender-Konto konnte nicht gefunden werden.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' Any numeric "dn" value marks the package as bulk. For example, dn = -1 gives True
            ' and DBNull gives False. The row's "id" is passed along with it.
            Dim _isBulk As Boolean = False
            If IsNumeric(rw.Cells("dn").Value) Then _isBulk = True

            'Emailversand Paket  erstallen und in Collection Übertragen
            Dim eBme As New priveVio.drabetroMail.drabetroMailSendingPackage(srow, CLng(rw.Cells("id").Value), _isBulk)

            'clsData initialisieren für Adressen an facCollectionEmail übergeben
            Dim EMData As New clsDataEMail

            'Mail selber erstellen
            With eBme.MailMsg
                'Betreff definieren
                .Subject = rw.Cells("subject").Value.ToString

                'Body definieren und Format erstellen
                Dim _f As templateTextControl.templateTextFormat = rw.Cells("ishtml").Value
                ' Only the PlainText format produces a plain body. Every other stored format value
                ' is sent as HTML.
                If _f = templateTextControl.templateTextFormat.PlainText Then
                    .IsBodyHtml = False
                Else
                    .IsBodyHtml = True
                End If
                .Body = rw.Cells("body").Value.ToString
            End With

            'Empfänger abarbeiten und in MailSendung schreiben
            Dim dvOut As DataView = EMData.MailOutTo(rw.Cells("id").Value)
            ' Each recipient row whose "cc" is 0 goes to To, and any other value goes to CC. For
            ' example, cc = 1 puts the address in CC.
            If dvOut.Count > 0 Then
                For i As Integer = 0 To dvOut.Count - 1
                    ' The MailAddress constructor rejects a malformed address by throwing. The
                    ' outer Catch then shows the message, and the mail is not sent.
                    Dim maAdr As New System.Net.Mail.MailAddress(CStr(dvOut(i).Item("eadress")), CStr(dvOut(i).Item("ename")))
                    If dvOut(i).Item("cc") = 0 Then
                        eBme.MailMsg.To.Add(maAdr)
                    Else
                        eBme.MailMsg.CC.Add(maAdr)
                    End If
                Next
            End If

            'Anhänge abarbeiten und in Mailsendung schreiben
            Dim MailAnhang As DataView = EMData.MailOutAttachments(rw.Cells("id").Value)

            ' Stored attachment files live under generated names in the attachment directory.
            ' getAttachmentOutName builds that stored path from the attachment id, and the "aname"
            ' value is then set as the name the recipient sees.
            If MailAnhang.Count > 0 Then
                'beim versand werden die anhänge in den ursprünglichen namen kopiert...
                'anhänge werden fortlaufend gespeichert und unter neuem namen abgelegt
                'hier muss nun der index des anhangs in den namen prefix umgewandelt und kopiert werden
                'Pfad des Anlagenverzeichnises aufbauen
                Dim sFile As String = Stg.MailTransfer.MailDataLists.AttachmentDir
                ' An empty attachment directory aborts the send before any file is touched. This
                ' check applies only when the mail has attachments.
                If sFile = "" Then
                    Stg.sdsMessage("Das EMail konnte nicht versendet werden: kein gültiges Anlagenverzeichnis gefunden.", MsgBoxStyle.Exclamation, rw.Cells("subject").Value.ToString)
                    Exit Sub
                End If
                For i As Integer = 0 To MailAnhang.Count - 1
                    'neuen Filenamen für Array zusammenbauen
                    Dim neFilename As String = AttachmentHandler.getAttachmentOutName(MailAnhang(i).Item("id"), sFile)
                    Dim att As New System.Net.Mail.Attachment(neFilename)
                    att.Name = MailAnhang(i).Item("aname").ToString
                    eBme.MailMsg.Attachments.Add(att)
                Next
            End If

            Stg.MailTransfer.sendMail(eBme)

        Catch ex As Exception
            ' The cursor is reset to the default only on this failure path, before the error is
            ' shown with the caption "Mail versenden".
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail versenden")
        End Try
    End Sub
    '###################################################
    '# Eigenschaft senderKonto speichern - EMail senden
    Private Sub MailEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Acts only when the editor reports a save and its ID is positive. For the outgoing and
        ' draft lists, the active row's preview is refreshed if it is the saved mail; otherwise
        ' suchRow is called with the saved id. DefaultMailOutKonto takes the editor's sender
        ' account for every list type, so the next new mail starts with it. Exceptions are
        ' swallowed without a message, so nothing here can interrupt the editor's closing.
        Try
            Dim frm As frmMail = CType(sender, Global.ElroVio.frmMail)

            If frm.hasSaved Then
                If frm.ID > 0 Then
                    If activeList <> typMailingList.Eingang Then

                        'geänderte Zeile neu Laden
                        If Not IsNothing(UltraGrid1.ActiveRow) Then
                            ' Compares the cell value with the editor's ID directly. This needs a
                            ' numeric "id" cell.
                            If UltraGrid1.ActiveRow.Cells("id").Value = frm.ID Then
                                showPreview(UltraGrid1.ActiveRow)
                            Else
                                Call SGrid.suchRow(UltraGrid1, "id", frm.ID.ToString, False, True)
                            End If
                        Else
                            Call SGrid.suchRow(UltraGrid1, "id", frm.ID.ToString, False, True)
                        End If

                    End If

                    'nur neu laden wenn vollständig gespeichert
                    DefaultMailOutKonto = frm.SenderKonto
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    '###################################################
    '# MailAdress in clipboard kopieren
    '#    Parameter optional showForm  als boolean
    Private Sub clipSender(Optional ByVal showForm As Boolean = False)
        ' With showForm False, the sender's displayed cell text goes to the clipboard. With True,
        ' the address dialog opens modally, prefilled with that text. Clipboard.SetText throws on
        ' an empty string, so a row with a blank sender ends in the Catch message rather than an
        ' empty clipboard.
        Try
            With UltraGrid1
                If Not IsNothing(.ActiveRow) Then
                    If .ActiveRow.IsDataRow Then
                        If showForm Then
                            'neue Email anlegen
                            Dim ObjMF As New dlgEMailAddress
                            'wenn es eingangsmail wird neues Kontakt erstellen, sonst Mailoutto
                            ObjMF.initialAddNewAdress(.ActiveRow.Cells("absender").Text.ToString)
                            ObjMF.ShowDialog(Me)

                        Else
                            System.Windows.Forms.Clipboard.SetText(.ActiveRow.Cells("absender").Text.ToString)
                        End If
                    End If
                End If
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

    '###################################################
    '# Zeile in Grid1 ausgewählt
    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        ' A data row shows its preview, while a non-data row clears it. The row counter in the
        ' status bar is refreshed afterwards in both cases.
        Try

            'aktuelle Zeile ermitteln
            With UltraGrid1.ActiveRow
                If .IsDataRow Then
                    'Vorschau noch anzeigen
                    showPreview(UltraGrid1.ActiveRow)
                Else
                    showPreview(Nothing)
                End If
            End With
            countGrid1()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Filtering changes how many rows pass, so the status bar count is rebuilt.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowFilterChanged(ByVal sender As Object, ByVal e As AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        Try
            countGrid1()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    '###################################################
    '# eine oder mehrere Zeilen nach löschen noch mal speichern
    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As EventArgs) Handles UltraGrid1.AfterRowsDeleted
        ' Persists the deletion to the store that matches the active list. Attachment files and
        ' address rows were already removed in BeforeRowsDeleted. The preview is cleared because
        ' it may still show a deleted mail.
        Try
            If activeList = typMailingList.Eingang Then
                cdEingang.speichernMailIn()
            Else
                Stg.MailTransfer.MailDataLists.speichernMailOut()
            End If
            showPreview(Nothing)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    '###################################################
    '# Zeile geändert
    Private Sub UltraGrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        ' Saves first and then shows the updated row, so the preview reflects the stored values.
        ' This also runs for the code-driven update in UltraGrid1_ClickCell.
        Try

            'Änderung speichern
            If activeList = typMailingList.Eingang Then
                cdEingang.speichernMailIn()
            Else
                Stg.MailTransfer.MailDataLists.speichernMailOut()
            End If

            showPreview(e.Row)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    '###################################################
    '# Vor Lösch - Anforderung Bestätigung einholen
    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted

        ' The grid's built-in prompt is switched off and replaced by a German one. For example, 3
        ' selected rows give "Möchten Sie 3 markierte Zeilen jetzt endgültig löschen?". Cancel
        ' stops the whole deletion. On OK, each mail's attachment files are removed through
        ' AttachmentHandler, then its attachment and address rows are deleted by mail id. The mail
        ' rows themselves leave with the grid's own deletion and are saved in
        ' UltraGrid1_AfterRowsDeleted.
        Try
            e.DisplayPromptMsg = False

            Dim sMSg As String = ""
            If e.Rows.Length = 1 Then
                sMSg = "Möchten Sie die aktuelle Zeile jetzt endgültig löschen?"
            Else
                sMSg = "Möchten Sie " & e.Rows.Length.ToString & " markierte Zeilen jetzt endgültig löschen?"
            End If

            If Stg.sdsMessage(sMSg, MsgBoxStyle.OkCancel) = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            Else
                ' Löschzeilen durchlaufen und attachments löschen
                For Each row As UltraGridRow In e.Rows
                    ' The attachment id list is read before the delete statements below run for
                    ' this mail id. Incoming and outgoing lists use different tables and different
                    ' file-deletion methods.
                    Dim EMData As New clsDataEMail
                    If activeList = typMailingList.Eingang Then
                        'incoming
                        'lösche alle anlagen
                        Dim Aliste As DataTable = EMData.MailInAttachmentsPreview(row.Cells("id").Value).Table
                        If Aliste.Rows.Count > 0 Then
                            For i As Integer = 0 To Aliste.Rows.Count - 1
                                AttachmentHandler.deleteAttachmentIncoming(Aliste.Rows(i).Item("id"))
                            Next
                        End If
                        Aliste = Nothing
                        'lösche alle adressen
                        'lösche mailen selber
                        EMData.executeCommand("delete from AnlagenIn where mid=" & CLng(row.Cells("id").Value).ToString, True)
                        EMData.executeCommand("delete from ToIn where mid=" & CLng(row.Cells("id").Value).ToString, True)
                    Else
                        'outgoing
                        'lösche alle anlagen
                        Dim Aliste As DataTable = EMData.MailOutAttachmentIdList(row.Cells("id").Value)
                        If Aliste.Rows.Count > 0 Then
                            For i As Integer = 0 To Aliste.Rows.Count - 1
                                AttachmentHandler.deleteAttachment(Aliste.Rows(i).Item("id"))
                            Next
                        End If
                        Aliste = Nothing
                        'lösche adressen
                        EMData.executeCommand("delete from AnlagenOut where mid=" & CLng(row.Cells("id").Value).ToString, True)
                        EMData.executeCommand("delete from ToOut where mid=" & CLng(row.Cells("id").Value).ToString, True)
                    End If
                Next

                ' WartungsIndex rises by the number of confirmed rows. This happens only when the
                ' user did not cancel.
                WartungsIndex += e.Rows.Length
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub
    '###################################################
    '# Vor  Änderungs - Anforderung Bestätigung einholen
    Private Sub UltraGrid1_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles UltraGrid1.BeforeRowUpdate
        ' The prompt is skipped while AutoSave is True, which is how UltraGrid1_ClickCell commits
        ' its own change silently. Cancelling here means UltraGrid1_AfterRowUpdate does not run,
        ' so nothing is saved.
        Try
            If Not AutoSave Then
                If Stg.sdsMessage("Wollen Sie die Änderungen speichern?", MsgBoxStyle.OkCancel) = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub
    '###################################################
    '# Klick in Spalte zur Aufruf von diversen Dialogen
    Private Sub UltraGrid1_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles UltraGrid1.ClickCell
        ' Only a "dodn" cell holding -1 opens the confirmation dialog. Per the existing comment, 0
        ' and 1 are locked states, so clicks on them do nothing. After OK, the row's "dn" cell is
        ' cleared to DBNull and the row is committed with AutoSave raised around Update. That way
        ' BeforeRowUpdate does not ask, and AfterRowUpdate saves and refreshes the preview.
        Try
            With e.Cell
                'Lesebestätigung anfordern zeigen
                If .Column.Key = "dodn" Then
                    If IsNumeric(.Value) Then 'bei wert 0 gesendet oder 1 gelesen 0 udn 1 gesperrt
                        If .Value = -1 Then 'frage noch nicht gestellt
                            Dim Frm As New dlgEMailConfirm(.Row.Cells("subject").Value.ToString, CStr(.Row.Cells("absender").Value), .Row.Cells("id").Value)
                            If Frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                'löschen
                                .Row.Cells("dn").Value = System.DBNull.Value
                                'Update triggern
                                AutoSave = True
                                .Row.Update()
                                AutoSave = False
                            End If
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    '###################################################
    '# doppel klick in Grid1 um im Bearbeitenmodus e  zu öffnen
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Incoming mails only open the preview. For the other lists, a DBNull "gesendet" marks an
        ' unsent mail, which opens in the editor by its id. A mail with a send date opens in the
        ' preview instead, so sent mails are not edited.
        Try
            If (e.Row.IsDataRow) Then
                'neue Emails beendgültig angelegt?
                If activeList = typMailingList.Eingang Then
                    openPreview(e.Row)
                Else
                    'prüfen ob gesendet oder neu
                    If IsDBNull(e.Row.Cells("gesendet").Value) Then
                        editMail(e.Row.Cells("id").Value)
                    Else
                        openPreview(e.Row)
                    End If
                End If
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    '###################################################
    '# Layout des Grids von jedem Benutzer einstellen
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' Without a saved user layout, a standard layout is built: vertical bands, extended row
        ' selection, and date columns capped at 100 px. Otherwise the saved layout is loaded. In
        ' both cases the filter settings and the column rules below are applied afterwards, so
        ' visibility and captions follow activeList rather than the saved layout.
        Try

            'gespeichertes Layout des Benutzers laden
            If IsNothing(CFG.User.layoutGridEMail) Then

                'standard
                Call SGrid.StandardGridLayout(e.Layout, AutoFitStyle.None, True)
                UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical

                With e.Layout.Override
                    .SelectTypeRow = SelectType.Extended
                End With

                For Each c As UltraGridColumn In e.Layout.Bands(0).Columns
                    If c.Key = "erstellt" Then
                        Call SGrid.standardCellFormat(c, True)
                        c.MaxWidth = 100
                    ElseIf c.Key = "gesendet" Then
                        Call SGrid.standardCellFormat(c, True)
                        c.MaxWidth = 100
                    End If
                Next
            Else
                UltraGrid1.DisplayLayout.Load(CFG.User.layoutGridEMail)
            End If

            'einstellungen Zeilen filterbar 
            With e.Layout.Override
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .FilterUIType = FilterUIType.FilterRow
                .FilterOperandStyle = FilterOperandStyle.Combo
                .FilterClearButtonAppearance.Image = Stg.frmL.IcoFilterClear
            End With

            ' The "dodn" column gets its value list before the column loop, which then passes it
            ' to UltragridLayoutDispositionNote.
            iglist.addValueListEmailConfirmation(e.Layout, "dodn")

            ' Each column gets the standard filter, and every column not named here is hidden.
            ' Visibility depends on the list: "erstellt" shows only for drafts, "gesendet" only
            ' outside drafts, "an" outside the incoming list, "absender" only for incoming, and
            ' "dn" only for outgoing. For example, a draft list shows "subject", "erstellt" and
            ' "an", while "absender", "gesendet" and "dn" are hidden.
            For Each c As UltraGridColumn In e.Layout.Bands(0).Columns
                Call SGrid.standardColFilter(c)
                If c.Key = "subject" Then
                    Call SGrid.standardCellFormat(c, True)
                    c.Header.Caption = "Betreff"
                    c.Width = 300
                    c.CellActivation = Activation.Disabled
                ElseIf c.Key = "erstellt" Then
                    c.CellActivation = Activation.Disabled
                    c.MinWidth = 55
                    c.Hidden = Not (activeList = typMailingList.Entwurf)
                ElseIf c.Key = "gesendet" Then
                    c.CellActivation = Activation.Disabled
                    c.MinWidth = 55
                    c.Hidden = (activeList = typMailingList.Entwurf)
                ElseIf c.Key = "an" Then
                    Call SGrid.standardCellFormat(c, True)
                    c.Header.Caption = "An"
                    c.MinWidth = 35
                    c.Width = 200
                    c.Hidden = (activeList = typMailingList.Eingang)
                ElseIf c.Key = "absender" Then
                    Call SGrid.standardCellFormat(c, True)
                    c.Header.Caption = "Absender"
                    c.MinWidth = 35
                    c.Width = 200
                    c.Hidden = Not (activeList = typMailingList.Eingang)
                ElseIf c.Key = "dodn" Then
                    UltragridLayoutDispositionNote(c)
                ElseIf c.Key = "dn" Then
                    If activeList = typMailingList.Ausgang Then
                        UltragridLayoutDispositionNote(c)
                        c.Hidden = False
                    Else
                        c.Hidden = True
                    End If
                Else
                    c.Hidden = True
                End If
            Next

            ' Date captions depend on the list: the incoming list gets "Vom"/"Empfangen", and
            ' every other list gets "Erstellt"/"Gesendet".
            For Each cl As UltraGridColumn In e.Layout.Bands(0).Columns
                If cl.Key = "erstellt" Then
                    If activeList = typMailingList.Eingang Then
                        cl.Header.Caption = "Vom"
                    Else
                        cl.Header.Caption = "Erstellt"
                    End If
                ElseIf cl.Key = "gesendet" Then
                    If activeList = typMailingList.Eingang Then
                        cl.Header.Caption = "Empfangen"
                    Else
                        cl.Header.Caption = "Gesendet"
                    End If
                End If
            Next


        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    '###################################################
    '# MouseOver über Zelle
    Private Sub UltraGrid1_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseEnterElement
        ' GetContext returns Nothing when the mouse is not over a cell, so other elements are
        ' ignored. The tooltip is set only for a -1 value in "dodn" or "dn" and is not cleared for
        ' other values.
        Try
            'Control ermitteln
            Dim c As Infragistics.Win.UltraWinGrid.UltraGridCell = CType(e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell)), Infragistics.Win.UltraWinGrid.UltraGridCell)
            'wenn eine Cell geholt werden kann
            If Not IsNothing(c) Then
                If c.Column.Key = "dodn" Or c.Column.Key = "dn" Then
                    If IsNumeric(c.Value) Then
                        If c.Value = -1 Then
                            c.ToolTipText = "Lesebestätigung angefordert"
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    '###################################################
    '# Grid 1 zählen und anzahl der sichtbaren zeilen angeben
    Private Sub countGrid1()
        ' Compares all top-level rows with those passing the filter. For example, 1 of 1 gives "1
        ' Zeile", 12 of 12 gives "12 Zeilen", and 5 of 12 gives "5 von 12 Zeilen". A single row
        ' hidden by the filter gives "0 von 1 Zeilen", and an empty grid blanks the panel.
        Try
            With UltraGrid1.Rows
                If .Count > 0 Then
                    Dim tCount As Integer = .Count
                    Dim fCount As Integer = .FilteredInRowCount

                    If tCount = 1 And fCount = 1 Then
                        Me.UltraStatusBar1.Panels("Anzahl").Text = "1 Zeile"
                    ElseIf tCount = fCount Then
                        Me.UltraStatusBar1.Panels("Anzahl").Text = tCount.ToString & " Zeilen"
                    Else
                        Me.UltraStatusBar1.Panels("Anzahl").Text = fCount.ToString & " von " & tCount.ToString & " Zeilen"
                    End If
                Else
                    Me.UltraStatusBar1.Panels("Anzahl").Text = ""
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

End Class
