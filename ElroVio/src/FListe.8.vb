' Runs the letter-archive grid and the main form's start-up and shutdown. Toolbar clicks either
' navigate, add or delete rows directly, or act on the active data row (edit, copy, mail in one of
' three formats). The grid's width switches it between a collapsed mode and an expanded mode, and
' the collapsed mode shows owner details as cell tooltips instead. Deleting rows saves the archive
' and then refreshes the row count, the project task list and the three invoice grids. Closing can
' be cancelled while mails are still being sent; otherwise settings are saved and the program
' ends.
Option Strict Off
Option Explicit On

Imports ElroVio.clsDataDetail
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win

Partial Public Class FListe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Add, delete and navigation keys do not need an active row and leave early. Every other key
    ''' falls through to the active-row check, so any unmatched key with no data row selected still
    ''' shows the "select a row" prompt.
    ''' </summary>
    Private Sub UltraToolbarsManager3_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager3.ToolClick
        Try
            If e.Tool.Key = "addLetter" Then
                LetterNew()
                Exit Sub
            ElseIf e.Tool.Key = "del" Then
                ' DeleteRows removes the selected rows; saving and refreshing follow in
                ' UGridArchiv_AfterRowsDeleted, which the grid raises afterwards.
                UGridArchiv.PerformAction(UltraGridAction.DeleteRows)
                Exit Sub
            ElseIf e.Tool.Key = "first" Then
                With UGridArchiv
                    ' Index 0 may be the filter row, so the first data row is then at index 1. The
                    ' Count > 1 check keeps Rows(1) in range; without rows nothing is activated.
                    If .Rows.Count > 0 Then
                        If .Rows(0).IsFilterRow Then
                            If .Rows.Count > 1 Then .ActiveRow = .Rows(1)
                        Else
                            .ActiveRow = .Rows(0)
                        End If
                    End If
                End With
                Exit Sub
            ElseIf e.Tool.Key = "last" Then
                ' The grid's own action jumps to the last row, so no index check is needed as it
                ' is for "first".
                UGridArchiv.PerformAction(UltraGridAction.LastRowInGrid)
                Exit Sub
            End If

            With UGridArchiv
                ' A missing active row and a non-data active row (for example the filter row) both
                ' get the same prompt.
                If Not IsNothing(.ActiveRow) Then
                    If .ActiveRow.IsDataRow Then
                        If e.Tool.Key = "edit" Then
                            TaskArchivRowEdit(.ActiveRow)
                        ElseIf e.Tool.Key = "mail_pdf" Then
                            ' The three mail keys differ only in stream type and file extension;
                            ' each passes the row's "id" cell value.
                            TaskToMail(TXTextControl.BinaryStreamType.AdobePDF, .ActiveRow.Cells("id").Value, ".pdf")
                        ElseIf e.Tool.Key = "mail_doc" Then
                            TaskToMail(TXTextControl.BinaryStreamType.MSWord, .ActiveRow.Cells("id").Value, ".doc")
                        ElseIf e.Tool.Key = "mail_docx" Then
                            TaskToMail(TXTextControl.BinaryStreamType.WordprocessingML, .ActiveRow.Cells("id").Value, ".docx")
                        ElseIf e.Tool.Key = "copyTask" Then
                            TaskArchivRowCopy(.ActiveRow)
                        End If
                    Else
                        sdsMessage("Bitte markieren Sie eine Zeile.", MsgBoxStyle.Exclamation, Nothing)
                    End If
                Else
                    sdsMessage("Bitte markieren Sie eine Zeile.", MsgBoxStyle.Exclamation, Nothing)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The collapse threshold is 540 pixels: a width of 539 counts as collapsed, 540 as expanded.
    ''' If reading the width throws, the grid is treated as expanded.
    ''' </summary>
    Private ReadOnly Property ArchivIsCollapsed As Boolean
        Get
            Try
                Return (Me.SplitContainerArchiv.Width < 540)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' The collapsed layout hides the toolbar and the second split panel, drops row selectors and
    ''' the filter row. The expanded layout restores them and uses FilterRow, which is why "first"
    ''' navigation must skip index 0.
    ''' </summary>
    Private Sub checkSizingModeArchiv()
        Try
            If ArchivIsCollapsed Then
                UltraToolbarsManager3.Visible = False
                SplitContainerArchiv.Panel2Collapsed = True
                With UGridArchiv.DisplayLayout.Bands(0).Override
                    .RowSelectors = Infragistics.Win.DefaultableBoolean.False
                    .FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.Default
                End With
            Else
                UltraToolbarsManager3.Visible = True
                SplitContainerArchiv.Panel2Collapsed = False
                ' The style set is cleared only when expanding; the collapsed branch leaves it as
                ' it is.
                UGridArchiv.StyleSetName = ""
                With UGridArchiv.DisplayLayout.Bands(0).Override
                    .RowSelectors = Infragistics.Win.DefaultableBoolean.True
                    .FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
                End With
            End If

            ' Columns can only be looked up by key once a data source is bound, so the header and
            ' column changes are skipped before that.
            If Not IsNothing(UGridArchiv.DataSource) Then
                With UGridArchiv.DisplayLayout.Bands(0)
                    ' Uses the same 540 threshold as ArchivIsCollapsed, so headers are hidden
                    ' exactly when the grid is collapsed, together with the owner columns TPVZ and
                    ' IDVZ.
                    .ColHeadersVisible = (SplitContainerArchiv.Width >= 540)
                    .Columns("TPVZ").Hidden = ArchivIsCollapsed
                    .Columns("IDVZ").Hidden = ArchivIsCollapsed
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Filtering changes how many rows are visible, so the count label is rebuilt.
    ''' </summary>
    Private Sub UGridArchiv_AfterRowFilterChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UGridArchiv.AfterRowFilterChanged
        Try
            countGridArchiv()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The archive is saved before anything is refreshed, so the project task list and the invoice
    ''' grids are rebuilt after the deletion has been written. The project list is reloaded only in
    ''' project mode.
    ''' </summary>
    Private Sub UGridArchiv_AfterRowsDeleted(sender As Object, e As System.EventArgs) Handles UGridArchiv.AfterRowsDeleted
        Try
            cdArchiv.speichern()
            countGridArchiv()
            If IsInProjectMode Then loadProjectTasks()
            SdsInvoiceGridA.refreshTasks()
            SdsInvoiceGridAB.refreshTasks()
            SdsInvoiceGridR.refreshTasks()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UGridArchiv_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UGridArchiv.DoubleClickRow
        Try
            ' Double-clicks on the filter row or other non-data rows are ignored.
            If e.Row.IsDataRow Then TaskArchivRowEdit(e.Row)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps exactly four columns visible (Bezeichnung, Erstellt, TPVZ, IDVZ) and hides every other
    ''' column the data source brings.
    ''' </summary>
    Private Sub UGridArchiv_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UGridArchiv.InitializeLayout
        Try
            StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, True)

            With e.Layout.Override
                .CellClickAction = CellClickAction.RowSelect
                .FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.Cell
            End With

            With e.Layout.ValueLists
                ' The Exists check prevents adding a second value list under the key "Owner" if
                ' the layout is initialized again.
                If Not .Exists("Owner") Then .Add(New clsDataTask.TypTaskOwnerValueList("Owner"))
            End With

            With e.Layout.Bands(0)
                Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
                For Each col In .Columns
                    standardCellFormat(col, True)

                    If col.Key = "Bezeichnung" Then
                        standardColFilter(col)
                        col.Header.Caption = "Name"
                    ElseIf col.Key = "Erstellt" Then
                        standardColFilter(col)
                        ' VisiblePosition 1 places the creation date second, whatever its position
                        ' in the data source.
                        col.Header.VisiblePosition = 1
                        col.MinWidth = 60
                        col.MaxWidth = 120
                        col.CellActivation = Activation.Disabled
                    ElseIf col.Key = "TPVZ" Then
                        ' TPVZ is filtered through a drop-down that offers only Equals, with its
                        ' values taken from the Owner value list, so filter and cells show owner
                        ' names rather than raw values.
                        col.FilterOperandStyle = FilterOperandStyle.DropDownList
                        col.FilterOperandDropDownItems = FilterOperandDropDownItems.Equals
                        col.FilterOperatorLocation = FilterOperatorLocation.WithOperand
                        col.Header.Caption = "Betrifft"
                        col.MaxWidth = 120
                        col.MinWidth = 70
                        col.ValueList = e.Layout.ValueLists("Owner")
                        col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                        col.Header.ToolTipText = "Gehört zu Angebot, Auftrag, ... (Leer = ohne Bezug)"
                        col.CellActivation = Activation.Disabled
                    ElseIf col.Key = "IDVZ" Then
                        standardColFilter(col)
                        col.Header.Caption = "Nr"
                        col.Header.ToolTipText = "ID-Nr des zugehörigen Projekts, Belegs oder Kontakts"
                        col.MaxWidth = 110
                        col.MinWidth = 60
                    Else
                        col.Hidden = True
                    End If
                Next
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Tooltips are only built when collapsed, because TPVZ and IDVZ are hidden then. For rows
    ''' owned by the archive itself no tooltip is set. For example, owner text X, number 17 and name
    ''' Y give "X 17: Y".
    ''' </summary>
    Private Sub UGridArchiv_MouseEnterElement(sender As Object, e As Infragistics.Win.UIElementEventArgs) Handles UGridArchiv.MouseEnterElement
        Try
            If ArchivIsCollapsed Then
                Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell = _
                        e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell))
                If Not cell Is Nothing Then
                    With cell
                        If .Row.IsDataRow Then
                            If TypeTaskRowOwner(cell.Row) <> clsDataTask.typTaskOwner.Archiv Then
                                cell.ToolTipText = .Row.Cells("TPVZ").Text.ToString & " " & .Row.Cells("IDVZ").Value.ToString & ": " & .Row.Cells("Bezeichnung").Text.ToString
                            End If
                        End If
                    End With
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The label is updated only when a source is bound. The view's total Count and the grid go to
    ''' countGridFilteredRows together with the caption prefix.
    ''' </summary>
    Private Sub countGridArchiv()
        Try
            If Not IsNothing(UGridArchiv.DataSource) Then
                ' With Option Strict Off this cast is implicit; a data source of another type
                ' throws here and the error is shown by the Catch.
                Dim dtv As DataView = UGridArchiv.DataSource
                LabelAnzahl.Text = countGridFilteredRows(UGridArchiv, dtv.Count, "Briefe: ")
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the recipient address from the active project's project contact if it has one,
    ''' otherwise from its customer, using the contact person ID in both cases.
    ''' </summary>
    Private Sub ProjectLetterNew()
        Try
            Dim _ID_Project As Long = Me.activeProjectID
            If _ID_Project > 0 Then
                Dim _subject As String = Me.activeProjectSubject
                Dim _project As ProjectRowContactData = Me.activeProjectCustomer

                Dim _adress As clsAdress
                If _project.isProjectContact Then
                    _adress = New clsAdress(_project.ProjectContact.ID, _project.ProjectContact.AnsprechpartnerID)
                Else
                    _adress = New clsAdress(_project.Customer.ID, _project.Customer.AnsprechpartnerID)
                End If
                _project = Nothing

                Dim dB As dlgLetter
                ' The subject is passed to the dialog only when it is non-empty; otherwise the
                ' constructor without it is used.
                If String.IsNullOrEmpty(_subject) Then
                    dB = New dlgLetter(sdsDeclarations.DruckVorlagenStruktur.Brief, _adress, Me.activeProjectString)
                Else
                    dB = New dlgLetter(sdsDeclarations.DruckVorlagenStruktur.Brief, _adress, Me.activeProjectString, _subject)
                End If
                With dB
                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        ' The dialog result chooses one of three outputs: cheque, bank transfer,
                        ' or an ordinary letter from the selected template.
                        If .SelectedLetterType = dlgLetter.TypeLetterInput.Checque Then
                            WriteCheque(.SdsTextTemplateSelector1.selectedTemplateValue, .Anschrift, .Betrag, .Betreff, .SeparatorString)
                        ElseIf .SelectedLetterType = dlgLetter.TypeLetterInput.BankTransfer Then
                            WriteBankTransfer(.SdsTextTemplateSelector1.selectedTemplateValue, .Betrag, .BankTransferUse)
                        Else
                            ' With the task archive enabled, the returned print object is tagged
                            ' with a Brief task item owned by the active project, so the letter
                            ' can be archived under the document name. Without it, the result of
                            ' getLetterNew is not used.
                            If (CFG.Globale.TaskArchivEnabled) Then
                                Dim vDruck As Druck = getLetterNew(.SdsTextTemplateSelector1.selectedTemplateValue, _adress.toAdressCombination, .Anschrift, .Anrede, .Betreff, .DocName)
                                Dim vAufgabenInfos_ As New clsDataTask.clsTaskItem(clsDataTask.TypTask.Brief, Me.activeProjectID, clsDataTask.typTaskOwner.Projekt)
                                vDruck.enableArchiv(.DocName, vAufgabenInfos_)
                            Else
                                getLetterNew(.SdsTextTemplateSelector1.selectedTemplateValue, _adress.toAdressCombination, .Anschrift, .Anrede, .Betreff, .DocName)
                            End If
                        End If
                    End If
                End With

            Else
                ' Without an active project (ID of 0 or less), the user may open a blank letter
                ' instead; Cancel does nothing.
                If sdsMessage("Sie haben kein Projekt als Vorgabe für die Anschrfit markiert. Möchten Sie das Briefformular blanco öffnen?", MsgBoxStyle.OkCancel, Nothing) = System.Windows.Forms.DialogResult.OK Then LetterNew()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces DataTask with a new instance for the active project and binds it sorted by
    ''' "Erstellt desc", newest first. With no active project the list is only cleared and DataTask
    ''' keeps its previous instance.
    ''' </summary>
    Private Sub loadProjectTasks()
        Try
            Dim _idProject As Long = Me.activeProjectID
            If _idProject > 0 Then
                DataTask = New clsDataTask(clsDataTask.typTaskOwner.Projekt, _idProject)
                TemplateTaskListProjects.setDataSource(Me.DataTask("Erstellt desc"))
            Else
                TemplateTaskListProjects.clear()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub TemplateTaskList1_TaskDataSave(sender As Object, e As System.EventArgs) Handles TemplateTaskListProjects.TaskDataSave
        Try
            ' Saves whichever DataTask instance loadProjectTasks assigned last.
            Me.DataTask.speichern()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Only rows of task type Brief react; the letter is reopened from its BT and Bezeichnung cells
    ''' together with a task item built from the row.
    ''' </summary>
    Private Sub TemplateTaskList1_TaskRowEditClicked(sender As Object, e As templateTaskList.TaskRowEditEventArgs) Handles TemplateTaskListProjects.TaskRowEditClicked
        Try
            Dim tt As clsDataTask.TypTask = e.TaskRow.Cells("TPTSK").Value
            If tt = clsDataTask.TypTask.Brief Then
                Dim data As New clsDataTask.clsTaskItem(e.TaskRow)
                getLetterArchiv(e.TaskRow.Cells("BT").Value, e.TaskRow.Cells("Bezeichnung").Value, data)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Grid layout and user settings are saved first. endProgramm runs whether or not saving the
    ''' client settings succeeds; a failure only adds an information message.
    ''' </summary>
    Private Sub FListe_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            Me.SdsInvoiceGridR.saveLayoutGrid()
            CFG.User.SaveToExit()

            If CFG.Client.speichern Then
                endProgramm()
            Else
                Dim ans As String = "Die letzten Änderungen an den Arbeitsplatzeinstellungen konnten nicht übernommen werden. Sollte dieser Fehler ab sofort immer beim Beenden des Programms auftreten (mehr als 8 mal hintereinander), wenden Sie sich bitte an den Hersteller."
                MSG.showMessage(ans, MsgBoxStyle.Information, "Programm beenden")
                endProgramm()
            End If

        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Answering Yes cancels the close and sets exitApplication on MailTransfer. Answering No, or
    ''' having no mail in progress, lets the form close.
    ''' </summary>
    Private Sub FListe_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If MailTransfer.isSendingMail Then
                Dim ans As String = "Es werden noch Emails versendet. Wenn Sie das Programm sofort beenden, kann der Vorgang nicht abgeschlossen werden. Möchten Sie warten, bis der Mailversand beendet ist?"
                If MSG.showMessage(ans, MsgBoxStyle.YesNo, Nothing) = Windows.Forms.DialogResult.Yes Then
                    MailTransfer.exitApplication = True
                    e.Cancel = True
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' isLoading is cleared only as the last step, so if any earlier step throws it keeps its
    ''' previous value.
    ''' </summary>
    Private Sub FListe_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            UltraTabData.Dock = DockStyle.Fill
            ExecuteFeatureSettings()
            LayoutModulFaktura()


            ' The date range panel is shown only for a positive ZeitraumFenster setting.
            Me.UltraPanelDateRange.Visible = (CFG.Globale.ZeitraumFenster > 0)

            SdsInvoiceGridA.initialTemplate(InvoiceListType.Angebot)
            SdsInvoiceGridAB.initialTemplate(InvoiceListType.Auftrag)
            SdsInvoiceGridR.initialTemplate(InvoiceListType.Rechnung)

            ' The images are read by fixed index, so ImagesOption must hold at least eleven images
            ' (up to index 10) in this order.
            picOPT_checked = Me.ImagesOption.Images(1)
            picOPT_unchecked = Me.ImagesOption.Images(0)
            picOPT_Hotchecked = Me.ImagesOption.Images(3)
            picOPT_Hotunchecked = Me.ImagesOption.Images(2)
            picCh_checked = Me.ImagesOption.Images(5)
            picCh_unchecked = Me.ImagesOption.Images(4)
            pic_Off = Me.ImagesOption.Images(8)
            pic_On = Me.ImagesOption.Images(7)
            pic_Off_Red = Me.ImagesOption.Images(10)
            pic_On_Green = Me.ImagesOption.Images(9)
            setDesign()

            Me.getProgrammInfo()
            TxPrintSupporter = New clsPrintImageTXT(TextControl2)

            'copy LargeColWidth Einstellungen
            With Me.SdsInvoiceGridR
                ' The invoice grid R stores its own large column widths first; its Kunde and
                ' Objekt widths are then copied to grids A and AB, so all three match.
                .saveLargeColWidth()
                SdsInvoiceGridA.saveLargeColWidth(.ColWidthLarge.Kunde, .ColWidthLarge.Objekt)
                SdsInvoiceGridAB.saveLargeColWidth(.ColWidthLarge.Kunde, .ColWidthLarge.Objekt)
            End With

            isLoading = False
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub FListe_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Recomputed on every paint from the current horizontal DPI; at 96 DPI this gives 1440
            ' / 96 = 15 twips per pixel.
            TwipsPerPixel = 1440 / e.Graphics.DpiX '1440 Twips per Inch
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles UltraToolbarsManager1.BeforeToolDropdown
        Try
            If e.Tool.Key = "infoOP" Then
                With CType(Me.UltraToolbarsManager1.Tools("LabelOP"), LabelTool)
                    ' The caption is rebuilt just before the menu opens, so it shows the current
                    ' GesamtOP, formatted with "n" (grouped digits, two decimals in the current
                    ' culture).
                    .SharedProps.Caption = "Aktuelle Forderungssumme: " & Format(GesamtOP, "n") & " €"
                End With
            ElseIf e.Tool.Key = "popMainMenu" Then
                ' Opening the main menu also selects the first visible tab.
                Me.UltraTabControl1.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectFirstVisibleTab)
            End If
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
