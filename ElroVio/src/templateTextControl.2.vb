' Wires the editor TextControl1 to its toolbars, to the zoomable preview TextControlTXB and to the
' text-module grid Grid1. UltraToolbarsManager1_ToolClick dispatches first on the tool key and
' then on its category, so one click can pass through both selects. Font, size and colour changes
' reach the selection through the value-change handlers. Shared flags order the work: isLoading
' covers the Load handler, IsReadingFont is set while the toolbar mirrors the selection, and
' changed plus TextEdited report real edits. Text modules come from StmVorlagen in
' Stg.cdFaktura.DataSet1, and new ones are added there.
Imports TXTextControl
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' The text editor control (e.g. the description of a position in dlgEditP): a TX text control
''' with its toolbars, a list of text modules (Textbausteine, StmVorlagen Typ 4 and 5) in the task
''' pane, zoom and the text format of a mail.
''' </summary>
Partial Public Class templateTextControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Text format of the content (the values of optTextFormat); stored as ishtml of a mail.
    ''' </summary>
    Public Enum templateTextFormat
        XHTML = 0
        RTF = 1
        PlainText = 2
    End Enum

#Region "Laden"
    ''' <summary>
    ''' isLoading keeps the zoom, toolbar and font set-up below from counting as edits. It is
    ''' cleared outside the Try, so a failed load still ends with it off, and changed is reset last
    ''' so the document starts unchanged.
    ''' </summary>
    Private Sub templateTextControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            isLoading = True
            ' The second tab only holds the controls that the toolbars show (font size, zoom,
            ' format, list); the editor is on the first.
            With UltraTabControl1
                .Tabs(0).Selected = True
                .Tabs(1).Visible = False
                ' Wizard style draws no tab headers, so the user cannot switch to the hidden
                ' second tab.
                .Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
            End With
            TextControl1.ZoomFactor = CInt(ZoomBar.Value)
            TextControlTXB.ZoomFactor = CInt(ZoomPreview.Value)
            TxT.setSelectionStandardFont(TextControl1)
            setToolBarLayout()
            loadTextbausteine()
            ' Runs after the standard font is applied, so the toolbar starts out showing that
            ' font.
            readFontAttribute()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Texteditor")
        End Try
        isLoading = False
        changed = False
    End Sub

    ''' <summary>Lists the text modules (Typ 4 formatted, Typ 5 plain text) in Grid1.</summary>
    Private Sub loadTextbausteine()
        Try
            With Stg.cdFaktura.DataSet1
                ' The table is loaded only when the shared dataset lacks it. Grid1 binds a
                ' DataView over that table, so rows that saveAsTXB adds later appear without a
                ' reload. The sort lists all Typ 4 modules before Typ 5, each group by name.
                If Not .Tables.Contains("StmVorlagen") Then Stg.cdFaktura.loadDaten("StmVorlagen", "")
                Dim dv As New DataView(.Tables("StmVorlagen"))
                dv.RowFilter = "Typ=4 or Typ=5"
                dv.Sort = "Typ, Bezeichnung"
                Grid1.DataSource = dv
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textbausteine")
        End Try
    End Sub

    Private Sub ToolBarCFG_ToolBarChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolBarCFG.ToolBarChanged
        setToolBarLayout()
    End Sub

    ''' <summary>Shows or hides the tool groups as ToolBarCFG says.</summary>
    Private Sub setToolBarLayout()
        Try
            With UltraToolbarsManager1
                ' With no toolbars loaded, the key lookups below would throw, so nothing is
                ' changed.
                If .Toolbars.Count = 0 Then Exit Sub
                .Toolbars("Bearbeiten").Visible = ToolBarCFG.FormattingVisible
                .Tools("menFormat").SharedProps.Visible = ToolBarCFG.FormattingVisible
                .Tools("menTBL").SharedProps.Visible = ToolBarCFG.TableVisible
                .Tools("addTBL").SharedProps.Visible = ToolBarCFG.TableVisible
                .Toolbars("TaskPane1").Visible = ToolBarCFG.TextBausteinVisible
                .Tools("ExtrasTXB").SharedProps.Visible = ToolBarCFG.TextBausteinVisible
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Texteditor")
        End Try
    End Sub
#End Region

#Region "Events Textcontrol"
    Private Sub TextControl1_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.Changed
        ' The control raises Changed for loaded content as well as for typing; only changes made
        ' outside isLoading and isLoadingData set changed and reach the host through TextEdited.
        If isLoading Or isLoadingData Then Exit Sub
        changed = True
        RaiseEvent TextEdited(Me, e)
    End Sub

    Private Sub TextControl1_TableCreated(ByVal sender As Object, ByVal e As TXTextControl.TableEventArgs) Handles TextControl1.TableCreated
        ' activeTBL keeps the most recently created table, and the arguments are passed on
        ' unchanged in TableCreated1.
        activeTBL = e.Table
        RaiseEvent TableCreated1(e)
    End Sub

    Private Sub TextControl1_InputPositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControl1.InputPositionChanged
        readFontAttribute()
    End Sub

    ''' <summary>Shows the font of the selection in the toolbar (without writing it back).</summary>
    Private Sub readFontAttribute()
        ' IsReadingFont is on while the tools are set, because changing a tool's state or value
        ' can fire ToolClick, ToolValueChanged or UNumFontSize_ValueChanged. Each of those returns
        ' early while the flag is set instead of writing back to the selection. Errors are
        ' swallowed, and the flag is reset after the Try either way.
        IsReadingFont = True
        Try
            With TextControl1.Selection
                CType(UltraToolbarsManager1.Tools("Bold"), StateButtonTool).Checked = .Bold
                CType(UltraToolbarsManager1.Tools("Italic"), StateButtonTool).Checked = .Italic
                CType(UltraToolbarsManager1.Tools("ULined"), StateButtonTool).Checked = (.Underline <> FontUnderlineStyle.None)
                CType(UltraToolbarsManager1.Tools("Strike"), StateButtonTool).Checked = .Strikeout
                ' FontSize is in twips, twenty to the point: 240 shows 12, and 230 (11.5) rounds
                ' to 12. A size of 0 leaves the box unchanged, and an empty font name leaves the
                ' font list unchanged.
                If .FontSize > 0 Then UNumFontSize.Value = CInt(.FontSize / 20)
                If Not String.IsNullOrEmpty(.FontName) Then CType(UltraToolbarsManager1.Tools("FontName"), FontListTool).Text = .FontName
            End With
        Catch ex As Exception
        End Try
        IsReadingFont = False
    End Sub
