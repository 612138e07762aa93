''' <summary>
''' Shows one mail from a grid row and lets the user export or open its attachments. SetValue(row)
''' runs in a fixed order: it sets the layout and the header labels, renders the body either in
''' TextControl1 or in WebBrowser1, reads the To and CC rows and the attachment list through a new
''' clsDataEMail, and binds that list to GridAnlagen. The export and open paths find each stored
''' attachment through the handler's In or Out name functions, based on ActiveAttachmentDir.
''' IncomingMail and AttachmentArchive steer both the display and the exports, so they have to be
''' set before SetValue(row) or any export runs. The body helpers convert text through the two text
''' controls. They try RTF first, then HTML, then plain text. Every method catches its own
''' exceptions and passes the message to Stg.sdsMessage instead of rethrowing.
''' </summary>
Public Class templateMailPreview

    ''' <summary>
    ''' Replaced on each SetValue(row) and set to Nothing by SetValue(). It supplies the recipient
    ''' and attachment views for the mail being shown.
    ''' </summary>
    Private activeMail As clsDataEMail
    ''' <summary>
    ''' Id of the mail being shown, taken from the row's "id" cell. It is the key for the recipient
    ''' and attachment lookups.
    ''' </summary>
    Private MailID As Long
    ''' <summary>
    ''' Builds the path of a stored attachment from its id and a base directory. The In and Out
    ''' functions are chosen by IncomingMail.
    ''' </summary>
    Private AttmachmentHandler As New ElroVio.priveVio.drabetroMail.drabetroMailAttachmentHandler
    ''' <summary>
    ''' True selects the incoming variants everywhere: attachment paths, recipient and attachment
    ''' views, and the date label.
    ''' </summary>
    Public IncomingMail As Boolean = False
    ''' <summary>
    ''' When not empty, this replaces the default attachment directory for every lookup made through
    ''' ActiveAttachmentDir.
    ''' </summary>
    Public AttachmentArchive As String = String.Empty

#Region "Anlage Export"

#Region "Event Handler"


    ''' <summary>
    ''' Exports one attachment to a path the user picks, starting from the "aname" cell as the file
    ''' name. The copy overwrites the target because the save dialog has already handled that
    ''' choice. If ActiveAttachmentDir is empty, nothing happens and no message is shown.
    ''' </summary>
    Private Sub exportAnlage(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try

            Dim dlgxx As New SaveFileDialog
            dlgxx.Title = "Anlage exportieren"
            dlgxx.FileName = rw.Cells("aname").Value.ToString
            If dlgxx.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim sDir As String = ActiveAttachmentDir
                If sDir <> "" Then
                    ' The two branches differ only in which handler function builds the stored
                    ' path. CLng on a null or non-numeric id throws, and the catch reports it.
                    If IncomingMail Then
                        Dim fi As New IO.FileInfo(AttmachmentHandler.getAttachmentInName(CLng(rw.Cells("id").Value), sDir))
                        If fi.Exists Then
                            fi.CopyTo(dlgxx.FileName, True)
                        Else
                            Stg.sdsMessage("Die Datei konnte im Anlagenverzeichnis nicht gefunden werden.", MsgBoxStyle.Exclamation, Nothing)
                        End If
                    Else
                        Dim fi As New IO.FileInfo(AttmachmentHandler.getAttachmentOutName(CLng(rw.Cells("id").Value), sDir))
                        If fi.Exists Then
                            fi.CopyTo(dlgxx.FileName, True)
                        Else
                            Stg.sdsMessage("Die Datei konnte im Anlagenverzeichnis nicht gefunden werden.", MsgBoxStyle.Exclamation, Nothing)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Folder export used by the export-all and export-selected commands, with no dialog. A missing
    ''' file shows a message for this row only, and the calling loop goes on with the next row
    ''' because errors are caught here.
    ''' </summary>
    Private Sub exportAnlage(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal DirectoryName As String)
        Try

            Dim sDir As String = ActiveAttachmentDir
            If sDir <> "" Then
                If IncomingMail Then
                    Dim fi As New IO.FileInfo(AttmachmentHandler.getAttachmentInName(CLng(rw.Cells("id").Value), sDir))
                    If fi.Exists Then
                        ' GetFileName keeps only the last segment of the stored name, so the copy
                        ' lands directly in DirectoryName. getFreeFileName returns a name that
                        ' does not exist yet, so the overwrite flag matters only if a file appears
                        ' in between.
                        fi.CopyTo(getFreeFileName(DirectoryName, IO.Path.GetFileName(rw.Cells("aname").Value.ToString)), True)
                    Else
                        Stg.sdsMessage("Die Datei konnte im Anlagenverzeichnis nicht gefunden werden.", MsgBoxStyle.Exclamation, Nothing)
                    End If
                Else
                    Dim fi As New IO.FileInfo(AttmachmentHandler.getAttachmentOutName(CLng(rw.Cells("id").Value), sDir))
                    If fi.Exists Then
                        fi.CopyTo(getFreeFileName(DirectoryName, IO.Path.GetFileName(rw.Cells("aname").Value.ToString)), True)
                    Else
                        Stg.sdsMessage("Die Datei konnte im Anlagenverzeichnis nicht gefunden werden.", MsgBoxStyle.Exclamation, Nothing)
                    End If
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Probes candidate names until one does not exist. The counter is always added to the original
    ''' base name, so suffixes never stack. Example: if report.pdf and "report (1).pdf" exist, the
    ''' first pass gives "report (1).pdf", which exists, and the next pass returns "report (2).pdf".
    ''' </summary>
    Private Function getFreeFileName(ByVal DirectoryName As String, ByVal FileName As String) As String
        Dim sTarget As String = DirectoryName & "\" & FileName
        Dim i As Integer = 1
        While IO.File.Exists(sTarget)
            sTarget = DirectoryName & "\" & IO.Path.GetFileNameWithoutExtension(FileName) & " (" & i.ToString & ")" & IO.Path.GetExtension(FileName)
            i += 1
        End While
        Return sTarget
    End Function

    ''' <summary>
    ''' Copies a stored attachment to a per-attachment temp path and returns that full path. It
    ''' returns "" when the directory is empty, the stored file is missing or an error occurs, and
    ''' callers treat "" as nothing to open.
    ''' </summary>
    Private Function exportAnlageOpen(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow) As String

        Try
            Dim sDir As String = ActiveAttachmentDir
            Dim sRet As String = ""
            If sDir <> "" Then
                If IncomingMail Then
                    Dim fi As New IO.FileInfo(AttmachmentHandler.getAttachmentInName(CLng(rw.Cells("id").Value), sDir))
                    If fi.Exists Then

                        ' The temp location is always built under the default
                        ' MailDataLists.AttachmentDir, not ActiveAttachmentDir, even when an
                        ' archive is set. The folder and the file name are joined by plain
                        ' concatenation, with no separator added here.
                        sRet = AttmachmentHandler.getAttachmentTempInName(CLng(rw.Cells("id").Value), Stg.MailTransfer.MailDataLists.AttachmentDir) & IO.Path.GetFileName(rw.Cells("aname").Value.ToString)
                        Dim fInfo As New IO.FileInfo(sRet)
                        ' An existing temp copy is reused as is and is not refreshed from the
                        ' stored file.
                        If fInfo.Exists = False Then
                            ' CopyTo fails if the target folder is missing, so the folder is
                            ' created first. Create does nothing when the folder already exists.
                            Dim diA As New IO.DirectoryInfo(fInfo.Directory.FullName)
                            diA.Create()
                            fi.CopyTo(sRet)
                        End If
                    Else
                        Stg.sdsMessage("Die Datei konnte im Anlagenverzeichnis nicht gefunden werden.", MsgBoxStyle.Exclamation, Nothing)
                    End If
                Else
                    Dim fi As New IO.FileInfo(AttmachmentHandler.getAttachmentOutName(CLng(rw.Cells("id").Value), sDir))
                    If fi.Exists Then
                        ' Same steps as the incoming branch, but with the Out variants of the name
                        ' functions.
                        sRet = AttmachmentHandler.getAttachmentTempOutName(CLng(rw.Cells("id").Value), Stg.MailTransfer.MailDataLists.AttachmentDir) & IO.Path.GetFileName(rw.Cells("aname").Value.ToString)
                        Dim fInfo As New IO.FileInfo(sRet)
                        If fInfo.Exists = False Then
                            Dim diA As New IO.DirectoryInfo(fInfo.Directory.FullName)
                            diA.Create()
                            fi.CopyTo(sRet)
                        End If
                    Else
                        Stg.sdsMessage("Die Datei konnte im Anlagenverzeichnis nicht gefunden werden.", MsgBoxStyle.Exclamation, Nothing)
                    End If
                End If
            End If

            Return sRet
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return ""
        End Try

    End Function

#End Region

#End Region

#Region "Eigenschaften"
    
    ''' <summary>
    ''' Returns AttachmentArchive when it is set, otherwise the default attachment directory. An
    ''' empty result makes the export methods skip their work without a message.
    ''' </summary>
    Private ReadOnly Property ActiveAttachmentDir() As String
        Get
            Try
                If String.IsNullOrEmpty(AttachmentArchive) Then
                    Return Stg.MailTransfer.MailDataLists.AttachmentDir
                Else
                    Return AttachmentArchive
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Get
    End Property
#End Region

#Region "Design"

#Region "Methoden"
    ''' <summary>
    ''' Runs at the start of each SetValue(row), so the attachment group is set back to 290 by 145
    ''' for every mail shown.
    ''' </summary>
    Private Sub setDesign()
        Try

            With Me
                .groupAnlagen.Size = New Size(290, 145)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Passing True to Navigate opens the link target in a separate browser window, so the embedded
    ''' preview keeps its content.
    ''' </summary>
    Private Sub TextControl1_HypertextLinkClicked(ByVal sender As System.Object, ByVal e As TXTextControl.HypertextLinkEventArgs) Handles TextControl1.HypertextLinkClicked
        Try
            Cursor.Current = Cursors.WaitCursor
            WebBrowser1.Navigate(e.HypertextLink.Target, True)
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset on the error path as well, so a failed navigation does not leave
            ' the wait cursor showing.
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Sets the current selection of TextControl1 to fixed formatting. getBodyLoaded and
    ''' getBodyImagesLoaded call it before their first RTF load. Their fallback branches do not call
    ''' it.
    ''' </summary>
    Public Sub resetFontData()
        Try
            With TextControl1.Selection
                .Bold = False
                .FontName = "Arial"
                .FontSize = 220
                .ForeColor = Color.Black
                .Underline = TXTextControl.FontUnderlineStyle.None
                .Strikeout = False
                .TextBackColor = Color.White
                .Italic = False
                .ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Left
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a body into RTF text using the hidden TextControl2. It first parses the value as RTF
    ''' and falls back to parsing it as HTML. It returns "" only when both attempts fail.
    ''' </summary>
    Public Function getBodyString(ByVal value As String) As String
        Try
            With TextControl2
                .Clear()
                .Text = ""
                .Load(value, TXTextControl.StringStreamType.RichTextFormat)
                Dim data As Byte()
                data = Nothing
                Dim ss As New TXTextControl.SaveSettings
                ss.CssSaveMode = TXTextControl.CssSaveMode.None
                ss.CssFileName = ""
                ' Saves into a byte array so the RTF can be decoded with Encoding.Default.
                ' SetValue uses the same encoding when it turns strings back into bytes.
                .Save(data, TXTextControl.BinaryStreamType.RichTextFormat, ss)
                ' The control is cleared after the save, so TextControl2 holds no content between
                ' calls.
                .Clear()
                .Text = ""
                Return System.Text.Encoding.Default.GetString(data)
            End With
        Catch ex As Exception
            Try
                With TextControl2
                    .Load(value, TXTextControl.StringStreamType.HTMLFormat)
                    Dim data As Byte()
                    data = Nothing
                    Dim ss As New TXTextControl.SaveSettings
                    ss.CssSaveMode = TXTextControl.CssSaveMode.None
                    ss.CssFileName = ""
                    .Save(data, TXTextControl.BinaryStreamType.RichTextFormat, ss)
                    .Clear()
                    .Text = ""
                    Return System.Text.Encoding.Default.GetString(data)
                End With
            Catch ex1 As Exception
                Stg.sdsMessage(ex1.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try

        End Try
    End Function

    ''' <summary>
    ''' Produces HTML in three stages: the value as RTF, then the value reparsed as HTML, then the
    ''' value as plain text. Images are not loaded in the first two stages. If every stage fails,
    ''' the original value is returned unchanged, so the caller always gets a string.
    ''' </summary>
    Public Function BodyToHTML(ByVal value As String) As String
        Try
            With TextControl2
                .Clear()
                .Text = ""
                Dim data As String = ""
                Dim ss As New TXTextControl.SaveSettings
                Dim loadS As New TXTextControl.LoadSettings
                loadS.LoadImages = False
                .Load(value, TXTextControl.StringStreamType.RichTextFormat, loadS)
                ss.CssSaveMode = TXTextControl.CssSaveMode.None
                ss.CssFileName = ""
                .Save(data, TXTextControl.StringStreamType.HTMLFormat, ss)
                .Clear()
                .Text = ""
                Return data
            End With
        Catch ex As Exception

            Try
                With TextControl2
                    .Clear()
                    .Text = ""
                    Dim data As String = ""
                    Dim ss As New TXTextControl.SaveSettings
                    Dim loASd As New TXTextControl.LoadSettings
                    loASd.LoadImages = False
                    .Load(value, TXTextControl.StringStreamType.HTMLFormat, loASd)
                    ss.CssSaveMode = TXTextControl.CssSaveMode.None
                    ss.CssFileName = ""
                    .Save(data, TXTextControl.StringStreamType.HTMLFormat, ss)
                    .Clear()
                    .Text = ""
                    Return data
                End With
            Catch exSa As Exception
                Try
                    With TextControl2
                        .Clear()
                        .Text = ""
                        ' In the last stage the raw value is assigned as plain text. Any markup
                        ' left in it is kept as literal characters in the HTML output.
                        .Text = value
                        Dim data As String = ""
                        Dim ss As New TXTextControl.SaveSettings
                        ss.CssSaveMode = TXTextControl.CssSaveMode.None
                        ss.CssFileName = ""
                        .Save(data, TXTextControl.StringStreamType.HTMLFormat, ss)
                        .Clear()
                        .Text = ""
                        Return data
                    End With
                Catch exSd As Exception
                    Stg.sdsMessage(exSd.Message, MsgBoxStyle.OkOnly, "Text einlesen (HTML)")
                    Return value
                End Try

            End Try

        End Try
    End Function

    ''' <summary>
    ''' Loads the value into the visible TextControl1 with images and returns RTF. Every image is
    ''' set to save as data, so the returned RTF carries the image bytes. TextControl1 is not
    ''' cleared afterwards, so the loaded body stays on screen.
    ''' </summary>
    Public Function getBodyImagesLoaded(ByVal value As String) As String
        Try
            With TextControl1
                .Clear()
                .Text = ""
                resetFontData()
                Dim data As String = ""
                Dim ss As New TXTextControl.SaveSettings
                Dim lBody As New TXTextControl.LoadSettings
                lBody.LoadImages = True
                .Load(value, TXTextControl.StringStreamType.RichTextFormat, lBody)
                setImageSaveAsData()
                ss.CssSaveMode = TXTextControl.CssSaveMode.None
                ss.CssFileName = ""
                .Save(data, TXTextControl.StringStreamType.RichTextFormat, ss)
                Return data
            End With
        Catch ex As Exception

            Try
                With TextControl1
                    .Clear()
                    .Text = ""
                    Dim data As String = ""
                    Dim ss As New TXTextControl.SaveSettings
                    Dim lBody As New TXTextControl.LoadSettings
                    lBody.LoadImages = True
                    .Load(value, TXTextControl.StringStreamType.HTMLFormat, lBody)
                    ' An HTML load that yields no text from a non-empty input falls back to the
                    ' raw value, so the content is not lost. "And" evaluates both operands.
                    If value.Length > 0 And .Text.Length = 0 Then
                        .Text = value
                    End If
                    ' This must run after the load and before the save. Otherwise the images
                    ' loaded here would not be written as data.
                    setImageSaveAsData()
                    ss.CssSaveMode = TXTextControl.CssSaveMode.None
                    ss.CssFileName = ""
                    .Save(data, TXTextControl.StringStreamType.RichTextFormat, ss)
                    Return data
                End With
            Catch ex1 As Exception
                Try
                    With TextControl1
                        .Clear()
                        .Text = ""
                        ' Last fallback: the value is loaded as plain text and saved as RTF. If
                        ' this save also fails, the original value is returned.
                        .Text = value
                        Dim data As String = ""
                        Dim ss As New TXTextControl.SaveSettings
                        ss.CssSaveMode = TXTextControl.CssSaveMode.None
                        ss.CssFileName = ""
                        .Save(data, TXTextControl.StringStreamType.RichTextFormat, ss)
                        Return data
                    End With
                Catch ex2 As Exception
                    Stg.sdsMessage(ex2.Message, MsgBoxStyle.OkOnly, "Text einlesen (HTML)")
                    Return value
                End Try

            End Try
        End Try
    End Function

    ''' <summary>
    ''' Main display routine. It loads the body into TextControl1, which stays on screen, and
    ''' returns the same content as HTML. Whether images load depends on CFG.User.EMailLoadImages.
    ''' In the RTF case SetValue ignores the return value and uses only the display. In the browser
    ''' case only the returned HTML is used.
    ''' </summary>
    Public Function getBodyLoaded(ByVal value As String) As String
        Try
            With TextControl1
                .Clear()
                .Text = ""
                resetFontData()
                Dim data As String = ""
                Dim ss As New TXTextControl.SaveSettings
                Dim lBody As New TXTextControl.LoadSettings
                lBody.LoadImages = CFG.User.EMailLoadImages
                .Load(value, TXTextControl.StringStreamType.RichTextFormat, lBody)
                ss.CssSaveMode = TXTextControl.CssSaveMode.None
                ss.CssFileName = ""
                .Save(data, TXTextControl.StringStreamType.HTMLFormat, ss)
                Return data
            End With
        Catch ex As Exception

            Try
                With TextControl1
                    .Clear()
                    .Text = ""
                    Dim data As String = ""
                    Dim ss As New TXTextControl.SaveSettings
                    Dim lBody As New TXTextControl.LoadSettings
                    lBody.LoadImages = CFG.User.EMailLoadImages
                    .Load(value, TXTextControl.StringStreamType.HTMLFormat, lBody)
                    ' Same empty-result fallback as in getBodyImagesLoaded: an HTML load that
                    ' produced no text falls back to the raw value.
                    If value.Length > 0 And .Text.Length = 0 Then
                        .Text = value
                    End If
                    ss.CssSaveMode = TXTextControl.CssSaveMode.None
                    ss.CssFileName = ""
                    .Save(data, TXTextControl.StringStreamType.HTMLFormat, ss)
                    Return data
                End With
            Catch ex1 As Exception
                Try
                    With TextControl1
                        .Clear()
                        .Text = ""
                        .Text = value
                        Dim data As String = ""
                        Dim ss As New TXTextControl.SaveSettings
                        ss.CssSaveMode = TXTextControl.CssSaveMode.None
                        ss.CssFileName = ""
                        .Save(data, TXTextControl.StringStreamType.HTMLFormat, ss)
                        Return data
                    End With
                Catch ex2 As Exception
                    Stg.sdsMessage(ex2.Message, MsgBoxStyle.OkOnly, "Text einlesen (HTML)")
                    Return value
                End Try

            End Try
        End Try
    End Function

#Region "Methoden"

    ''' <summary>
    ''' Acts only on TextControl1's images. A save that follows then embeds the image data instead
    ''' of referring to it.
    ''' </summary>
    Private Sub setImageSaveAsData()
        Try
            With TextControl1
                If .Images.Count > 0 Then
                    For Each img As TXTextControl.Image In .Images
                        img.SaveMode = TXTextControl.ImageSaveMode.SaveAsData
                    Next
                End If

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Fills the preview from a grid row. The row must provide the columns id, subject, absender,
    ''' erstellt, body, and, depending on the branch, gesendet, bodytext and ishtml. An exception,
    ''' such as a missing column, stops the update partway and is reported with the caption given
    ''' here.
    ''' </summary>
    Public Sub SetValue(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            setDesign()
            ' The id is converted implicitly. A null id throws, so the body, recipients and
            ' attachments keep their previous state.
            MailID = rw.Cells("id").Value
            LabelBetreff.Text = rw.Cells("subject").Value.ToString
            LabelFrom.Text = rw.Cells("absender").Value.ToString

            ' Incoming mails show only the creation time. Outgoing mails prefer the sent time and
            ' fall back to the creation time. The cell's display Text is tested, so an empty cell
            ' clears the label.
            If IncomingMail Then
                If rw.Cells("erstellt").Text <> "" Then
                    LabelDatum.Text = "Vom: " & Format(rw.Cells("erstellt").Value, "dddd dd.MM.yyyy HH:mm")
                Else
                    LabelDatum.Text = ""
                End If
            Else
                If rw.Cells("gesendet").Text <> "" Then
                    LabelDatum.Text = "Gesendet: " & Format(rw.Cells("gesendet").Value, "dddd dd.MM.yyyy HH:mm")
                ElseIf rw.Cells("erstellt").Text <> "" Then
                    LabelDatum.Text = "Erstellt: " & Format(rw.Cells("erstellt").Value, "dddd dd.MM.yyyy HH:mm")
                Else
                    LabelDatum.Text = ""
                End If
            End If

            ' In browser mode the body type is detected from its start. A body longer than five
            ' characters that begins with "{\rtf", in any case, is shown on tab 0 in TextControl1.
            ' Any other longer body is converted by getBodyLoaded and streamed into WebBrowser1 on
            ' tab 1. A body of five characters or fewer is streamed raw. For example, "<html>…"
            ' goes through the conversion, and "" becomes an empty browser document.
            If CFG.User.EMailUseBrowser Then
                With rw.Cells("body")
                    If .Value.ToString.Length > 5 Then
                        If .Value.ToString.Substring(0, 5).ToLower = "{\rtf" Then
                            UltraTabControl1.Tabs(0).Selected = True
                            getBodyLoaded(rw.Cells("body").Value)
                        Else
                            UltraTabControl1.Tabs(1).Selected = True
                            Dim bits As Byte()
                            ' getBodyLoaded returns HTML, which is turned into bytes with
                            ' Encoding.Default, and WebBrowser1 reads that stream as its document.
                            bits = System.Text.Encoding.Default.GetBytes(getBodyLoaded(rw.Cells("body").Value.ToString))
                            Dim bhl As New ElroVio.priveVio.sdsHandler.BinaryHandler
                            WebBrowser1.DocumentStream = bhl.MemoryStreamFromByte(bits)
                        End If
                    Else
                        UltraTabControl1.Tabs(1).Selected = True
                        Dim bits As Byte()
                        bits = System.Text.Encoding.Default.GetBytes(rw.Cells("body").Value.ToString)
                        Dim bhl As New ElroVio.priveVio.sdsHandler.BinaryHandler
                        WebBrowser1.DocumentStream = bhl.MemoryStreamFromByte(bits)
                    End If
                End With
            Else
                ' Without the browser, tab 0 is always used. An ishtml value of 2 switches the
                ' source to the bodytext column, and a DBNull body empties TextControl1.
                UltraTabControl1.Tabs(0).Selected = True
                If rw.Cells("ishtml").Value = 2 Then
                    getBodyLoaded(rw.Cells("bodytext").Value.ToString)
                Else
                    If Not IsDBNull(rw.Cells("body").Value) Then
                        getBodyLoaded(rw.Cells("body").Value)
                    Else
                        TextControl1.Text = ""
                    End If
                End If
            End If


            ' A new data object is created for each mail, replacing the one from the previous
            ' call.
            activeMail = New clsDataEMail

            ' ---------------------------------------------------------------------
            ' Empfänger und CC Adressen anzeigen
            ' ---------------------------------------------------------------------
            Dim dvTo As DataView = Nothing
            If IncomingMail Then  ' Maileingang
                dvTo = activeMail.MailInTo(MailID)
            Else  ' Mailausgang
                dvTo = activeMail.MailOutTo(MailID)
            End If


            ' The same view is filtered twice, first for To rows and then for CC rows. Each label
            ' shows only the first matching row, so a mail with three To recipients shows just the
            ' first. Entries with a non-blank name are shown as "name <address>", others as the
            ' address alone.
            dvTo.RowFilter = "cc=0"
            If dvTo.Count > 0 Then
                If Trim(dvTo.Item(0).Item("ename").ToString) <> "" Then
                    LabelTo.Text = dvTo.Item(0).Item("ename") & " <" & dvTo.Item(0).Item("eadress") & ">"
                Else
                    LabelTo.Text = dvTo.Item(0).Item("eadress")
                End If
            Else
                LabelTo.Text = ""
            End If
            dvTo.RowFilter = "cc<>0"
            If dvTo.Count > 0 Then
                If Trim(dvTo.Item(0).Item("ename").ToString) <> "" Then
                    LabelCC.Text = dvTo.Item(0).Item("ename") & " <" & dvTo.Item(0).Item("eadress") & ">"
                Else
                    LabelCC.Text = dvTo.Item(0).Item("eadress")
                End If
                ' The CC caption is shown only when there is a CC row, so an empty CC line never
                ' has a caption.
                LabelCCCaption.Visible = True
            Else
                LabelCC.Text = ""
                LabelCCCaption.Visible = False
            End If

            ' Datatable mit Anlagen anzeigen
            Dim dvAnl As DataView = Nothing
            If IncomingMail Then
                dvAnl = activeMail.MailInAttachmentsPreview(MailID)
            Else
                dvAnl = activeMail.MailOutAttachmentsPreview(MailID)
            End If
            ' The dropdown is visible only when there is at least one attachment. The tooltip uses
            ' the singular only for exactly one, so zero gives the plural form.
            GridAnlagen.DataSource = dvAnl
            DropDownAnlagen.Visible = dvAnl.Count > 0
            Dim ttp As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            If dvAnl.Count = 1 Then
                ttp.ToolTipText = dvAnl.Count.ToString & " Anlage"
            Else
                ttp.ToolTipText = dvAnl.Count.ToString & " Anlagen"
            End If
            UltraToolTipManager1.SetUltraToolTip(DropDownAnlagen, ttp)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Vorachau")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the preview, used when no mail is selected. MailID, the grid's data source and the
    ''' selected tab are not changed here. The dropdown is hidden, and so is the CC caption.
    ''' </summary>
    Public Sub SetValue()
        Try
            activeMail = Nothing
            WebBrowser1.DocumentStream = Nothing
            TextControl1.Text = ""
            LabelCC.Text = ""
            LabelBetreff.Text = ""
            LabelDatum.Text = ""
            LabelFrom.Text = ""
            LabelTo.Text = ""


            LabelCC.Text = ""
            LabelCCCaption.Visible = False
            DropDownAnlagen.Visible = False


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Vorachau")
        End Try
    End Sub

#Region "Gridevents"
    ''' <summary>
    ''' Copies the attachment to its temp path and opens it through Process.Start, which uses the
    ''' file's associated application. An empty path means exportAnlageOpen has already reported the
    ''' problem, so nothing is started.
    ''' </summary>
    Private Sub GridAnlagen_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridAnlagen.DoubleClickRow
        Try
            If e.Row.IsDataRow Then
                Dim fiInfo As String = exportAnlageOpen(e.Row)
                If fiInfo <> "" Then
                    Dim tmpProg As System.Diagnostics.Process = System.Diagnostics.Process.Start(fiInfo)
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Only the "aname" column stays visible, with no headers or row selectors. Extended selection
    ''' lets cmdExportATM work on several rows at once.
    ''' </summary>
    Private Sub GridAnlagen_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridAnlagen.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns, False)

            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            With e.Layout.Bands(0)
                .ColHeadersVisible = False
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With
            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns
                If col.Key = "aname" Then
                Else
                    col.Hidden = True
                End If
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Eventhandler"
    ''' <summary>
    ''' exportATM exports the active row through the save dialog. exportAllATM exports every data
    ''' row into one chosen folder, where getFreeFileName keeps files with the same name apart. The
    ''' dialog is parented to the containing form.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolbarsManagerPreview1.ToolClick
        Try
            If e.Tool.Key = "exportATM" Then
                If Not IsNothing(GridAnlagen.ActiveRow) Then
                    If GridAnlagen.ActiveRow.IsDataRow Then
                        exportAnlage(GridAnlagen.ActiveRow)
                    End If
                End If
            ElseIf e.Tool.Key = "exportAllATM" Then
                With GridAnlagen
                    If .Rows.Count > 0 Then
                        Dim fDia As New FolderBrowserDialog
                        If fDia.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                            For Each rw As Infragistics.Win.UltraWinGrid.UltraGridRow In .Rows
                                If rw.IsDataRow Then
                                    exportAnlage(rw, fDia.SelectedPath)
                                End If
                            Next
                        End If
                    End If
                End With

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' When any rows are selected, even just one, they are exported to a chosen folder. Only when
    ''' nothing is selected does the active row go through the single-file save dialog.
    ''' </summary>
    Private Sub cmdExportATM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportATM.Click
        Try
            With GridAnlagen
                If .Selected.Rows.Count > 0 Then
                    Dim fDia As New FolderBrowserDialog
                    If fDia.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                        For Each rw As Infragistics.Win.UltraWinGrid.UltraGridRow In .Selected.Rows
                            If rw.IsDataRow Then
                                exportAnlage(rw, fDia.SelectedPath)
                            End If
                        Next
                    End If
                Else
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.IsDataRow Then
                            exportAnlage(.ActiveRow)
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

    Private Sub UltraPictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraPictureBox1.Click

    End Sub
#End Region
End Class
