''' <summary>
''' Lets the user pick, create, edit and delete label templates from a grid, preview the selected
''' template in TextControl1, and print it. The grid is bound to a filtered view of the StmVorlagen
''' table; activating a row rebuilds cER from the row's TmplData bytes and lays its frames out in
''' TextControl1. The caller picks a mode before showing the form: setLabelData supplies a table
''' whose LabelText rows readEtikettenRange pages into the frames, setSingleData stores a string or
''' bytes that a frame double-click inserts, and setNoData hides the tab control. All printing goes
''' through PrintDoc, whose paper source is chosen in setPrinter and applied in
''' PrintDoc_QueryPageSettings.
''' </summary>
Public Class frmLabelPrint
#Region "Membervariablen"
    ''' <summary>
    ''' One-based row numbers of the first and last label currently shown. eVon starts at 0, so the
    ''' first forward page begins at row 1.
    ''' </summary>
    Private eVon As Integer
    Private eBis As Integer

    ''' <summary>
    ''' Index into the printer's PaperSources chosen by setPrinter. PrintDoc_QueryPageSettings
    ''' applies it only when it is above 0; a source found at index 0 gives the same result as no
    ''' match.
    ''' </summary>
    Private iPS As Integer = 0
    ''' <summary>
    ''' Content for single-data mode, inserted into a double-clicked frame. A non-empty SingleString
    ''' takes precedence over SingleBT.
    ''' </summary>
    Private SingleString As String = ""
    Private SingleBT() As Byte = Nothing

    ''' <summary>
    ''' Rows paged into the frames by readEtikettenRange. While it is Nothing, a grid double-click
    ''' does nothing.
    ''' </summary>
    Private TBLLabelData As PrintLabelData = Nothing
    ''' <summary>
    ''' Raster of the active template. readTemplate and addNewTemaplate replace it, and
    ''' editTemaplate changes it in place. Paging and print-all use its field count and layout.
    ''' </summary>
    Private cER As New priveVio.PrintOut.LabelRaster

#End Region

#Region "Eigentschaften"
    ''' <summary>
    ''' Declared WithEvents so PrintDoc_QueryPageSettings can set the paper source for every job
    ''' sent through it.
    ''' </summary>
    Private WithEvents PrintDoc As New Printing.PrintDocument
#End Region


#Region "Events"
    ''' <summary>
    ''' Every row change reloads the preview, so cER always follows the active row.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        Try
            readTemplate()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Deleting rows, including through the "delete" tool, saves the table at once.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Try
            Stg.cdFaktura.speichern("StmVorlagen")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saving and then reloading makes the preview reflect the RasterData just written by
    ''' editTemaplate or addNewTemaplate.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            Stg.cdFaktura.speichern("StmVorlagen")
            readTemplate()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the next page of labels in the frames of the template loaded for the active row.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try
            If Not IsNothing(TBLLabelData) Then

                readEtikettenRange()

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Attaches a calc manager and shows only the read-only, multi-line Bezeichnung column without
    ''' headers. All other columns are hidden but stay bound, so TmplData, Typ and the rest remain
    ''' readable and writable through the cells.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            Dim cm As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager
            UltraGrid1.CalcManager = cm

            With e.Layout
                .ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            End With

            With e.Layout.Override
                .DefaultRowHeight = 25
                .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
                .RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
                .RowSizingAutoMaxLines = 3
                .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With

            e.Layout.Bands(0).ColHeadersVisible = False

            For Each clm As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns
                If clm.Key = "Bezeichnung" Then
                    clm.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    clm.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    clm.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
                Else
                    clm.Hidden = True
                End If
            Next

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the control and its frames first. A missing active row, a non-data row or a DBNull
    ''' TmplData therefore leaves an empty preview, not the previous template. The frames are built
    ''' with border width 0.
    ''' </summary>
    Private Sub readTemplate()
        Try
            TextControl1.ResetContents()
            TxT.TextFramesClear(TextControl1)
            If Not IsNothing(UltraGrid1.ActiveRow) Then
                With UltraGrid1.ActiveRow
                    If .IsDataRow Then


                        If Not IsDBNull(.Cells("TmplData").Value) Then

                            cER = New priveVio.PrintOut.LabelRaster(CType(.Cells("TmplData").Value, Byte()))
                            priveVio.PrintOut.PrintoutFunctions.loadEtikettenVorlage(TextControl1, cER, 0)
                            TextControl1.EditMode = TXTextControl.EditMode.ReadAndSelect


                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as readTemplate but with a chosen frame border width. The "printTest" tool passes 1 so
    ''' the label outlines become visible.
    ''' </summary>
    Private Sub readTemplate(ByVal FrameBorderWidth As Integer)
        Try
            TextControl1.ResetContents()
            TxT.TextFramesClear(TextControl1)
            If Not IsNothing(UltraGrid1.ActiveRow) Then
                With UltraGrid1.ActiveRow
                    If .IsDataRow Then


                        If Not IsDBNull(.Cells("TmplData").Value) Then

                            cER = New priveVio.PrintOut.LabelRaster(CType(.Cells("TmplData").Value, Byte()))
                            priveVio.PrintOut.PrintoutFunctions.loadEtikettenVorlage(TextControl1, cER, FrameBorderWidth)
                            TextControl1.EditMode = TXTextControl.EditMode.ReadAndSelect


                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Pre-fills the dialog from cER, which is the raster readTemplate loaded for the active row.
    ''' Cancel changes nothing. On OK, cER is updated, serialized back into TmplData and the row is
    ''' updated. That raises AfterRowUpdate, which saves and redraws the preview.
    ''' </summary>
    Private Sub editTemaplate(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            Dim dl As New dlgLabel
            With dl
                .EtikettName.Text = rw.Cells("Bezeichnung").Value.ToString
                .PaperMarginL.Value = cER.PaperMarginLeft
                .PaperMarginT.Value = cER.PaperMarginTop
                .Spalten.Value = cER.AnzahlSpalten
                .Zeilen.Value = cER.AnzahlZeilen
                .EtikettB.Value = cER.EtikettBreite
                .EtikettH.Value = cER.EtikettHöhe
                .RTop.Value = cER.TextMarginTop
                .RLeft.Value = cER.TextMarginLeft
                .RRight.Value = cER.TextMarginRight
                .RBottom.Value = cER.TextMarginBottom
                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    TextControl1.Text = ""
                    TxT.TextFramesClear(TextControl1)
                    cER.PaperMarginLeft = .PaperMarginL.Value
                    cER.PaperMarginTop = .PaperMarginT.Value
                    cER.AnzahlSpalten = .Spalten.Value
                    cER.AnzahlZeilen = .Zeilen.Value
                    cER.EtikettBreite = .EtikettB.Value
                    cER.EtikettHöhe = .EtikettH.Value
                    cER.TextMarginBottom = .RBottom.Value
                    cER.TextMarginLeft = .RLeft.Value
                    cER.TextMarginRight = .RRight.Value
                    cER.TextMarginTop = .RTop.Value

                    rw.Cells("TmplData").Value = cER.RasterData
                    rw.Cells("Bezeichnung").Value = .EtikettName.Text

                    rw.Update()
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The grid row is added only after OK, so cancelling adds nothing. Typ and TypCopy are both
    ''' set to Etiketten so the new row passes the TypCopy filter set in frmLabelPrint_Load and
    ''' stays visible; S starts at 0.
    ''' </summary>
    Private Sub addNewTemaplate()
        Try

            Dim dl As New dlgLabel
            With dl

                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Dim rw As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid1.DisplayLayout.Bands(0).AddNew
                    cER = New priveVio.PrintOut.LabelRaster
                    TextControl1.Text = ""
                    TxT.TextFramesClear(TextControl1)

                    cER.PaperMarginLeft = .PaperMarginL.Value
                    cER.PaperMarginTop = .PaperMarginT.Value
                    cER.AnzahlSpalten = .Spalten.Value
                    cER.AnzahlZeilen = .Zeilen.Value
                    cER.EtikettBreite = .EtikettB.Value
                    cER.EtikettHöhe = .EtikettH.Value
                    cER.TextMarginBottom = .RBottom.Value
                    cER.TextMarginLeft = .RLeft.Value
                    cER.TextMarginRight = .RRight.Value
                    cER.TextMarginTop = .RTop.Value

                    rw.Cells("TmplData").Value = cER.RasterData
                    rw.Cells("Bezeichnung").Value = .EtikettName.Text
                    rw.Cells("Typ").Value = sdsDeclarations.DruckVorlagenStruktur.Etiketten
                    rw.Cells("TypCopy").Value = sdsDeclarations.DruckVorlagenStruktur.Etiketten
                    rw.Cells("S").Value = 0
                    rw.Update()
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub
#Region "Public Setter"
    ''' <summary>
    ''' Switches to single-string mode: moves to the next tab and shows the "print" tool, which
    ''' prints the current page as it stands.
    ''' </summary>
    Public Sub setSingleData(ByVal value As String)
        Try
            UltraTabControl1.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectNextTab)
            UltraToolbarsManager1.Tools.Item("print").SharedProps.Visible = True
            SingleString = value
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Byte-array variant of the single-data mode. The bytes are loaded into a frame on
    ''' double-click.
    ''' </summary>
    Public Sub setSingleData(ByVal value() As Byte)
        Try
            UltraTabControl1.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectNextTab)
            UltraToolbarsManager1.Tools.Item("print").SharedProps.Visible = True
            SingleBT = value

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Switches to label-list mode on the first tab and hides the single-page "print" tool. The
    ''' cmdPrint and cmdPrintAll buttons still print.
    ''' </summary>
    Public Sub setLabelData(ByVal LTBL As PrintLabelData)
        Try
            UltraTabControl1.PerformAction(Infragistics.Win.UltraWinTabControl.UltraTabControlAction.SelectFirstTab)
            UltraToolbarsManager1.Tools.Item("print").SharedProps.Visible = False

            TBLLabelData = LTBL

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the tabs entirely and leaves only single-page printing of the preview.
    ''' </summary>
    Public Sub setNoData()
        Try
            UltraTabControl1.Visible = False
            UltraToolbarsManager1.Tools.Item("print").SharedProps.Visible = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Label Drucken / Vorschau"
    ''' <summary>
    ''' Hands the whole label table, the current raster and the text control to a print job. Passing
    ''' PrintDoc lets the chosen printer and paper source apply.
    ''' </summary>
    Private Sub PrintAllLabels()
        Try

            Dim oLP As New priveVio.PrintOut.LabelPrintJob(New DataView(TBLLabelData), cER, TextControl1)
            oLP.setPrinter(PrintDoc)
            oLP.StartPrinting()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints whatever the control shows right now, such as one page of labels or manually filled
    ''' frames, through PrintDoc so the chosen paper source is used.
    ''' </summary>
    Private Sub PrintSinglePage()
        Try
            TextControl1.Print(Me.PrintDoc)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Example with AnzahlFelder 10 and 25 rows. Forward steps give 1–10, 11–20, then 21–30 clamped
    ''' to 21–25. After that eBis equals the row count, so the range wraps to 1–10. Backward from 21
    ''' gives 11, and from 1 it stays at 1 because 1−10 is not above 0. With an empty table the
    ''' label reads "1 bis 0 von 0" and no frame is filled.
    ''' </summary>
    Private Sub readEtikettenRange(Optional ByVal forward As Boolean = True)
        Try

            Me.Cursor = Cursors.WaitCursor
            ' Clears the text of every frame first, so frames beyond eBis on the last page show
            ' nothing left over from the previous page.
            TxT.TextFramesClearText(TextControl1)
            If forward Then
                If eBis = TBLLabelData.Rows.Count Then
                    eVon = 1
                ElseIf eVon = 0 Then
                    eVon = 1
                Else
                    eVon = eVon + cER.AnzahlFelder
                End If

            Else
                If eVon - CInt(cER.AnzahlFelder) > 0 Then
                    eVon = eVon - cER.AnzahlFelder
                Else
                    eVon = 1
                End If
            End If

            eBis = eVon + cER.AnzahlFelder - 1
            If eBis > TBLLabelData.Rows.Count Then eBis = TBLLabelData.Rows.Count
            Dim j As Integer = 0

            ' j counts frames from 0, while i is one-based and is shifted by one to index the
            ' table rows.
            For i As Integer = eVon To eBis

                TxT.TextFrameFillText(TextControl1, j, CStr(TBLLabelData.Rows(i - 1).Item("LabelText")))
                j += 1
            Next

            LabelRange.Text = eVon.ToString & " bis " & eBis.ToString & " von " & TBLLabelData.Rows.Count.ToString

            ' Focus goes back to the grid so repeated double-clicks or keyboard navigation
            ' continue there.
            UltraGrid1.Focus()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset here too, because an error in the loop would otherwise leave the
            ' wait cursor showing.
            Me.Cursor = Cursors.Default
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub



    ''' <summary>
    ''' In single-data mode a double-clicked frame is emptied and then filled with the stored string
    ''' or, if no string is set, with the stored bytes in internal Unicode format. If neither is
    ''' set, the frame is left unchanged.
    ''' </summary>
    Private Sub TextControl1_TextFrameDoubleClicked(ByVal sender As Object, ByVal e As TXTextControl.TextFrameEventArgs) Handles TextControl1.TextFrameDoubleClicked
        Try
            If Not String.IsNullOrEmpty(SingleString) Then
                TxT.TextFrameClearText(e.TextFrame)
                e.TextFrame.Selection.Text = SingleString

            ElseIf Not IsNothing(SingleBT) Then

                Dim sSor As New TXTextControl.LoadSettings
                TxT.TextFrameClearText(e.TextFrame)

                e.TextFrame.Selection.Load(SingleBT, TXTextControl.BinaryStreamType.InternalUnicodeFormat)

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Sets the printer, then searches its paper sources by name. iPS is reset to 0 first, so a
    ''' name that matches nothing keeps the printer's default source, not a source from an earlier
    ''' call.
    ''' </summary>
    Public Sub setPrinter(ByVal setPrinterName As String, ByVal setPaperSourceName As String)
        Try
            PrintDoc.PrinterSettings.PrinterName = setPrinterName
            Dim lclPrintDoc As Drawing.Printing.PrintDocument = PrintDoc
            iPS = 0
            For i As Integer = 0 To lclPrintDoc.PrinterSettings.PaperSources.Count - 1
                If lclPrintDoc.PrinterSettings.PaperSources(i).SourceName = setPaperSourceName Then
                    iPS = i
                    Exit For
                End If
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Raised for each page, so every page of a job uses the chosen source.
    ''' </summary>
    Private Sub PrintDoc_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDoc.QueryPageSettings
        Try
            If iPS > 0 Then
                e.PageSettings.PaperSource = PrintDoc.PrinterSettings.PaperSources(iPS)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Steps back one page of labels, never before row 1.
    ''' </summary>
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        Try
            readEtikettenRange(False)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Steps forward one page and wraps to the start after the last page.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Try
            readEtikettenRange()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the single page currently shown, not the whole label list.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            PrintSinglePage()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints every label row, not just the page shown.
    ''' </summary>
    Private Sub cmdPrintAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintAll.Click
        Try
            PrintAllLabels()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Links the button and ruler bars to the control, with the ruler hidden until "formatting"
    ''' toggles it.
    ''' </summary>
    Private Sub frmLabelPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            LabelRange.Text = ""

            With TextControl1
                .ButtonBar = Me.ButtonBar1
                .RulerBar = Me.RulerBar1
            End With
            Me.RulerBar1.Visible = False
            Dim dw As New DataView(Stg.cdFaktura.DataSet1.Tables("StmVorlagen"))

            ' Only templates whose TypCopy is Etiketten are listed, sorted by Typ descending and
            ' then by name.
            dw.RowFilter = "TypCopy=" & CInt(sdsDeclarations.DruckVorlagenStruktur.Etiketten).ToString
            dw.Sort = "Typ desc, Bezeichnung"
            Me.UltraGrid1.DataSource = dw


        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Redraws only when the slider is released, while ValueChanged updates the zoom as the value
    ''' changes.
    ''' </summary>
    Private Sub UltraTrackBar1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraTrackBar1.MouseUp
        Try
            TextControl1.Refresh()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The slider value is used directly as the control's zoom factor.
    ''' </summary>
    Private Sub UltraTrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTrackBar1.ValueChanged
        Try
            TextControl1.ZoomFactor = UltraTrackBar1.Value
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The numeric value is multiplied by 20 because TX Text Control measures font sizes in twips,
    ''' so 12 becomes 240. Selecting all and then collapsing the selection sets the main text; text
    ''' frames hold their own content, so they are set separately.
    ''' </summary>
    Private Sub UltraNumericFontSize_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles UltraNumericFontSize.EditorButtonClick
        Try
            With TextControl1
                .SelectAll()
                .Selection.FontSize = UltraNumericFontSize.Value * 20
                .Selection.Length = 0

                TxT.TextFramesSetFontSize(UltraNumericFontSize.Value * 20, Me.TextControl1)

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling here stops the user from opening the toolbar customize dialog.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeDisplayCustomizeDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog
        Try
            e.Cancel = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key. "edit" needs an active data row. "printTest" redraws
    ''' the template with frame borders. "delete" goes through the grid so AfterRowsDeleted saves
    ''' the change.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            If e.Tool.Key = "close" Then
                Me.Close()

            ElseIf e.Tool.Key = "add" Then
                addNewTemaplate()
            ElseIf e.Tool.Key = "edit" Then
                If Not IsNothing(UltraGrid1.ActiveRow) Then
                    If UltraGrid1.ActiveRow.IsDataRow Then
                        editTemaplate(UltraGrid1.ActiveRow)

                    End If
                End If

            ElseIf e.Tool.Key = "print" Then
                PrintSinglePage()

            ElseIf e.Tool.Key = "printTest" Then
                readTemplate(1)

            ElseIf e.Tool.Key = "formatting" Then
                RulerBar1.Visible = Not RulerBar1.Visible
                ButtonBar1.Visible = Not ButtonBar1.Visible
            ElseIf e.Tool.Key = "delete" Then
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DeleteRows)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region


End Class
