' Opens text documents in one shared MDI text window, fills their placeholder fields, and prints
' or mails them. Each opening routine first calls initializeMdiText to get the parent window, then
' creates a Druck form and loads content from a template string, the archive, a configured
' template or a file. It then fills standard placeholders through fillStandardPLH, reads the page
' format, activates the ribbon tab and applies the user zoom. druckT and printTextControl switch
' the isCopy placeholder so that later print passes carry the copy caption, and they clear it
' again afterwards. The mail routines check the mail configuration before opening frmMail with an
' attachment. Errors are shown through drabetroMessage and are not passed on to callers.
Imports System
Imports System.IO
Imports System.Reflection

Imports System.Drawing.Printing
Imports TXTextControl
Imports System.Data.SqlClient
Imports System.Drawing

Partial Module modDruck

    ''' <summary>
    ''' bereitet neuen Brief zur Anzeige vor.
    ''' </summary>
    Public Function getLetterNew(ByVal TemplateValue As String, _
                                 ByVal cKunde As ElroVio.priveVio.sdsAdressen.AdressCombination, _
                                 ByVal Address As String, _
                                 ByVal Anrede As String, _
                                 ByVal Betreff As String, _
                                 ByVal Caption As String) As Druck
        ' Any exception, from window creation, template loading or placeholder filling, is shown
        ' to the user, and the function then returns Nothing, so callers must check the result
        ' before using the form.
        Try
            Dim lTemplateID As Long = 0


            ' The MDI parent must exist before MdiParent is assigned below; initializeMdiText
            ' creates it on first use or when the previous one was disposed.
            initializeMdiText()


            Dim myDoc As New Druck()

            With myDoc
                .Tag = "Druck"
                .DocProperties.DocumentName = Caption
                .tpDruck = typDruckBeleg.Brief
                .MdiParent = mdiText

                .Show()
            End With

            ' A non-blank TemplateValue takes precedence. Because of Trim, a value of only spaces
            ' counts as empty and falls through to the configured letter template.
            If Not String.IsNullOrEmpty(Trim(TemplateValue)) Then
                TxT.loadTXT(myDoc.TextControl1, TemplateValue)
            Else
                Dim myTemplate As New PrintingTemplates
                With myTemplate
                    ' Looks up the template ID configured for letter documents. If that template
                    ' does not load, the default template for typDruckBeleg.Brief is tried, and if
                    ' neither loads, the form stays empty but placeholders are still processed.
                    .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Brief))
                    If Not .isTemplateLoaded Then
                        lTemplateID = 1
                        .getDefaultTemplate(typDruckBeleg.Brief)
                    End If

                    If .isTemplateLoaded Then
                        TxT.loadTXT(myDoc.TextControl1, .Vorlage)
                    End If
                End With

            End If


            ' Einstellungen vorbelegen
            With myDoc
                ' Runs after any template content has been loaded into the control.
                .readPageFormat()

                '----------------------------------------------------------------------------------------------
                ' Anschrift ergänzen
                '----------------------------------------------------------------------------------------------
                TxT.PlatzhalterFill(.TextControl1, "Anschrift", Address, False, False)

                ' Placeholders are filled by field name. Anschrift, Anrede and Betreff receive the
                ' caller's strings, and fillStandardPLH then adds the date, page, page break and
                ' copy fields.
                TxT.PlatzhalterFill(.TextControl1, "Anrede", Anrede, False, False)
                TxT.PlatzhalterFill(.TextControl1, "Betreff", Betreff, False, False)
                fillStandardPLH(.TextControl1)
               
                '----------------------------------------------------------------------------------------------
                ' neue Kontaktfelder ergänzen 
                '----------------------------------------------------------------------------------------------
                Dim FMngr As New sdsFormularBaustein.clsFieldManager()
                ' Contact fields are filled from the given address combination after the fixed
                ' placeholders are in place.
                FMngr.fillContactFileds(.TextControl1, cKunde)

                ' Places the caret one character past the end of the Anrede field's text. For
                ' example, a field starting at 200 whose text is 19 characters long puts the caret
                ' at 220. Without an Anrede field the caret is left where it was.
                Dim myFld As TextField = TxT.PlatzhalterGetField(.TextControl1, "Anrede")
                If Not IsNothing(myFld) Then
                    .TextControl1.Selection.Start = myFld.Start + myFld.Text.Length + 1

                End If

                .activateRibbonTab()
                .setUserZoomfactor()
            End With
            ' On success the caller receives the form, which is already shown inside the MDI
            ' parent.
            Return myDoc

        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, "Brief laden")
            getLetterNew = Nothing
        End Try
    End Function


    ''' <summary>
    '''Brief direkt aus Archiv bereit stellen 
    ''' </summary>
    Public Sub getLetterArchiv(ByVal BT As Byte(), ByVal Bezeichnung As String, ByVal eTask As ElroVio.clsDataTask.clsTaskItem)
        ' Errors are only reported to the user; the caller gets no result either way.
        Try
            '----------------------------------------------------------------------------------------------
            ' laden aus Archiv 
            '----------------------------------------------------------------------------------------------
            initializeMdiText()

            ' A new form is created only when ArchivOpenForm returns False for this task ID. When
            ' it returns True, nothing further happens here, so the same archived task is not
            ' opened in a second window.
            If mdiText.ArchivOpenForm(eTask.TaskID) = False Then

                Dim myDoc As New Druck()

                With myDoc
                    .Tag = "Druck"
                    .DocProperties.DocumentName = Bezeichnung
                    .MdiParent = mdiText
                    ' Only tasks with a positive ID are registered with the parent, so a task with
                    ' ID 0 or less is opened in a new window each time.
                    If eTask.TaskID > 0 Then
                        mdiText.ArchivAddItem(eTask.TaskID, myDoc)
                    End If

                    .Show()
                    .tpDruck = typDruckBeleg.Brief
                    ' The archived bytes are read as RTF. Unlike getLetterNew, no placeholders are
                    ' filled, so the stored content is displayed unchanged.
                    .TextControl1.Load(BT, StreamType.RichTextFormat)
                    .readPageFormat()
                    .enableArchiv(Bezeichnung, eTask)
                    .activateRibbonTab()
                    .setUserZoomfactor()


                End With
            End If
        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, "Brief laden")
        End Try
    End Sub

    ''' <summary>
    ''' Creates a document from the template configured for blank documents. If that template does
    ''' not load, the document stays empty but still gets standard placeholders, page format and,
    ''' when enabled, the archive setup.
    ''' </summary>
    Public Sub TextDocumentNew()

        Try
            '------------------------------------------------------------------------------------------
            ' neues Dokument erstellen 
            '------------------------------------------------------------------------------------------
            initializeMdiText()

            Dim myDoc As New Druck()
            Dim myTemplate As New PrintingTemplates

            With myDoc
                .Tag = "Druck"
                ' The form is shown and hidden again right away while content is prepared. It is
                ' shown a second time at the end, after the MDI parent and document name are set.
                .Show()
                .Visible = False

            End With

            With myTemplate
                .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Blanko))
                If .isTemplateLoaded Then
                    TxT.loadTXT(myDoc.TextControl1, .Vorlage)
                End If
            End With

            ' Einstellungen vorbelegen
            With myDoc
                .readPageFormat()

                fillStandardPLH(.TextControl1)

                ' MdiParent is set only after loading, whereas getLetterNew sets it before
                ' showing. The generated name that follows counts the parent's MDI children at
                ' that moment, with this form already among them.
                .MdiParent = mdiText

                '----------------------------------------------------------------------------------------------
                ' Archivzuordnung  vorbereiten
                '----------------------------------------------------------------------------------------------
                .DocProperties.DocumentName = "Dokument " & mdiText.MdiChildren.Length.ToString


                ' When task archiving is enabled, a new Notiz task item with ID 0 and owner Archiv
                ' is attached under the generated document name.
                If CFG.Globale.TaskArchivEnabled Then
                    Dim eTask As New clsDataTask.clsTaskItem(clsDataTask.TypTask.Notiz, 0, clsDataTask.typTaskOwner.Archiv)
                    myDoc.enableArchiv(myDoc.DocProperties.DocumentName, eTask)
                End If


                .Show()
                .activateRibbonTab()
                .setUserZoomfactor()
            End With

        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as the parameterless overload, but the content comes straight from
    ''' TemplateValue. The string goes to loadTXT without the blank check that getLetterNew applies.
    ''' </summary>
    Public Sub TextDocumentNew(ByVal TemplateValue As String)

        Try
            '----------------------------------------------------------------------------------------------
            ' neues Dokument erstellen 
            '----------------------------------------------------------------------------------------------
            initializeMdiText()

            Dim myDoc As New Druck()

            With myDoc
                .Tag = "Druck"
                .Show()
                .Visible = False

            End With

            TxT.loadTXT(myDoc.TextControl1, TemplateValue)

            ' Einstellungen vorbelegen
            With myDoc
                .readPageFormat()

                fillStandardPLH(.TextControl1)

                .MdiParent = mdiText

                '----------------------------------------------------------------------------------------------
                ' Archivzuordnung  vorbereiten
                '----------------------------------------------------------------------------------------------
                .DocProperties.DocumentName = "Dokument " & mdiText.MdiChildren.Length.ToString
                If CFG.Globale.TaskArchivEnabled Then
                    Dim eTask As New clsDataTask.clsTaskItem(clsDataTask.TypTask.Notiz, 0, clsDataTask.typTaskOwner.Archiv)
                    myDoc.enableArchiv(myDoc.DocProperties.DocumentName, eTask)
                End If
                .Show()
                .activateRibbonTab()
                .setUserZoomfactor()
            End With

        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub TextDocumentOpen(ByVal e As txtFileParameters)

        ' Loading is delegated to OpenTextFileHandler, which works on the form's TextControl with
        ' the given parameters. The outcome is read back from its Fileparameters.
        Try
            '----------------------------------------------------------------------------------------------
            ' Textdokument öffnen 
            '----------------------------------------------------------------------------------------------
            initializeMdiText()

            Dim myDoc As New Druck()

            With myDoc
                .Tag = "Druck"
                .Show()
                .MdiParent = mdiText
            End With

            Dim eOpen As New priveVio.drabetroHandler.OpenTextFileHandler(myDoc.TextControl1, e)

            With eOpen
                ' The stream type is recorded whenever loading succeeded. The file name is stored
                ' and blChange cleared only when a file name was reported; otherwise blChange
                ' keeps its previous value.
                If .Fileparameters.LoadSaveResult = True Then
                    myDoc.DocProperties.DocumentStreamType = .Fileparameters.LoadSettings.LoadedStreamType
                    If .Fileparameters.LoadSettings.LoadedFile <> "" Then
                        myDoc.DocProperties.DocumentFileName = .Fileparameters.LoadSettings.LoadedFile
                        myDoc.blChange = False
                    End If

                End If
            End With

            With myDoc
                ' These steps run even when loading did not succeed, so the form stays open with
                ' whatever content the control holds.
                .DocumentInfo(True)
                .readPageFormat()
                .activateRibbonTab()
                .setUserZoomfactor()
            End With


        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub TaskToMail(ByVal doktyp As BinaryStreamType, ByVal TaskID As Long, ByVal ext As String)
        Try
            ' Everything else requires a configured mail database. If checkMailDB(False) fails,
            ' the user is told to set up a mail account first.
            If MailTransfer.MailDataLists.checkMailDB(False) Then
                Dim eTask As New ElroVio.clsDataTask.clsTaskReader(TaskID)
                If eTask.TaskExists Then
                    ' Only letter tasks can be mailed; any other task type stops here with a
                    ' message.
                    If eTask.TaskType <> clsDataTask.TypTask.Brief Then
                        drabetroMessage("Derzeit können nur Briefe direkt per Mail vesendet werden.", MsgBoxStyle.Exclamation, Nothing)
                        Exit Sub
                    End If

                    Cursor.Current = Cursors.WaitCursor

                    ' A clsDruck instance serves only to convert the task's RTF content into the
                    ' requested stream type for the attachment. isLoadingContent is True only
                    ' while that content is being loaded.
                    Dim myDoc As New clsDruck(typDruckBeleg.ohne, False, True)
                    With myDoc.frmD
                        .isLoadingContent = True
                        .TextControl1.Load(eTask.ContentValue, StreamType.RichTextFormat)
                        .isLoadingContent = False
                    End With
                    Cursor.Current = Cursors.Default

                    Dim eMail As New frmMail(0)
                    eMail.Betreff.Text = eTask.Name
                    eMail.Show()
                    ' The attachment name is the task name followed by ext, so "Angebot" and
                    ' ".pdf" give "Angebot.pdf". The extension therefore has to carry its own dot.
                    eMail.addAttachement(eTask.Name & ext, myDoc.toStream(doktyp))

                    myDoc = Nothing

                    eMail.BringToFront()

                    ' Recipients are loaded for the task's contact and contact person after the
                    ' mail window has been shown.
                    eMail.loadAdressList(eTask.ContactData.ID, eTask.ContactData.AnsprechpartnerID)
                Else
                    drabetroMessage("Das Dokument konnte nicht gefunden werden.", MsgBoxStyle.Exclamation, Nothing)
                End If
            Else
                drabetroMessage("Bitte wechseln Sie zuerst  in das Modul 'E-Mail' um den Mailversand zu konfigurieren. Legen Sie mindestens ein Konto für den Mailversand an.", MsgBoxStyle.Exclamation, Nothing)
            End If
        Catch ex As Exception
            ' The cursor is reset here because the exception may occur while the wait cursor is
            ' still active.
            Cursor.Current = Cursors.Default
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    '''Create a mail from open txdocument 
    ''' </summary>
    Public Sub TxtContentToMail(ByVal AttachmentValue As IO.MemoryStream, ByVal ext As String, ByVal cContact As ElroVio.priveVio.sdsAdressen.AdressCombination, ByVal DocName As String)
        ' Unlike TaskToMail, the caller supplies the attachment stream and the contact, so there
        ' is no task lookup and no restriction on document type.
        Try
            If MailTransfer.MailDataLists.checkMailDB(False) Then
                Dim eMail As New frmMail(0)
                eMail.Betreff.Text = DocName
                eMail.Show()
                eMail.addAttachement(DocName & ext, AttachmentValue)
                eMail.BringToFront()

                eMail.loadAdressList(cContact.ID, cContact.AnsprechpartnerID)
            Else
                drabetroMessage("Bitte wechseln Sie zuerst  in das Modul 'E-Mail' um den Mailversand zu konfigurieren. Legen Sie mindestens ein Konto für den Mailversand an.", MsgBoxStyle.Exclamation, Nothing)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the single parent window held in mdiText and creates a new one only when none exists
    ''' or the previous one was disposed. The window is maximized and brought to the front every
    ''' time, even when it is already open.
    ''' </summary>
    Private Sub initializeMdiText()
        Try

            '----------------------------------------------------------------------------------------------
            ' Textverarbeitung laden
            '----------------------------------------------------------------------------------------------

            If IsNothing(mdiText) OrElse mdiText.IsDisposed Then
                mdiText = New mdiTextDocument()
            End If
            mdiText.Show()
            mdiText.WindowState = FormWindowState.Maximized
            mdiText.BringToFront()

        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the fields every document gets. TDate receives the current date in the configured
    ''' format, isCopy is emptied for the original, Pgw gets a form feed character (Chr(12)), and
    ''' Seite gets the page count at the moment of the call, so later edits do not update it.
    ''' </summary>
    Public Sub fillStandardPLH(ByVal T As TextControl)
        Try
            TxT.PlatzhalterFill(T, "TDate", Format(Now, CFG.Globale.formatStringDatum), False, True)
            TxT.PlatzhalterFillRespectEmpty(T, "isCopy", "", False, True)
            TxT.PlatzhalterFill(T, "Pgw", Chr(12), False, False)
            TxT.PlatzhalterFill(T, "Seite", T.Pages, False, True)
        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub fillAutoPLH(ByVal rwB As DataRow, ByVal T As TextControl, ByVal typPLH As String)

        Try
            ' Reads field definitions with Fill below 2 whose Typ is -1 or equals typPLH. typPLH
            ' is placed into the filter text as it stands, so it must form a valid filter value.
            With clsPLH.get_TabelleFormularBausteineGefiltert("Fill < 2 and (Typ=-1 or Typ=" & typPLH & ")")
                For i As Integer = 0 To .Count - 1
                    ' Column 2 of a definition names both the field and the row column.
                    ' Definitions whose column is missing from rwB's table are skipped, and their
                    ' fields stay untouched.
                    If rwB.Table.Columns.Contains(.Item(i).Item(2)) Then

                        ' With Fill 0 the raw column value is written into the field. Any other
                        ' value below 2 passes column 3 of the definition to
                        ' PlatzhalterFillFormated together with the value. A null value empties
                        ' the field by name in both cases.
                        Select Case .Item(i).Item("Fill")
                            Case 0
                                If Not rwB.IsNull(.Item(i).Item(2)) Then
                                    TxT.PlatzhalterFill(T, .Item(i).Item(2), rwB.Item(.Item(i).Item(2)), False, True)
                                Else
                                    TxT.PlatzhalterFill(T, .Item(i).Item(2), "", False, True)
                                End If

                            Case Else
                                If Not rwB.IsNull(.Item(i).Item(2)) Then
                                    TxT.PlatzhalterFillFormated(T, .Item(i).Item(3), rwB.Item(.Item(i).Item(2)), True)
                                Else
                                    TxT.PlatzhalterFill(T, .Item(i).Item(2), "", False, True)
                                End If


                        End Select

                    End If
                Next
            End With


        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, "Formularfelder: Autoausfüllen")
        End Try
    End Sub

    ''' <summary>
    ''' returns the fontsettings of a textfield , but ewrase the field 
    ''' </summary>
    Function getPFormatPLH(ByVal strName As String, ByVal T As TextControl) As txFont

        ' Returns the font of the first character of the first field named strName and removes
        ' that field. If the field is missing or empty, the configured editor font is returned.
        ' Nothing is returned only when an exception occurs.
        getPFormatPLH = Nothing

        Dim myFont As New txFont
        myFont.FontBase = New System.Drawing.Font(CFG.Globale.DefaultFormattings.TextEditorFont.Name, CFG.Globale.DefaultFormattings.TextEditorFont.Size)

        Try
            With T.TextFields.GetEnumerator
                Dim rwF As TextField
                While .MoveNext
                    rwF = .Current
                    ' Only the first matching field is handled. Exit While ends the enumeration
                    ' right after Remove has changed the collection.
                    If rwF.Name = strName Then
                        With T.Selection
                            .Start = rwF.Start
                            If rwF.Length > 0 Then
                                .Length = 1

                                myFont = TxT.getSelectionFont(T.Selection)

                                .Length = 0
                            End If

                            ' After removal, the selection moves one character back and covers two
                            ' characters. If its text equals two CR LF pairs, it is replaced by an
                            ' empty string, which removes the empty lines at the old field
                            ' position.
                            T.TextFields.Remove(rwF)

                            .Start = .Start - 1
                            .Length = 2

                            If .Text = vbCr & vbLf & vbCr & vbLf Then

                                .Text = ""

                            End If

                        End With
                        Exit While
                    End If
                End While
            End With
            getPFormatPLH = myFont
        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, "Schrift-Einstellung")
            Return getPFormatPLH
        End Try

    End Function

    Public Sub druckT(ByVal doctyp As typDruckBeleg, ByVal T As TextControl, Optional ByVal docName As String = "Dokument1")
        ' Print handling depends on the document type. Druckmanager shows a print dialog. Brief
        ' and any unlisted type print directly through d. Angebot, Auftrag and Rechnung print once
        ' for each configured print-settings row.
        Try
            Dim d As New PrintDocument
            ' The page range of the default document is the whole text, from page 1 to T.Pages.
            TxT.adjustLandscapeSettings(T)
            With d
                .PrinterSettings.FromPage = 1
                .PrinterSettings.ToPage = T.Pages

            End With

            If doctyp = typDruckBeleg.Druckmanager Then
                Dim myDialog As New PrintDialog
                d.DocumentName = docName

                With myDialog
                    .Document = d
                    .AllowCurrentPage = True
                    .AllowSelection = True
                    .AllowSomePages = True
                    .PrinterSettings.FromPage = 1
                    .PrinterSettings.ToPage = T.Pages

                End With

                If myDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                    ' The copies chosen in the dialog are printed one pass at a time with Copies
                    ' set to 1, so each pass can have different isCopy content. With 3 copies,
                    ' pass 0 prints the original and passes 1 and 2 show the copy caption. The
                    ' field is emptied again afterwards.
                    Dim lCopies As Integer = d.PrinterSettings.Copies
                    d.PrinterSettings.Copies = 1

                    For Dr As Integer = 0 To lCopies - 1
                        If Dr = 1 Then
                            TxT.PlatzhalterFill(T, "isCopy", CFG.Globale.DefaultFormattings.PrintCopyFieldCaption, False, True)
                        End If

                        T.Print(d)
                    Next

                    TxT.PlatzhalterFillRespectEmpty(T, "isCopy", "", False, True)
                End If
            Else
                If doctyp = typDruckBeleg.Brief Then
                    T.Print(d)

                ElseIf doctyp = typDruckBeleg.Angebot _
                   Or doctyp = typDruckBeleg.Auftrag _
                   Or doctyp = typDruckBeleg.Rechnung Then
                    ' Each configured row produces its own print job through a PrintDocHandler
                    ' built from that row, and rows after the first carry the copy caption. If no
                    ' rows are configured, the default document d is used instead.
                    Dim rwD As DataView = CFG.Client.getPrintSettings(doctyp)

                    If rwD.Count > 0 Then

                        For i As Integer = 0 To rwD.Count - 1

                            If i = 1 Then
                                TxT.PlatzhalterFill(T, "isCopy", CFG.Globale.DefaultFormattings.PrintCopyFieldCaption, False, True)
                            End If

                            Dim sP As New priveVio.sdsHandler.PrintDocHandler(rwD.Item(i).Row)
                            T.Print(sP.myPrintDocument)

                        Next

                        TxT.PlatzhalterFillRespectEmpty(T, "isCopy", "", False, True)
                    Else
                        T.Print(d)
                    End If

                Else
                    T.Print(d)

                End If
            End If
        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, "Druck ausführen")
        End Try

    End Sub

    ''' <summary>
    ''' Prints according to options already gathered by the copies dialog, so this routine shows no
    ''' dialog of its own.
    ''' </summary>
    Public Sub printTextControl(ByVal T As TextControl, ByVal PrintOptions As sdsPrintCopiesDialog.sdsPrintCopiesEventArgs, Optional ByVal docName As String = "Dokument1")
        Try
            Dim d As New PrintDocument
            TxT.adjustLandscapeSettings(T)
            With d
                .PrinterSettings.FromPage = 1
                .PrinterSettings.ToPage = T.Pages

            End With


            ' A CopiesCount of 0 prints nothing. With PrintOriginal, the first pass prints with
            ' isCopy empty and later passes show the caption; without it, every pass shows the
            ' caption. For example, 3 with PrintOriginal gives original, copy, copy.
            If PrintOptions.CopiesCount <> 0 Then
                For i As Integer = 0 To PrintOptions.CopiesCount - 1
                    If i = 0 Then
                        If PrintOptions.PrintOriginal Then
                            TxT.PlatzhalterFillRespectEmpty(T, "isCopy", "", False, True)
                        Else
                            TxT.PlatzhalterFill(T, "isCopy", CFG.Globale.DefaultFormattings.PrintCopyFieldCaption, False, True)
                        End If
                    ElseIf i = 1 Then
                        If PrintOptions.PrintOriginal Then
                            TxT.PlatzhalterFill(T, "isCopy", CFG.Globale.DefaultFormattings.PrintCopyFieldCaption, False, True)
                        End If
                    End If

                    ' UseSystemPrinter prints through d. Otherwise, a new PrintDocHandler is built
                    ' from the selected printer parameters on each pass.
                    If PrintOptions.UseSystemPrinter Then
                        T.Print(d)
                    Else
                        Dim sP As New priveVio.sdsHandler.PrintDocHandler(PrintOptions.SelectedPrinterParameters)
                        T.Print(sP.myPrintDocument)
                    End If

                Next
                ' isCopy is cleared after the loop, so the document returns to its original state.
                TxT.PlatzhalterFillRespectEmpty(T, "isCopy", "", False, True)

            End If

        Catch ex As Exception
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, "Druck ausführen")
        End Try

    End Sub

    ''' <summary>
    '''vorbereiten Daten für Druck einer aktuellen Anzeigeliste
    ''' </summary>
    Public Sub druckBildschirmListe(ByVal G As Infragistics.Win.UltraWinGrid.UltraGrid, Optional ByVal Head As String = "", Optional ByVal ZR As String = "", Optional ByVal SelectOnly As Boolean = False)


        ' The list is built in a new clsDruck of type Bildschirmliste and then offered through
        ' show_Einzeldruck. If InitializePrinting returns False, layout and rows are skipped, but
        ' the empty document is still shown.
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim myGL As New PrintGridListHandler
            Dim myDoc As New clsDruck(typDruckBeleg.Bildschirmliste, False, False)

            '------------------------------------------------------------------------------------------------------------------
            ' Layout vorbereiten und aktuell anzeigede Daten übergeben  
            '------------------------------------------------------------------------------------------------------------------
            With myGL
                If .InitializePrinting(G, myDoc.T) Then
                    .InitalizeTableLayout()
                    ' SelectOnly limits the output to the selected grid rows. Head and ZR are
                    ' written into text fields after the rows.
                    If SelectOnly Then
                        .printSelectedRows()
                    Else
                        .printRows()

                    End If
                    .FillTextFields(Head, ZR)
                End If

            End With
            '-----------------------------------------------------------------------------------------------------------------
            ' Druckdialog aufrufen 
            '-----------------------------------------------------------------------------------------------------------------
            myDoc.show_Einzeldruck()
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, "Liste laden")
        End Try
    End Sub

    ''' <summary>
    ''' it direct to a given textdocument
    ''' </summary>
    Public Sub druckBildschirmListeTXT(ByVal G As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal T As TXTextControl.TextControl, Optional ByVal Head As String = "", Optional ByVal ZR As String = "", Optional ByVal SelectOnly As Boolean = False)


        ' Follows the same steps as druckBildschirmListe but writes into the caller's TextControl
        ' and opens no print dialog, so showing or printing is left to the caller.
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim myGL As New PrintGridListHandler

            '------------------------------------------------------------------------------------------------------------------
            ' Layout vorbereiten und aktuell anzeigede Daten übergeben  
            '------------------------------------------------------------------------------------------------------------------
            With myGL
                If .InitializePrinting(G, T) Then
                    .InitalizeTableLayout()
                    If SelectOnly Then
                        .printSelectedRows()
                    Else
                        .printRows()

                    End If
                    .FillTextFields(Head, ZR)
                End If
            End With
            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Cursor.Current = Cursors.Default
            drabetroMessage(ex.Message, MsgBoxStyle.OkOnly, "Liste drucken")
        End Try
    End Sub

End Module
