' Handles the invoice grid control's toolbar commands, its task list and tab switching, and
' defines the event-argument classes and delegates the control uses for edit, clone, payment and
' regulation actions. A toolbar click is dispatched by the tool's category or key. Commands that
' act on a document run only when activeFID is positive and read cells of UltraGrid1's active row.
' Tasks are loaded into TemplateTaskList1 from a clsDataTask built for the current document type
' and FID, and the save and open handlers then work on whatever DataTask holds. Errors are shown
' through Stg.sdsMessage instead of being propagated, except in the payment arguments'
' constructor, which rethrows.
Imports SDSLC.Tableaufunktionen
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Partial Public Class sdsInvoiceGrid
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Hands the given grid row to modDruck.druckMahnung and shows any failure as a message instead
    ''' of passing it to the caller.
    ''' </summary>
    Private Sub PrintMahnung(ByVal rwM As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            modDruck.druckMahnung(rwM)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Maps TypeInvocing to the task owner type: Rechnung and Auftrag map directly and every other
    ''' value falls through to Angebot. Archiv is returned only when the comparison itself throws.
    ''' </summary>
    Private Function ToTaskOwnerType() As clsDataTask.typTaskOwner
        Try
            If Me.TypeInvocing = typFaktura.Rechnung Then
                Return clsDataTask.typTaskOwner.Rechnung
            ElseIf Me.TypeInvocing = typFaktura.Auftrag Then
                Return clsDataTask.typTaskOwner.Auftrag
            Else
                Return clsDataTask.typTaskOwner.Angebot
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return clsDataTask.typTaskOwner.Archiv
        End Try
    End Function
    Private Sub loadTasks()

        Try
            ' An activeFID of zero means no document is marked, so the previous DataTask and the
            ' list contents stay as they were.
            If activeFID > 0 Then
                DataTask = New clsDataTask(Me.ToTaskOwnerType, activeFID)
                ' Rows are sorted by Erstellt descending, so the newest task is at the top of the
                ' list.
                TemplateTaskList1.setDataSource(DataTask.Data("Erstellt desc"))
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Sub refreshTasks()
        Try
            Dim tSelected As String = ""

            ' With no tab selected, tSelected stays empty and no reload happens.
            If Not IsNothing(UltraTabControl1.SelectedTab) Then
                tSelected = UltraTabControl1.SelectedTab.Key
            End If

            ' Tasks are reloaded only while the tab keyed "letter" is showing.
            If tSelected = "letter" Then
                Call loadTasks()
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub TemplateTaskList1_TaskDataSave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TemplateTaskList1.TaskDataSave
        Try
            ' Writes back the DataTask that loadTasks last created, which includes edits made
            ' through the bound task list.
            Call DataTask.speichern()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub TemplateTaskList1_TaskRowEditClicked(ByVal sender As Object, ByVal e As ElroVio.templateTaskList.TaskRowEditEventArgs) Handles TemplateTaskList1.TaskRowEditClicked
        Try
            ' The TPTSK cell is converted to the TypTask enum. Only Brief has an action here, and
            ' tasks of any other type are ignored.
            Dim Typ As clsDataTask.TypTask = e.TaskRow.Cells("TPTSK").Value

            Select Case Typ
                Case clsDataTask.TypTask.Brief
                    ' The task item is built from the clicked row and passed with its BT and
                    ' Bezeichnung cells, so getLetterArchiv receives everything it needs from that
                    ' single row.
                    Dim NoteItem As New clsDataTask.clsTaskItem(e.TaskRow)
                    Call modDruck.getLetterArchiv(e.TaskRow.Cells("BT").Value, e.TaskRow.Cells("Bezeichnung").Value, NoteItem)
            End Select
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Carries two column widths, one for the Kunde column and one for the Objekt column.
    ''' </summary>
    Public Structure MainColWidthParamter
        Dim Kunde As Integer
        Dim Objekt As Integer
    End Structure
    Public Class InvoiceEditEventArgs
        Inherits EventArgs

        Public ID As Long = 0
        Public Customer As priveVio.sdsAdressen.AdressCombination
        Public EditCaption As String = ""
        Public InvoiceRow As DataRow
        ''' <summary>
        ''' Defaults to -1 unless a raiser sets it.
        ''' </summary>
        Public keyB As Integer = -1

    End Class
    Public Class InvoiceEditCloneEventArgs
        Inherits EventArgs

        Public ID As Long
        Public CloneType As typFaktura
        Public CloneTable As clsFakturaBaseData.TableFakturaModul
        Public IDs As Collection(Of Long) = Nothing

        ''' <summary>
        ''' Sets CloneType from the target table: A gives Angebot, AB gives Auftrag and R gives
        ''' Rechnung. Any other table value leaves CloneType at its default.
        ''' </summary>
        Public Sub New(ByVal FID As Long, ByVal typTable As clsFakturaBaseData.TableFakturaModul)
            Try
                ID = FID
                CloneTable = typTable
                If typTable = clsFakturaBaseData.TableFakturaModul.A Then
                    CloneType = typFaktura.Angebot
                ElseIf typTable = clsFakturaBaseData.TableFakturaModul.AB Then
                    CloneType = typFaktura.Auftrag
                ElseIf typTable = clsFakturaBaseData.TableFakturaModul.R Then
                    CloneType = typFaktura.Rechnung
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
        Public ReadOnly Property ContainsMultiData() As Boolean
            Get
                Try
                    ' Is true exactly when ID is 0. A receiver then treats the arguments as
                    ' covering several documents rather than one.
                    Return (ID = 0)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                End Try
            End Get
        End Property
    End Class
    Public Class InvoicePaymentEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' Keeps the grid cell itself rather than only its value, so SetGutschriftStatusOK can
        ''' write back to the same row.
        ''' </summary>
        Private StatusCell As Infragistics.Win.UltraWinGrid.UltraGridCell
        Public ID As Long = 0
        Public CustomerID As Long = 0
        Public Status As Integer
        Public IsBruttoPositiv As Boolean = False
        Public IsBruttoNegativ As Boolean = False
        Public Sub New(nFID As Long, _
                       cKLID As Infragistics.Win.UltraWinGrid.UltraGridCell, _
                       cStatus As Infragistics.Win.UltraWinGrid.UltraGridCell, _
                       cBrutto As Infragistics.Win.UltraWinGrid.UltraGridCell)
            Try
                StatusCell = cStatus
                ID = nFID
                ' CustomerID stays 0 when the KLID cell holds something non-numeric, such as an
                ' empty value.
                If IsNumeric(cKLID.Value) Then CustomerID = cKLID.Value
                Status = cStatus.Value
                ' The two flags come from the sign of the gross amount. For example, -50 sets only
                ' IsBruttoNegativ, and 0 leaves both flags False.
                IsBruttoPositiv = (cBrutto.Value > 0)
                IsBruttoNegativ = (cBrutto.Value < 0)
            Catch ex As Exception
                ' The exception is rethrown, so ToolClick's handler shows the message and
                ' PaymentClicked is never raised.
                Throw
            End Try
        End Sub
        Public Sub SetGutschriftStatusOK()

            Try
                ' Writes status 4 into the kept cell. Row.Update then commits the change from the
                ' grid to its data source.
                StatusCell.Value = 4
                StatusCell.Row.Update()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End Sub
    End Class
    Public Class InvoiceRegulationEventArgs
        Inherits EventArgs

        ''' <summary>
        ''' Holds the grid's selected rows for regulation handlers, which can cover more than the
        ''' active row.
        ''' </summary>
        Public GridRows As Infragistics.Win.UltraWinGrid.SelectedRowsCollection
        Public Sub New(rws As Infragistics.Win.UltraWinGrid.SelectedRowsCollection)
            Try
                GridRows = rws
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
    End Class


    ''' <summary>
    ''' These signatures match the events the control raises with the argument classes above.
    ''' </summary>
    Public Delegate Sub PaymentClickedEventHandler(ByVal sender As Object, ByVal e As sdsInvoiceGrid.InvoicePaymentEventArgs)
    Public Delegate Sub RegulationClickedEventHandler(ByVal sender As Object, ByVal e As sdsInvoiceGrid.InvoiceRegulationEventArgs)
    Public Delegate Sub RowEditClickedEventHandler(ByVal sender As Object, ByVal e As sdsInvoiceGrid.InvoiceEditEventArgs)
    Public Delegate Sub EditCloneClickedEventHandler(ByVal sender As Object, ByVal e As sdsInvoiceGrid.InvoiceEditCloneEventArgs)
    Public Delegate Sub LetterBlancoEventHandler()


    ''' <summary>
    ''' Tells doProjectNrOperation which of the four project-number actions to run.
    ''' </summary>
    Private Enum typeProjectOperation
        PRIDSet = 0
        PRIDSearch = 1
        PRIDRemove = 2
        ARFRefreshZE = 3
    End Enum
 
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Without a data source, every command is ignored, including those that don't touch
            ' the grid.
            If IsNothing(UltraGrid1.DataSource) Then Exit Sub

            ' Category is checked before the key. FLTS and addR tools carry a numeric Tag that
            ' selects the filter status or the invoice kind.
            If e.Tool.SharedProps.Category = "FLTS" Then
                setFilterStatus(CInt(e.Tool.SharedProps.Tag))
            ElseIf e.Tool.SharedProps.Category = "addR" Then
                Me.neuRechnungsArt(CInt(e.Tool.SharedProps.Tag))
            ElseIf e.Tool.Key = "Neu" Then
                ' Zero is passed as the FID for a new document, whereas Edit passes the active
                ' FID.
                Call Bearbeiten(0)
            ElseIf e.Tool.Key = "resetLayout" Then
                Call resetGridLayout()

            ElseIf e.Tool.Key = "resetSort" Then
                With Me.UltraGrid1.DisplayLayout.Bands(0)
                    .SortedColumns.Clear()
                End With

            ElseIf e.Tool.Key = "autofit" Then

                ' The AutoFitStyle setting and SetColumnWidthProperties are switched together so
                ' the two stay in step. BeforeToolDropdown later syncs the button back from the
                ' grid.
                If Fkts.GetStateButtonValue(e.Tool) = True Then
                    Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
                    SetColumnWidthProperties(True)
                Else
                    Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
                    SetColumnWidthProperties(False)
                End If
            ElseIf e.Tool.Key = "druckBLall" Then
                ' The two screen-list print calls differ only in their last argument, False here
                ' and True for druckBLsel.
                Call modDruck.druckBildschirmListe(UltraGrid1, Me.Text, "", False)
            ElseIf e.Tool.Key = "druckBLsel" Then
                Call modDruck.druckBildschirmListe(UltraGrid1, Me.Text, "", True)
            ElseIf e.Tool.Key = "exportXLS" Then
                Call SGrid.exportExcel(UltraGrid1, "Mappe1", False, False, False)


            ElseIf e.Tool.Key = "first" Then
                Call gotoFirstRowGrid1()
            ElseIf e.Tool.Key = "last" Then
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
            ElseIf e.Tool.Key = "a_row" Then
                SGrid.GridRowBringToView(UltraGrid1, False)

            ElseIf e.Tool.Key = "projectNrSet" Then
                Me.doProjectNrOperation(typeProjectOperation.PRIDSet)

            ElseIf e.Tool.Key = "projectNrSearch" Then
                Me.doProjectNrOperation(typeProjectOperation.PRIDSearch)

            ElseIf e.Tool.Key = "projectNrRemove" Then
                Me.doProjectNrOperation(typeProjectOperation.PRIDRemove)
            ElseIf e.Tool.Key = "doZEARF" Then
                Me.doProjectNrOperation(typeProjectOperation.ARFRefreshZE)
            ElseIf e.Tool.Key = "letter" AndAlso Me.activeFID = 0 Then
                ' With no document marked, LetterNew offers the blank letter form.
                LetterNew()


            End If

            ' The document-bound block runs after the first chain. "letter" therefore reaches
            ' LetterNew from either block, depending on whether activeFID is zero.
            If Me.activeFID > 0 Then
                With UltraGrid1.ActiveRow

                    If e.Tool.Key = "DruckenV" Or e.Tool.Key = "Drucken" Then
                        ' One call serves both keys, and the second argument is True only for
                        ' DruckenV.
                        printBeleg(Me.activeFID, e.Tool.Key = "DruckenV")

                    ElseIf e.Tool.Key = "ZE" Then


                        ' The cells themselves are passed rather than their values, so the payment
                        ' arguments can later update the Status cell.
                        Dim e2 As New InvoicePaymentEventArgs(CLng(activeFID), _
                                                 .Cells("KLID"), _
                                                 .Cells("Status"), _
                                                 .Cells("GesamtPreis"))
                        RaiseEvent PaymentClicked(Me, e2)
                    ElseIf e.Tool.Key = "ZEComplete" Then
                        ' Uses every selected row, not only the active one.
                        Dim e2 As New InvoiceRegulationEventArgs(UltraGrid1.Selected.Rows)
                        RaiseEvent RegulationClicked(Me, e2)

                    ElseIf (e.Tool.Key = "Status") Then
                        Call setBelegStatus()
                    ElseIf e.Tool.Key = "DruckenLS" Then
                        Me.printLS(activeFID)

                    ElseIf e.Tool.Key = "mail_pdf" Then

                        MailNew(TXTextControl.BinaryStreamType.AdobePDF, ".pdf")
                    ElseIf e.Tool.Key = "mail_doc" Then

                        MailNew(TXTextControl.BinaryStreamType.MSWord, ".doc")
                    ElseIf e.Tool.Key = "mail_docx" Then
                        MailNew(TXTextControl.BinaryStreamType.WordprocessingML, ".docx")
                    ElseIf e.Tool.Key = "mail_blanc" Then
                        MailNew()
                    ElseIf e.Tool.Key = "letter" Then
                        LetterNew()
                    ElseIf e.Tool.Key = "printLabel" Then
                        PrintLabel()
                    ElseIf (e.Tool.Key = "Edit") Then
                        Me.Bearbeiten(CLng(Me.activeFID))
                    ElseIf (e.Tool.Key = "cloneA") Then
                        Me.cloneBelegTo(Me.activeFID, clsFakturaBaseData.TableFakturaModul.AB)
                    ElseIf (e.Tool.Key = "cloneR") Then
                        Me.cloneBelegTo(Me.activeFID, clsFakturaBaseData.TableFakturaModul.R)
                    ElseIf (e.Tool.Key = "multiCloneR") Then
                        Me.MultiCloneExexcuteToR()
                    ElseIf (e.Tool.Key = "copy") Then

                        ' Copies the active row's document into the same table type, and only when
                        ' checkSingleRowSelected approves. The last argument is the confirmation
                        ' question shown to the user.
                        If Me.checkSingleRowSelected("kopieren") Then Dim cFID As Long = Cloning.CloneFunctions.CloneInvoice(.Cells("FID").Value, Me.TypeInvoiceTable, Me.TypeInvoiceTable, Nothing, "Wollen Sie eine Kopie des markierten Belegs erstellen?")
                    ElseIf (e.Tool.Key = "cloneTRK") Then
                        Me.cloneToTRK()
                    ElseIf (e.Tool.Key = "ChangeToTRK") Then
                        ChangeToTRK()
                    ElseIf (e.Tool.Key = "del") Then
                        ' Deletes the active grid row directly through the grid.
                        .Delete()
                    ElseIf (e.Tool.Key = "Storno") Then
                        Storno()
                    ElseIf e.Tool.Key = "kStatus" Then
                        ' The contact-status dialog is opened for the row's KLID, and Using
                        ' disposes it after it closes.
                        Using dlK As New dlgKontaktStatus(.Cells("KLID").Value)
                            dlK.ShowDialog(Me)
                        End Using
                    End If

                End With

            End If

        Catch ex As Exception
            ' Restores the default cursor before the error message is shown.
            Windows.Forms.Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
 
    Private Sub UltraToolbarsManager1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles UltraToolbarsManager1.BeforeToolDropdown
        Try

            If e.Tool.Key = "popPrintCopies" Then
                ' Gives the print-copies group box a fixed size before its dropdown opens.
                Me.GroupBoxPrintCopies.Size = New Size(410, 320)
            ElseIf e.Tool.Key = "popAnzeige" Then
                ' Sets the autofit button's checked state from the grid's current AutoFitStyle, so
                ' the menu always reflects the real setting.
                Dim s = Fkts.GetStateButtonTool(Me.UltraToolbarsManager1, "autofit")
                If UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None Then
                    s.Checked = False
                Else
                    s.Checked = True
                End If
                s = Nothing
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Try
            ' The document info is refreshed only when tabs exist and a grid row is active.
            If Me.UltraTabControl1.Tabs.Count > 0 Then If Not IsNothing(UltraGrid1.ActiveRow) Then showBelegInfo()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


End Class