#End Region

#Region "Toolbars"
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Close exits at once because the form is closed; every other key falls through to the
            ' category select below.
            Select Case e.Tool.Key
                Case "Close"
                    If Not Me.ParentForm Is Nothing Then Me.ParentForm.Close()
                    Exit Sub
                Case "Open"
                    Dim x As New priveVio.drabetroHandler.OpenTextFileHandler(TextControl1)
                Case "Neu"
                    TextControl1.ResetContents()
                    TxT.setSelectionStandardFont(TextControl1)
                ' Print, printer choice and print manager all go to the same call.
                Case "Drucken", "Druckerwahl", "DruckManager"
                    modDruck.druckT(sdsDeclarations.typDruckBeleg.Brief, TextControl1, "Dokument1")
                Case "addTBL"
                    Dim wizTbl As New dlgWizzard(dlgWizzard.typFrmDialog.Tabelle)
                    With wizTbl
                        If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            ' Only a numeric ID from the wizard is given to the new table;
                            ' otherwise the table is added with rows and columns alone.
                            If IsNumeric(.ID.Value) = True Then
                                TextControl1.Tables.Add(.tblRows.Value, .tblCols.Value, .ID.Value)
                            Else
                                TextControl1.Tables.Add(.tblRows.Value, .tblCols.Value)
                            End If
                        End If
                    End With
                    ' A form shown with ShowDialog is not disposed when it closes, so it is
                    ' disposed here.
                    wizTbl.Dispose()
                Case "delPLH"
                    ' GetItem with no argument gives the text field at the input position, or
                    ' Nothing when the cursor is outside a field.
                    If TextControl1.TextFields.GetItem Is Nothing = False Then
                        TextControl1.TextFields.Remove(TextControl1.TextFields.GetItem)
                    Else
                        Stg.sdsMessage("Bitte klicken Sie mit dem Mauszeiger in die Textmarke.", MsgBoxStyle.Information, Nothing)
                    End If
                Case "infoPLH"
                    If TextControl1.TextFields.GetItem Is Nothing = False Then
                        Stg.sdsMessage("Name: " & TextControl1.TextFields.GetItem.Name & " / ID: " & TextControl1.TextFields.GetItem.ID, MsgBoxStyle.OkOnly, Nothing)
                    Else
                        Stg.sdsMessage("Bitte klicken Sie mit dem Mauszeiger in die Textmarke.", MsgBoxStyle.Information, Nothing)
                    End If
                Case "TABshow"
                    TextControl1.ControlChars = CType(e.Tool, StateButtonTool).Checked
                Case "UB"
                    ' The tool's checked state after the click picks the mode: checked means
                    ' overwrite.
                    If CType(e.Tool, StateButtonTool).Checked Then
                        TextControl1.InsertionMode = InsertionMode.Overwrite
                    Else
                        TextControl1.InsertionMode = InsertionMode.Insert
                    End If
                Case "txbInsert"
                    insertTextbaustein(False)
                Case "txbReplace"
                    insertTextbaustein(True)
                Case "previewTXB"
                    showPreview()
                Case "saveTXB"
                    saveAsTXB()
                Case "showGridFilterRow"
                    ' Toggles Grid1 between the filter row and the default filter UI.
                    With Grid1.DisplayLayout.Override
                        If .FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow Then
                            .FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.Default
                        Else
                            .FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
                        End If
                    End With
                Case "showSelectionGrid"
                    With UltraToolbarsManager1.Toolbars("TaskPane1")
                        .Visible = Not .Visible
                    End With
                Case "FontColor"
                    TextControl1.Selection.ForeColor = CType(e.Tool, PopupColorPickerTool).SelectedColor
            End Select

            ' Runs for every tool except Close after the key select, so a tool's category can
            ' trigger more work whatever its key.
            Select Case e.Tool.SharedProps.Category
                Case "save"
                    ' The Tag names the format: "pdf", "htm", otherwise rich text.
                    Dim tg As String = If(e.Tool.SharedProps.Tag Is Nothing, "", e.Tool.SharedProps.Tag.ToString)
                    If tg = "pdf" Then
                        TxT.saveFileT(TextControl1, "", 7, True)
                    ElseIf tg = "htm" Then
                        TxT.saveFileT(TextControl1, "", 4, True)
                    Else
                        TxT.saveFileT(TextControl1, "", 2, True)
                    End If
                Case "DLG"
                    TxT.txtDialog(e.Tool.Key, TextControl1, Me.ParentForm, Nothing)
                Case "Edit"
                    TxT.txtEdit(e.Tool.Key, TextControl1, UltraToolbarsManager1.Tools("UB"))
                Case "TBL"
                    TxT.txtTabelle(e.Tool.Key, TextControl1, False)
                Case "KuF"
                    ' Both header/footer categories call the same routine; only delKuF passes
                    ' True.
                    TxT.txtKopfFussZeile(e.Tool.Key, TextControl1, False)
                Case "delKuF"
                    TxT.txtKopfFussZeile(e.Tool.Key, TextControl1, True)
                Case "Font"
                    setFontAttribute(CType(e.Tool, StateButtonTool))
                Case "FontList"
                    setListNumbering(CType(e.Tool, StateButtonTool))
                Case "dAlign"
                    ' Only a click that leaves an alignment tool checked takes effect, and none
                    ' while IsReadingFont is set. Any key other than alignL, alignR or alignC
                    ' means justified, and focus then returns to the editor.
                    If Not IsReadingFont AndAlso CType(e.Tool, StateButtonTool).Checked Then
                        With TextControl1.Selection.ParagraphFormat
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
                        TextControl1.Focus()
                    End If
                Case "BsLine"
                    ' Baseline in twips (Tag); back on the line the control's font size returns.
                    With TextControl1.Selection
                        ' The Tag must convert to an integer. A non-zero baseline sets 140 twips,
                        ' which is 7 pt; zero restores the control's font size, so 10 pt becomes
                        ' 200 twips.
                        .Baseline = CType(e.Tool.SharedProps.Tag, Integer)
                        If .Baseline = 0 Then
                            .FontSize = CInt(TextControl1.Font.SizeInPoints * 20)
                        Else
                            .FontSize = 140
                        End If
                    End With
                Case "pgFormat"
                    If Not IsReadingFont AndAlso CType(e.Tool, StateButtonTool).Checked Then
                        ' Orientation is taken from the page's proportions, and only a mismatch
                        ' swaps width and height. For example, a 1000 by 1400 page with pageQuer
                        ' becomes 1400 by 1000, and a second pageQuer click then does nothing.
                        Dim ps As TXTextControl.PageSize = TextControl1.PageSize
                        Dim quer As Boolean = (e.Tool.Key = "pageQuer")
                        If quer <> (ps.Width > ps.Height) Then TxT.setDocPageSize(TextControl1, New Size(CInt(ps.Height), CInt(ps.Width)), True)
                    End If
                Case "PLH"
                    ' The tool key becomes the field name that infoPLH later shows, and the
                    ' caption becomes its visible text.
                    addPlatzhalter(e.Tool.Key, e.Tool.SharedProps.Caption)
            End Select
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Texteditor")
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles UltraToolbarsManager1.ToolValueChanged
        Try
            ' Skipped while the toolbar mirrors the selection. An empty font name is ignored, and
            ' the colour is applied here on a value change as well as in ToolClick.
            If IsReadingFont Then Exit Sub
            If e.Tool.Key = "FontName" Then
                With CType(e.Tool, FontListTool)
                    If .Text <> "" Then TextControl1.Selection.FontName = .Text
                End With
            ElseIf e.Tool.Key = "FontColor" Then
                TextControl1.Selection.ForeColor = CType(e.Tool, PopupColorPickerTool).SelectedColor
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Texteditor")
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_BeforeDisplayCustomizeDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog
        ' Always cancelled, so the customize dialog never opens and the tool keys and categories
        ' the handlers dispatch on stay as designed.
        e.Cancel = True
    End Sub

    Private Sub setFontAttribute(ByVal stl As StateButtonTool)
        If IsReadingFont Then Exit Sub
        With TextControl1.Selection
            If stl.Key = "Bold" Then
                .Bold = stl.Checked
            ElseIf stl.Key = "Italic" Then
                .Italic = stl.Checked
            ElseIf stl.Key = "ULined" Then
                ' Checking gives a single underline. readFontAttribute shows any underline style
                ' as checked, so unchecking also removes a double underline.
                .Underline = If(stl.Checked, FontUnderlineStyle.Single, FontUnderlineStyle.None)
            ElseIf stl.Key = "Strike" Then
                .Strikeout = stl.Checked
            End If
        End With
    End Sub

    Private Sub setListNumbering(ByVal stl As StateButtonTool)
        If IsReadingFont Then Exit Sub
        With TextControl1.Selection.ListFormat
            ' Unchecking any list tool removes the list. A checked tool gives numbers for the key
            ' Numbered and bullets for every other key.
            If Not stl.Checked Then
                .Type = TXTextControl.ListType.None
            ElseIf stl.Key = "Numbered" Then
                .Type = TXTextControl.ListType.Numbered
            Else
                .Type = TXTextControl.ListType.Bulleted
            End If
        End With
    End Sub

    ''' <summary>Adds a text field (placeholder) with the tool's key as name at the cursor.</summary>
    Private Sub addPlatzhalter(ByVal strName As String, ByVal strText As String)
        Dim txFeld As New TXTextControl.TextField
        ' The field is inserted at the input position; ShowActivated makes it stand out as a field
        ' while the cursor is inside it.
        txFeld.ShowActivated = True
        txFeld.Text = strText
        txFeld.Name = strName
        TextControl1.TextFields.Add(txFeld)
    End Sub
#End Region

#Region "Schrift und Zoom"
    Private Sub UNumFontSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UNumFontSize.ValueChanged
        Try
            If isLoading Or IsReadingFont Then Exit Sub
            ' Skipped during load and while the box mirrors the selection. An emptied box gives
            ' Nothing or DBNull and changes nothing. Points become twips, so 12 sets 240.
            If UNumFontSize.Value Is Nothing OrElse IsDBNull(UNumFontSize.Value) Then Exit Sub
            TextControl1.Selection.FontSize = CInt(UNumFontSize.Value) * 20
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Schriftgrad")
        End Try
    End Sub

    Private Sub ZoomBar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomBar.ValueChanged
        Try
            ' Exceptions from setting the zoom factor are swallowed, so a failing value leaves the
            ' previous zoom.
            TextControl1.ZoomFactor = CInt(ZoomBar.Value)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ZoomPreview_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomPreview.ValueChanged
        Try
            TextControlTXB.ZoomFactor = CInt(ZoomPreview.Value)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub optTextFormat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optTextFormat.ValueChanged
        ' A switch of the text format counts as an edit, like typing; only isLoading is checked
        ' here, not isLoadingData.
        If isLoading Then Exit Sub
        changed = True
        RaiseEvent TextEdited(Me, e)
    End Sub
#End Region

#Region "Textbausteine"
    Private Sub Grid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grid1.InitializeLayout
        Try
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            With e.Layout.Bands(0)
                .ColHeadersVisible = False
                For Each c As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Columns
                    ' Every column except Bezeichnung is hidden, compared by exact key. With
                    ' headers off and RowSelect, a click selects the module instead of editing its
                    ' name.
                    c.Hidden = (c.Key <> "Bezeichnung")
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textbausteine")
        End Try
    End Sub

    Private Sub Grid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Grid1.DoubleClickRow
        ' Inserts the active row at the cursor, the same as txbInsert, without replacing the text.
        insertTextbaustein(False)
    End Sub

    ''' <summary>
    ''' Puts the active text module at the cursor, or (blReplace) in place of the whole text.
    ''' Typ 5 modules are plain text, Typ 4 modules are stored in the control's format.
    ''' </summary>
    Private Sub insertTextbaustein(ByVal blReplace As Boolean)
        Try
            ' A module with a DBNull Vorlage ends here, before ResetContents, so replacing with an
            ' empty module never clears the text. Typ 5 text replaces the current selection as
            ' plain text; any other Typ goes through TxT.loadSelection.
            If Grid1.ActiveRow Is Nothing Then Exit Sub
            With Grid1.ActiveRow
                If .Cells("Vorlage").Value Is DBNull.Value Then Exit Sub
                If blReplace Then TextControl1.ResetContents()
                If CInt(.Cells("Typ").Value) = 5 Then
                    TextControl1.Selection.Text = CStr(.Cells("Vorlage").Value)
                Else
                    TxT.loadSelection(TextControl1, CStr(.Cells("Vorlage").Value))
                End If
            End With
            TextControl1.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textbausteine")
        End Try
    End Sub

    ''' <summary>Shows the active text module in the preview popup.</summary>
    Private Sub showPreview()
        Try
            If Grid1.ActiveRow Is Nothing Then Exit Sub
            With Grid1.ActiveRow
                LabelPreview.Text = CStr(.Cells("Bezeichnung").Value)
                ' Cleared first, so a module without a Vorlage shows an empty preview rather than
                ' the previous one.
                TextControlTXB.ResetContents()
                If Not .Cells("Vorlage").Value Is DBNull.Value Then
                    If CInt(.Cells("Typ").Value) = 5 Then
                        TextControlTXB.Text = CStr(.Cells("Vorlage").Value)
                    Else
                        TxT.loadTXT(TextControlTXB, CStr(.Cells("Vorlage").Value))
                    End If
                End If
            End With
            popPreview.Show(Grid1)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Vorschau")
        End Try
    End Sub

    ''' <summary>Saves the selected text as a new formatted text module (Typ 4).</summary>
    Private Sub saveAsTXB()
        Try
            ' Without a selection there is nothing to store, so the user is told to mark text and
            ' no name is asked for.
            If TextControl1.Selection.Length = 0 Then
                Stg.sdsMessage("Bitte markieren Sie den gewünschten Text, den Sie als Textbaustein speichern wollen.", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            End If
            Dim d = New dlgInput(dlgInput.typInput.Text_und_Beschreibung, Nothing, "Textbaustein")
            If d.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim _dv As New DataView(Stg.cdFaktura.DataSet1.Tables("StmVorlagen"))
                ' Names must be unique among the Typ 4 and 5 modules in the loaded table. Quotes
                ' are doubled for the filter expression, so a name like Glas'n is matched as
                ' 'Glas''n'.
                _dv.RowFilter = "(Typ=4 or Typ=5) and Bezeichnung='" & Replace(d.Bezeichnung2.Text, "'", "''") & "'"
                If _dv.Count > 0 Then
                    Stg.sdsMessage("Bitte wählen Sie eine andere Bezeichnung, da diese bereits vorhanden ist.", MsgBoxStyle.Exclamation, Nothing)
                Else
                    Dim _row As DataRow = Stg.cdFaktura.DataSet1.Tables("StmVorlagen").NewRow
                    _row("Bezeichnung") = d.Bezeichnung2.Text
                    _row("Beschreibung") = d.Beschreibung.Text
                    _row("S") = 0
                    _row("Typ") = 4
                    _row("TypCopy") = 4
                    _row("Vorlage") = TxT.storeSelection(TextControl1)
                    ' The row goes into the shared table, so Grid1's view lists it at once;
                    ' speichern then stores the table.
                    Stg.cdFaktura.DataSet1.Tables("StmVorlagen").Rows.Add(_row)
                    Stg.cdFaktura.speichern("StmVorlagen")
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textbaustein")
        End Try
    End Sub
#End Region

End Class
