' Runs the toolbar and window events of the text editor form Druck, which is built around
' TextControl1. A ribbon click goes through two If chains in ToolClick. The first chain matches
' mostly by tool key: file, mail, template, table, placeholder and view commands. The second
' matches only by category: dialogs, editing, tables, headers and footers, fonts, page format and
' alignment. User view settings are read from CFG.User.txModes at load time and written back
' whenever the matching toolbar buttons are clicked. The closing handlers share
' closingWithContainer so that FormClosed can tell a user close apart from the MDI container
' shutting down.
Imports Infragistics.Win.UltraWinGrid
Imports TXTextControl
Imports ElroVio.priveVio
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win

Partial Public Class Druck
    Inherits System.Windows.Forms.Form

    Public Enum typEditorMode
        FullTextProcessing = 0
        TextViewer = 1
    End Enum

    Private Enum typeSetTemplate
        newDoc = 0
        resetDoc = 1
        addDoc = 2
    End Enum

    Public Delegate Sub TableCreated1EventHandler(ByVal e As TXTextControl.TableEventArgs)

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try


            If e.Tool.Key = "Close" Then
                Me.Close()
            ElseIf e.Tool.Key = "Open" Then
                Öffnen()
            ElseIf e.Tool.Key = "Import" Then
                Importieren()
            ElseIf e.Tool.SharedProps.Category = "save" Then
                Speichern(CType(e.Tool.SharedProps.Tag, Object).ToString)
            ElseIf e.Tool.SharedProps.Category = "email" Then
                ToMail(e.Tool.Key)

            ElseIf e.Tool.SharedProps.Category = "TMPL" Then
                ' The tool's Tag holds a typeSetTemplate value (newDoc, resetDoc or addDoc), which
                ' tells selectDV how to apply the chosen template.
                selectDV(CType(e.Tool.SharedProps.Tag, typeSetTemplate))
            ElseIf e.Tool.Key = "TXB" Or e.Tool.Key = "LoadDV" Then
                showTemplates(e.Tool.SharedProps.Tag)
            ElseIf e.Tool.Key = "saveTXB" Then
                saveAsTXB()
            ElseIf e.Tool.Key = "Drucken" Then
                ' This prints with the form's tpDruck mode under the fixed name "Dokument1". The
                ' DruckManager branch instead takes the document name from the status bar's
                ' "Dokument" panel.
                modDruck.druckT(tpDruck, TextControl1, "Dokument1")
            ElseIf e.Tool.Key = "DruckManager" Then
                modDruck.druckT(sdsDeclarations.typDruckBeleg.Druckmanager, TextControl1, UltraStatusBar1.Panels("Dokument").Text)

                'Datei
            ElseIf e.Tool.Key = "Neu" Then
                modDruck.TextDocumentNew()
            ElseIf e.Tool.Key = "addTBL" Then
                ' The table wizard's row and column values go straight to Tables.Add. A numeric ID
                ' is passed as the table ID; otherwise the control chooses the ID itself.
                Dim wizTbl As New dlgWizzard(dlgWizzard.typFrmDialog.Tabelle)

                With wizTbl
                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        If IsNumeric(.ID.Value) Then
                            TextControl1.Tables.Add(.tblRows.Value, .tblCols.Value, .ID.Value)
                        Else
                            TextControl1.Tables.Add(.tblRows.Value, .tblCols.Value)
                        End If
                    End If
                End With
                wizTbl.Dispose()

                'Textfeld/Marke
            ElseIf e.Tool.Key = "PLH" Then
                ' The text field wizard gets this form through obj. This lets it reach
                ' TextControl1, and focus starts in its name box.
                Dim wizDlg As New dlgWizzard(dlgWizzard.typFrmDialog.TextField)
                wizDlg.obj = Me
                wizDlg.ActiveControl = wizDlg.strName
                wizDlg.ShowDialog(Me)
                wizDlg.Dispose()
            ElseIf e.Tool.Key = "delPLH" Then
                ' TextFields.GetItem returns the field at the input position, so deleting or
                ' inspecting needs the caret inside a field. Otherwise the user is asked to click
                ' into it.
                If Not TextControl1.TextFields.GetItem Is Nothing Then
                    TextControl1.TextFields.Remove(TextControl1.TextFields.GetItem)
                Else
                    Stg.sdsMessage("Bitte klicken Sie mit dem Mauszeiger in die Textmarke.", _
                                 MsgBoxStyle.Information, Nothing)
                End If
            ElseIf e.Tool.Key = "infoPLH" Then
                If Not TextControl1.TextFields.GetItem Is Nothing Then
                    Stg.sdsMessage("Name: " & TextControl1.TextFields.GetItem.Name & " / ID: " & TextControl1.TextFields.GetItem.ID, MsgBoxStyle.OkOnly, Nothing)
                Else
                    Stg.sdsMessage("Bitte klicken Sie mit dem Mauszeiger in die Textmarke.", _
                                 MsgBoxStyle.Information, Nothing)
                End If
            ElseIf e.Tool.Key = "pageVW" Then
                Dim intCase As Integer
                ' This cycles the page layout setting through 0, 1 and 2. For example, 2 + 1 = 3
                ' wraps to 0, and confTxSeitenLayout then applies the new value.
                intCase = CFG.User.txModes.txSeitenLayout + 1
                If intCase = 3 Then _
                   intCase = 0
                CFG.User.txModes.txSeitenLayout = intCase
                confTxSeitenLayout()
            ElseIf e.Tool.Key = "TABshow" Then
                With CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool)
                    ' The checked state drives both the live control and the stored user setting,
                    ' which Druck_Load reads back into the button next time.
                    TextControl1.ControlChars = .Checked
                    CFG.User.txModes.txControlChars = .Checked
                End With
            ElseIf e.Tool.Key = "UB" Then
                With CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool)
                    If .Checked Then
                        TextControl1.InsertionMode = InsertionMode.Overwrite
                    Else
                        TextControl1.InsertionMode = InsertionMode.Insert
                    End If
                    ' The stored value is read back from the control after it is set, so the
                    ' setting always matches what TextControl1 actually uses.
                    CFG.User.txModes.txOverwriteMode = TextControl1.InsertionMode
                End With
            End If

            ' This second chain runs after the first one, not in place of it. A tool whose key is
            ' matched above and whose category is also listed here triggers both actions.
            If e.Tool.SharedProps.Category = "DLG" Then
                txtDialog(e.Tool.Key, TextControl1, Me, txtHuF)
                ' When the page format dialog closes, readPageFormat refreshes the form's
                ' page-format state to match the new format.
                If e.Tool.Key = "formatPge" Then readPageFormat()
            ElseIf e.Tool.SharedProps.Category = "Edit" Then
                txtEdit(e.Tool.Key, TextControl1, Nothing)
            ElseIf e.Tool.SharedProps.Category = "TBL" Then
                txtTabelle(e.Tool.Key, TextControl1, isVorlage)

            ElseIf e.Tool.SharedProps.Category = "TXF" Then
                editTXF(e.Tool.Key)

            ElseIf e.Tool.SharedProps.Category = "KuF" Then
                txtKopfFussZeile(e.Tool.Key, TextControl1, False)
            ElseIf e.Tool.SharedProps.Category = "delKuF" Then
                txtKopfFussZeile(e.Tool.Key, TextControl1, True)

            ElseIf e.Tool.SharedProps.Category = "FontList" Then
                setListNumbering(e.Tool)

            ElseIf e.Tool.SharedProps.Category = "BsLine" Then
                With TextControl1.Selection
                    ' The Tag gives the baseline offset. At 0 the size goes back to the control's
                    ' font size times 20: a 12-point font gives 240. Any non-zero offset sets the
                    ' fixed size of 140.
                    .Baseline = CType(e.Tool.SharedProps.Tag, Integer)
                    If .Baseline = 0 Then
                        .FontSize = CSng(TextControl1.Font.SizeInPoints * 20)
                    Else
                        .FontSize = 140
                    End If
                End With
            ElseIf e.Tool.SharedProps.Category = "pgFormat" Then
                ' Nothing happens while IsReadingFont is True. Only a button that ends up checked
                ' swaps the current section's height and width. For example, a 1000 by 1400 page
                ' becomes 1400 by 1000, and the page format state is then read again.
                If Not Me.IsReadingFont Then
                    If CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
                        With TextControl1.Sections.GetItem.Format.PageSize
                            Dim szPg As New Size(.Height, _
                                                 .Width)
                            setDocPageSize(TextControl1, szPg, True)
                        End With
                        Call readPageFormat()
                    End If
                End If
            ElseIf e.Tool.SharedProps.Category = "Font" Then
                setFontAttribute(e.Tool)
            ElseIf e.Tool.Key = "FontColor" Then
                With TextControl1.Selection
                    .ForeColor = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupColorPickerTool).SelectedColor
                End With
            ElseIf e.Tool.Key = "getFontColor" Then
                With TextControl1.Selection
                    ' The picker is updated only when the whole selection shares one value for the
                    ' queried attribute. A mixed selection leaves the picker's last color as it
                    ' is.
                    If .IsCommonValueSelected(CType(256, TXTextControl.Selection.Attribute)) Then
                        Dim tlFsz As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool
                        tlFsz = UltraToolbarsManager1.Tools("FontColor")
                        tlFsz.SelectedColor = .ForeColor
                    End If
                End With
            ElseIf e.Tool.SharedProps.Category = "dAlign" Then
                If Not Me.IsReadingFont Then
                    ' AllowAllUp is turned off so that one alignment button stays pressed. Only
                    ' the button that becomes checked sets the alignment, and any key other than
                    ' alignL, alignR or alignC gives Justify.
                    UltraToolbarsManager1.OptionSets("FAlign").AllowAllUp = False
                    With CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool)
                        If .Checked Then
                            With Me.TextControl1.Selection.ParagraphFormat
                                If e.Tool.Key = "alignL" Then
                                    .Alignment = TXTextControl.HorizontalAlignment.Left
                                ElseIf e.Tool.Key = "alignR" Then
                                    .Alignment = TXTextControl.HorizontalAlignment.Right
                                ElseIf e.Tool.Key = "alignC" Then
                                    .Alignment = TXTextControl.HorizontalAlignment.Center
                                Else
                                    .Alignment = TXTextControl.HorizontalAlignment.Justify
                                End If
                            End With
                            ' Focus goes back to the text so the user can keep typing after
                            ' clicking the ribbon.
                            Me.TextControl1.Focus()
                        End If
                    End With
                End If
            End If

        Catch ex As Exception
            ' Any exception from a command is shown as a message, and the form stays open.
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles UltraToolbarsManager1.ToolValueChanged
        Try
            Try
                ' Value changes are ignored while IsReadingFont is True. An empty font name is
                ' never applied to the selection.
                If Not Me.IsReadingFont Then
                    With Me.TextControl1.Selection

                        If e.Tool.Key = "FontName" Then
                            With CType(e.Tool, Infragistics.Win.UltraWinToolbars.FontListTool)
                                If .Text <> "" Then
                                    Me.TextControl1.Selection.FontName = .Text
                                End If
                            End With
                        ElseIf e.Tool.Key = "FontColor" Then
                            With CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)
                                Me.TextControl1.Selection.ForeColor = .SelectedColor
                            End With
                        End If
                    End With
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_BeforeDisplayCustomizeDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog
        Try
            ' Setting Cancel on every request means the toolbar customize dialog never opens.
            e.Cancel = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub Druck_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Not while the container closes: Mono raises its children's FormClosed with UserClosing, and a child detached
            ' then made Mono end the program.
            If Not IsNothing(MdiParent) And Not closingWithContainer Then
                ' Only the last remaining child closes the container: it detaches from mdiText,
                ' closes it and then closes itself. When other children are still open, the
                ' container stays open.
                If mdiText.MdiChildren.Length = 1 Then
                    Me.MdiParent = Nothing
                    mdiText.Close()
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This is set in Druck_FormClosing, which runs before Druck_FormClosed. It is True only when
    ''' the close was started by the MDI parent closing.
    ''' </summary>
    Private closingWithContainer As Boolean

    Private Sub Druck_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            closingWithContainer = (e.CloseReason = CloseReason.MdiFormClosing)
            ' The prompt appears only for unsaved changes in a non-empty document. Cancel, or Yes
            ' followed by a failed Speichern(""), sets e.Cancel and keeps the form open.
            If Me.blChange And Not Me.TextControl1.Text = "" Then
                Dim intAsw As MsgBoxResult = Stg.sdsMessage("Möchten Sie die Änderungen am aktuellen Dokument speichern?", _
                                                        MsgBoxStyle.YesNoCancel, Nothing)
                If intAsw = MsgBoxResult.Yes Then
                    If Not Me.Speichern("") Then
                        e.Cancel = True
                    End If
                ElseIf intAsw = MsgBoxResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub Druck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The print copies panel always gets a fixed 400 by 310 size. Form sizing and design
            ' are skipped when isPrintInBack is set.
            Me.panPrintCopies.Size = New Size(400, 310)

            If Not Me.isPrintInBack Then
                priveVio.sdsDesign.sizeFormular(Me)
                Me.set_Design()
            End If

            Call ExecuteFeatureSettings()

            Me.SplitContainer1.Panel1Collapsed = True

            ' The font size grid is filled from TxT.getFontSizeTable before the editor is shown.
            GridFS.DataSource = TxT.getFontSizeTable

            With Me.UltraToolbarsManager1
                .Ribbon.SelectedTab = .Ribbon.Tabs("Bearbeiten")
                Dim tlXst As StateButtonTool
                tlXst = .Tools("UB")
                ' The overwrite and control character buttons start from the stored user settings.
                ' The matching ToolClick branches write those settings back.
                tlXst.Checked = CFG.User.txModes.txOverwriteMode = TXTextControl.InsertionMode.Overwrite
                tlXst = .Tools("TABshow")
                tlXst.Checked = CFG.User.txModes.txControlChars
            End With

            With Me.TextControl1

                .Dock = DockStyle.Fill
                ' The button bar and both rulers are attached here, so they follow TextControl1's
                ' selection and layout.
                .ButtonBar = ButtonBar1
                .RulerBar = RulerBar1
                .VerticalRulerBar = RulerBar2

                ' The control gets focus before the default editor font from CFG.Globale is
                ' applied to the selection.
                .Focus()
                .Selection.FontName = CFG.Globale.DefaultFormattings.TextEditorFont.Name
                .Selection.FontSize = CFG.Globale.DefaultFormattings.TextEditorFont.Size
            End With

            readPageFormat()
            confTxSeitenLayout()
            ' blChange is cleared only after every setup step, so setup changes are not counted as
            ' user edits when the form closes. isLoading is cleared last.
            Me.blChange = False
            isLoading = False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Public Sub activateRibbonTab()
        Try
            ' This selects the second ribbon tab (index 1) of the MDI parent. If the parent is not
            ' an mdiTextDocument, the cast fails and the exception text is shown. Without a
            ' parent, nothing happens.
            If Not IsNothing(MdiParent) Then
                With CType(Me.MdiParent, mdiTextDocument)
                    .UltraToolbarsManager1.Ribbon.SelectedTab = .UltraToolbarsManager1.Ribbon.Tabs(1)
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
