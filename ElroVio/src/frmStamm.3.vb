' Configures the master-data grid (GridStamm) for VAT rates, contact statuses, cost centers and
' proceed accounts, and handles the form's buttons, tabs and toolbar. Choosing a tab casts its
' index to typStamm and loads that table. The layout routines then shape band 0 of the grid for
' it. Image buttons write PNG bytes into the BVal cell and a number into IVal, while cost-center
' rows mark the default with IVal = -1. On closing, pending grid edits are committed, and the
' proceed-account list is saved only when ProceedAcountChanged is set.
Partial Public Class frmStamm
    Inherits System.Windows.Forms.Form

#Region "Definition"
#End Region
#Region "Layout"
    ''' <summary>
    ''' Formats every column through SGrid.standardCellFormat, then customises the VAT columns; the
    ''' template row sits on top and tabbing out of it starts another new row.
    ''' </summary>
    Private Sub LayOutMWST(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn

            e.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTopWithTabRepeat

            Dim totalWidth As Int32 = 150

            For Each column In e.Bands(0).Columns

                ' Recomputed for every column on each layout pass, so MWID is the only column this
                ' sets hidden and any other column is made visible again.
                column.Hidden = (column.Key = "MWID")

                SGrid.standardCellFormat(column, True)

                Select Case column.Key
                    Case "MWST"
                        column.Header.Caption = "% MWST"
                        column.Header.VisiblePosition = 0
                        ' A null prompt character leaves empty mask positions blank instead of
                        ' showing a placeholder.
                        column.PromptChar = Microsoft.VisualBasic.ChrW(0)
                        ' Two integer and two decimal digits, so a rate is typed as for example
                        ' 19.00.
                        column.MaskInput = "nn.nn"
                        column.MinValue = 0
                        column.MaxValue = 999
                        column.Width = 85
                    Case "dtks"
                        column.Header.Caption = "Datev BU VST"
                        column.Header.ToolTipText = "Datev- Buchungsschlüssel für Vorsteuer"
                        ' The booking key is a non-negative spin field with a minimum of 1, may
                        ' stay null, and the "nn" mask limits input to two digits (1 to 99).
                        column.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerNonNegativeWithSpin
                        column.MinValue = 1
                        column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Null
                        column.MaskInput = "nn"
                        column.PromptChar = Microsoft.VisualBasic.ChrW(0)
                    Case "dtkh"
                        column.Header.Caption = "Datev BU UST"
                        column.Header.ToolTipText = "Datev- Buchungsschlüssel für Umsatzsteuer"
                        column.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerNonNegativeWithSpin
                        column.MinValue = 1
                        column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Null
                        column.MaskInput = "nn"
                        column.PromptChar = Microsoft.VisualBasic.ChrW(0)
                End Select


            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the VAT layout, Case Else hides every unlisted column, so only Bezeichnung and the
    ''' BVal symbol stay visible.
    ''' </summary>
    Private Sub LayOutContactStatus(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
            With e.Override
                .AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTopWithTabRepeat
                .CellPadding = 2
            End With
            For Each column In e.Bands(0).Columns
                Select Case column.Key
                    Case "Bezeichnung"
                        column.Width = 300
                        column.MaxLength = 100
                    Case "K"
                        ' Rows added through the template get the hidden K column preset to the
                        ' contact-status configuration type without user input.
                        column.DefaultCellValue = CFG.clsConfiguration.typConfiguration.ContactStaus
                        column.Hidden = True
                    Case "IVal"
                        column.DefaultCellValue = 0
                        column.Hidden = True
                    Case "BVal"
                        ' New rows start with the warning icon, stored as PNG bytes in the same
                        ' format the image buttons write.
                        column.DefaultCellValue = Fkts.PicGetByte(My.Resources.Warning_Glossy, System.Drawing.Imaging.ImageFormat.Png)
                        column.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Image
                        column.CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                        column.Header.Caption = "Symbol"
                        column.Hidden = False
                    Case Else
                        column.Hidden = True

                End Select
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Installs a new calc manager on GridStamm each time the cost-center layout runs.
    ''' </summary>
    Private Sub LayOutCostCenter(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            Dim CalcManager As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager
            Dim previousCalcManager As IDisposable = TryCast(GridStamm.CalcManager, IDisposable)
            GridStamm.CalcManager = CalcManager
            ' The old manager is disposed only after the new one is assigned, and never when it is
            ' the same instance.
            If previousCalcManager IsNot Nothing AndAlso previousCalcManager IsNot CalcManager Then previousCalcManager.Dispose()
            Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
            With e.Override
                .AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTopWithTabRepeat
                .CellPadding = 2
            End With
            For Each column In e.Bands(0).Columns
                Select Case column.Key
                    Case "Bezeichnung"
                        column.Width = 300
                        column.MaxLength = 255
                        column.CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Right
                    Case "K"
                        ' Same K preset as for contact statuses, here with the cost-center
                        ' configuration type.
                        column.DefaultCellValue = CFG.clsConfiguration.typConfiguration.CostCenterTable
                        column.Hidden = True
                    Case "IVal"
                        column.DefaultCellValue = 0
                        column.Hidden = True
                    ' Wert is the cost-center code. It is moved to the first position, and
                    ' MaxLength enforces the 8 characters the tooltip announces.
                    Case "Wert"
                        column.Header.Caption = "Kostenstelle"
                        column.MaxLength = 8
                        column.Header.ToolTipText = "Kostenstelle: maximal 8 Zeichen."
                        column.Header.VisiblePosition = 0
                    Case Else
                        column.Hidden = True
                End Select
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Shows only Vorgang, MWST and Konto, all non-nullable. No AllowAddNew override is set here,
    ''' unlike the other layouts.
    ''' </summary>
    Private Sub LayOutProceedAccount(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn

            For Each column In e.Bands(0).Columns
                SGrid.standardCellFormat(column, True)
                Select Case column.Key
                    Case "Vorgang"
                        ' Vorgang is edited through a combo built by TypeInvoiceBilling with the
                        ' filter expression "id<20".
                        column.EditorComponent = sdsEditorCombos.GetEditorCombo.TypeInvoiceBilling("id<20", True)
                        column.Width = 300
                        column.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                        column.Header.VisiblePosition = 0
                        column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow
                    Case "MWST"
                        column.MinValue = 0
                        column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow
                    Case "Konto"
                        column.MinValue = 0
                        column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow
                    Case Else
                        column.Hidden = True
                End Select
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
#Region "EventHandler"
    ''' <summary>
    ''' Not bound with Handles: frmStamm_Load attaches it to each control in UltraPanel1 except
    ''' PanelImportFlag. The sender's button image becomes the row's symbol.
    ''' </summary>
    Private Sub cmdImageFlag_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim gae As New SGrid.GridActiveEditRow(GridStamm)
            ' No active grid row, so the user is asked to select one and nothing is written.
            If gae.IsEmpy Then
                Stg.sdsMessage("Bitte markieren Sie eine Zeile.", MsgBoxStyle.OkOnly, Nothing)
            Else
                Dim buttonBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
                gae.EditRow.Cells("BVal").Value = Fkts.PicGetByte(CType(buttonBtn.Appearance.Image, System.Drawing.Image), System.Drawing.Imaging.ImageFormat.Png)

                ' IVal 0 marks a built-in icon, in contrast to the file-import path, which stores
                ' the dialog's filter index.
                gae.EditRow.Cells("IVal").Value = 0
                ' Only an existing data row is committed at once; an add-row stays pending until
                ' the user leaves it.
                If Not gae.EditRow.IsAddRow And gae.EditRow.IsDataRow Then gae.EditRow.Update()
                GridStamm.Focus()
            End If
            gae = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a PNG, JPG or JPEG file as the row's symbol; the file's bytes are stored
    ''' unchanged.
    ''' </summary>
    Private Sub cmdImportFlag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdImportFlag.Click
        Try
            Dim gae As New SGrid.GridActiveEditRow(GridStamm)
            If gae.IsEmpy Then
                Stg.sdsMessage("Bitte markieren Sie eine Zeile.", MsgBoxStyle.OkOnly, Nothing)
            Else
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = gae.EditRow
                Dim sdsFileDialog As New SDSFileDialogManager
                Dim jpgI As New SDSFileExplorerDialog.CustomFileType("PNG Grafik", ".png")
                Dim jpgJG As New SDSFileExplorerDialog.CustomFileType("JPG Grafik", ".jpg")
                Dim jpgEG As New SDSFileExplorerDialog.CustomFileType("JPEG Grafik", ".jpeg")

                If sdsFileDialog.showOpenFileDialog(jpgI, jpgJG, jpgEG) = Windows.Forms.DialogResult.OK Then
                    Dim bin As New priveVio.sdsHandler.BinaryHandler
                    ' Records which of the three filters was selected, so imported images are
                    ' distinguishable from button icons (IVal 0).
                    gae.EditRow.Cells("IVal").Value = sdsFileDialog.SelectedFilterIndex
                    gae.EditRow.Cells("BVal").Value = bin.BinaryFileToByte(sdsFileDialog.FileName)
                    If Not gae.EditRow.IsAddRow And gae.EditRow.IsDataRow Then gae.EditRow.Update()
                    GridStamm.Focus()
                End If
            End If
            gae = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
#Region "aktions"
    ''' <summary>
    ''' Makes the row whose ID matches the default cost center (IVal = -1) and clears all others to
    ''' 0. The AfterRowUpdate handler is detached so these bulk updates do not trigger it, and
    ''' Finally re-attaches it even on error.
    ''' </summary>
    Private Sub SetDefaultCostCenter(ByVal ID As Int64)
        Try
            RemoveHandler GridStamm.AfterRowUpdate, AddressOf GridStamm_AfterRowUpdate
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each row In GridStamm.Rows
                ' For example, with ID 42 the row with ID 42 gets -1 and every other row 0; the
                ' reset button passes 0, which clears all rows unless one has ID 0.
                If row.Cells("ID").Value = ID Then
                    row.Cells("IVal").Value = -1
                Else
                    row.Cells("IVal").Value = 0
                End If
                row.Update()
                ' Saving runs inside the loop, so persistence happens after every row update, not
                ' once at the end.
                speichernStamm()
            Next

            ' Refreshes the label so it shows the new default.
            ReadDefaultCostCenter()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Finally
            AddHandler GridStamm.AfterRowUpdate, AddressOf GridStamm_AfterRowUpdate
        End Try
    End Sub
#End Region
#Region "methods"
    ''' <summary>
    ''' Passes a two-line instruction text (joined by CR LF) to DefaultCostCenter and shows whatever
    ''' it returns in the label.
    ''' </summary>
    Private Sub ReadDefaultCostCenter()
        Try
            LabelDefaultCostCenter.Text = CFG.Globale.DefaultCostCenter("Doppelklicken Sie auf den linken Zeilenmarker," + Chr(13) + Chr(10) + "un eine Kostenstelle als Standardvorgabe zu übernehmen.")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
#Region "Eventhandler"

    ''' <summary>
    ''' ID 0 routes through SetDefaultCostCenter to clear the default marker.
    ''' </summary>
    Private Sub cmdResetDeafultCostCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdResetDeafultCostCenter.Click
        Try
            SetDefaultCostCenter(0)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Runs after FormClosing has committed grid edits; the settings are written only when the
    ''' proceed-account flag is set.
    ''' </summary>
    Private Sub frmStamm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If ProceedAcountChanged Then
                CFG.Globale.FinanceDataExportSettings.ProceedAccountList = ProceedAccount
                CFG.Globale.FinanceDataExportSettings.Save()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' UpdateData commits any cell or row still being edited, so the data source is current before
    ''' FormClosed saves anything.
    ''' </summary>
    Private Sub frmStamm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            GridStamm.UpdateData()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Wires the icon buttons, applies the design and binds the reminder header and footer text
    ''' boxes to templateMahnTexte.
    ''' </summary>
    Private Sub frmStamm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            For Each uControl As Control In UltraPanel1.ClientArea.Controls
                If Not uControl Is PanelImportFlag Then
                    AddHandler uControl.Click, AddressOf cmdImageFlag_Click
                End If
            Next

            setDesign()

            MahnKopf.DataBindings.Add("Text", templateMahnTexte, "Kopf")
            MahnFuss.DataBindings.Add("Text", templateMahnTexte, "Fuss")
            ' Set last, so IsLoaded stays False if any earlier setup step throws.
            IsLoaded = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Try
            ' The tab index is cast straight to typStamm, so tab order must match the enum's
            ' order.
            activeTypeStamm = CType(e.Tab.Index, typStamm)

            Me.Text = "Stammdaten: " & e.Tab.Text

            loadStamm(CType(e.Tab.Index, typStamm))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches on the tool key; any key other than close, export or import is treated as a tab
    ''' switch.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.Key = "close" Then
                Me.Close()
            ElseIf e.Tool.Key = "export" Then
                Dim sdsDialogBox As New SDSFileDialogManager
                Dim jpgI As New SDSFileExplorerDialog.CustomFileType("SDS Datendatei", ".sk.dat")
                If sdsDialogBox.showSaveFileDialog(Me, jpgI) = Windows.Forms.DialogResult.OK Then
                    Dim sdsBinary As New priveVio.sdsHandler.BinaryHandler
                    ' Serialises the SachKonten table to bytes and writes them to the chosen
                    ' .sk.dat file.
                    sdsBinary.BinaryFileFromByte(sdsDialogBox.FileName, sdsBinary.BinaryObjectToByte(Stg.cdFaktura.SachKonten.Table), False)
                End If
            ElseIf e.Tool.Key = "import" Then
                Dim dlgImport As New dlgImportData

                If dlgImport.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' Reloads the Sachkonten data after a confirmed import.
                    Me.loadStamm(typStamm.Sachkonten)
                End If
            Else
                ' Any other tool carries the target tab index in its Tag; selecting the tab raises
                ' SelectedTabChanged, which loads the data.
                Me.UltraTabControl1.Tabs(CInt(e.Tool.SharedProps.Tag)).Selected = True
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
End Class
