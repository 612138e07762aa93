' Settings dialog logic that lets the user set up print jobs per document type, pick paper trays,
' choose the invoice number format and the dunning mode, adjust the DATEV creditor option and pick
' the date-range navigator image. printDocType filters printerTBL into printGrid, whose rows are
' numbered through Druck. A tray is picked in two steps: ClickCellButton fills GridPapierzufuhr
' from the printer's paper sources, and a double-click there writes the choice back into the
' active row. isLoading is set while the dialog loads so that change handlers skip their
' reactions. OK saves through Speichern, while Cancel runs undoChanges.
Imports System.Drawing.Printing

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class dlgEinstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each change of document type builds a new DataView over printerTBL that keeps only rows
    ''' whose DocType equals the selected value, sorted by Druck, so the grid shows the copies of
    ''' one document type in copy order.
    ''' </summary>
    Private Sub printDocType_ValueChanged(sender As Object, e As System.EventArgs) Handles printDocType.ValueChanged

        Try
            Dim myDV As DataView = New DataView(printerTBL)
            myDV.RowFilter = "DocType='" & printDocType.Value.ToString & "'"
            myDV.Sort = "Druck"
            printGrid.DataSource = myDV
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Renumbers the remaining rows so Druck stays a gapless sequence; deleting copy 2 of 3 turns
    ''' the old copy 3 into copy 2.
    ''' </summary>
    Private Sub printGrid_AfterRowsDeleted(sender As Object, e As System.EventArgs) Handles printGrid.AfterRowsDeleted
        Try
            printCountCopies() 'Druckauftrag nummerieren
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub printGrid_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles printGrid.CellChange
        Try
            ' Tray names belong to one printer, so a printer change clears both tray cells instead
            ' of leaving a tray of the previous printer selected.
            If e.Cell.Column.Key = "Drucker" Then 'Nach Druckerwechsel die Schachtwahl zurücksetzen
                With e.Cell.Row
                    .Cells("PZ").Value = System.DBNull.Value
                    .Cells("PZ2").Value = System.DBNull.Value
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Queries the printer named in the row's Drucker cell through a PrintDocument and lists each
    ''' of its paper sources as one row, with SourceName and its zero-based position. The list is
    ''' bound to GridPapierzufuhr and shown in the popPrintSchacht popup;
    ''' GridPapierzufuhr_DoubleClickRow writes the chosen tray back.
    ''' </summary>
    Private Sub printGrid_ClickCellButton(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles printGrid.ClickCellButton
        Try
            Dim myDT As DataTable
            myDT = New DataTable("PZ")
            With myDT
                .Columns.Add("Schacht")
                .Columns.Add("Nummer", GetType(Integer))

                Dim printSetup As New PrintDocument
                printSetup.PrinterSettings.PrinterName = e.Cell.Row.Cells("Drucker").Value.ToString
                Dim selPaperSource As PaperSource = Nothing
                ' Nummer is the index in PaperSources, so the third listed tray gets 2.
                For TrayCount As Integer = 0 To printSetup.PrinterSettings.PaperSources.Count - 1
                    Dim myRow As DataRow = myDT.NewRow
                    myRow("Schacht") = printSetup.PrinterSettings.PaperSources(TrayCount).SourceName
                    myRow("Nummer") = TrayCount
                    myDT.Rows.Add(myRow)
                Next
                Dim myDV As New DataView(myDT)
                lockDataview(myDV)
                GridPapierzufuhr.DataSource = myDV
                UltraToolbarsManager1.ShowPopup("popPrintSchacht")

            End With

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key clears only tray cells (PZ, PZ2); other columns are not touched here.
    ''' </summary>
    Private Sub printGrid_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles printGrid.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                With printGrid
                    If Not .ActiveCell Is Nothing Then
                        If .ActiveCell.Column.Key = "PZ" Or .ActiveCell.Column.Key = "PZ2" Then
                            'übernehmen zur Nummerierung im LayoutInit
                            .ActiveCell.Value = System.DBNull.Value
                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves only Druck, Drucker, PZ and PZ2 visible; every other column of the band is hidden by
    ''' Case Else, including DocType, IsCopy and the I-prefixed tray indexes. PZ and PZ2 get an edit
    ''' button whose click raises ClickCellButton and opens the tray popup.
    ''' </summary>
    Private Sub printGrid_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles printGrid.InitializeLayout
        Try
            StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns)
            e.Layout.ViewStyleBand = ViewStyleBand.Vertical
            e.Layout.Override.HeaderClickAction = HeaderClickAction.Select

            For Each iColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns
                Select Case iColumn.Key
                    Case "Druck"
                        standardCellFormat(iColumn, True)
                        iColumn.MaxWidth = 70
                        iColumn.Header.Caption = "Exemplar"
                        iColumn.Header.ToolTipText = "Druckauftrag / Exemplar Nr.: Original und Kopien (Wert wird automatisch hochgezählt)."
                        iColumn.CellClickAction = CellClickAction.EditAndSelectText
                    Case "Drucker"
                        iColumn.EditorComponent = printersCombo
                    Case "PZ"
                        iColumn.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
                        iColumn.CellClickAction = CellClickAction.EditAndSelectText
                        iColumn.Header.Caption = "Papierzufuhr"
                    Case "PZ2"
                        iColumn.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
                        iColumn.CellClickAction = CellClickAction.EditAndSelectText
                        iColumn.Header.Caption = "Papierzufuhr ab S2 (optional)"
                        iColumn.Header.ToolTipText = "Für andere Schachtwahl ab 2. Seite"
                    Case Else
                        iColumn.Hidden = True
                End Select
            Next


        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the tray name into the active PZ or PZ2 cell and its index into the companion column
    ''' named "I" plus that key. Picking Nummer 2 while PZ2 is active sets IPZ2 to 2. The popup is
    ''' closed afterwards even when no tray cell was active.
    ''' </summary>
    Private Sub GridPapierzufuhr_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridPapierzufuhr.DoubleClickRow
        Try
            With printGrid
                If Not .ActiveCell Is Nothing Then
                    If .ActiveCell.Column.Key = "PZ" Or .ActiveCell.Column.Key = "PZ2" Then
                        .ActiveCell.Value = e.Row.Cells("Schacht").Value
                        .ActiveRow.Cells("I" & .ActiveCell.Column.Key).Value = e.Row.Cells("Nummer").Value
                    End If
                    ' Commits the grid row back to printerTBL whenever a cell is active, including
                    ' when it was not a tray column.
                    .ActiveRow.Update()
                End If
            End With
            ' The popup is closed through the same tool key that printGrid_ClickCellButton used to
            ' open it.
            Dim oPopupCon As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = DirectCast(UltraToolbarsManager1.Tools("popPrintSchacht"), PopupControlContainerTool)
            oPopupCon.ClosePopup()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only the tray name stays visible; Nummer is hidden but is still read on double-click.
    ''' </summary>
    Private Sub GridPapierzufuhr_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridPapierzufuhr.InitializeLayout
        Try
            StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn)
            e.Layout.ViewStyleBand = ViewStyleBand.Vertical
            With e.Layout.Bands(0)
                .Columns("Nummer").Hidden = True
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes positions 1 to n into Druck in the grid's current row order and commits each row.
    ''' With three rows the values become 1, 2 and 3.
    ''' </summary>
    Private Sub printCountCopies()
        Try 'Druckauftrag nummerieren
            With printGrid
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells("Druck").Value = i + 1
                    .Rows(i).Update()
                Next
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A new row gets the current document type, the printer selected in printersCombo, IsCopy 0
    ''' and Druck one past the visible row count; with two rows shown it gets 3. It appears in
    ''' printGrid because the bound view filters on the same DocType.
    ''' </summary>
    Private Sub cmdPrintAdd_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrintAdd.Click
        Try
            Dim newRow As DataRow = printerTBL.NewRow
            newRow("DocType") = printDocType.Value
            newRow("IsCopy") = 0
            newRow("Drucker") = printersCombo.Value
            newRow("DocType") = printDocType.Value
            newRow("Druck") = printGrid.Rows.Count + 1
            printerTBL.Rows.Add(newRow)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected rows through the grid; renumbering then happens in
    ''' printGrid_AfterRowsDeleted.
    ''' </summary>
    Private Sub cmdPrintDel_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrintDel.Click
        Try
            printGrid.PerformAction(UltraGridAction.DeleteRows)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Outside of loading, opening the printS tab with an empty printer list warns the user and
    ''' disables printGrid so no print jobs can be edited.
    ''' </summary>
    Private Sub UltraTabControl2_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl2.SelectedTabChanged
        Try
            If Not isLoading Then
                If e.Tab.Key = "printS" Then
                    With Me
                        If .printersCombo.Items.Count = 0 Then
                            sdsMessage("Druckeinstellungen können nicht vorgenommen werden, da keine installierten Drucker gefunden wurden.", MsgBoxStyle.Exclamation)
                            .printGrid.Enabled = False
                        End If
                    End With
                End If
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs H11_Click first and then the format dialog. Only an OK result replaces BNF; cancelling
    ''' keeps the previous format.
    ''' </summary>
    Private Sub txBelegNrFormat_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txBelegNrFormat.EditorButtonClick
        Try
            H11_Click(H11, New EventArgs)

            Dim dlg As New dlgInvoiceNumberFormat
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Me.BNF = dlg.SelectedFormat
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows a sample of the configured invoice number format using number 377 and today's date; an
    ''' unformatted setting shows fixed text with plain 377.
    ''' </summary>
    Private Sub readBelegNrSample()
        Try
            Dim CurrentFormat As sdsConfiguration.InvoiceNumberFormat = CFG.Globale.BelegNrFormatFaktura
            If CurrentFormat.IsFormattedNumber Then
                txBelegNrFormat.Text = CFG.Globale.BelegNrFormatFaktura.NumberToFormattedString(377, Today)
            Else
                txBelegNrFormat.Text = "Standard (z.B. 377)"
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Skipped while loading. Value 0 hides panMahnIntervall and shows the lead-time info text, and
    ''' any value above 0 shows the panel and the interval text. Selection.Text replaces the current
    ''' selection in txcInfo.
    ''' </summary>
    Private Sub optMahnverfahren_ValueChanged(sender As Object, e As System.EventArgs) Handles optMahnverfahren.ValueChanged
        Try
            With Me
                If Not .isLoading Then  'Überspiegelung der Auswahl in Infotext
                    InfoThema.Text = "Mahnverfahren"
                    panMahnIntervall.Visible = .optMahnverfahren.Value > 0

                    If .optMahnverfahren.Value = 0 Then
                        txcInfo.Selection.Text = melteLix.StringResources.InfoEinstellungenMahnvorlauf
                    Else
                        txcInfo.Selection.Text = melteLix.StringResources.InfoEinstellungenMahnlaufIntervall
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A changed creditor option must be stored before the DATEV dialog opens. After the user
    ''' confirms, the value is written to CFG.Globale and the export settings are adjusted silently;
    ''' cancelling returns without opening the dialog. After it closes, the option is reloaded from
    ''' the stored configuration.
    ''' </summary>
    Private Sub cmdDatevCFG_Click(sender As Object, e As System.EventArgs) Handles cmdDatevCFG.Click
        Try
            If Me.optCreditorUseContact.Value <> CFG.Globale.CreditorUseContactList Then
                If MsgBox("Die Einstellung zur Erfassung der Zahlungsempfänger wird gespeichert. Möchten Sie fortfahren?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    CFG.Globale.CreditorUseContactList = CBool(Me.optCreditorUseContact.Value)
                    Me.CheckCreditorOptionDATEV(False)
                Else
                    Return
                End If
            End If

            Dim dlg As New dlgDatevCFG
            dlg.ShowDialog(Me)
            optCreditorUseContact.Value = CFG.Globale.CreditorUseContactList

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When the contact-list option is off, DATEV numbering for creditors is not kept: the type is
    ''' switched to UserInput and the settings are assigned back to FinanceDataExportSettings. A
    ''' message appears only if ShowMessage is True.
    ''' </summary>
    Private Sub CheckCreditorOptionDATEV(ByVal ShowMessage As Boolean)
        Try
            If Me.optCreditorUseContact.Value = False Then
                Dim param As sdsConfiguration.ParameterFinanceDataExport
                param = CFG.Globale.FinanceDataExportSettings

                If param.CreditorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
                    param.CreditorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput
                    CFG.Globale.FinanceDataExportSettings = param
                    If ShowMessage Then
                        sdsMessage("Sie haben die Option für die Erfassung der Zahlungsempfänger geändert. Eine Anpassung der Einstellungen für die DATEV-Übergabe war erforderlich.")
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the index in DateRangeNavImage and shows the matching image of ImageNavLeft32 on the
    ''' dropdown; index must lie within that image list.
    ''' </summary>
    Private Sub ShowNavigatorImage(index As Integer)
        Try
            DateRangeNavImage = index
            Me.DDdateRangeNavImage.Appearance.Image = Stg.frmL.SdsDateRangeEditor1.ImageNavLeft32.Images(index)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The buttons are built on the first dropdown only; the empty-panel check prevents adding a
    ''' second set on later dropdowns.
    ''' </summary>
    Private Sub DDdateRangeNavImage_DroppingDown(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles DDdateRangeNavImage.DroppingDown
        Try
            If PanelNavImage.Controls.Count = 0 Then LoadNavigatorImages()

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Attached in LoadNavigatorImages; the button's Tag carries the image index. The choice is
    ''' also applied at once to SdsDateRangeEditor1 as a preview, which dlgEinstellungen_FormClosed
    ''' resets.
    ''' </summary>
    Private Sub cmdDateRangeNavImage_Click(sender As Object, e As System.EventArgs)
        Try
            Dim myButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            ShowNavigatorImage(CInt(myButton.Tag))
            Stg.frmL.SdsDateRangeEditor1.CMDButtonNavImage = CInt(myButton.Tag)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Creates one button per image in ImageNavLeft32 with Tag = n, so the click handler can tell
    ''' which image was picked.
    ''' </summary>
    Private Sub LoadNavigatorImages()
        Try
            For n As Integer = 0 To Stg.frmL.SdsDateRangeEditor1.ImageNavLeft32.Images.Count - 1
                Dim myButton As New Infragistics.Win.Misc.UltraButton
                With myButton
                    .AcceptsFocus = False
                    .Tag = n
                    .ImageSize = New System.Drawing.Size(24, 24)
                    .Padding = New System.Drawing.Size(8, 8)
                    .UseAppStyling = False
                    .UseOsThemes = Infragistics.Win.DefaultableBoolean.False
                    .ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
                    .Text = ""
                    .Appearance.Image = Stg.frmL.SdsDateRangeEditor1.ImageNavLeft32.Images(n)
                    .Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    .AutoSize = True
                End With
                AddHandler myButton.Click, AddressOf cmdDateRangeNavImage_Click

                PanelNavImage.Controls.Add(myButton)
            Next
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Read by cmdOK_Click to decide whether the main form must refresh its visible invoice
    ''' columns.
    ''' </summary>
    Public ReadOnly Property VisibleInvoiceColumnsChanged As Boolean
        Get
            Return ChangedVisibleInvoiceCols
        End Get
    End Property

    ''' <summary>
    ''' Tab 2 of UltraTabControl1 is shown only for program type FakturaGlas.
    ''' </summary>
    Private Sub ExecuteFeatureSettings()
        Try

            If Not CFG.Globale.ProgrammTyp = CFG.clsConfiguration.typAnwendung.FakturaGlas Then
                UltraTabControl1.Tabs(2).Visible = False
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' On every close the editor's navigator image is set back to the value stored in CFG.User, so
    ''' an unsaved preview from cmdDateRangeNavImage_Click is discarded.
    ''' </summary>
    Private Sub dlgEinstellungen_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            Stg.frmL.SdsDateRangeEditor1.CMDButtonNavImage = CInt(CFG.User.DateRangeEditorNavigatorImage)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' isLoading stays True while ExecuteFeatureSettings and loadEinstellungen run, so the
    ''' value-changed and tab handlers skip their reactions to values set by the loader.
    ''' </summary>
    Private Sub dlgEinstellungen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            isLoading = True
            ExecuteFeatureSettings()

            loadEinstellungen()

            isLoading = False
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel runs undoChanges and closes without setting DialogResult.
    ''' </summary>
    Private Sub cmdCl_Click(sender As Object, e As System.EventArgs) Handles cmdCl.Click
        Try

            undoChanges()

            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only a True result from Speichern refreshes the invoice columns if needed and sets
    ''' DialogResult to OK. Otherwise the dialog stays open.
    ''' </summary>
    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Try
            If Me.Speichern Then
                If Me.VisibleInvoiceColumnsChanged Then
                    Stg.frmL.RefreshFakturaVisibleColumns()
                End If
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' resetPrintTemplate clears Vorlage only on a row of child band 1, then commits that row.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.Key = "resetPrintTemplate" Then
                With Me.GridPrintTemplates
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.Band.Index = 1 Then
                            .ActiveRow.Cells("Vorlage").Value = System.DBNull.Value
                            .ActiveRow.Update()
                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The window title follows the selected tab's text before setTextGroup runs.
    ''' </summary>
    Private Sub UltraTabControl1_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Try
            Me.Text = "Einstellungen: " & e.Tab.Text.ToString
            Me.setTextGroup()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

End Class
