' Handles the events of the print-template form. On load it connects the text editor to its
' toolbars, rulers and page-setting editors. Toolbar clicks are routed to template and document
' operations, a zoom scroll bar is kept in step with the editor's zoom factor, and templates are
' loaded when an explorer-bar item is checked. The flags blZoom and blEditPage stop handlers that
' update each other from feeding back, and blChange decides whether closing asks to save. Most
' toolbar actions are refused for sample templates, where Vorlage_not_Muster returns False.
Imports TXTextControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmDruckvorlagen
    Inherits System.Windows.Forms.Form

#Region "Events Textcontrol"
    ''' <summary>
    ''' Right-clicking an image opens the control's own image attributes dialog, and any exception
    ''' is shown as a message rather than propagated.
    ''' </summary>
    Private Sub TextControl1_ImageRightClicked(ByVal sender As Object, ByVal e As TXTextControl.ImageEventArgs) Handles TextControl1.ImageRightClicked
        Try
            TextControl1.ImageAttributesDialog()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the control's new page format into the controls held in PSet through
    ''' TxT.getPageSetting, but only while blEditPage is False.
    ''' </summary>
    Private Sub TextControl1_PageFormatChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.PageFormatChanged
        Try
            If blEditPage = False Then TxT.getPageSetting(sender, PSet)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Seite")
        End Try
    End Sub
#Region "Zoom"
    ''' <summary>
    ''' Copies the editor's zoom factor onto the scroll bar, clamped to the bar's range; with a
    ''' range of 10 to 400, for example, a zoom of 500 sets the bar to 400 and a zoom of 5 sets it
    ''' to 10. It is skipped while blZoom is True, so a zoom started from the scroll bar is not
    ''' written back to it.
    ''' </summary>
    Private Sub TextControl1_Zoomed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.Zoomed
        Try
            If blZoom = False Then
                If TextControl1.ZoomFactor >= UltraScrollBar1.Minimum And TextControl1.ZoomFactor <= UltraScrollBar1.Maximum Then
                    UltraScrollBar1.Value = TextControl1.ZoomFactor
                ElseIf TextControl1.ZoomFactor < UltraScrollBar1.Minimum Then
                    UltraScrollBar1.Value = UltraScrollBar1.Minimum
                Else
                    UltraScrollBar1.Value = UltraScrollBar1.Maximum
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
#End Region
#Region "Form Events"
    ''' <summary>
    ''' Once the form has closed, it is removed from modForms.
    ''' </summary>
    Private Sub frmDruckvorlagen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            modForms.Remove(Me)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Asks to save only when blChange is set: Yes saves, No closes and discards the changes, and
    ''' Cancel keeps the form open.
    ''' </summary>
    Private Sub frmDruckvorlagen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim result As DialogResult
        Try
            If blChange = True Then
                result = sdsMessage("Wollen Sie Ihre letzten Änderungen speichern?", MsgBoxStyle.YesNoCancel, Nothing)
                If result = Windows.Forms.DialogResult.Yes Then
                    speichern()
                    ' A failed save leaves blChange set (speichern shows the error), so the form stays open.
                    If blChange And Not UltraGrid1.ActiveRow Is Nothing Then e.Cancel = True
                ElseIf result = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
#Region "Form Load"
    ''' <summary>
    ''' Only the six editors added before the loop get the edit-mode and KeyUp handlers, because the
    ''' loop bound is read while PSet holds just those six; the loop runs from 1 to Count, so PSet
    ''' is indexed from 1.
    ''' </summary>
    Private Sub frmDruckvorlagen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With PSet
                .Add(pageH)
                .Add(pageB)
                .Add(RL)
                .Add(RR)
                .Add(RO)
                .Add(RU)
                For i As Integer = 1 To .Count
                    With CType(PSet(i), UltraWinEditors.UltraNumericEditor)
                        AddHandler .AfterEnterEditMode, AddressOf Pg_AfterEnterEditMode
                        AddHandler .AfterExitEditMode, AddressOf Pg_AfterExitEditMode
                        AddHandler .KeyUp, AddressOf Pg_KeyUp
                    End With
                Next
                ' optH and optQ are added after the loop, so they get none of those handlers and
                ' are never cast to UltraNumericEditor.
                .Add(optH)
                .Add(optQ)
            End With
            ' Attaches the button bar and both rulers to the editor.
            With TextControl1
                .ButtonBar = ButtonBar1
                .RulerBar = RulerBar1
                .VerticalRulerBar = RulerBar2
            End With
            ' Checking the first item of the first group goes through ItemCheckStateChanged
            ' whenever the item was not already checked, which loads that category's templates at
            ' start-up.
            UltraExplorerBar1.Groups(0).Items(0).Checked = True
            UltraGrid2.Dock = DockStyle.Fill
            UltraTabControl2.Size = New System.Drawing.Size(300, 180)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
