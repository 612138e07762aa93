''' <summary>
''' Maintains a list of percentage surcharges and discounts on the total price, shown in a grid
''' bound to the IVCRates table of the data object passed to the constructor. Rows are added or
''' edited in a row edit template: the user enters a name and an unsigned amount and picks discount
''' or surcharge, and OK writes a signed rate back to the row. Each committed row update or deletion
''' saves the table at once and sets Changed, which the caller can read once the dialog has closed.
''' The constructor must supply the data object before Load binds the grid to it, and every handler
''' reports exceptions through Stg.sdsMessage instead of passing them on.
''' </summary>
Public Class dlgFChildRates
    '++ V3
    Public Changed As Boolean = False
    ''' <summary>
    ''' Holds the data operator from the constructor; Load binds the grid to its IVCRates table, and
    ''' the delete and update handlers save through it.
    ''' </summary>
    Private cd As clsDataPositionen

    Public Sub New(ByVal DataOperator As clsDataPositionen, ByVal DialogCpation As String)

        InitializeComponent()

        'V3
        Try
            cd = DataOperator
            Me.Text = DialogCpation
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
        '--
    End Sub
    'V3
    '++
    Private Sub setDesign()
        Try

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub dlgFChildRates_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Try
            With Me.SdsHelpContainer1
                ' The three entries are added only while the container reports that it is not
                ' loaded, so repeated help clicks do not add them again.
                If Not .isLoaded Then
                    .addHelp("Beschreibung", "Was ist die Gesamtpreisrate?", "Die Gesamtpreisrate ist ein prozentualer Zuschlag oder Abschlag, gerechnet auf den Gesamtpreis." & vbCrLf & vbCrLf & "Während Sie mit der kalkulatorischen Preisanpassung den Endpreis einmalig berechnen und festgelegen können, wird die Gesamtpreisrate vom Programm automatisch berücksichtigt und bei jeder Aktualisierung neu berechnet. Ferner wird die Gesamtpreisrate beim Belegdruck  als Teil der Gesamtpreisermittlung stets ausgewiesen.")
                    .addHelp("Brutto oder Netto", "Vom Brutto oder Netto?", "Richtet sich nach der Einstellung für die Gesamtpreisberechnung.")
                    .addHelp("Gesamtpreisrate verwenden", "Gesamtpreisrate verwenden", "Beachten Sie bitte, dass es möglich ist mehrere Ab- oder Zuschläge in einem Beleg zu verwenden." & vbCrLf & "Um eine Gesamtpreisrate einzutragen klicken Sie daher bitte zunächste die Schaltfläche >Hinzufügen<." & vbCrLf & "Wenn Sie die Rate entfernen möchten, löschen Sie die Zeile.")
                    .completeHelpContainer()
                End If
                .showHelp(0)
            End With

            ' Cancelling the event stops the form from entering the standard help mode; the help
            ' is shown as a toolbar popup instead.
            e.Cancel = True
            ' Als Popup!
            Dim vp As New Point
            With vp
                ' The popup's x position is the form width minus the help container width minus
                ' 20, relative to the grid's top left corner; for example, a 600 wide form and a
                ' 300 wide container give x = 280, which is then converted to screen coordinates.
                .Offset(Me.Width - (SdsHelpContainer1.Width + 20), 0)
            End With
            UltraToolbarsManager1.ShowPopup("popHelp", Me.UltraGridRates.PointToScreen(vp))

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub dlgFChildRates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Binding happens here rather than in the constructor, so cd must already be set when
            ' the form loads.
            setDesign()

            'V3: Rates initialisieren
            Me.UltraGridRates.DataSource = cd.Tables.IVCRates.Table
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraGridRates_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGridRates.AfterRowsDeleted
        Try
            ' Every deletion is written to the table immediately, so the dialog has no separate
            ' save step.
            cd.Tables.IVCRates.Save()
            Changed = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraGridRates_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGridRates.AfterRowUpdate
        Try
            ' This fires when a row is committed, including the .Update() call in cmdRateOK_Click,
            ' so edits made through the template are saved here.
            cd.Tables.IVCRates.Save()
            Changed = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraGridRates_Error(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ErrorEventArgs) Handles UltraGridRates.Error
        Try
            With e.DataErrorInfo
                ' Only errors in the Satz column are handled: the cell is reset to 0 and a custom
                ' message replaces the default one. Errors in other columns keep the grid's own
                ' text.
                If .Cell.Column.Key = "Satz" Then
                    .Cell.Value = 0
                    .Cell.SelectAll()
                    e.ErrorText = "Das Feld darf nicht leer sein. Eine Zahl ist erfoderlich."
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraGridRates_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGridRates.InitializeLayout
        Try
            With e.Layout
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
                .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
                .Bands(0).RowEditTemplate = Me.GridRowEditTemplateRate
                ' Double-clicking a row opens the template, and single clicks only select rows, so
                ' the template is the only way to edit cells.
                .Bands(0).Override.RowEditTemplateUIType = Infragistics.Win.UltraWinGrid.RowEditTemplateUIType.OnDoubleClickRow
                .Bands(0).Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            End With

            ' Bezeichnung, Satz, Betrag and Art are configured, and every other column of the
            ' table is hidden.
            For Each sp As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns
                If sp.Key = "Satz" Then
                    sp.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Double
                    SGrid.standardCellFormat(sp, True)
                    sp.PromptChar = ChrW(0)
                    sp.MinWidth = 45
                    sp.MaxWidth = 90
                    sp.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow
                    sp.Header.Caption = "Satz %"
                    sp.Header.VisiblePosition = 1

                ElseIf sp.Key = "Betrag" Then
                    sp.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Double
                    SGrid.standardCellFormat(sp, True)
                    sp.MinWidth = 45
                    sp.MaxWidth = 75
                    sp.PromptChar = ChrW(0)
                    ' Betrag and Art cannot be edited in the grid; the lavender background marks
                    ' them as display-only.
                    sp.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    sp.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                    sp.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    sp.CellAppearance.BackColor = Color.Lavender

                ElseIf sp.Key = "Art" Then
                    sp.MinWidth = 50
                    sp.MaxWidth = 75
                    sp.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    sp.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                    sp.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    sp.CellAppearance.BackColor = Color.Lavender
                ElseIf sp.Key = "Bezeichnung" Then
                    SGrid.standardCellFormat(sp, True)
                Else
                    sp.Hidden = True
                End If
            Next

            'V3
            With e.Layout.Bands(0)
                ' The display order is set explicitly after the loop, so it does not depend on the
                ' column order in the table.
                .Columns("Bezeichnung").Header.VisiblePosition = 0
                .Columns("Satz").Header.VisiblePosition = 1
                .Columns("Betrag").Header.VisiblePosition = 2
                .Columns("Art").Header.VisiblePosition = 3
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub GridRowEditTemplateRate_RowChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEditTemplateRowChangedEventArgs) Handles GridRowEditTemplateRate.RowChanged
        Try
            ' Row can be Nothing, for example while the template is closing, so the fields are
            ' filled only when a row is present.
            If Not IsNothing(GridRowEditTemplateRate.Row) Then
                With GridRowEditTemplateRate.Row
                    Me.RateBezeichnung.Value = .Cells("Bezeichnung").Value
                    ' The signed rate is split into an option and an absolute amount: Satz -5
                    ' gives option 0 and amount 5, Satz 3 gives option 1 and amount 3, and Satz 0
                    ' gives option 0. A non-numeric value, such as on a freshly added row, resets
                    ' all three fields.
                    If IsNumeric(.Cells("Satz").Value) Then
                        Dim Rate As Double = CDbl(.Cells("Satz").Value)
                        If Rate <= 0 Then
                            Me.UltraOptionRate.Value = 0
                        Else
                            Me.UltraOptionRate.Value = 1
                        End If
                        Me.RateBetrag.Value = Math.Abs(Rate)
                    Else
                        Me.UltraOptionRate.Value = 0
                        Me.RateBetrag.Value = 0
                        Me.RateBezeichnung.Text = ""
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdRateOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRateOK.Click
        Try
            ' A name that contains only spaces counts as empty, so the row is not written and the
            ' template stays open.
            If String.IsNullOrEmpty(Trim(Me.RateBezeichnung.Text)) Then
                Stg.sdsMessage("Bitte geben Sie eine Bezeichnung an.", MsgBoxStyle.Exclamation)
                Me.RateBezeichnung.Focus()
            Else
                With GridRowEditTemplateRate.Row
                    .Cells("Bezeichnung").Value = Me.RateBezeichnung.Value
                    ' This reverses the split in RowChanged: option 0 stores the amount negated,
                    ' so an amount of 5 becomes Satz -5, and option 1 stores it unchanged.
                    If Me.UltraOptionRate.Value = 0 Then
                        .Cells("Satz").Value = -Me.RateBetrag.Value
                    Else
                        .Cells("Satz").Value = Me.RateBetrag.Value
                    End If
                    ' Update commits the row, which raises AfterRowUpdate and saves the table
                    ' before the template closes.
                    .Update()
                End With
                GridRowEditTemplateRate.Close()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdRateCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cmdRateCancel.Click, _
        cmdRateExit.Click
        Try
            With GridRowEditTemplateRate
                ' The Cancel and Exit buttons both discard the row's pending cell changes before
                ' closing the template, so nothing is committed or saved.
                .Row.CancelUpdate()
                .Close()
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    '++ V3
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.Key = "add" Then              ' Neue Zeile hinzufügen
                Dim Zeile As Infragistics.Win.UltraWinGrid.UltraGridRow
                ' AddNew appends a row to the bound band and opens the template on it; its empty
                ' Satz value makes RowChanged reset the fields.
                Zeile = Me.UltraGridRates.DisplayLayout.Bands(0).AddNew
                Zeile.ShowEditTemplate()
            ElseIf e.Tool.Key = "edit" Then      ' Zeile zu Editierung öffnen
                With UltraGridRates
                    If Not IsNothing(.ActiveRow) Then
                        .ActiveRow.ShowEditTemplate()
                    End If
                End With
            ElseIf e.Tool.Key = "delete" Then       ' Zeile löschen

                ' The grid's own delete action removes the selected rows and then raises
                ' AfterRowsDeleted, which saves the table.
                UltraGridRates.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DeleteRows)

            ElseIf e.Tool.Key = "Beenden" Then
                ' Closing the form hands control back to the caller, which can then check Changed.
                Me.Close()
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    '-- V3
End Class
