' Handles the events of a payment dialog: a grid of payment transactions (UltraGrid3) with a
' double-click row edit template, the account lookup combos, and the discount input fields.
' Double-clicking a row, or pressing cmdEdit, opens UltraGridRowEditTemplate1. Its RowChanged
' handler fills the template controls from the row and shows or hides fields by the row's TZID.
' cmdOKZ writes changed values back and calls Update. The resulting AfterRowUpdate, like
' AfterRowsDeleted, runs change_ZahlungsData and sets resOPZEChanged. displaySK keeps the SK and
' SKZ dropdowns on the same sort column, and the Load handler binds every lookup combo before the
' dialog is used.
Imports TXTextControl

Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport


Partial Public Class dlgZVOP
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets up UltraGrid3 when its layout is initialized: one row is selected by clicking, row
    ''' selectors are hidden, and the edit template opens on double-click. Only ZID, Datum, Betrag
    ''' and Skonto get settings here, and every other column is hidden.
    ''' </summary>
    Private Sub UltraGrid3_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid3.InitializeLayout
        Try

            ' The settings that follow replace whatever StandardGridLayout set for the same
            ' properties, so this call has to stay first.
            StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            With UltraGrid3.DisplayLayout
                .Override.SelectTypeRow = SelectType.Single
                .Override.CellClickAction = CellClickAction.RowSelect
                .Override.RowSelectors = DefaultableBoolean.False
            End With

            With UltraGrid3.DisplayLayout.Bands(0)
                .RowEditTemplate = Me.UltraGridRowEditTemplate1
                .Override.RowEditTemplateUIType = RowEditTemplateUIType.OnDoubleClickRow
            End With

            ' Columns are matched by Key. TZID falls into Case Else and is hidden, but its value
            ' stays readable by the Datum formulas and by the edit template.
            For i As Integer = 0 To UltraGrid3.DisplayLayout.Bands(0).Columns.Count - 1
                With UltraGrid3.DisplayLayout.Bands(0).Columns(i)
                    Select Case .Key
                        Case "ZID"
                            .Header.Caption = "Beleg"
                            standardCellFormat(UltraGrid3.DisplayLayout.Bands(0).Columns(i), True)
                            ' ZID is formatted but hidden; the edit template still reads it
                            ' through Cells("ZID") for its label.
                            .Hidden = True
                        Case "Datum"
                            .CellActivation = Activation.Disabled
                            .CellAppearance.Image = My.Resources.currency_euro_yellow16a
                            ' The column serves as formula provider so the conditions below can
                            ' refer to other cells of the same row, such as [TZID].
                            Dim fpDatum As Infragistics.Win.CalcEngine.IFormulaProvider = UltraGrid3.DisplayLayout.Bands(0).Columns(i)
                            Dim appTZID As ConditionValueAppearance = New ConditionValueAppearance
                            Dim apWarn As New Infragistics.Win.Appearance

                            ' Each conditional appearance is a clone of the current cell
                            ' appearance with only the image swapped. A row with TZID 7 shows the
                            ' red cancel icon, TZID 3 shows the OK icon, and TZID 5 keeps the euro
                            ' icon.
                            apWarn = .CellAppearance.Clone
                            apWarn.Image = My.Resources.Cancel__Red16
                            appTZID.Add(New FormulaCondition(fpDatum, "[TZID]>6"), apWarn)

                            apWarn = New Infragistics.Win.Appearance
                            apWarn = .CellAppearance.Clone
                            apWarn.Image = My.Resources.MW_5_OK4
                            appTZID.Add(New FormulaCondition(fpDatum, "[TZID]=3"), apWarn)

                            .ValueBasedAppearance = appTZID
                            .Header.VisiblePosition = 1
                            ' "d" gives the culture's short date pattern; the column width is held
                            ' between 85 and 90.
                            .Format = "d"
                            .CellAppearance.TextHAlign = HAlign.Right
                            .MinWidth = 85
                            .MaxWidth = 90

                        Case "Betrag"
                            .Header.VisiblePosition = 2
                            standardCellFormatwithMask(UltraGrid3.DisplayLayout.Bands(0).Columns(i))
                        Case "Skonto"
                            .Header.VisiblePosition = 3
                            standardCellFormatwithMask(UltraGrid3.DisplayLayout.Bands(0).Columns(i))
                            .MaxWidth = 85
                        Case Else
                            .Hidden = True
                    End Select
                End With
            Next

            ''Summenzeile
            With UltraGrid3.DisplayLayout
                ' InitializeLayout can run more than once for the same grid, so the summaries and
                ' footer settings are added only while the band has none, which avoids duplicate
                ' summary keys.
                If .Bands(0).Summaries.Count = 0 Then
                    With UltraGrid3.DisplayLayout.Override
                        .SummaryDisplayArea = SummaryDisplayAreas.BottomFixed
                        .SummaryFooterCaptionVisible = DefaultableBoolean.False
                        .SummaryFooterSpacingBefore = 5
                    End With
                    ' The two arrays are parallel, so index s pairs a column with its summary key,
                    ' e.g. s = 1 sums Skonto under "sumSkonto".
                    Dim sumCol As String() = {"Betrag", "Skonto"}
                    Dim sumName As String() = {"sumBetrag", "sumSkonto"}
                    With UltraGrid3.DisplayLayout.Bands(0)
                        For s As Integer = 0 To sumCol.Length - 1
                            With .Summaries.Add(sumName(s), SummaryType.Sum, UltraGrid3.DisplayLayout.Bands(0).Columns(sumCol(s)), SummaryPosition.Right)
                                .Appearance.TextHAlign = HAlign.Right
                                ' "{0:n}" formats the sum as a number with group separators in the
                                ' current culture.
                                .DisplayFormat = "{0:n}"
                            End With

                        Next
                    End With

                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub
    ''' <summary>
    ''' Turns off the grid's built-in delete prompt and asks with the dialog's own message instead;
    ''' answering Cancel sets e.Cancel, so the rows stay in the grid.
    ''' </summary>
    Private Sub UltraGrid3_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid3.BeforeRowsDeleted
        Try
            e.DisplayPromptMsg = False
            If sdsMessage("Wollen Sie den markierten Zahlungsvorgang endgültig löschen?", MsgBoxStyle.OkCancel, Nothing) = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' After rows are deleted, change_ZahlungsData recalculates the payment data, and
    ''' resOPZEChanged records that payments were changed.
    ''' </summary>
    Private Sub UltraGrid3_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid3.AfterRowsDeleted
        Try
            change_ZahlungsData()
            resOPZEChanged = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This runs when cmdStore_Click commits the template edits with row.Update(), so saving from
    ''' the template and deleting both take the same path.
    ''' </summary>
    Private Sub UltraGrid3_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid3.AfterRowUpdate
        Try
            change_ZahlungsData()
            resOPZEChanged = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the template controls each time it opens on a row. The TZID cell is read as
    ''' InvoiceCompensationType and drives which fields are visible: SkontoZ only for
    ''' Zahlungseingang, SKZ only for Abzug, and KontoZ for Zahlungseingang or Mahnkosten. For
    ''' example, an Abzug row shows SKZ but hides SkontoZ and KontoZ.
    ''' </summary>
    Private Sub UltraGridRowEditTemplate1_RowChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEditTemplateRowChangedEventArgs) Handles UltraGridRowEditTemplate1.RowChanged
        Try
            If Not IsNothing(UltraGridRowEditTemplate1.Row) Then
                With UltraGridRowEditTemplate1.Row
                    Dim zvType As priveVio.sdsZahlungsverkehr.InvoiceCompensationType
                    zvType = .Cells("TZID").Value
                    LabelEditTemplateTZID.Text = zvType.ToString

                    'Ausgeblendete Felder nach Vorgangstyp
                    SkontoZ.Visible = (zvType = priveVio.sdsZahlungsverkehr.InvoiceCompensationType.Zahlungseingang)
                    LabelSkontoZ.Visible = (zvType = priveVio.sdsZahlungsverkehr.InvoiceCompensationType.Zahlungseingang)

                    SKZ.Visible = (zvType = priveVio.sdsZahlungsverkehr.InvoiceCompensationType.Abzug)
                    LabelSKZ.Visible = (zvType = priveVio.sdsZahlungsverkehr.InvoiceCompensationType.Abzug)

                    KontoZ.Visible = (zvType = priveVio.sdsZahlungsverkehr.InvoiceCompensationType.Zahlungseingang Or zvType = priveVio.sdsZahlungsverkehr.InvoiceCompensationType.Mahnkosten)

                    LabelKontoZ.Visible = (zvType = priveVio.sdsZahlungsverkehr.InvoiceCompensationType.Zahlungseingang Or zvType = priveVio.sdsZahlungsverkehr.InvoiceCompensationType.Mahnkosten)

                    ' The label shows the hidden ZID column, so the user can still see the
                    ' document number.
                    LabelZID.Text = "Beleg-Nr.: " & .Cells("ZID").Value.ToString
                    DatumZ.Value = .Cells("Datum").Value
                    SkontoZ.Value = .Cells("Skonto").Value
                    BetragZ.Value = .Cells("Betrag").Value
                    VermerkZ.Value = .Cells("Vermerk").Value
                    KontoZ.Value = .Cells("Konto").Value
                    SKZ.Value = .Cells("SK").Value
                End With
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Bound to cmdOKZ. Each editor value is copied into its cell only when it differs, so if
    ''' nothing was edited DataChanged stays False and neither Update nor AfterRowUpdate runs. The
    ''' values go to the template's row, while the guard only checks that the grid has an active
    ''' row.
    ''' </summary>
    Private Sub cmdStore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOKZ.Click
        Try
            Dim OKK As Boolean = True
            If Not IsNothing(UltraGrid3.ActiveRow) Then
                Dim row As UltraGridRow
                row = UltraGridRowEditTemplate1.Row
                If row.Cells("Datum").Value <> DatumZ.Value Then
                    row.Cells("Datum").Value = DatumZ.Value
                End If
                If row.Cells("Skonto").Value <> SkontoZ.Value Then
                    row.Cells("Skonto").Value = SkontoZ.Value
                End If
                If row.Cells("Betrag").Value <> BetragZ.Value Then
                    row.Cells("Betrag").Value = BetragZ.Value
                End If
                If row.Cells("Konto").Value <> KontoZ.Value Then
                    row.Cells("Konto").Value = KontoZ.Value
                End If
                If row.Cells("Vermerk").Value <> VermerkZ.Value Then
                    row.Cells("Vermerk").Value = VermerkZ.Value
                End If

                ' CompareComboValueChanged decides whether the SK combo changed. An empty
                ' selection stores DBNull, and any other selection stores the value as text.
                If CompareComboValueChanged(row.Cells("SK").Value, SKZ) Then
                    ' OKK is True here when SKZ has no value.
                    OKK = IsNothing(SKZ.Value)
                    If OKK Then
                        row.Cells("SK").Value = DBNull.Value
                    Else
                        row.Cells("SK").Value = SKZ.Value.ToString
                    End If
                End If
                ' Update commits the row to its data source and raises AfterRowUpdate, which
                ' recalculates through change_ZahlungsData.
                If row.DataChanged Then
                    row.Update()
                End If

                row = Nothing
            End If

            ' The template closes whether or not a row was active.
            Me.UltraGridRowEditTemplate1.Close()

        Catch ex As Exception
            sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, "Speichern")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the same edit template as a double-click, but only when the grid has an active row.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Try
            With UltraGrid3
                If Not IsNothing(.ActiveRow) Then
                    .ActiveRow.ShowEditTemplate()
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Both the cancel and close buttons first undo pending cell changes on the template row with
    ''' CancelUpdate, and only then close the template.
    ''' </summary>
    Private Sub cmdCancelZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelZ.Click, cmdCloseZ.Click
        Try
            Me.UltraGridRowEditTemplate1.Row.CancelUpdate()
            Me.UltraGridRowEditTemplate1.Close(False)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Switches both Sachkonto dropdowns together: a checked state button sorts and displays by
    ''' "nk", an unchecked one by "kn". Each combo's DataSource must be a DataView for the cast to
    ''' work, and the SK block runs first, so a failure there also leaves SKZ unchanged.
    ''' </summary>
    Private Sub displaySK(ByVal sender As Infragistics.Win.UltraWinEditors.StateEditorButton)
        Try
            With Me.SK
                Dim SKdv As DataView = .DataSource
                If sender.Checked Then
                    SKdv.Sort = "nk"
                    .DisplayMember = "nk"
                Else
                    SKdv.Sort = "kn"
                    .DisplayMember = "kn"
                End If
            End With

            With Me.SKZ
                Dim SKdv As DataView = .DataSource
                If sender.Checked Then
                    SKdv.Sort = "nk"
                    .DisplayMember = "nk"
                Else
                    SKdv.Sort = "kn"
                    .DisplayMember = "kn"
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anzeige Sachkonto")
        End Try
    End Sub


    ''' <summary>
    ''' A button click on either SK or SKZ passes that button to displaySK, which changes both
    ''' combos.
    ''' </summary>
    Private Sub SK_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles SK.EditorButtonClick, SKZ.EditorButtonClick
        Try
            displaySK(e.Button)

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Dropdown layout for both Sachkonto combos: no column headers, no row filtering, and only
    ''' Konto (55 wide) and Bezeichnung visible.
    ''' </summary>
    Private Sub SK_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles SK.InitializeLayout, SKZ.InitializeLayout
        Try
            StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, True)

            With e.Layout.Bands(0)
                .Override.AllowRowFiltering = DefaultableBoolean.False
                .ColHeadersVisible = False
            End With


            With e.Layout.Bands(0).Columns.GetEnumerator()
                Do While .MoveNext()
                    With .Current
                        Select Case .Key
                            Case "Konto"
                                .Width = 55
                            Case "Bezeichnung"
                            ' The empty case keeps Bezeichnung visible at its automatic width,
                            ' since ExtendLastColumn stretches it.
                            Case Else
                                .Hidden = True
                        End Select
                    End With
                Loop

            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub



    ''' <summary>
    ''' Same dropdown layout for the bank account combos, but Bank also stays visible next to Konto
    ''' and Bezeichnung.
    ''' </summary>
    Private Sub Konto_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Konto.InitializeLayout, KontoZ.InitializeLayout
        Try

            StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, True)

            With e.Layout.Bands(0)
                .Override.AllowRowFiltering = DefaultableBoolean.False
                .ColHeadersVisible = False
            End With

            With e.Layout.Bands(0).Columns.GetEnumerator()
                Do While .MoveNext()
                    With .Current
                        Select Case .Key
                            Case "Konto"
                                .Width = 55
                            Case "Bezeichnung", "Bank"
                            Case Else
                                .Hidden = True
                        End Select
                    End With
                Loop

            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Prepares the dialog. UltraGrid3 gets a new calc manager, which the FormulaCondition entries
    ''' on the Datum column use for evaluation. Then every lookup combo is bound.
    ''' </summary>
    Private Sub dlgOPZV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            setDesign()
            Dim UCM As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager
            Me.UltraGrid3.CalcManager = UCM

            If CFG.Globale.showRechnungsNrIntern Then
                Me.UltraOptionRNR.Value = 1
            End If

            ' KontoZ and Konto are each bound to a view from clsBank.aktiveDaten with BID as
            ' value. DisplayMember takes the view's Sort string, so that sort must name a single
            ' column.
            With KontoZ
                Dim KontoDV As DataView = clsBank.aktiveDaten
                .DataSource = KontoDV
                .ValueMember = "BID"
                .DisplayMember = KontoDV.Sort
            End With

            With SKZ
                ' SKZ lists only Sachkonten whose Vorgang is null or -1, keyed by Konto.
                .DataSource = cdFaktura.SachKonten.ToViewMisc(cdFaktura.SachKonten.DisplayColumn, "Vorgang is null or Vorgang=-1")

                .ValueMember = "Konto"
            End With


            With Konto
                Dim KontoDV As DataView = clsBank.aktiveDaten
                .DataSource = KontoDV
                .ValueMember = "BID"
                .DisplayMember = KontoDV.Sort
            End With

            With SK
                .DataSource = Stg.cdFaktura.SachKonten.ToViewExpense(False, cdFaktura.SachKonten.DisplayColumn)
                .ValueMember = "Konto"
                ' The first right-side button of SK is the state button. Its start state comes
                ' from the user setting ("nk" means checked), and displaySK applies that to SK and
                ' SKZ alike.
                Dim Btn As Infragistics.Win.UltraWinEditors.StateEditorButton = .ButtonsRight(0)
                Btn.Checked = (CFG.User.showColumnSachkonto = "nk")
                Call displaySK(Btn)

            End With

            ' When Datum is empty it shows today's date as its null text.
            Datum.NullText = Today
            Me.MWST.Value = CFG.Globale.MWST
            Me.Datum.Focus()
            Datum.SelectAll()

        Catch ex As Exception
            ' Shows only a fixed message; the exception details are dropped.
            sdsMessage("Fehler", MsgBoxStyle.OkOnly, "Laden")
        End Try
    End Sub

    ''' <summary>
    ''' Selects the whole content on entering edit mode, so typing replaces the old number in ZE,
    ''' SkontoProz or Skonto.
    ''' </summary>
    Private Sub Input_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZE.AfterEnterEditMode, SkontoProz.AfterEnterEditMode, Skonto.AfterEnterEditMode
        Try
            Dim Input As Infragistics.Win.UltraWinEditors.UltraNumericEditor = sender
            Input.SelectAll()

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Recalculates only while UltraGrid1 has an active row, first checkFällig and then
    ''' calc_Zahlungsvorschlag.
    ''' </summary>
    Private Sub Datum_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles Datum.AfterExitEditMode
        Try
            If Not IsNothing(UltraGrid1.ActiveRow) Then
                checkFällig()
                calc_Zahlungsvorschlag()
            End If

        Catch ex As Exception
            sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Reacts only while the user edits SkontoProz, not to values set in code. With a nonzero ZE, a
    ''' rate of 0 clears Skonto. If OP already equals ZE plus Skonto (e.g. OP 1020, ZE 1000, Skonto
    ''' 20), the payment proposal is recomputed. Otherwise Skonto is derived from ZE and the rate.
    ''' When ZE is 0, the proposal is recomputed.
    ''' </summary>
    Private Sub SkontoProz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SkontoProz.ValueChanged
        Try
            If Me.SkontoProz.IsInEditMode Then
                If Me.ZE.Value <> 0 Then
                    If Me.SkontoProz.Value = 0 Then
                        Me.Skonto.Value = 0
                    ElseIf (Me.OP.Value = Me.ZE.Value + Me.Skonto.Value) Then
                        calc_Zahlungsvorschlag()

                    Else
                        Me.Skonto.Value = Prozent.val_ProzentWert(Me.ZE.Value, Me.SkontoProz.Value, 2)
                    End If
                Else
                    calc_Zahlungsvorschlag()
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, "Skontosatz")
        End Try
    End Sub

    ''' <summary>
    ''' Both part-payment fields go back to 0 each time the Skonto dropdown opens, so no earlier
    ''' entry carries over.
    ''' </summary>
    Private Sub Skonto_BeforeEditorButtonDropDown(sender As Object, e As Infragistics.Win.UltraWinEditors.BeforeEditorButtonDropDownEventArgs) Handles Skonto.BeforeEditorButtonDropDown
        Try
            PayPartSkonto.Value = 0
            PayPartZE.Value = 0

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Clicking the Skonto editor button moves focus to the part-payment discount field.
    ''' </summary>
    Private Sub Skonto_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Skonto.EditorButtonClick
        Try
            Me.PayPartSkonto.Focus()


        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


End Class
