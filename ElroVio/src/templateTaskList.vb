' Wraps UltraGridTasks so the host never touches the grid itself. setDataSource binds a DataView
' and clear unbinds it, and InitializeLayout shows only the document name and creation time. Grid
' and button events become the two host events: a double click or cmdOpen raises
' TaskRowEditClicked for a data row, while a committed rename or a confirmed deletion raises
' TaskDataSave and leaves the storing to the host. Each grid and button handler catches its own
' exceptions and passes the message to Stg.sdsMessage.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' List of the documents (tasks: letters, notes) of a contact, project or invoice. The host
''' binds the rows (setDataSource) and stores them when TaskDataSave is raised (after a name was
''' changed or rows were deleted); TaskRowEditClicked asks the host to open a document.
''' </summary>
Public Class templateTaskList

    ''' <summary>
    ''' Carries the grid row the user wants opened; the row stays owned by UltraGridTasks, so the
    ''' host reads it while the grid is still bound.
    ''' </summary>
    Public Class TaskRowEditEventArgs
        Inherits EventArgs
        Private _TaskRow As UltraGridRow
        Public Sub New(ByVal TaskRow As UltraGridRow)
            _TaskRow = TaskRow
        End Sub
        Public ReadOnly Property TaskRow() As UltraGridRow
            Get
                Return _TaskRow
            End Get
        End Property
    End Class

    Public Event TaskDataSave(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event TaskRowEditClicked(ByVal sender As Object, ByVal e As TaskRowEditEventArgs)

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Nothing is accepted and simply unbinds the grid. For a real view, AllowNew off means the
    ''' grid offers no add-new row, while AllowDelete and AllowEdit stay on because cmdDelete and
    ''' in-place renaming depend on them.
    ''' </summary>
    Public Sub setDataSource(ByVal Data As DataView)
        Try
            If Not IsNothing(Data) Then
                Data.AllowNew = False
                Data.AllowDelete = True
                Data.AllowEdit = True
            End If
            UltraGridTasks.DataSource = Data
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub clear()
        Try
            UltraGridTasks.DataSource = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub setdesign()
        Try
            Me.BackColor = Color.White
            PanelCommands.BackColor = Color.FromArgb(221, 236, 254)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Works on the active row, not a clicked one; with no active row, or a group-by or other
    ''' non-data row, nothing is raised.
    ''' </summary>
    Private Sub openActiveTask()
        With UltraGridTasks
            If IsNothing(.ActiveRow) Then Exit Sub
            If Not .ActiveRow.IsDataRow Then Exit Sub
            RaiseEvent TaskRowEditClicked(Me, New TaskRowEditEventArgs(.ActiveRow))
        End With
    End Sub

    Private Sub UltraGridTasks_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGridTasks.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            e.Layout.Override.CellClickAction = CellClickAction.EditAndSelectText
            For Each clm As UltraGridColumn In e.Layout.Bands(0).Columns
                ' Keys are lower-cased first, so Bezeichnung and BEZEICHNUNG both match; any
                ' column not named here is hidden, so no hidden field can be edited in the grid.
                Select Case clm.Key.ToLower
                    Case "bezeichnung"
                        clm.Header.Caption = "Dokument"
                        clm.Header.VisiblePosition = 0
                    Case "erstellt"
                        clm.Header.Caption = "Erstellt"
                        ' Creation time is shown as day.month.year hours:minutes and locked, which
                        ' leaves the name as the only editable visible cell.
                        clm.Format = "dd.MM.yyyy HH:mm"
                        clm.CellActivation = Activation.NoEdit
                        clm.Width = 110
                        clm.Header.VisiblePosition = 1
                    Case Else
                        clm.Hidden = True
                End Select
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGridTasks_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGridTasks.DoubleClickRow
        Try
            ' Uses the double-clicked row itself, which need not be the active row; only data rows
            ' are passed to the host.
            If e.Row.IsDataRow Then RaiseEvent TaskRowEditClicked(Me, New TaskRowEditEventArgs(e.Row))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fires once a row's edited values are committed to the bound DataView, so the host saves the
    ''' new name when the edit ends.
    ''' </summary>
    Private Sub UltraGridTasks_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGridTasks.AfterRowUpdate
        Try
            RaiseEvent TaskDataSave(Me, EventArgs.Empty)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Deletions from cmdDelete end here too, so the host stores removed rows through the same
    ''' TaskDataSave event as renames.
    ''' </summary>
    Private Sub UltraGridTasks_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGridTasks.AfterRowsDeleted
        Try
            RaiseEvent TaskDataSave(Me, EventArgs.Empty)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        Try
            openActiveTask()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            With UltraGridTasks
                ' Only a data row can be deleted, and the user's Yes to the named question is the
                ' only confirmation, because Delete(False) suppresses the grid's own delete
                ' prompt.
                If IsNothing(.ActiveRow) OrElse Not .ActiveRow.IsDataRow Then Exit Sub
                If Stg.sdsMessage("Möchten Sie das Dokument '" & .ActiveRow.Cells("Bezeichnung").Text & "' löschen?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Dokument löschen") = DialogResult.Yes Then
                    .ActiveRow.Delete(False)
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
