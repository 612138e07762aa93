' Shows the price lists of Stg.cdPreislisten in a grid whose cells cannot be edited, and reports
' the user's pick through the grid's active row. The constructor sets EditMode before loadLists
' binds the data, because both the view that is loaded and whether the "list" column is visible in
' InitializeLayout depend on it. Each selection property reads the active row through activeCell,
' whose Nothing result each property turns into its own default. After a rename, a show/hide
' toggle or a refresh, loadLists rebinds the grid and tries to reactivate the list that was
' selected before.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The price lists (own articles, local lists, external lists from the shared folder) of
''' Stg.cdPreislisten. To open (Edit False) the user picks a shown list; the caller reads
''' selectedID, selectedName and selectedTyp and opens frmArtikel. To manage (Edit True) all lists
''' are shown: local lists can be renamed, external lists shown or hidden.
''' </summary>
Public Class frmPreislisten

    ''' <summary>
    ''' Assigned only in the constructor, then read by loadLists, the layout handler and the
    ''' double-click handler.
    ''' </summary>
    Private EditMode As Boolean = False

    Public Sub New(ByVal Edit As Boolean)
        Me.InitializeComponent()
        Try
            EditMode = Edit
            ' Edit mode hides OK, and picking mode hides the three management buttons, so each
            ' mode offers only its own actions.
            If Edit Then
                Me.Text = "Preislisten verwalten"
                cmdOK.Visible = False
            Else
                cmdRename.Visible = False
                cmdShow.Visible = False
                cmdRefresh.Visible = False
            End If
            loadLists()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

#Region "Auswahl"

    ''' <summary>
    ''' Returns Nothing when no row is active, when the active row is not a data row, or when the
    ''' cell holds DBNull. Callers then fall back to 0, "" or Zentral.
    ''' </summary>
    Private Function activeCell(ByVal Key As String) As Object
        With UltraGrid1
            If IsNothing(.ActiveRow) OrElse Not .ActiveRow.IsDataRow Then Return Nothing
            Dim v As Object = .ActiveRow.Cells(Key).Value
            If IsDBNull(v) Then Return Nothing
            Return v
        End With
    End Function

    ''' <summary>WgpID of the chosen price list.</summary>
    Public ReadOnly Property selectedID() As Long
        Get
            Dim v As Object = activeCell("WgpID")
            If IsNothing(v) Then Return 0
            Return CLng(v)
        End Get
    End Property

    ''' <summary>Name (Warengruppe) of the chosen price list.</summary>
    Public ReadOnly Property selectedName() As String
        Get
            Dim v As Object = activeCell("Warengruppe")
            If IsNothing(v) Then Return ""
            Return v.ToString
        End Get
    End Property

    ''' <summary>Kind of the chosen price list (own, local, external).</summary>
    Public ReadOnly Property selectedTyp() As typPreisliste
        Get
            Dim v As Object = activeCell("tp")
            If IsNothing(v) Then Return typPreisliste.Zentral
            ' The cell holds the list kind as an integer code, which is cast straight to the enum.
            Return CType(CInt(v), typPreisliste)
        End Get
    End Property

#End Region

    Private Sub loadLists()
        ' Read before the DataSource is replaced, because the old active row is gone once the grid
        ' is rebound.
        Dim keepName As String = selectedName
        Dim dv As DataView = Stg.cdPreislisten.viewMergedWarengruppen(EditMode)
        ' In edit mode the view itself blocks edits, adds and deletes, so changes go only through
        ' the cdPreislisten calls in the button handlers.
        If EditMode Then
            dv.AllowEdit = False
            dv.AllowNew = False
            dv.AllowDelete = False
        End If
        UltraGrid1.DataSource = dv
        If keepName <> "" Then SGrid.suchRow(UltraGrid1, "Warengruppe", keepName, True, False)
        ' Falls back to the first row, so a pick exists whenever the grid has any row.
        If IsNothing(UltraGrid1.ActiveRow) AndAlso UltraGrid1.Rows.Count > 0 Then UltraGrid1.ActiveRow = UltraGrid1.Rows(0)
    End Sub

    Private Sub openSelected()
        ' An empty name means activeCell found no usable row, so the dialog stays open.
        If selectedName = "" Then
            Stg.sdsMessage("Bitte wählen Sie eine Preisliste.", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, True)
            For Each clm As UltraGridColumn In e.Layout.Bands(0).Columns
                ' Every column is set to NoEdit, which keeps the grid display-only in both modes.
                clm.CellActivation = Activation.NoEdit
                Select Case clm.Key.ToLower
                    Case "warengruppe"
                        clm.Header.Caption = "Preisliste"
                        clm.Header.VisiblePosition = 0
                    Case "stand"
                        clm.Header.Caption = "Stand"
                        clm.Format = "dd.MM.yyyy"
                        clm.Width = 90
                    Case "list"
                        ' Nur beim Verwalten: 0 = wird angezeigt
                        clm.Hidden = Not EditMode
                        clm.Header.Caption = "ausgeblendet"
                        clm.Width = 80
                    ' WgpID and tp land here: hidden from view, but still read from the row by
                    ' selectedID and selectedTyp.
                    Case Else
                        clm.Hidden = True
                End Select
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try
            ' In edit mode a double-click does nothing, so the dialog can close with OK only in
            ' picking mode.
            If Not EditMode AndAlso e.Row.IsDataRow Then openSelected()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            openSelected()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub cmdRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRename.Click
        Try
            If selectedName = "" Then Exit Sub
            If selectedTyp <> typPreisliste.Local Then
                Stg.sdsMessage("Nur lokale Preislisten können umbenannt werden.", MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End If
            Dim dlg As New dlgInput(dlgInput.typInput.Text, selectedName, "Preisliste umbenennen")
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                Dim newName As String = Trim(dlg.Bezeichnung.Text)
                ' An unchanged name needs no database call.
                If newName = selectedName Then Exit Sub
                If Stg.cdPreislisten.checkPreislistenNameExists(newName, True) Then Exit Sub
                ' The ID is taken before the rename and reload, because the reload can change the
                ' active row.
                Dim id As Long = selectedID
                Stg.cdPreislisten.renameLocalPricelist(id, newName)
                loadLists()
                ' loadLists tried to reselect the old name, which no longer exists, so this call
                ' moves the selection to the renamed list.
                SGrid.suchRow(UltraGrid1, "Warengruppe", newName, True, False)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        Try
            If selectedName = "" Then Exit Sub
            If selectedTyp <> typPreisliste.Extern Then
                Stg.sdsMessage("Nur externe Preislisten können ein- oder ausgeblendet werden.", MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End If
            Dim lst As Object = activeCell("list")
            ' Toggles the flag: 0 becomes 1 and any other value, including a missing one, becomes
            ' 0. For example, a shown list (0) is hidden (1), and a hidden one (1) is shown again
            ' (0).
            Dim newVal As Integer = If(Not IsNothing(lst) AndAlso CInt(lst) = 0, 1, 0)
            Stg.cdPreislisten.setTypShowExtern(selectedName, selectedID, typPreisliste.Extern, newVal)
            ' Refreshes before reloading so that the new view is built from the updated data.
            Stg.cdPreislisten.refreshPriceLists()
            loadLists()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Try
            Stg.cdPreislisten.refreshPriceLists()
            loadLists()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Cancel tells the caller that nothing was picked.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