#Region "Toolbars"
#Region "ToolClick"
    ''' <summary>
    ''' Import, export and matchcode keys run without the sample-template check. For all other
    ''' tools, the key branch runs first, then the UnDo check and then the category branch, so a
    ''' single tool can trigger both a key action and a category action.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim btn As Infragistics.Win.UltraWinToolbars.StateButtonTool
        Try
            If e.Tool.Key = "VImport" Then
                import_Vorlage()
            ElseIf e.Tool.Key = "VExport" Then
                export_Vorlage()
            ElseIf e.Tool.Key = "Matchcodes" Then
                Using l As New dlgSelectionGrid(dlgSelectionGrid.typSelectionGrid.MatchCodeAutoText, "")
                    l.ShowDialog(Me)
                End Using
            Else
                ' On a sample template, only tools in the "Datei" category may continue; any other
                ' tool shows a notice and stops.
                If Vorlage_not_Muster() = False Then '<-- Mustervorlagen nehmen
                    If e.Tool.SharedProps.Category <> "Datei" Then
                        sdsMessage("Mustervorlagen können nur vom Hersteller bearbeitet werden. Sie können eine Kopie der Vorlage erstellen und diese verändern.", MsgBoxStyle.Exclamation, Nothing)
                        Exit Sub
                    End If
                End If
                If e.Tool.Key = "Neu" Then
                    edit_Vorlage(True)
                ElseIf e.Tool.Key = "Open" Then
                    ' The Open action consists of constructing OpenTextFileHandler with the
                    ' editor.
                    Dim x As New priveVio.drabetroHandler.OpenTextFileHandler(TextControl1)
                ElseIf e.Tool.Key = "Save" Then
                    speichern()
                ElseIf e.Tool.Key = "VSaveTo" Then
                    saveToCopy()
                ElseIf e.Tool.Key = "Drucken" Then
                    druckT(sdsDeclarations.typDruckBeleg.Brief, TextControl1, "Dokument1")
                ElseIf e.Tool.Key = "delV" Then
                    ' Deletes the active template row and does nothing when no row is active.
                    If UltraGrid1.ActiveRow Is Nothing = False Then UltraGrid1.ActiveRow.Delete()
                ElseIf e.Tool.Key = "VReplace" Then
                    replace_Vorlage()
                ElseIf e.Tool.Key = "TBL" Then
                    Using ttbl As New dlgWizzard(dlgWizzard.typFrmDialog.Tabelle)
                    With ttbl
                        If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            ' The table is created with the wizard's ID only when that value is
                            ' numeric; otherwise the overload without an ID is used.
                            If IsNumeric(.ID.Value) = True Then
                                TextControl1.Tables.Add(.tblRows.Value, .tblCols.Value, .ID.Value)
                            Else
                                TextControl1.Tables.Add(.tblRows.Value, .tblCols.Value)
                            End If
                        End If
                    End With
                    End Using
                ElseIf e.Tool.Key = "PLHdel" Then
                    ' Acts on the text field at the caret; when the caret is outside any field,
                    ' the user is told to click into one.
                    If TextControl1.TextFields.GetItem Is Nothing = False Then
                        TextControl1.TextFields.Remove(TextControl1.TextFields.GetItem)
                    Else
                        sdsMessage("Bitte klicken Sie mit dem Mauszeiger in die Textmarke.", MsgBoxStyle.Information, Nothing)
                    End If
                ElseIf e.Tool.Key = "PLHinfo" Then
                    If TextControl1.TextFields.GetItem Is Nothing = False Then
                        sdsMessage("Name: " & TextControl1.TextFields.GetItem.Name & " / ID: " & TextControl1.TextFields.GetItem.ID, MsgBoxStyle.OkOnly, Nothing)
                    Else
                        sdsMessage("Bitte klicken Sie mit dem Mauszeiger in die Textmarke.", MsgBoxStyle.Information, Nothing)
                    End If
                ElseIf e.Tool.Key = "Admin" Then
                    get_Admin()
                ElseIf e.Tool.Key = "Close" Then
                    Me.Close()
                End If
                ' UnDo discards the pending, uncommitted edits of the active grid row through
                ' CancelUpdate.
                If UltraGrid1.ActiveRow Is Nothing = False Then
                    With UltraGrid1.ActiveRow
                        If e.Tool.Key = "UnDo" Then .CancelUpdate()
                    End With
                End If
                '----Placeholder---------------------------------------------
                If e.Tool.SharedProps.Category = "PLH" Then
                    ' A placeholder tool inserts a field named by the tool's key and its caption.
                    PlatzhalterAdd(e.Tool.Key, e.Tool.SharedProps.Caption, 0)
                ElseIf e.Tool.SharedProps.Category = "DLG" Then
                    TxT.txtDialog(e.Tool.Key, TextControl1, Me, txtHuF)
                ElseIf e.Tool.SharedProps.Category = "Edit" Or e.Tool.SharedProps.Category = "EditF" Then
                    ' Editing tools also receive the state button "UB" so that TxT.txtEdit can
                    ' work with it.
                    btn = UltraToolbarsManager1.Tools.Item("UB")
                    TxT.txtEdit(e.Tool.Key, TextControl1, btn)
                ElseIf e.Tool.SharedProps.Category = "TBL" Then
                    ' The third argument to TxT.txtTabelle is False for administrators (blAdmin)
                    ' and True for everyone else.
                    If blAdmin = True Then
                        TxT.txtTabelle(e.Tool.Key, TextControl1, False)
                    Else
                        TxT.txtTabelle(e.Tool.Key, TextControl1, True)
                    End If
                ElseIf e.Tool.SharedProps.Category = "KuF" Then
                    ' Header and footer tools differ only in the last argument, which is True for
                    ' the "delKuF" category.
                    TxT.txtKopfFussZeile(e.Tool.Key, TextControl1, False)
                ElseIf e.Tool.SharedProps.Category = "delKuF" Then
                    TxT.txtKopfFussZeile(e.Tool.Key, TextControl1, True)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bearbeiten")
        End Try
    End Sub
#End Region
#Region "Zoom ScrollBar"
    ''' <summary>
    ''' blZoom is True around the assignment so that TextControl1_Zoomed, if raised by it, leaves
    ''' the scroll bar alone.
    ''' </summary>
    Private Sub UltraScrollBar1_Scroll_1(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles UltraScrollBar1.Scroll
        Try
            blZoom = True
            TextControl1.ZoomFactor = e.NewValue
            blZoom = False
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
#End Region
#Region "ExplorerBar Vorlagen"
    ''' <summary>
    ''' Only a newly checked item acts: typV keeps its Tag and Text, its templates are loaded, the
    ''' grid caption is set, and infoTabellen receives the Tag as an integer; a Tag that cannot
    ''' convert raises an error that is shown as a message.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemCheckStateChanged
        Try
            If e.Item.Checked = True Then
                typV(0) = e.Item.Tag
                typV(1) = e.Item.Text
                loadVorlagen(e.Item)
                UltraGrid1.Text = e.Item.Text
                infoTabellen(CInt(e.Item.Tag))
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
#Region "ToolbarsManager"
    ''' <summary>
    ''' The toolbar customize dialog is always cancelled, so users cannot open it.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeDisplayCustomizeDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog
        Try
            e.Cancel = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
End Class
