' Handles the document actions of the print form: importing a file into TextControl1, saving to
' the task archive, over the existing file or through a save dialog, and mailing the content as
' PDF or Word. It also reacts to the text control's events. DocProperties carries the file name,
' stream type and document name between these steps. blChange marks unsaved edits:
' TextControl1_Changed sets it, a load or file save clears it, and the template double-click
' prompt reads it. enableArchiv switches archive mode on by filling TaskItem and showing the
' archive group box, whose visibility UseSaveToArchive mirrors.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid


Partial Public Class Druck
    Inherits System.Windows.Forms.Form

    ' neu 20.5.2015

    ''dirty-Flag:

#Region "Vorgänge"
    Public Sub Importieren()
        Try
            ' No further method is called on the handler; the outcome of the open is read straight
            ' from its Fileparameters after construction, so a failed or cancelled open leaves
            ' DocProperties unchanged.
            Dim OeffnenHandler = New priveVio.drabetroHandler.OpenTextFileHandler(TextControl1, DocProperties.DocumentFileType)
            With OeffnenHandler
                If .Fileparameters.LoadSaveResult = True Then
                    DocProperties.DocumentStreamType = .Fileparameters.LoadSettings.LoadedStreamType
                    ' An empty LoadedFile updates only the stream type and keeps the previous file
                    ' name and the current blChange value.
                    If .Fileparameters.LoadSettings.LoadedFile <> "" Then
                        DocProperties.DocumentFileName = .Fileparameters.LoadSettings.LoadedFile
                        blChange = False
                    End If
                    ' In archive mode the status bar panels are left as they are.
                    If UseSaveToArchive = False Then DocumentInfo()
                End If

            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the document was stored by one of three routes: archive, overwrite or
    ''' dialog. ToType "" or "asused" keeps the current target, while "htm" or "pdf" skip the first
    ''' two routes. Example: Speichern("pdf") sets typ to PDF and goes straight to saveFileT.
    ''' </summary>
    Public Function Speichern(Optional ByVal ToType As String = "") As Boolean
        Try

            ' The archive route is taken only in archive mode with the archive check box ticked.
            ' The whole document is stored on TaskItem as internal Unicode bytes under the name
            ' from DokNameArchiv.
            If (ToType = "" Or ToType = "asused") And UseSaveToArchive And UltraCheckArchiv.Checked Then
                ' A blank or whitespace-only name aborts with False, without saving, and puts the
                ' focus in the name box with its text selected.
                If String.IsNullOrEmpty(Trim(DokNameArchiv.Text)) Then
                    sdsMessage("Bitte tragen Sie eine Bezeichnung für das Dokument ein.", MsgBoxStyle.Exclamation)
                    DokNameArchiv.Focus()
                    DokNameArchiv.SelectAll()
                    Return False
                End If
                Dim dat() As Byte = Nothing
                TextControl1.Save(dat, TXTextControl.BinaryStreamType.InternalUnicodeFormat)
                TaskItem.speichern(DokNameArchiv.Text, dat)
                DocProperties.DocumentName = DokNameArchiv.Text
                ' After storing, the task list in frmL is rechecked for the same owner type and
                ' owner ID.
                frmL.checkTaskOwnerList(TaskItem.OwnerType, TaskItem.OwnerID)
                Return True

            End If

            ' The overwrite route is used only when DocumentFileName points to an existing file;
            ' that file is saved in place with the remembered stream type and no dialog.
            If (ToType = "" Or ToType = "asused") Then
                If sdsFile.FileFunctions.FileExist(DocProperties.DocumentFileName) Then
                    Dim st As New TXTextControl.SaveSettings
                    ' HTML output gets a fixed CssSaveMode value; other stream types use default
                    ' SaveSettings.
                    If DocProperties.DocumentStreamType = TXTextControl.StreamType.HTMLFormat Then
                        st.CssSaveMode = CType(32768, TXTextControl.CssSaveMode)
                    End If
                    TextControl1.Save(DocProperties.DocumentFileName, DocProperties.DocumentStreamType, st)
                    blChange = False
                    Return True
                End If
            End If

            ' The dialog route is reached when no existing file matched or a format was requested;
            ' typ starts from the current file type and is overridden only for "htm" and "pdf".
            Dim typ = DocProperties.DocumentFileType
            If ToType = "htm" Then
                typ = typeFile.TXTextControlHTML
            ElseIf ToType = "pdf" Then
                typ = typeFile.PDF
            End If

            ' On success, the stream type, file type and path chosen in the dialog replace the
            ' previous values in DocProperties.
            Dim Save = saveFileT(TextControl1, DocProperties.DocumentName, typ, True)
            If Save.LoadSaveResult = True Then
                With DocProperties
                    .DocumentStreamType = Save.SaveSettings.SavedStreamType
                    .DocumentFileType = Save.DocFormat
                    .DocumentFileName = Save.SaveSettings.SavedFile
                    ' The view mode depends only on whether the saved stream is HTML; both modes
                    ' are set by raw enum values.
                    If .DocumentStreamType = TXTextControl.StreamType.HTMLFormat Then
                        TextControl1.ViewMode = CType(1024, TXTextControl.ViewMode)
                    Else
                        TextControl1.ViewMode = CType(256, TXTextControl.ViewMode)
                    End If
                End With

                DocumentInfo()
                blChange = False
                Return True
            End If

            ' The dialog was not completed, so DocProperties and blChange stay as they were.
            Return False

        Catch ex As Exception
            sdsMessage(ex.Message, , "Datei speichern")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' key selects the export format; any key other than mail_pdf, mail_doc or mail_docx does
    ''' nothing.
    ''' </summary>
    Private Sub ToMail(ByVal key As String)
        Try
            ' A document name is required because it is passed to TxtContentToMail together with
            ' the file extension and the owner contact.
            If String.IsNullOrEmpty(Trim(DocProperties.DocumentName)) Then
                sdsMessage("Bitte speichern Sie das Dokument vor dem Versenden.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            With DocProperties
                If key = "mail_pdf" Then
                    ' Each branch serialises the current content through toStream into a memory
                    ' stream of the chosen binary format.
                    TxtContentToMail(toStream(TXTextControl.BinaryStreamType.AdobePDF), ".pdf", _
                        .OwnerContact, .DocumentName)
                ElseIf key = "mail_doc" Then
                    TxtContentToMail(toStream(TXTextControl.BinaryStreamType.MSWord), ".doc", _
                       .OwnerContact, .DocumentName)
                ElseIf key = "mail_docx" Then
                    TxtContentToMail(toStream(TXTextControl.BinaryStreamType.WordprocessingML), ".docx", _
                      .OwnerContact, .DocumentName)
                End If
            End With


        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    Private Sub DocProperties_DocumentNameChanged(ByVal sender As Object, ByVal e As priveVio.TextDocumentProperties.DocumentNameChangedEventArgs) Handles DocProperties.DocumentNameChanged
        Try
            ' The form caption follows every document name change, including the one made by an
            ' archive save.
            Me.Text = e.NewName
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>showing Information&data  in Statusbar
    '''</summary>
    ''' <param name="selectPfad"></param>
    ''' <remarks></remarks>
    Public Sub DocumentInfo(Optional ByVal selectPfad As Boolean = True)
        Try
            With UltraStatusBar1
                ' When selectPfad is False, the path panel keeps its text and only the format
                ' panel is refreshed.
                If selectPfad = True Then .Panels.Item("Pfad").Text = DocProperties.DocumentFileName
                .Panels.Item("Format").Text = DocProperties.DocumentStreamType.ToString

            End With

        Catch ex As Exception
            sdsMessage(ex.Message, , "Dokument-Typ")
        End Try
    End Sub
    ''' <summary>
    ''' Fills two standard placeholders of this form's text control: TDate gets the current date in
    ''' the global date format, and Pgw gets a single Chr(12) character.
    ''' </summary>
    Public Sub fillStandardPLH()
        Try
            PlatzhalterFill(TextControl1, "TDate", Format(Now, CFG.Globale.formatStringDatum), False, False)
            PlatzhalterFill(TextControl1, "Pgw", Chr(12), False, False)
        Catch ex As Exception
            sdsMessage(ex.Message, , "Standard-Felder")
        End Try
    End Sub
    ''' <summary>
    ''' Sets isPrintInBack and minimises the form, then runs a tab control action that is given as a
    ''' raw enum value.
    ''' </summary>
    Public Sub showAtBack()
        Try
            isPrintInBack = True
            Me.WindowState = FormWindowState.Minimized
            UltraTabControl1.PerformAction(CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlAction))

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Has an effect only when the Correspondence feature is on. A name longer than 255 characters
    ''' is cut, so a 300-character name keeps its first 255. With TaskID 0 the archive check box is
    ''' shown, and with a positive TaskID the in-archive label is shown instead.
    ''' </summary>
    Public Sub enableArchiv(ByVal DocName As String, ByVal TaskValue As clsDataTask.clsTaskItem)
        Try
            If AppFeatures.Correspondence = True Then
                TaskItem = TaskValue
                LabelArchiv.Text = TaskValue.OwnerName
                If DocName.Length > 255 Then
                    DokNameArchiv.Text = DocName.Substring(0, 255)
                Else
                    DokNameArchiv.Text = DocName
                End If
                UltraCheckArchiv.Visible = TaskItem.TaskID = 0
                LabelInArchiv.Visible = TaskItem.TaskID > 0
                ' Shows the archive group box, which is the archive-mode flag checked by Speichern
                ' and Importieren.
                UseSaveToArchive = True
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Registers the new task ID with mdiText and switches the form from the archive check box to
    ''' the in-archive label, the same state enableArchiv sets for a positive TaskID.
    ''' </summary>
    Private Sub TaskItem_NewTaskRowAdded(ByVal sender As Object, e As clsDataTask.clsTaskItem.NewTaskRowAddedEventArgs) Handles TaskItem.NewTaskRowAdded
        Try
            mdiText.ArchivAddItem(e.NewID, Me)
            UltraCheckArchiv.Visible = False
            LabelInArchiv.Visible = True
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Daten"
    Public Property tpDruck As sdsDeclarations.typDruckBeleg
        Get
            Return BelegTypIndex
        End Get
        Set(value As sdsDeclarations.typDruckBeleg)
            Try
                BelegTypIndex = value
                ' Only Brief and Blanko show the LoadDV toolbar tool; every other type hides it.
                If value = sdsDeclarations.typDruckBeleg.Brief Or value = sdsDeclarations.typDruckBeleg.Blanko Then
                    UltraToolbarsManager1.Tools.Item("LoadDV").SharedProps.Visible = True
                Else
                    UltraToolbarsManager1.Tools.Item("LoadDV").SharedProps.Visible = False

                End If

            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Expands the template panel and selects explorer bar group Tp. The grid is bound only while
    ''' it has no data source: to StmVorlagen rows of Typ 4 or 5, sorted by type and name. The
    ''' selector loads letter templates only if it has not loaded them yet.
    ''' </summary>
    Private Sub showTemplates(ByVal Tp As Integer)
        Try
            SplitContainer1.Panel1Collapsed = False

            Dim grdV As DataView
            If IsNothing(UltraGridTXB.DataSource) Then
                UltraGridTXB.ResetDisplayLayout()
                grdV = New DataView(cdFaktura.DataSet1.Tables("StmVorlagen"))
                grdV.RowFilter = "Typ=4 or Typ=5"
                grdV.Sort = "Typ, Bezeichnung"
                lockDataview(grdV)
                UltraGridTXB.DataSource = grdV
                UltraGridTXB.Rows(0).CellAppearance.Image = Nothing

            End If
            With SdsTextTemplateSelector1
                If .isLoaded = False Then
                    .UltraGrid1.Text = ""

                    .loadTemplates(sdsDeclarations.DruckVorlagenStruktur.Brief)

                End If
            End With

            UltraExplorerBar1.Groups(Tp).Selected = True

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "Auswahl Templates"
    ''' <summary>
    ''' newDoc starts a fresh document from the selected template. Any other index first reads the
    ''' Betreff, Anschrift and Anrede placeholders, so those values can go into a new letter
    ''' (addDoc) or be refilled after the content is replaced.
    ''' </summary>
    Private Sub selectDV(ByVal index As typeSetTemplate)
        Try
            If index = typeSetTemplate.newDoc Then
                TextDocumentNew(SdsTextTemplateSelector1.selectedTemplateValue)
            Else
                Dim betr = PlatzhalterRead(TextControl1, "Betreff")
                Dim anschrift = PlatzhalterRead(TextControl1, "Anschrift")
                Dim anrede = PlatzhalterRead(TextControl1, "Anrede")

                If index = typeSetTemplate.addDoc Then
                    Dim NewDocName = DokNameArchiv.Text
                    ' The name is cut to 250 characters before "-neu" is appended, which keeps it
                    ' within the 255 limit of enableArchiv. Example: a 260-character name becomes
                    ' its first 250 characters plus "-neu", 254 in all.
                    If NewDocName.Length > 250 Then
                        NewDocName = NewDocName.Substring(0, 250) & "-neu"
                    Else

                        NewDocName = NewDocName & "-neu"
                    End If

                    Dim doc = getLetterNew(SdsTextTemplateSelector1.selectedTemplateValue, anschrift, anrede, betr, NewDocName)
                    ' The new letter gets a fresh task item with the current task type, owner ID
                    ' and owner type, rather than sharing TaskItem.
                    If Not IsNothing(TaskItem) Then
                        With TaskItem
                            Dim ta As New clsDataTask.clsTaskItem(.TaskType, .OwnerID, .OwnerType)
                            doc.enableArchiv(NewDocName, ta)
                        End With
                    End If
                Else
                    ' Replace path: the template is loaded into this control, the page format is
                    ' reread and the standard placeholders are filled. Then only the saved values
                    ' that are not blank are written back.
                    loadTXT(TextControl1, SdsTextTemplateSelector1.selectedTemplateValue)
                    readPageFormat()
                    modDruck.fillStandardPLH(TextControl1)

                    If Not String.IsNullOrEmpty(Trim(betr)) Then PlatzhalterFill(TextControl1, "Betreff", betr, False, False)

                    If Not String.IsNullOrEmpty(Trim(anrede)) Then PlatzhalterFill(TextControl1, "Anrede", anrede, False, False)

                    If Not String.IsNullOrEmpty(Trim(anschrift)) Then PlatzhalterFill(TextControl1, "Anschrift", anschrift, False, False)

                End If
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "Event-handling Selector"
    ''' <summary>
    ''' Asks for confirmation only when there are unsaved changes, and returns on Cancel; otherwise
    ''' it calls selectDV with addDoc.
    ''' </summary>
    Private Sub SdsTextTemplateSelector1_TemplateDoubleClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SdsTextTemplateSelector1.TemplateDoubleClicked
        Try
            If blChange = True Then
                Dim a = sdsMessage("Möchten Sie das aktuelle Dokument überschreiben?", MsgBoxStyle.OkCancel)
                If a = Windows.Forms.DialogResult.Cancel Then Exit Sub

            End If
            selectDV(typeSetTemplate.addDoc)

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub
#End Region

#Region "Events TextControl"
    ''' <summary>
    ''' Archive mode has no separate field; it is the visibility of the archive group box.
    ''' </summary>
    Private Property UseSaveToArchive As Boolean
        Get
            Return UltraGroupBoxArchiv.Visible
        End Get
        Set(value As Boolean)
            UltraGroupBoxArchiv.Visible = value
        End Set
    End Property
    ''' <summary>Unterdokument (z.b. Etiketten)als Stream(Dimension 1D) zurückgeben; dieser 
    ''' kann per Streamdokument(fr_???).printDocument in TextControl als Startdokumnt geladen werden
    ''' </summary>
    ''' <param name="typ">Dateityp</param>
    ''' <returns>memorystream</returns>
    ''' <remarks>bestimmte Optionen (wie im Haauptdokument) werden geerbt</remarks>
    Public Function toStream(ByVal typ As TXTextControl.BinaryStreamType) As System.IO.MemoryStream
        Try
            ' Save fills the byte array in the requested format, and the array is then wrapped in
            ' a memory stream; on an error Nothing is returned after the message.
            Dim datStream() As Byte = Nothing
            TextControl1.Save(datStream, typ)
            Return streamMemoryFromByte(datStream)
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return Nothing
        End Try
    End Function

    Private Sub SdsPrintCopiesDialog1_ExecutePrint(ByVal sender As Object, ByVal e As sdsPrintCopiesDialog.sdsPrintCopiesEventArgs) Handles SdsPrintCopiesDialog1.ExecutePrint
        Try
            printTextControl(TextControl1, e, DocProperties.DocumentName)

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    Private Sub TextControl1_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.Changed
        Try
            ' The Seite placeholder receives the page count only while no content is being loaded.
            If isLoadingContent = False Then PlatzhalterFill(TextControl1, "Seite", CStr(TextControl1.Pages), False, True)
            getFontSettings()  ''Statusleisten-Bausteine aktualisieren
            showPageInfo()
            ' blChange is set only when a file path is shown in the status bar or the form's Tag
            ' is "TV", so edits to an unsaved document without that tag do not mark it as changed.
            If UltraStatusBar1.Panels.Item("Pfad").Text <> "" Or Me.Tag = "TV" Then
                blChange = True
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cursor in HeadereFooter: kopf&fußzeilen-Menue aktivieren
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextControl1_HeaderFooterActivated(ByVal sender As System.Object, ByVal e As TXTextControl.HeaderFooterEventArgs) Handles TextControl1.HeaderFooterActivated
        Try
            ' While the caret is in a header or footer, formatKUF is enabled and that header or
            ' footer is kept in txtHuF; the deactivated handler reverses both.
            UltraToolbarsManager1.Tools.Item("formatKUF").SharedProps.Enabled = True
            txtHuF = e.HeaderFooter

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    Private Sub TextControl1_HeaderFooterDeactivated(ByVal sender As Object, ByVal e As TXTextControl.HeaderFooterEventArgs) Handles TextControl1.HeaderFooterDeactivated
        Try
            UltraToolbarsManager1.Tools.Item("formatKUF").SharedProps.Enabled = False
            txtHuF = Nothing
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub TextControl1_ImageRightClicked(ByVal sender As Object, ByVal e As TXTextControl.ImageEventArgs) Handles TextControl1.ImageRightClicked
        Try
            TextControl1.ImageAttributesDialog()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub


    Private Sub TextControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextControl1.KeyDown
        Try
            getFontSettings()
            ' Alt+A or F3 scrolls the caret into view and opens popComboTXB at the caret position.
            If (e.KeyCode = Keys.A And e.Alt) Or e.KeyCode = Keys.F3 Then
                ScrollIntoView(TextControl1)
                ' The caret location and ScrollLocation are in twips: the scroll offset is
                ' subtracted and the result divided by TwipsPerPixel. Example: a caret at 3000
                ' twips, scrolled by 1500, at 15 twips per pixel lands 100 pixels into the
                ' control.
                Dim pt = New Point(CType(TextControl1.InputPosition.Location, Size))
                pt.Offset(-TextControl1.ScrollLocation.X, -TextControl1.ScrollLocation.Y)
                popComboTXB.Show(TextControl1.PointToScreen(New Point(CInt(pt.X / TwipsPerPixel), _
                    CInt(pt.Y / TwipsPerPixel))))
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    Private Sub TextControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextControl1.MouseDown
        Try
            getFontSettings()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                With TextControl1
                    ' The right-click menu depends on the current position: a text field takes
                    ' precedence over a table, and otherwise the edit menu is used.
                    If Not .TextFields.GetItem Is Nothing Then
                        UltraToolbarsManager1.SetContextMenuUltra(TextControl1, "menPLH")
                    ElseIf Not .Tables.GetItem Is Nothing Then
                        UltraToolbarsManager1.SetContextMenuUltra(TextControl1, "menTBL")
                    Else
                        UltraToolbarsManager1.SetContextMenuUltra(TextControl1, "menEdit")
                    End If
                End With

            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub TextControl1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextControl1.MouseMove
        Try
            ' Font settings are refreshed during mouse moves only while the left button is held,
            ' as when selecting text.
            If e.Button = Windows.Forms.MouseButtons.Left Then getFontSettings()

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub TextControl1_PageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.PageChanged
        Try
            showPageInfo()
        Catch ex As Exception
            sdsMessage(ex.Message, , "Seite")
        End Try
    End Sub

    Private Sub TextControl1_PageFormatChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.PageFormatChanged
        Try
            readPageFormat()
        Catch ex As Exception
            sdsMessage(ex.Message, , "Seitenformat")
        End Try
    End Sub

    ''' <summary>
    ''' A section change rereads the page format in the same way as a page format change.
    ''' </summary>
    Private Sub TextControl1_SectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.SectionChanged
        Try
            readPageFormat()
        Catch ex As Exception
            sdsMessage(ex.Message, , "Seitenformat (Section)")
        End Try

    End Sub

    Private Sub TextControl1_TableCreated(ByVal sender As System.Object, ByVal e As TXTextControl.TableEventArgs) Handles TextControl1.TableCreated
        Try
            ' Keeps the new table as activeTBL before forwarding the same event args through
            ' TableCreated1.
            activeTBL = e.Table
            RaiseEvent TableCreated1(e)
        Catch ex As Exception
            sdsMessage(ex.Message, , "Druckdokument: Tabelle erstellen")
        End Try
    End Sub

    Private Sub TextControl1_TableFormatChanged(ByVal sender As Object, ByVal e As TXTextControl.TableEventArgs) Handles TextControl1.TableFormatChanged
        Try
            Dim tb = e.Table


        Catch ex As Exception
            sdsMessage(ex.Message, , "Druckdokument: Tabellenformat")
        End Try
    End Sub

    Private Sub TextControl1_TextFrameDoubleClicked(ByVal sender As Object, ByVal e As TXTextControl.TextFrameEventArgs) Handles TextControl1.TextFrameDoubleClicked
        Try
            ' Double-clicking a text frame opens the same editing path as the formatTXF tool key.
            editTXF("formatTXF")

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Rollt das Textfenster so, dass die Einfügemarke sichtbar ist (vor dem Öffnen einer Auswahl an
    ''' der Einfügemarke).
    ''' </summary>
    Private Sub ScrollIntoView(ByVal T As TXTextControl.TextControl)
        Try
            T.ScrollToCaret()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

End Class
