' Provides a drop-down help panel whose entries are stored in a DataTable and mirrored as items in
' the "Inhalt" gallery of a toolbar. The table is created on the first drop-down, which then
' raises HelpInitializing so a handler can fill it through addHelpData. Adding entries before that
' point fails because the table does not exist yet. Each gallery item key is "HT" plus the row's
' position, so gallery clicks, the next/previous buttons and selectHelp all address entries by the
' same zero-based index. Every handler catches exceptions and passes their message to
' Stg.sdsMessage.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Public Class sdsHelpContainerDropDown


    Private TBL As DataTable = Nothing
    ''' <summary>
    ''' A value of -1 means no entry has been shown yet. From that state cmdNext moves to entry 0
    ''' and cmdPrev does nothing.
    ''' </summary>
    Private selectedIndex As Integer = -1
    Public Sub setContainerSize(ByVal NewSize As Size)
        Try
            Me.UltraPanelHelp.Size = NewSize
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Sub setContainerCaption(ByVal ContainerCaption As String)
        Try
            Dim ToolHead As LabelTool = UltraToolbarsManager1.Tools("LabelHead")
            ToolHead.SharedProps.Caption = ContainerCaption
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Sub addHelpData(ByVal HelpTitle As String, ByVal SubTitle As String, ByVal Value As String)
        Try
            ' The key and the id both use the row count before the add, so the fourth entry gets
            ' key "HT3" and id 3, matching its row index.
            Dim tmpNewItem As GalleryToolItem = New GalleryToolItem("HT" & TBL.Rows.Count, HelpTitle)
            Dim tmpParent As PopupGalleryTool = UltraToolbarsManager1.Tools("Inhalt")
            tmpParent.Items.Add(tmpNewItem)
            TBL.Rows.Add(TBL.Rows.Count, HelpTitle, SubTitle, Value)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Sub addHelpData(ByVal HelpTitle As String, ByVal Value As String)
        Try
            Dim tmpNewItem As GalleryToolItem = New GalleryToolItem("HT" & TBL.Rows.Count, HelpTitle)
            Dim tmpParent As PopupGalleryTool = UltraToolbarsManager1.Tools("Inhalt")
            tmpParent.Items.Add(tmpNewItem)
            ' The empty subtitle makes LabelSubTitle hide itself through its TextChanged handler.
            TBL.Rows.Add(TBL.Rows.Count, HelpTitle, "", Value)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' The panel is opaque while the pointer is over the button and becomes transparent again when
    ''' it leaves.
    ''' </summary>
    Private Sub UltraDropDownButton1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraDropDownButton1.MouseEnter
        Try
            Me.UltraPanel1.Appearance.BackColorAlpha = Alpha.Opaque
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraDropDownButton1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraDropDownButton1.MouseLeave
        Try
            Me.UltraPanel1.Appearance.BackColorAlpha = Alpha.Transparent
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The table is built only once. Later drop-downs keep the existing entries and do not raise
    ''' HelpInitializing again.
    ''' </summary>
    Private Sub UltraDropDownButton1_DroppingDown(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UltraDropDownButton1.DroppingDown
        Try
            If IsNothing(TBL) = True Then
                TBL = New DataTable
                TBL.Columns.Add("id", GetType(System.Int64))
                TBL.Columns.Add("HCaption")
                TBL.Columns.Add("HSub")
                TBL.Columns.Add("HText")
                ' The event is raised after the columns exist, so handlers can add rows at once.
                RaiseEvent HelpInitializing(Me, New System.EventArgs)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the row at this index in the three labels. An index outside the table raises an
    ''' exception, which the catch reports.
    ''' </summary>
    Public Sub selectHelp(ByVal index As Integer)
        Try
            selectedIndex = index
            Dim drHelp As DataRow = TBL.Rows(index)
            Me.LabelHelpCaption.Text = drHelp.Item("HCaption")
            Me.LabelSubTitle.Text = drHelp.Item("HSub")
            Me.LabelHelpText.Text = drHelp.Item("HText")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Try
            ' The bounds check keeps the index at the last row. With an empty table, the count
            ' minus one is -1, so nothing happens.
            If Me.selectedIndex < (TBL.Rows.Count - 1) Then selectHelp(Me.selectedIndex + 1)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        Try
            ' The guard stops at entry 0 and also ignores the initial -1.
            If Me.selectedIndex > 0 Then selectHelp(Me.selectedIndex - 1)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraToolbarsManager1_GalleryToolItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.GalleryToolItemEventArgs) Handles UltraToolbarsManager1.GalleryToolItemClick
        Try
            If e.GalleryTool.Key = "Inhalt" Then
                ' Strips the two-character "HT" prefix, so "HT3" becomes row index 3.
                selectHelp(CInt(e.Item.Key.Substring(2)))
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub LabelSubTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSubTitle.TextChanged
        Try
            With Me.LabelSubTitle
                ' The subtitle label is hidden whenever its text is null or empty.
                .Visible = Not String.IsNullOrEmpty(.Text)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Event HelpInitializing(ByVal sender As Object, ByVal e As System.EventArgs)
End Class
