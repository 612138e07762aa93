' Handles the print, preview, mail, letter, label and project-number actions of an invoice grid
' control. The document paths share one sequence: a clsDruck object is created, druckFaktura or
' druckLieferschein fills its text target while frmD.isLoadingContent is set, and the document
' type is derived from typeList. The result is then printed, previewed, printed with copies, or
' streamed into a mail attachment. Where several grid rows are selected, each row's FID is used in
' place of the passed or active ID. Project actions write cells such as PRID on grid rows and call
' Update to commit them. Every method catches its own exceptions and shows the message instead of
' passing it on.
Imports TXTextControl
Imports Infragistics.Win.UltraWinGrid
Partial Public Class sdsInvoiceGrid
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs when the copies dialog asks to print. A request arriving while activeFID is zero or
    ''' negative is ignored without any message.
    ''' </summary>
    Private Sub SdsPrintCopiesDialog1_ExecutePrint(ByVal sender As Object, ByVal e As sdsPrintCopiesDialog.sdsPrintCopiesEventArgs) Handles SdsPrintCopiesDialog1.ExecutePrint
        Try
            If Me.activeFID > 0 Then
                ' Passing the event args selects the overload that prints through
                ' executeBelegPrintCopies, not the preview or direct-print path.
                printBeleg(Me.activeFID, e)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Druckt den ausgewählten Beleg
    ''' </summary>
    Private Sub printBeleg(ByVal BelegID As Long, ByVal Vorschau As Boolean)
        Try
            With Me.UltraGrid1.Selected
                ' More than one selected row overrides BelegID. For example, 3 selected rows print
                ' 3 documents, each by its own FID cell. One selected row, or none, prints BelegID
                ' even if it differs from that row's FID.
                If .Rows.Count > 1 Then
                    For Each tmpRow As UltraGridRow In .Rows
                        ' CType on the FID cell throws if the value cannot become a Long. The
                        ' catch below then ends the loop, and no further rows are printed.
                        Me.executeBelegPrinting(CType(tmpRow.Cells("FID").Value, Long), Vorschau)
                    Next
                Else
                    Me.executeBelegPrinting(BelegID, Vorschau)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Druckt den ausgewählten Beleg mit Kopien
    ''' </summary>
    Private Sub printBeleg(ByVal BelegID As Long, ByVal Parameters As sdsPrintCopiesDialog.sdsPrintCopiesEventArgs)
        Try
            With Me.UltraGrid1.Selected
                ' Same selection rule as the preview/direct overload: several selected rows each
                ' print by their own FID, otherwise BelegID is used.
                If .Rows.Count > 1 Then
                    For Each tmpRow As UltraGridRow In .Rows
                        Me.executeBelegPrintCopies(CType(tmpRow.Cells("FID").Value, Long), Parameters)
                    Next
                Else
                    Me.executeBelegPrintCopies(BelegID, Parameters)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Skelelt Versions des Druckprozesses für ein Beleg ab
    ''' </summary>
    ''' <param name="exFID">FID des Beleges</param>
    ''' <param name="exVorschau">Vorschaudruck | Direktdruck</param>
    Private Sub executeBelegPrinting(ByVal exFID As Long, ByVal exVorschau As Boolean)
        Try
            ' The print object starts with typDruckBeleg.ohne, because the real document type is
            ' only known after typeList is checked below.
            Dim ClDruck As New clsDruck(typDruckBeleg.ohne, False, False)
            Dim typBeleg As typDruckBeleg

            ' The flag is raised only while druckFaktura fills the text target and is lowered
            ' right after. If druckFaktura throws, the catch ends the method with the flag still
            ' set.
            ClDruck.frmD.isLoadingContent = True
            ' The FID is passed as a string together with the grid's table name. The filled
            ' content goes into ClDruck.T.
            druckFaktura(CStr(exFID), Me.invTableName, ClDruck.T, 0)
            ClDruck.frmD.isLoadingContent = False

            ' Angebot lists give Angebot and Auftrag lists give Auftrag. Every other list type
            ' falls to Rechnung.
            If Me.typeList = InvoiceListType.Angebot Then
                typBeleg = typDruckBeleg.Angebot
            ElseIf Me.typeList = InvoiceListType.Auftrag Then
                typBeleg = typDruckBeleg.Auftrag
            Else
                typBeleg = typDruckBeleg.Rechnung
            End If

            ClDruck.frmD.tpDruck = typBeleg

            ' False prints at once and drops the reference. True opens a preview titled with the
            ' enum name of typeList and the FID; for example, Rechnung with FID 1234 gives
            ' "Rechnung 1234".
            If exVorschau = False Then
                ClDruck.drucken(typBeleg)
                ClDruck = Nothing
            Else
                ClDruck.show_Einzeldruck(Me.typeList.ToString & " " & exFID.ToString)
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Builds and fills the document the same way as executeBelegPrinting. It then prints the text
    ''' control with the copy settings from the dialog, with no preview.
    ''' </summary>
    Private Sub executeBelegPrintCopies(ByVal exFID As Long, ByVal e As sdsPrintCopiesDialog.sdsPrintCopiesEventArgs)
        Try
            Dim ClDruck As New clsDruck(typDruckBeleg.ohne, False, False)
            Dim typBeleg As typDruckBeleg

            ClDruck.frmD.isLoadingContent = True
            druckFaktura(CStr(exFID), Me.invTableName, ClDruck.T, 0)
            ClDruck.frmD.isLoadingContent = False

            If Me.typeList = InvoiceListType.Angebot Then
                typBeleg = typDruckBeleg.Angebot
            ElseIf Me.typeList = InvoiceListType.Auftrag Then
                typBeleg = typDruckBeleg.Auftrag
            Else
                typBeleg = typDruckBeleg.Rechnung
            End If

            ClDruck.frmD.tpDruck = typBeleg
            ' The document name from frmD's properties is handed on as the print job name,
            ' together with the dialog's copy parameters.
            printTextControl(ClDruck.frmD.TextControl1, e, ClDruck.frmD.DocProperties.DocumentName)
            ' The form is closed after printing because it was never shown to the user.
            ClDruck.frmD.Close()

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Druckt sämtliche Lieferscheine die zur selektierten Rechnung gehören
    ''' </summary>
    Private Sub printLS(ByVal BelegID As Long)
        Dim BelegCreated As Long

        Try
            BelegCreated = 0
            With Me.UltraGrid1.Selected
                ' Each selected row gets its own clsDruck and its own preview window, so N
                ' selected rows open N windows. Otherwise only BelegID is used.
                If .Rows.Count > 1 Then
                    For Each tmpRow As UltraGridRow In .Rows
                        Dim ClDruck As New clsDruck(typDruckBeleg.ohne, False, False)
                        ClDruck.frmD.isLoadingContent = True
                        ' Delivery notes are filled by druckLieferschein, not druckFaktura, and no
                        ' document type is set before the preview.
                        druckLieferschein(CStr(tmpRow.Cells("FID").Value), Me.invTableName, ClDruck.T)
                        ClDruck.frmD.isLoadingContent = False
                        ClDruck.show_Einzeldruck()
                    Next
                Else
                    Dim ClDruck As New clsDruck(typDruckBeleg.ohne, False, False)
                    ClDruck.frmD.isLoadingContent = True
                    druckLieferschein(CStr(BelegID), Me.invTableName, ClDruck.T)
                    ClDruck.frmD.isLoadingContent = False
                    ClDruck.show_Einzeldruck()
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Private Sub LetterNew()
        Try
            ' The letter is addressed from the active document; with no positive activeFID, the
            ' user may open a blank letter instead.
            Dim ExFID As Long = Me.activeFID

            If ExFID > 0 Then
                Dim BetreffTMP As String = Me.activeInvoiceSubject
                Dim AnschriftKombination As ElroVio.priveVio.sdsAdressen.AdressCombination = Me.activeCustomer
                ' The address is built from the customer ID and the contact-person ID of the
                ' active customer, both narrowed with CInt.
                Dim kAdresse As New clsAdress(CInt(AnschriftKombination.ID), CInt(AnschriftKombination.AnsprechpartnerID))

                Dim tmpDlg As dlgLetter

                ' The subject is passed to the dialog only when it has text; otherwise the
                ' constructor without a subject is used.
                If String.IsNullOrEmpty(BetreffTMP) Then
                    tmpDlg = New dlgLetter(DruckVorlagenStruktur.Brief, kAdresse, activeInvoiceNameString)
                Else
                    tmpDlg = New dlgLetter(DruckVorlagenStruktur.Brief, kAdresse, activeInvoiceNameString, BetreffTMP)
                End If

                With tmpDlg

                    ' The amount is prefilled from the GesamtPreis cell of the grid's active row,
                    ' not looked up through activeFID.
                    .UltraNumericTrans.Value = Me.UltraGrid1.ActiveRow.Cells("GesamtPreis").Value

                    If .ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                        ' The dialog result picks one of three outputs: a cheque, a bank transfer,
                        ' or, for any other letter type, a normal letter from the chosen template.
                        If .SelectedLetterType = dlgLetter.TypeLetterInput.Checque Then
                            WriteCheque(.SdsTextTemplateSelector1.selectedTemplateValue, .Anschrift, .Betrag, .Betreff, .SeparatorString)
                        ElseIf .SelectedLetterType = dlgLetter.TypeLetterInput.BankTransfer Then
                            WriteBankTransfer(.SdsTextTemplateSelector1.selectedTemplateValue, .Betrag, .BankTransferUse)
                        Else
                            ' With the task archive on, the returned print object gets
                            ' enableArchiv with a Brief task item linked to activeFID. Otherwise
                            ' the letter is created without that link.
                            If CFG.Globale.TaskArchivEnabled = True Then
                                Dim tmpDruck As Druck = getLetterNew(.SdsTextTemplateSelector1.selectedTemplateValue, kAdresse.toAdressCombination, .Anschrift, .Anrede, .Betreff, .DocName)
                                Dim tmpItem As New clsDataTask.clsTaskItem(clsDataTask.TypTask.Brief, Me.activeFID, ToTaskOwnerType())
                                tmpDruck.enableArchiv(.DocName, tmpItem)
                            Else
                                getLetterNew(.SdsTextTemplateSelector1.selectedTemplateValue, kAdresse.toAdressCombination, .Anschrift, .Anrede, .Betreff, .DocName)
                            End If

                        End If
                    End If
                End With

            Else
                If sdsMessage("Sie haben keinen Beleg als Vorgabe für die Anschrift markiert. Möchten Sie das Briefformular blanco öffnen?", MsgBoxStyle.OkCancel, Nothing) = Windows.Forms.DialogResult.OK Then
                    ' A blank letter is not opened here; the event is raised for the hosting code
                    ' to handle.
                    RaiseEvent LetterBlanco()
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub MailNew(ByVal doktyp As BinaryStreamType, ByVal ext As String)
        Try
            ' Both mail actions require checkMailDB to succeed; otherwise the user is told to set
            ' up a mail account first.
            If MailTransfer.MailDataLists.checkMailDB(False) Then
                With Me.UltraGrid1
                    If IsNothing(.ActiveRow) = False Then
                        If .ActiveRow.IsDataRow Then
                            Cursor.Current = Cursors.WaitCursor

                            ' Unlike the print paths, the third constructor argument is True here.
                            Dim tmpDruck As New clsDruck(typDruckBeleg.ohne, False, True)
                            Dim FIDTMP As Long = CType(.ActiveRow.Cells("FID").Value, Long)

                            tmpDruck.frmD.isLoadingContent = True
                            druckFaktura(CStr(FIDTMP), Me.invTableName, tmpDruck.T, 0)
                            tmpDruck.frmD.isLoadingContent = False

                            If Me.typeList = InvoiceListType.Angebot Then
                                tmpDruck.frmD.tpDruck = typDruckBeleg.Angebot
                            ElseIf Me.typeList = InvoiceListType.Auftrag Then
                                tmpDruck.frmD.tpDruck = typDruckBeleg.Auftrag
                            Else
                                tmpDruck.frmD.tpDruck = typDruckBeleg.Rechnung
                            End If
                            ' The attachment name is the document type, an underscore, the table
                            ' name, the invoice number and ext appended as given. Any dot must
                            ' therefore already be part of ext, e.g. "Rechnung_" & invTableName &
                            ' "4711" & ".pdf".
                            Dim Filename As String = tmpDruck.frmD.tpDruck.ToString & "_" & Me.invTableName & Me.activeInvoiceNumberString & ext
                            Cursor.Current = Cursors.Default

                            Dim frmM As New frmMail(0)
                            frmM.Betreff.Text = Filename
                            frmM.Show()
                            ' The document is turned into a stream of the requested doktyp and
                            ' attached under the same name that is used as the subject.
                            frmM.addAttachement(Filename, tmpDruck.toStream(doktyp))
                            tmpDruck = Nothing

                            frmM.BringToFront()

                            ' The recipient list is loaded from the KLID and KLPID cells of the
                            ' active row.
                            frmM.loadAdressList(SGrid.get_Cell_Long(.ActiveRow, "KLID"), SGrid.get_Cell_Long(.ActiveRow, "KLPID"))
                        End If
                    End If
                End With
            Else
                sdsMessage("Bitte wechseln Sie zuerst  in das Modul 'E-Mail' um den Mailversand zu konfigurieren. Legen Sie mindestens ein Konto für den Mailversand an.", MsgBoxStyle.Exclamation, Nothing)
            End If
        Catch ex As Exception
            ' The wait cursor may already be set when the exception occurs, so it is reset before
            ' the message is shown.
            Cursor.Current = Cursors.Default
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an empty mail form for the active row's customer and contact, with no document
    ''' attached.
    ''' </summary>
    Private Sub MailNew()
        Try
            If MailTransfer.MailDataLists.checkMailDB(False) Then
                With Me.UltraGrid1
                    If IsNothing(.ActiveRow) = False Then
                        If .ActiveRow.IsDataRow Then
                            Dim frmM As New frmMail(0)
                            frmM.Show()
                            frmM.BringToFront()
                            frmM.loadAdressList(SGrid.get_Cell_Long(.ActiveRow, "KLID"), SGrid.get_Cell_Long(.ActiveRow, "KLPID"))
                        End If
                    End If
                End With
            Else
                sdsMessage("Bitte wechseln Sie zuerst  in das Modul 'E-Mail' um den Mailversand zu konfigurieren. Legen Sie mindestens ein Konto für den Mailversand an.", MsgBoxStyle.Exclamation, Nothing)
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Drucken eines Adresslabels
    ''' </summary>
    Private Sub PrintLabel()
        Try
            Dim ExFID As Long = Me.activeFID

            If ExFID > 0 Then
                Dim BetreffTMP As String = Me.activeInvoiceSubject
                Dim AnschriftKombination As ElroVio.priveVio.sdsAdressen.AdressCombination = Me.activeCustomer
                ' The label is built from the same customer and contact IDs as the letter. Its
                ' address uses the Postfach_bevorzugt variant.
                Dim kAdresse As New clsAdress(CInt(AnschriftKombination.ID), CInt(AnschriftKombination.AnsprechpartnerID))

                Dim frmLabel As New frmLabelPrint
                frmLabel.setSingleData(kAdresse(typAnschrift.Postfach_bevorzugt))
                frmLabel.Show()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Friend Sub cloneToTRK()
        Try
            ' The clone call returns the FID of the new document. A result of zero or less is
            ' treated as no clone, and no editor is opened.
            Dim TRKFID As Long = Stg.cdFaktura.cloneProjektfortschreibung(Me.activeFID)
            If TRKFID > 0 Then
                Me.Bearbeiten(TRKFID)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub ChangeToTRK()
        Try
            With Me.UltraGrid1.ActiveRow
                ' The edit form title is the TypeInvoiceTable name followed directly by the FID;
                ' it is used to detect an open editor for this document.
                Dim FormText As String = Me.TypeInvoiceTable.ToString & .Cells("FID").Value.ToString

                ' The checks run in a fixed order before anything is changed: a project must be
                ' assigned (PRID not 0), the type must be Rechnung, and the document must not be
                ' cancelled. The document also must not be open in an editor.
                If .Cells("PRID").Value = 0 Then
                    MsgBox("Bitte ordnen Sie die Rechnung zunächste einem Projekt zu.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                If .Cells("keyB").Value <> typeInvoice.Rechnung Then
                    MsgBox("Der Vorgang ist nur für Belege vom Typ 'Rechnung' möglich.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                If .Cells("Status").Value = typeStateInvoice.Storniert Then
                    MsgBox("Der Beleg wurde bereits storniert.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                If Stg.frmL.FChild_Exists(FormText) Then
                    MsgBox("Der Beleg ist noch zur Bearbeitung geöffnet. Bitte schliessen Sie zuerst das Bearbeitungsformular.", MsgBoxStyle.Exclamation)
                    Exit Sub
                Else
                    If MsgBox("Der Vorgang kann nicht rückgängig gemacht werden. Möchten Sie fortfahren?", MsgBoxStyle.OkCancel, "Rechnung in Abschlagsrechnung mit Fortschreibung ändern") = MsgBoxResult.Ok Then
                        ' After confirmation, the row becomes a progressive partial invoice with
                        ' ProjektFortschreibung metadata. Its meta data holds only ListIndex 1.
                        .Cells("keyB").Value = typeInvoice.AbschlagsrechnungProgressiv
                        .Cells("mType").Value = typeInvoiceMetaData.ProjektFortschreibung
                        Dim tmpMeta As New metaInvoiceAccount
                        tmpMeta.ListIndex = 1 'metaData bleibt erstmal nur mit den Zeiteneinstellungen (keine Rechnungen oder Angebote bereits vorhanden (dann ListIndex = 2
                        .Cells("mData").Value = tmpMeta.ToByte

                        ' Setting WorkflowID to its own FID makes this invoice the start of its
                        ' own workflow.
                        .Cells("WorkflowID").Value = .Cells("FID").Value

                        'Workflowzuordnungen
                        Stg.cdFaktura.executeCommand("update OPZE set ARFID=FID where FID=" & CLng(.Cells("FID").Value).ToString, True)
                        ' The OPZE rows are linked through the SQL update first. The grid row is
                        ' then committed and the R data saved, so the cell changes reach storage.
                        .Update()
                        Stg.cdFaktura.speichern("R")
                        MsgBox("Die Änderung wurde ausgeführt.", MsgBoxStyle.Exclamation)

                    End If
                End If
            End With
        Catch ex As Exception
            ' Unlike the other methods here, errors are shown with a plain MsgBox.
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub setProjectHandling(ByVal isProjectData As Boolean)
        Try
            ' Project tools are shown only for project data. The project-relation menu gets the
            ' opposite visibility.
            Me.UltraToolbarsManager1.Tools("cloneTRK").SharedProps.Visible = isProjectData
            Me.UltraToolbarsManager1.Tools("addARF1").SharedProps.Visible = isProjectData
            Me.UltraToolbarsManager1.Tools("ChangeToTRK").SharedProps.Visible = isProjectData
            Me.UltraToolbarsManager1.Tools("menProjectRelation").SharedProps.Visible = Not isProjectData
            Me.UltraToolbarsManager1.Tools("projectNrRemove").SharedProps.Visible = isProjectData
            ' The partial-invoice tools are switched only in Rechnung lists; in other lists their
            ' visibility is left as it is.
            If Me.typeList = InvoiceListType.Rechnung Then
                Me.UltraToolbarsManager1.Tools("doZEARF").SharedProps.Visible = isProjectData
                Me.UltraToolbarsManager1.Tools("addAR").SharedProps.Visible = Not isProjectData
                Me.UltraToolbarsManager1.Tools("addARP").SharedProps.Visible = Not isProjectData
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub doProjectNrOperation(ByVal index As typeProjectOperation)
        Try
            With Me.UltraGrid1
                ' Selected rows take priority over the active row. With neither present, the user
                ' is asked to pick documents.
                If .Selected.Rows.Count > 0 Then
                    If index = typeProjectOperation.PRIDSet Then
                        ' The dialog's Betrag value is written as the project number into PRID of
                        ' each selected row. Each row is committed by Update.
                        Dim tmpDlg As New dlgInput(dlgInput.typInput.ProjectNumber, 0, "")
                        If tmpDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            For Each tmpRow As UltraGridRow In .Selected.Rows
                                tmpRow.Cells("PRID").Value = tmpDlg.Betrag.Value
                                tmpRow.Update()
                            Next
                        End If
                    ElseIf index = typeProjectOperation.PRIDSearch Then
                        Dim tmpDlg As New dlgSelectionGrid(dlgSelectionGrid.typSelectionGrid.ProjectList, "")

                        If tmpDlg.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                            ' Only a positive project ID from the selection dialog is applied;
                            ' zero leaves the rows unchanged.
                            If tmpDlg.IDDataLong > 0 Then
                                For Each tmpRow As UltraGridRow In .Selected.Rows
                                    tmpRow.Cells("PRID").Value = tmpDlg.IDDataLong
                                    tmpRow.Update()
                                Next
                            End If
                        End If
                    ElseIf index = typeProjectOperation.PRIDRemove Then
                        ' Removing sets PRID to 0 on every selected row, then reloads the parent
                        ' list. The cast throws unless ParentForm is an FListe, and the catch then
                        ' shows the message.
                        If sdsMessage("Möchten Sie die Projektzuordnung für " & .Selected.Rows.Count.ToString & " ausgewählte Belege jetzt endgültig entfernen?", MsgBoxStyle.OkCancel, Nothing) = Windows.Forms.DialogResult.OK Then
                            For Each tmpRow As UltraGridRow In .Selected.Rows
                                tmpRow.Cells("PRID").Value = 0
                                tmpRow.Update()
                            Next
                            Dim tmpForm As FListe = CType(Me.ParentForm, FListe)
                            tmpForm.InvoiceDataRefresh()
                        End If
                    ElseIf index = typeProjectOperation.ARFRefreshZE Then
                        ' The payment-list refresh accepts exactly one row. With several selected
                        ' rows it only shows a notice.
                        If .Selected.Rows.Count > 1 Then
                            sdsMessage("Der Vorgang kann nur jeweils für den letzten Beleg im Rahmen der Projektfortschreibung durchgeführt werden. Bitte markieren Sie jeweils nur eine Rechnung.", MsgBoxStyle.Exclamation, Nothing)
                        Else
                            Me.RefreshARFZE(.Selected.Rows(0))
                        End If
                    End If
                ElseIf Not IsNothing(.ActiveRow) Then
                    If index = typeProjectOperation.PRIDSet Then
                        Dim tmpDlg As New dlgInput(dlgInput.typInput.ProjectNumber, 0, "")
                        If tmpDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            .ActiveRow.Cells("PRID").Value = tmpDlg.Betrag.Value
                            .ActiveRow.Update()
                        End If
                    ElseIf index = typeProjectOperation.PRIDSearch Then
                        Dim tmpDlg As New dlgSelectionGrid(dlgSelectionGrid.typSelectionGrid.ProjectList, "")

                        If tmpDlg.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                            If tmpDlg.IDDataLong > 0 Then
                                .ActiveRow.Cells("PRID").Value = tmpDlg.IDDataLong
                                .ActiveRow.Update()
                            End If
                        End If
                    ElseIf index = typeProjectOperation.PRIDRemove Then
                        If sdsMessage("Möchten Sie die Projektzuordnung für den ausgewählten Beleg jetzt endgültig entfernen?", MsgBoxStyle.OkCancel, Nothing) = Windows.Forms.DialogResult.OK Then
                            .ActiveRow.Cells("PRID").Value = 0
                            .ActiveRow.Update()
                            Dim tmpForm As FListe = CType(Me.ParentForm, FListe)
                            tmpForm.InvoiceDataRefresh()
                        End If
                    ElseIf index = typeProjectOperation.ARFRefreshZE Then

                        ' For the active row, the refresh first asks for confirmation, while the
                        ' single selected-row path runs it at once.
                        If sdsMessage("Aktualisierung der Zahlungseingangsliste für den ausgewählten Beleg durchführen?", MsgBoxStyle.OkCancel, Nothing) = Windows.Forms.DialogResult.OK Then
                            Me.RefreshARFZE(.ActiveRow)
                        End If

                    End If
                Else
                    sdsMessage("Bitte wählen Sie einen oder mehrere Belege aus.", MsgBoxStyle.Exclamation, Nothing)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
