' Partial form code that links the main text editor TextControl1 to its page-format controls, the
' toolbar and status bar, and a library of reusable text blocks stored in the "StmVorlagen" table.
' Page-format values are read from the current section and shown scaled by TxT.convInchCM, while
' rejected user input is reset through showErrorPageMargins. Text blocks reach the editor through
' four paths: the grid double-click, the preview double-click, the popup combo and the Enter key.
' Each path treats rows with Typ 4 as stored formatted content loaded by a TxT helper, and inserts
' all other types as plain text. saveAsTXB adds new Typ 4 rows to the table that the grid and
' combo read from.
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports SDSLC.v1._1
Imports TXTextControl
Imports ElroVio.priveVio
Partial Public Class Druck
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' Turns a page-format exception message into a user message and then restores the editor n to
    ''' OldVal. Two known English fragments get German wording, and any other message is shown
    ''' unchanged.
    ''' </summary>
    Private Sub showErrorPageMargins(ByVal s As String, ByVal n As Infragistics.Win.UltraWinEditors.UltraNumericEditor, ByVal OldVal As Double)
        Try
            ' InStr returns 0 when the fragment is absent, so only messages containing these exact
            ' fragments are translated; everything else reaches the Else branch.
            If InStr(s, "overlap the width") > 0 Then
                Stg.sdsMessage("Die Seitenbreite ist kleiner als linker und rechter Rand.", MsgBoxStyle.OkOnly, "Seitenformat")
            ElseIf InStr(s, "overlap the height") > 0 Then
                Stg.sdsMessage("Die Seitenhöhe ist kleiner als oberer und unterer Rand.", MsgBoxStyle.OkOnly, "Seitenformat")
            Else
                Stg.sdsMessage(s, MsgBoxStyle.OkOnly, "Seitenformat")
            End If
            ' Leaves edit mode without applying the typed text before the value is reset, so the
            ' rejected entry does not remain in the editor.
            n.Editor.ExitEditMode(False, False)
            ' Uses the same scaling and two-decimal rounding as readPageFormat, so the restored
            ' value looks exactly like one read from the document.
            n.Value = FormatNumber(OldVal * TxT.convInchCM, 2)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Seiteneinstellungen")
        End Try
    End Sub

    Private Sub showPageInfo()
        Try
            With TextControl1
                ' Builds "Seite current/total" from the input position's page and the page count,
                ' e.g. caret on page 2 of 5 gives "Seite 2/5".
                UltraStatusBar1.Panels("Page").Text = CStr("Seite " & CStr(.InputPosition.Page & "/" & CStr(.Pages)))
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub confTxSeitenLayout()
        Try
            With TextControl1
                ' Value 1 selects page layout with a layered background and 2 selects web layout.
                ' Any other value, including 0, selects page layout with a simple background. Case
                ' 2 leaves BackgroundStyle as it was.
                Select Case CFG.User.txModes.txSeitenLayout
                    Case 1
                        .ViewMode = TXTextControl.ViewMode.PageLayout
                        .BackgroundStyle = TXTextControl.BackgroundStyle.Layered
                    Case 2
                        .ViewMode = TXTextControl.ViewMode.WebLayoutSingleSite
                    Case Else
                        .ViewMode = TXTextControl.ViewMode.PageLayout
                        .BackgroundStyle = TXTextControl.BackgroundStyle.Simple
                End Select
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Ansicht Seitenlayout")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current section's orientation, margins and page size into the toolbar and the
    ''' numeric controls, rounding each scaled value to two decimals.
    ''' </summary>
    Public Sub readPageFormat()
        Try
            Dim _toolButton As StateButtonTool
            Dim S As TXTextControl.PageMargins
            Dim P As Size
            ' IsReadingFont is True only while the orientation button's Checked state is set, and
            ' is reset right after.
            IsReadingFont = True
            With TextControl1.Sections.GetItem.Format
                ' Only a page that is strictly wider than it is tall counts as "pageQuer"; a
                ' square page falls to "pageHoch".
                If .PageSize.Height < .PageSize.Width Then
                    _toolButton = UltraToolbarsManager1.Tools("pageQuer")
                Else
                    _toolButton = UltraToolbarsManager1.Tools("pageHoch")
                End If
            End With
            _toolButton.Checked = True
            IsReadingFont = False

            ' If any one of the four margin controls is being edited, all four are left alone, so
            ' a value the user is still typing is not replaced by the document's value.
            If Not RL.IsInEditMode And Not RO.IsInEditMode And Not RU.IsInEditMode And Not RR.IsInEditMode Then
                ' RL, RR, RO and RU receive the Left, Right, Top and Bottom margins respectively.
                S = TextControl1.Sections.GetItem.Format.PageMargins
                RL.Value = FormatNumber(S.Left * TxT.convInchCM, 2)
                RR.Value = FormatNumber(S.Right * TxT.convInchCM, 2)
                RO.Value = FormatNumber(S.Top * TxT.convInchCM, 2)
                RU.Value = FormatNumber(S.Bottom * TxT.convInchCM, 2)
            End If
            ' Size follows the same rule: PGH gets Height and PGB gets Width, but only when
            ' neither of them is in edit mode.
            If Not PGB.IsInEditMode And Not PGH.IsInEditMode Then
                P = TextControl1.Sections.GetItem.Format.PageSize
                PGH.Value = FormatNumber(P.Height * TxT.convInchCM, 2)
                PGB.Value = FormatNumber(P.Width * TxT.convInchCM, 2)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anzeige Seitenformat")
        End Try
    End Sub

#End Region
    Private Sub SdsSpecialCharSelector1_SpecialCharacterSelected(ByVal sender As Object, ByVal e As sdsSpecialCharSelector.SpecialCharacterSelectedEventArgs) Handles SdsSpecialCharSelector1.SpecialCharacterSelected
        Try
            ' Assigning Selection.Text replaces selected text, or inserts at the caret when
            ' nothing is selected; focus then returns to the editor.
            TextControl1.Selection.Text = CStr(e.Value)
            TextControl1.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' An ID above 10 is passed on as the table id after conversion to Integer, and a value beyond
    ''' Integer range throws into the Catch. An ID of 10 or less uses the overload without an id.
    ''' </summary>
    Public Sub TabelleAdd(ByVal RWs As Integer, ByVal Cols As Integer, ByVal ID As Long)
        Try
            If ID > 10 Then
                TextControl1.Tables.Add(RWs, Cols, CInt(ID))
            Else
                TextControl1.Tables.Add(RWs, Cols)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' "TXF" inserts a new 2500 x 2500 frame at the caret. "formatTXF" opens the attributes dialog
    ''' only when a frame is selected. Any other key does nothing.
    ''' </summary>
    Private Sub editTXF(ByVal key As String)
        Try
            With TextControl1
                If key = "TXF" Then
                    Dim newSize As New Size(2500, 2500)
                    Dim _txFrame As New TXTextControl.TextFrame(newSize)
                    TextControl1.TextFrames.Add(_txFrame, TextControl1.InputPosition.TextPosition)
                ElseIf key = "formatTXF" Then
                    If Not IsNothing(.TextFrames.GetItem) Then
                        TextControl1.TextFrameAttributesDialog()
                    Else
                        Stg.sdsMessage("Bitte markieren Sie den gesamten Textframe", MsgBoxStyle.Exclamation, Nothing)
                    End If
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#Region "Texteditoren"

    ''' <summary>
    ''' Clears the preview and resets the label first, so with no active row or a non-data row the
    ''' preview stays empty and reads "Vorschau:".
    ''' </summary>
    Private Sub readPreviewTXB()
        Try
            With UltraGridTXB
                TextControlTXB.Text = ""
                LabelTXB.Text = "Vorschau:"
                If Not IsNothing(.ActiveRow) Then
                    If .ActiveRow.IsDataRow Then
                        LabelTXB.Text = .ActiveRow.Cells("Bezeichnung").Value.ToString

                        ' Typ 4 content is loaded as formatted data through TxT.loadTXT; every
                        ' other type is shown as raw text.
                        If .ActiveRow.Cells("Typ").Value = 4 Then
                            TxT.loadTXT(TextControlTXB, CStr(.ActiveRow.Cells("Vorlage").Value))
                        Else
                            TextControlTXB.Text = CStr(.ActiveRow.Cells("Vorlage").Value)
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the preview whenever the active row changes.
    ''' </summary>
    Private Sub UltraGridTXB_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGridTXB.AfterRowActivate
        Try
            readPreviewTXB()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Refiltering can change the active row, so the preview is rebuilt here too.
    ''' </summary>
    Private Sub UltraGridTXB_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGridTXB.AfterRowFilterChanged
        Try
            readPreviewTXB()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Non-data rows, such as the filter row, are ignored; data rows are inserted at TextControl1's
    ''' selection.
    ''' </summary>
    Private Sub UltraGridTXB_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGridTXB.DoubleClickRow
        Try
            If e.Row.IsDataRow Then
                If e.Row.Cells("Typ").Value = 4 Then
                    TxT.loadSelection(TextControl1, CStr(e.Row.Cells("Vorlage").Value))
                Else
                    TextControl1.Selection.Text = CStr(e.Row.Cells("Vorlage").Value)
                End If

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The grid shows only Bezeichnung, with a filter row and no headers or row selectors. Typ 4
    ''' rows show image 1 and all others show image 2.
    ''' </summary>
    Private Sub UltraGridTXB_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGridTXB.InitializeLayout
        Try
            Dim c As Infragistics.Win.UltraWinGrid.UltraGridColumn
            Dim m As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager
            Dim ci As Infragistics.Win.CalcEngine.IFormulaProvider
            Dim VBA As Infragistics.Win.ConditionValueAppearance
            Dim app As Infragistics.Win.Appearance
            ' A calc manager must be attached for the "[Typ]=4" FormulaCondition to be evaluated.
            UltraGridTXB.CalcManager = m

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            e.Layout.Bands(0).ColHeadersVisible = False
            e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow

            e.Layout.Override.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

            e.Layout.Bands(0).Indentation = 10

            For Each c In e.Layout.Bands(0).Columns
                If c.Key = "Bezeichnung" Then
                    SGrid.standardColFilter(c)
                    c.CellAppearance.Image = Me.ImageList1.Images(2)

                    ci = c
                    VBA = New Infragistics.Win.ConditionValueAppearance
                    app = New Infragistics.Win.Appearance

                    ' Cloning the column's appearance makes the conditional appearance differ only
                    ' in its image.
                    app = c.CellAppearance.Clone
                    app.Image = Me.ImageList1.Images(1)
                    VBA.Add(New Infragistics.Win.FormulaCondition(ci, "[Typ]=4"), app)

                    c.ValueBasedAppearance = VBA
                Else
                    c.Hidden = True
                End If
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the active grid row into the main editor. For Typ 4 it saves the current selection
    ''' font, loads the content, sets the configured editor font name and then applies the saved
    ''' font. Plain text skips all font handling.
    ''' </summary>
    Private Sub TextControlTXB_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextControlTXB.DoubleClick
        Try

            Dim _fontOld As txFont
            With UltraGridTXB
                If Not IsNothing(.ActiveRow) Then
                    If .ActiveRow.IsDataRow Then
                        If .ActiveRow.Cells("Typ").Value = 4 Then
                            _fontOld = TxT.getSelectionFont(TextControl1.Selection)
                            TxT.loadSelection(TextControl1, CStr(.ActiveRow.Cells("Vorlage").Value))
                            TextControl1.Selection.FontName = CFG.Globale.DefaultFormattings.TextEditorFont.Name
                            TxT.setSelectionFont(TextControl1.Selection, _fontOld)
                        Else
                            TextControl1.Selection.Text = CStr(.ActiveRow.Cells("Vorlage").Value)
                        End If

                    End If
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current selection as a new Typ 4 text block. It requires a non-empty selection and
    ''' a Bezeichnung not already used by any Typ 4 or Typ 5 row.
    ''' </summary>
    Private Sub saveAsTXB()

        Try
            If TextControl1.Selection.Length = 0 Then
                Stg.sdsMessage("Bitte markieren Sie den gewünschten Text, den Sie als Textbaustein speichern wollen.", MsgBoxStyle.Exclamation, Nothing)
            Else
                Dim d = New dlgInput(dlgInput.typInput.Text_und_Beschreibung, Nothing, "Textbaustein")
                If d.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Dim _dv As New DataView(Stg.cdFaktura.DataSet1.Tables("StmVorlagen"))
                    ' Single quotes are doubled for the RowFilter literal, e.g. O'Neil becomes
                    ' Bezeichnung='O''Neil', so the name cannot break the filter expression.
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
                        ' Vorlage holds the formatted selection from TxT.storeSelection; this is
                        ' the form the Typ 4 load paths read back.
                        _row("Vorlage") = TxT.storeSelection(TextControl1)

                        Stg.cdFaktura.DataSet1.Tables("StmVorlagen").Rows.Add(_row)
                        ' The row is added to the in-memory table first and then persisted through
                        ' speichern for that table.
                        Stg.cdFaktura.speichern("StmVorlagen")
                    End If
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCloseTXB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCloseTXB.Click
        Try
            ' Collapsing Panel1 hides the text-block pane; nothing is reset.
            SplitContainer1.Panel1Collapsed = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Moves focus into the combo once the popup is shown, so typing and Enter go straight to it.
    ''' </summary>
    Private Sub popComboTXB_Opened(ByVal sender As Object, ByVal e As System.EventArgs) Handles popComboTXB.Opened
        Try
            UltraComboTXB.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the previous text on each opening. The data source is built only on the first
    ''' opening, while it is still Nothing.
    ''' </summary>
    Private Sub popComboTXB_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles popComboTXB.Opening
        Try
            UltraComboTXB.Text = ""
            If IsNothing(UltraComboTXB.DataSource) Then
                ' The DataView stays bound to the table, so rows added later by saveAsTXB appear
                ' without rebuilding it. It is sorted by Typ and then by Bezeichnung.
                Dim _dv As New DataView(Stg.cdFaktura.DataSet1.Tables("StmVorlagen"))
                _dv.RowFilter = "Typ=4 or Typ=5"
                _dv.Sort = "Typ, Bezeichnung"
                With UltraComboTXB
                    .DataSource = _dv
                    .DisplayMember = "MatchCode"
                    .ValueMember = "ID"
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Same conditional-image setup as the grid, except MatchCode also stays visible, at a width
    ''' between 60 and 85.
    ''' </summary>
    Private Sub UltraComboTXB_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraComboTXB.InitializeLayout
        Try
            Try
                Dim c As Infragistics.Win.UltraWinGrid.UltraGridColumn
                Dim m As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager
                Dim ci As Infragistics.Win.CalcEngine.IFormulaProvider
                Dim VBA As Infragistics.Win.ConditionValueAppearance
                Dim app As Infragistics.Win.Appearance
                UltraComboTXB.CalcManager = m

                e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

                e.Layout.Bands(0).ColHeadersVisible = False

                For Each c In e.Layout.Bands(0).Columns
                    If c.Key = "Bezeichnung" Then
                        SGrid.standardColFilter(c)

                        c.CellAppearance.Image = Me.ImageList1.Images(2)

                        ci = c
                        VBA = New Infragistics.Win.ConditionValueAppearance
                        app = New Infragistics.Win.Appearance
                        app = c.CellAppearance.Clone
                        app.Image = Me.ImageList1.Images(1)
                        VBA.Add(New Infragistics.Win.FormulaCondition(ci, "[Typ]=4"), app)

                        c.ValueBasedAppearance = VBA
                    ElseIf c.Key = "MatchCode" Then
                        c.MinWidth = 60
                        c.MaxWidth = 85
                    Else
                        c.Hidden = True
                    End If

                Next

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Enter inserts the selected row only when the combo has text and a selected row. The popup is
    ''' closed on Enter whether or not anything was inserted.
    ''' </summary>
    Private Sub UltraComboTXB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraComboTXB.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                With UltraComboTXB
                    If Not String.IsNullOrEmpty(.Text) Then
                        If Not IsNothing(.SelectedRow) Then
                            If .SelectedRow.Cells("Typ").Value = 4 Then
                                TxT.loadSelection(TextControl1, CStr(.SelectedRow.Cells("Vorlage").Value))
                            Else
                                TextControl1.Selection.Text = CStr(.SelectedRow.Cells("Vorlage").Value)

                            End If
                        End If
                    End If
                End With
                popComboTXB.Close()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

    Private Sub ExecuteFeatureSettings()
        Try
            ' Disables every tool in the "email" category through SharedProps when the EMail
            ' feature is off. When the feature is on, nothing is changed, so tools are not
            ' re-enabled here.
            If Not Stg.AppFeatures.EMail Then
                Dim _tools As ToolBase() = UltraToolbarsManager1.GetCategoryTools("email")
                For i As Integer = 0 To _tools.Length - 1
                    Dim _tool As ToolBase = _tools(i)
                    _tool.SharedProps.Enabled = False
                Next i
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Asks TxT.OpenFilePrameters for file parameters using the current document file type. The
    ''' document is opened through modDruck only when LoadSaveResult is True.
    ''' </summary>
    Public Sub Öffnen()
        Try
            Dim _TxtFileParams As txtFileParameters = TxT.OpenFilePrameters("", DocProperties.DocumentFileType)
            If _TxtFileParams.LoadSaveResult = True Then
                modDruck.TextDocumentOpen(_TxtFileParams)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
