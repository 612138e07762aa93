' This partial form class runs the mail list window: it sets up an icon-only grid column, applies
' stored user preferences and layouts when the form loads, and writes them back when it closes.
' Toolbar clicks go through one handler that sends each tool key or category to a mail action. The
' grid layout is saved before each list switch and again on close. State is shared through
' CFG.User settings and MailTransfer.MailDataLists. On load, the list data is loaded before the
' outgoing list is selected, and the default outgoing account read at load is written back on
' close.
Imports System.IO
Imports SDSLC.Language
Imports SDSLC
Partial Public Class frmMailinglist
    Inherits System.Windows.Forms.Form
#Region " Von Windows Form Designer generierter Code "

    ''' <summary>
    ''' Turns the given column into a fixed 23-pixel icon column at visible position 9. It cannot be
    ''' edited or row-filtered. The header carries no text, only the image and a tooltip, and the
    ''' cells are shown through the layout's "dodn" value list.
    ''' </summary>
    Private Sub UltragridLayoutDispositionNote(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridColumn)
        Try
            With e
                .Header.Caption = ""
                .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Header.Appearance.Image = My.Resources.MailOpenOK3
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Header.ToolTipText = "Lesebestätigung angefordert"
                .Header.VisiblePosition = 9
                .LockedWidth = True
                .Width = 23
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                ' The value list is taken from the column's own layout, so a list keyed "dodn" has
                ' to be registered there before this runs.
                .ValueList = e.Layout.ValueLists("dodn")
                .FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.WithOperand
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Clears sorting and column filters on band 0 of the live grid before saving. The stored
    ''' layout never holds them, and the visible grid also loses them each time this runs.
    ''' </summary>
    Private Sub saveGridLayout()
        Try
            Dim layoutstream As New MemoryStream
            With Me.UltraGrid1.DisplayLayout.Bands(0)
                .SortedColumns.Clear()
                .ColumnFilters.ClearAllFilters()
            End With
            ' The stream is handed over right after writing without being rewound, so its position
            ' sits at the end of the saved data.
            Me.UltraGrid1.DisplayLayout.Save(layoutstream)
            CFG.User.layoutGridEMail = layoutstream
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Region "Form Load-Unload"
    ''' <summary>
    ''' The order is: user display preferences first, then the dock layout, then loadListData. The
    ''' data is loaded before ListSelection opens the outgoing list. Any exception skips every later
    ''' step, including CheckArchiving.
    ''' </summary>
    Private Sub frmMailinglist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SdsDateRangeEditor1.CMDButtonNavImage = CFG.User.DateRangeEditorNavigatorImage
            SetPreviewControl(Me.UltraToolbarsManager1.Tools("usebrowser"), CFG.User.EMailUseBrowser)
            With CType(Me.UltraToolbarsManager1.Tools("loadimgdefault"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                .Checked = CFG.User.EMailLoadImages
            End With
            GroupCalendar.Visible = Not CFG.User.EMailKalenderHidden
            ' On first use no dock layout has been stored yet, so the designer layout stays in
            ' place.
            If Not IsNothing(CFG.User.layoutDockManagerEMail) Then
                Me.UltraDockManager1.LoadFromBinary(CFG.User.layoutDockManagerEMail)
            End If
            loadListData()
            ListSelection(typMailingList.Ausgang)

            ' Captured here and written back to the same property in FormClosing.
            DefaultMailOutKonto = MailTransfer.MailDataLists.DefaultMailOutKontoID

            CheckArchiving()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub frmMailinglist_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            MailTransfer.MailDataLists.DefaultMailOutKontoID = DefaultMailOutKonto
            ' The maintenance counter adds this form's WartungsIndex to the stored value. Example:
            ' 95 + 10 = 105 > 100 opens the maintenance dialog. OK resets the counter to 0; any
            ' other result stores 105, so the prompt comes back on the next close. 60 + 30 = 90 is
            ' stored silently, and exactly 100 does not prompt.
            Dim iw As Integer = (MailTransfer.MailDataLists.DBWartungsIndex + Me.WartungsIndex)
            If iw > 100 Then
                Dim dlgS As New dlgSystem(dlgSystem.typInf.WartungDivDB)
                With dlgS
                    .AccCompFileName = MailTransfer.MailDataLists.AccessDBFile
                    If .ShowDialog(Me) = DialogResult.OK Then
                        MailTransfer.MailDataLists.DBWartungsIndex = 0
                    Else
                        MailTransfer.MailDataLists.DBWartungsIndex = iw
                    End If
                End With
            Else
                MailTransfer.MailDataLists.DBWartungsIndex = iw
            End If

            ' Both layouts are saved before closeForm. An exception anywhere in this handler skips
            ' the remaining saves and the closeForm call.
            Dim layoutstream As New MemoryStream
            Me.UltraDockManager1.SaveAsBinary(layoutstream)
            CFG.User.layoutDockManagerEMail = layoutstream
            saveGridLayout()

            closeForm(Me)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Cancels every customize request, so users cannot open the toolbar customize dialog.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeDisplayCustomizeDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog
        Try
            e.Cancel = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Branches are tested from top to bottom, and the first category or key that matches wins.
    ''' Tools with no matching key do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.SharedProps.Category = "Main" Then
                ' Saves the current grid layout before switching lists. "Main" tools carry their
                ' typMailingList value in Tag.
                saveGridLayout()
                ListSelection(CType(e.Tool.SharedProps.Tag, typMailingList))
            ElseIf e.Tool.Key = "getarchive" Then
                SetMailArchive(e.Tool)
            ElseIf e.Tool.Key = "closearchive" Then
                With CType(Me.UltraToolbarsManager1.Tools("getarchive"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                    .Checked = False
                End With
            ElseIf e.Tool.SharedProps.Category = "formatIn" Then
                With Me.UltraGrid1
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.IsDataRow Then
                            ' The tool's Tag is written into the "ishtml" cell, and Update commits
                            ' the row at once. Group-by rows and a missing active row are skipped.
                            .ActiveRow.Cells("ishtml").Value = e.Tool.SharedProps.Tag
                            .ActiveRow.Update()
                        End If
                    End If
                End With
            ElseIf e.Tool.Key = "refresh" Then
                refreshMailData()
            ElseIf e.Tool.Key = "abholen" Then
                recieveMail()
            ElseIf e.Tool.Key = "loadimg" Then
                showPreviewLoadImages()
            ElseIf e.Tool.Key = "Konten" Then
                Dim kd As New dlgEMailKonto
                kd.ShowDialog(Me)
            ElseIf e.Tool.Key = "mailtext" Then
                Dim td As New dlgEMailVorlagen
                td.ShowDialog(Me)
            ElseIf e.Tool.Key = "newmail" Then
                editMail(0)
            ElseIf e.Tool.Key = "responsemail" Then
                responseMail()
            ElseIf e.Tool.Key = "edit" Then
                If Not IsNothing(Me.UltraGrid1.ActiveRow) Then
                    With Me.UltraGrid1.ActiveRow
                        If .IsDataRow Then
                            ' A row whose "gesendet" is set opens the editor directly. An unsent
                            ' row first asks Yes/No; Yes opens the editor, any other answer opens
                            ' the preview.
                            If Not IsDBNull(.Cells("gesendet").Value) Then
                                editMail(CLng(.Cells("id").Value))
                            ElseIf sdsMessage("", MsgBoxStyle.YesNo, Nothing) = DialogResult.Yes Then
                                editMail(CLng(.Cells("id").Value))
                            Else
                                openPreview(Me.UltraGrid1.ActiveRow)
                            End If
                        End If
                    End With
                End If
            ElseIf e.Tool.Key = "copySender" Then
                clipSender(False)
            ElseIf e.Tool.Key = "addSender" Then
                clipSender(True)
            ElseIf e.Tool.Key = "Drucken" Then
                openPrintPreview()
            ElseIf e.Tool.Key = "send" Then
                With Me.UltraGrid1
                    If .Selected.Rows.Count > 0 Then
                        ' Counts the selected rows that already have a "gesendet" value. Example:
                        ' 3 selected, 2 sent gives "2 der ausgewählten Mails…". With exactly 1
                        ' sent row the singular text is used instead. Cancel aborts the whole
                        ' batch before anything is sent.
                        Dim sentIdx As Integer = 0
                        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow
                        For Each r In .Selected.Rows
                            If Not IsDBNull(r.Cells("gesendet").Value) Then
                                sentIdx += 1
                            End If
                        Next
                        If sentIdx > 0 Then
                            Dim m As String = ""
                            If sentIdx = 1 Then
                                m = "Ein Mail wurde bereits versendet. Möchten Sie es erneut senden?"
                            Else
                                m = sentIdx.ToString & " der ausgewählten Mails wurden bereits versendet. Möchten Sie dennoch fortfahren?"
                            End If
                            If sdsMessage(m, MsgBoxStyle.OkCancel, Nothing) = DialogResult.Cancel Then Exit Sub
                        End If
                        Cursor.Current = Cursors.WaitCursor
                        ' Rows are sent one by one. If sendMail throws, the rest are not sent and
                        ' the Catch resets the cursor.
                        For Each r In .Selected.Rows
                            sendMail(r)
                        Next
                        Cursor.Current = Cursors.Default
                    ElseIf Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.IsDataRow Then
                            If Not IsDBNull(.ActiveRow.Cells("gesendet").Value) Then
                                If sdsMessage("Das Mail wurde bereits versendet. Möchten Sie es erneut senden?", MsgBoxStyle.OkCancel, Nothing) = DialogResult.Cancel Then Exit Sub
                            End If
                            sendMail(.ActiveRow)
                        End If
                    End If
                End With
            ElseIf e.Tool.Key = "del" Then
                Me.UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DeleteRows)
            ElseIf e.Tool.SharedProps.Category = "move" Then
                ' Key "first" moves to the first row; any other key in the "move" category moves
                ' to the last.
                activateFistLast(Me.UltraGrid1, CBool(e.Tool.Key = "first"), False)
            ElseIf e.Tool.Key = "exportXLS" Then
                exportExcel(Me.UltraGrid1, activeListName, False, False, False)
            ElseIf e.Tool.Key = "autofit" Then
                With Me.UltraGrid1.DisplayLayout
                    ' Toggles between resizing all columns and no auto-fit.
                    If .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns Then
                        .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
                    Else
                        .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
                    End If
                End With
            ElseIf e.Tool.Key = "calendar" Then
                Me.GroupCalendar.Visible = Not Me.GroupCalendar.Visible
                ' The visibility is stored inverted as a "hidden" flag, which the Load handler
                ' reads back.
                CFG.User.EMailKalenderHidden = Not Me.GroupCalendar.Visible
            ElseIf e.Tool.Key = "printList" Then
                ' The last argument is True only when more than one row is selected.
                druckBildschirmListe(Me.UltraGrid1, activeListName, "", (Me.UltraGrid1.Selected.Rows.Count > 1))
            ElseIf e.Tool.Key = "FormatDatum" Then
                Dim ddf As New dlgBase(dlgBase.typDialogBase.ColumnDateFormat)
                If ddf.ShowDialog(Me) = DialogResult.OK Then
                    ' The chosen format, maximum width and alignment are applied the same way to
                    ' both date columns, "gesendet" and "erstellt".
                    With Me.UltraGrid1.DisplayLayout.Bands(0)
                        .Columns("gesendet").Format = ddf.SelectedColDateFormat.DateFormatString
                        .Columns("erstellt").Format = ddf.SelectedColDateFormat.DateFormatString
                        .Columns("gesendet").MaxWidth = ddf.SelectedColDateFormat.preferredColumnSize
                        .Columns("erstellt").MaxWidth = ddf.SelectedColDateFormat.preferredColumnSize
                        If ddf.SelectedColDateFormat.AlignLeft Then
                            .Columns("gesendet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                            .Columns("erstellt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                        Else
                            .Columns("gesendet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                            .Columns("erstellt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        End If
                    End With
                End If
            ElseIf e.Tool.Key = "search" Then
                Me.GroupSearch.Visible = True
            ElseIf e.Tool.Key = "usebrowser" Then
                SetPreviewControl(e.Tool)
            ElseIf e.Tool.Key = "loadimgdefault" Then
                ' The clicked tool is treated as a StateButtonTool. Its Checked state after the
                ' click becomes the stored image preference that the Load handler restores.
                Dim m As Infragistics.Win.UltraWinToolbars.StateButtonTool = e.Tool
                CFG.User.EMailLoadImages = m.Checked
            ElseIf e.Tool.Key = "archivatmdir" Then
                GetMailArchiveAttachmentDir()
            ElseIf e.Tool.Key = "dlgArchiving" Then
                ShowArchivingDialog()
            ElseIf e.Tool.Key = "Schliessen" Then
                Me.Close()
            End If
        Catch ex As Exception
            ' Restores the cursor here because an exception can occur after the send branch has
            ' set the wait cursor.
            Cursor.Current = Cursors.Default
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a calendar appearance from an integer. 0 gives a grey background with slate text; 1
    ''' gives a green gradient with white text and a green border. Any other value leaves the base
    ''' appearance unchanged.
    ''' </summary>
    Private Class MailCalendarApppearance
        Inherits Infragistics.Win.Appearance
        Public Sub New(ByVal value As Integer)
            Try
                With Me
                    If value = 0 Then
                        .BackColor = Color.FromArgb(226, 232, 233)
                        .ForeColor = Color.SlateGray
                    ElseIf value = 1 Then
                        .BackColor = Color.DarkSeaGreen
                        .BackColor2 = Color.GreenYellow
                        .BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
                        .BorderColor = Color.DarkSeaGreen
                        .ForeColor = Color.White
                    End If
                End With
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kalenderdesign")
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' Implicit values are Ausgang = 0, Entwurf = 1 and Eingang = 2. The Tag of each "Main" toolbar
    ''' tool is cast to this type, and the Load handler opens Ausgang.
    ''' </summary>
    Private Enum typMailingList
        Ausgang
        Entwurf
        Eingang
    End Enum

End Class
