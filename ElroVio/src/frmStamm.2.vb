' Configures and handles the master-data grid GridStamm for whichever master-data type is selected
' in UltraTabControl1, using the tab index as a typStamm value. InitializeLayout chooses the
' autofit style and editing mode per type, builds the value lists some columns need, and hands
' some types to their own layout routines before returning early. For the remaining types it
' formats the band-0 columns by key and hides every other column, and for Mahnverfahren it also
' sets up the child band. The click and delete handlers open menus or edit templates, set the
' default cost center, confirm deletions, record the MS keys to delete in deleteMS and
' deleteMahnStufe, and clear references to a deleted contact status. Every handler catches
' exceptions and shows them through sdsMessage instead of passing them on.
#Region " Imports "

Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Shared

Imports ElroVio.melteLix
Imports ElroVio.SQLEngine.ADDRESSES

#End Region ' Imports

Partial Public Class frmStamm
    Inherits System.Windows.Forms.Form

#Region " Declarations "

#End Region ' Declarations

#Region " Grid "

#Region " Grid: Layout "

    ''' <summary>
    ''' Runs whenever the grid builds its layout, so the result depends on the tab that is selected
    ''' at that moment. Value lists are created before the column loop because the loop binds
    ''' columns to them by key.
    ''' </summary>
    Private Sub GridStamm_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridStamm.InitializeLayout
        Try
            Dim column As UltraGridColumn
            ' The tab index is cast straight to typStamm, so the tab order must match the enum
            ' order. Moving a tab would change which layout is applied.
            Dim actTypeIndex As typStamm = UltraTabControl1.SelectedTab.Index
            Dim l As Infragistics.Win.UltraWinGrid.UltraGridLayout = e.Layout

            ' Removes unbound columns from the child band before this routine runs again, so the
            ' Texte column added further down for Mahnverfahren is not already there.
            If l.Bands.Count > 1 Then
                l.Bands(1).Columns.ClearUnbound()
            End If

            If actTypeIndex = typStamm.Anrede Then

                l.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns


            ElseIf actTypeIndex = typStamm.Bank Then

                l.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ElseIf actTypeIndex = typStamm.KategorieA Then

                l.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None

            ElseIf actTypeIndex = typStamm.Mahnverfahren Then

                l.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ElseIf actTypeIndex = typStamm.MWST Then

                l.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
                ' MWST, ContactStatus and CostCenter return right after their own layout routine.
                ' They skip StandardGridRowEditing, the band-0 column loop and the hiding of
                ' unknown columns, so those routines must do all of that themselves.
                LayOutMWST(e.Layout)
                Return

                ' Kontaktstatus
            ElseIf actTypeIndex = typStamm.ContactStatus Then

                l.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
                LayOutContactStatus(e.Layout)
                Return

            ElseIf actTypeIndex = typStamm.CostCenter Then
                l.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
                LayOutCostCenter(e.Layout)
                Return

            ElseIf actTypeIndex = typStamm.Sachkonten Then

                l.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
                ' The option control selects between two Sachkonten layouts. When it is True, the
                ' proceed-account layout is applied and the method returns. Otherwise the combo
                ' helper adds the "acEXP" value list that the Vorgang column is bound to in the
                ' loop below.
                If UltraOptionSK.Value = True Then
                    SGrid.StandardGridRowEditing(e.Layout.Override, False, "Eingeben: neuer Datensatz ...")
                    LayOutProceedAccount(e.Layout)
                    Return
                Else
                    sdsEditorCombos.GetEditorCombo.AccountTypeMisc(e.Layout, "acEXP")
                End If

            ElseIf actTypeIndex = typStamm.Titel Then

                l.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None

            ElseIf actTypeIndex = typStamm.Zahlungsgziele Then

                l.Override.RowSizing = RowSizing.AutoFree
                l.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

                ' The Exists check stops a second "WKT" list from being added when the layout is
                ' initialised again. Its values 0, 1 and 2 are what the Berechnung column stores,
                ' and 0 (Wochentage) is that column's default.
                If Not l.ValueLists.Exists("WKT") Then
                    Dim valueList As Infragistics.Win.ValueList = New Infragistics.Win.ValueList()
                    valueList.Key = "WKT"
                    valueList.ValueListItems.Add(0, "Wochentage")
                    valueList.ValueListItems.Add(1, "Werktage (5-Tage-Woche)")
                    valueList.ValueListItems.Add(2, "Werktage (6-Tage-Woche)")
                    l.ValueLists.Add(valueList)
                End If

                ' Adds the "PMD" payment-mode value list that the keyPM column uses later in this
                ' method.
                priveVio.drabetroZahlungsverkehr.PaymentFunctions.ValueListGetPaymentMode(e.Layout, "PMD")
                l.Override.CellPadding = 3


            End If

            ' Only Mahnverfahren passes True as the second argument of StandardGridRowEditing. It
            ' also gets an unbound Texte column in the child band and the templateMahnTexte edit
            ' template, which opens on a double click of a child row.
            If actTypeIndex = typStamm.Mahnverfahren Then
                SGrid.StandardGridRowEditing(e.Layout.Override, True, "Eingeben: neuer Datensatz ...")
                e.Layout.Bands(1).Columns.Add("Texte")
                e.Layout.Bands(1).RowEditTemplate = templateMahnTexte
                e.Layout.Bands(1).Override.RowEditTemplateUIType = RowEditTemplateUIType.OnDoubleClickRow
            Else
                SGrid.StandardGridRowEditing(e.Layout.Override, False, "Eingeben: neuer Datensatz ...")
            End If

            ' 2. Kopfdaten bearbeiten
            '=========================

            With e.Layout
                ' Shows the bands vertically and allows only one selected row at a time for every
                ' type that reaches this point.
                .ViewStyleBand = ViewStyleBand.Vertical
                .Override.SelectTypeRow = SelectType.Single
            End With

            ' Every band-0 column starts as non-nullable with the standard cell format. Vorgang
            ' and keyauto override the null rule later in this loop. Any key not named in this
            ' chain is hidden, so a new data column stays invisible until it gets a branch here.
            For Each column In e.Layout.Bands(0).Columns
                column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow
                standardCellFormat(column, True)

                If column.Key = "BriefAnrede" Then
                    column.Header.Caption = "Brief-Anrede"

                ElseIf column.Key = "Anrede" Then
                    column.MaxWidth = 200

                ElseIf column.Key = "Genitiv" Then
                    column.Header.Caption = "Genitiv-Form"
                    column.MaxWidth = 200

                ElseIf column.Key = "keyF" Then
                    column.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
                    column.Header.Caption = "Firma"
                    column.Header.ToolTipText = "Kennzeichen, ob Bezeichnung für Firmen / Organisationen oder Anrede für Personen"
                    column.MaxWidth = 70

                ElseIf column.Key = "Titel" Then
                    column.Width = 330

                ElseIf column.Key = "Kurz" Then
                    column.Header.Caption = "Kurzform"
                    column.Width = 180

                    column.Header.ToolTipText = "Abkürzung"

                ElseIf column.Key = "KatA" Then
                    column.Header.Caption = "Kategorie"
                    column.Header.ToolTipText = "Kategorie, Sparte, etc."
                    column.Width = 400

                ElseIf column.Key = "BLZ" Then
                    column.MaxWidth = 120

                ElseIf column.Key = "Konto" Then
                    column.MaxWidth = 110
                    column.CellAppearance.TextHAlign = HAlign.Right

                ElseIf column.Key = "Bank" Then
                    column.MaxWidth = 250

                ElseIf column.Key = "Bezeichnung" Then
                    column.Header.ToolTipText = "Optionale Bezeichnung z.B. zur Unterscheidung, wenn mehrere Konten bei derselben Bank exisitieren."
                    column.Width = 180

                ElseIf column.Key = "Typ" Then
                    ' Typ is hidden but defaults to "B", so rows added through the grid get that
                    ' value without the user seeing it.
                    column.DefaultCellValue = "B"
                    column.Hidden = True

                ElseIf column.Key = "MWST" Then
                    column.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DoublePositive
                    ' The mask accepts up to two integer digits and two decimals, for example
                    ' 19.00. A PromptChar of Chr(0) leaves empty mask positions blank instead of
                    ' showing a placeholder.
                    column.MaskInput = "nn.nn"
                    column.MaxValue = 999
                    column.PromptChar = Chr(0)
                    column.MaxWidth = 80
                    column.Header.ToolTipText = "Optionale Einstellung für Kassenbuchungen." & ControlChars.CrLf _
                                                    & "Durch Auswahl des Kontos wird der Steuersatz eingetragen und die Steuer automatisch berechnet."

                ElseIf column.Key = "Klasse" Then
                    column.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerWithSpin
                    column.MaskInput = "nn"
                    column.MaxValue = 999
                    column.PromptChar = Chr(0)
                    column.MaxWidth = 65
                    column.Header.ToolTipText = "Kontenklasse (optional)"
                    ' VisiblePosition 0 moves Klasse to the first column whatever its position in
                    ' the data source.
                    column.Header.VisiblePosition = 0

                ElseIf column.Key = "Vorgang" Then
                    column.Width = 300
                    column.CellAppearance.TextHAlign = HAlign.Left
                    ' Binds Vorgang to the "acEXP" list, which exists only if the Sachkonten
                    ' branch above created it for this layout. New rows default to -1, and null is
                    ' allowed here as an exception to the loop's rule.
                    column.ValueList = e.Layout.ValueLists("acEXP")
                    column.DefaultCellValue = -1
                    column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Null
                    column.Header.VisiblePosition = 5

                ElseIf column.Key = "aktiv" Then
                    column.Header.ToolTipText = "Wenn der Datensatz bereits verwendet wurde, sollten Sie ihn nicht mehr löschen." & ControlChars.CrLf _
                                                    & "Deaktivieren Sie ihn stattdessen, falls er nicht mehr gültig ist."
                    column.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
                    ' New rows start with -1, the value Visual Basic uses for True, so the
                    ' checkbox begins checked.
                    column.DefaultCellValue = -1
                    column.MaxWidth = 45

                ElseIf column.Key = "Zahlungsziel" Then
                    column.Header.Caption = "Tage"
                    column.Header.ToolTipText = "Zahlungsziel in Tagen ab Fälligkeit."
                    column.MaxWidth = 60
                    column.DefaultCellValue = 0
                    column.CellAppearance.TextHAlign = HAlign.Right

                ElseIf column.Key = "ZahlungszielKurz" Then
                    column.Header.Caption = "Kurzform"
                    column.Header.ToolTipText = "Kurzform / Abkürzung zur Anzeige in den Auswahllisten."
                    column.MaxWidth = 180
                    ' Moves the short payment-term name to the first position, ahead of the
                    ' columns in the data source order.
                    column.Header.VisiblePosition = 0

                ElseIf column.Key = "ZahlungszielText" Then
                    column.Header.Caption = "Text"
                    column.Header.ToolTipText = "Text für den Ausdruck im Beleg."
                    ' Multiline cells with an auto-sizing editor, together with RowSizing.AutoFree
                    ' set above, let long print texts make their row taller.
                    column.CellMultiLine = DefaultableBoolean.True
                    column.AutoSizeEdit = DefaultableBoolean.True

                ElseIf column.Key = "Skontofrist" Then
                    column.Header.Caption = "Skonto-Frist"
                    column.Header.ToolTipText = "Skontofrist in Tagen ab Fälligkeit."
                    column.MaxWidth = 80
                    column.DefaultCellValue = 0
                    column.CellAppearance.TextHAlign = HAlign.Right

                ElseIf column.Key = "Skontosatz" Then
                    column.Header.Caption = "% Skonto"
                    column.Header.ToolTipText = "Skonto-Satz in %."
                    column.MaxWidth = 80
                    column.DefaultCellValue = 0

                ElseIf column.Key = "Mahnverfahren" Then
                    column.Header.Caption = "Mahnverfahren (Bezeichnung)"

                ElseIf column.Key = "ZinsStufe" Then
                    column.Header.Caption = "Zins ab"
                    column.Header.ToolTipText = "Zins berechnen ab Mahnstufe ..."
                    column.MaxWidth = 60
                    column.DefaultCellValue = 0

                ElseIf column.Key = "Berechnung" Then
                    column.CellAppearance.TextHAlign = HAlign.Left
                    column.Header.ToolTipText = "Fristberechnung"
                    column.DefaultCellValue = 0
                    column.MinWidth = 90
                    column.MaxWidth = 180
                    ' Binds Berechnung to "WKT", so the cell shows the label and stores 0, 1 or 2.
                    column.ValueList = e.Layout.ValueLists("WKT")
                    column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow

                ElseIf column.Key = "keyPM" Then
                    column.CellAppearance.TextHAlign = HAlign.Left
                    column.Header.Caption = "Zahlungsweise"
                    column.Header.ToolTipText = "Bei Barzahlung erfolgt eine autoamtische Verbuchung des Zahlunsgeingangs"
                    column.DefaultCellValue = 0
                    column.MinWidth = 90
                    column.MaxWidth = 180
                    ' Binds keyPM to the "PMD" list built above. The cell stores the key and shows
                    ' the payment-mode text.
                    column.ValueList = e.Layout.ValueLists("PMD")
                    column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow

                ElseIf column.Key = "keyauto" Then
                    column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Automatic
                    column.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
                    column.Header.Caption = "auto"
                    column.CellAppearance.TextHAlign = HAlign.Left
                    column.Header.ToolTipText = "DATEV-Export: Kennzeichen für Automatikkonten."
                    column.DefaultCellValue = 0
                    column.Width = 55


                Else
                    ' Hides every band-0 column whose key is not handled in this chain.
                    column.Hidden = True
                End If
            Next

            ' The child band of Mahnverfahren gets its own formatting pass, because the loop above
            ' only covers band 0.
            If actTypeIndex = typStamm.Mahnverfahren Then
                With e.Layout.Bands(1)
                    ' Adds an ascending sort on Stufe (False means not descending) only once,
                    ' since the layout can be initialised more than once.
                    If Not .SortedColumns.Exists("Stufe") Then
                        .SortedColumns.Add("Stufe", False)
                    End If
                End With

                For Each column In e.Layout.Bands(1).Columns
                    column.Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow
                    standardCellFormat(column, True)
                    If column.Key = "Mahnstufe" Then
                        column.Header.Caption = "Mahnstufe (Bezeichnung)"
                        column.Header.VisiblePosition = 0
                    ElseIf column.Key = "Betrag" Then
                        column.Header.Caption = "Gebühr"
                        column.Header.ToolTipText = "Mahngebühr."
                        column.MaxWidth = 80
                        column.DefaultCellValue = 0
                    ElseIf column.Key = "Stufe" Then
                        column.Header.VisiblePosition = 4
                        column.Header.ToolTipText = "Automatische Aufzählung."
                        column.MaxWidth = 60
                        ' Stufe is read-only and colored so it stands apart from the columns the
                        ' user can edit.
                        column.CellActivation = Activation.NoEdit
                        column.CellAppearance.BackColor = System.Drawing.Color.PaleVioletRed
                    ElseIf column.Key = "Frist" Then
                        column.DefaultCellValue = 0
                        column.MinWidth = 40
                        column.MaxWidth = 65
                        column.MinValue = 0
                        column.Header.ToolTipText = "Zahlungsaufforderung: Frist in Werktagen (Montag bis Samstag) ab Mahndatum zur Berechnung der Zahlungstermins." & ControlChars.CrLf _
                                                        & "Bei Wert '0' wird der Standardwert 6 Werktage verwendet."

                    ElseIf column.Key = "Texte" Then
                        column.MaxWidth = 40
                        ' The Texte button is handled in ClickCellButton, which opens the same
                        ' edit template as a double click.
                        column.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                    Else
                        column.Hidden = True
                    End If
                Next

            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region ' Grid : Layout

    ''' <summary>
    ''' Clicking any cell in the BVal column opens the "menSymbole" popup of the toolbars manager.
    ''' Clicks in other columns do nothing.
    ''' </summary>
    Private Sub GridStamm_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles GridStamm.ClickCell
        Try
            Select Case e.Cell.Column.Key
                Case "BVal"
                    Me.UltraToolbarsManager1.ShowPopup("menSymbole")

            End Select

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts only to cell buttons in the Mahnstufe band, meaning the Texte column, and opens that
    ''' row's edit template.
    ''' </summary>
    Private Sub GridStamm_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GridStamm.ClickCellButton
        Try
            If e.Cell.Band.Key = "Mahnstufe" Then
                e.Cell.Row.ShowEditTemplate()
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Works only on real data rows and skips the add-new row. The row's ID goes to
    ''' SetDefaultCostCenter as a Long. The type is checked with activeTypeStamm, not the tab index
    ''' used elsewhere in this file.
    ''' </summary>
    Private Sub GridStamm_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridStamm.DoubleClickRow
        Try
            If e.Row.IsDataRow And Not e.Row.IsAddRow Then
                If activeTypeStamm = typStamm.CostCenter Then
                    SetDefaultCostCenter(CLng(e.Row.Cells("ID").Value))
                End If
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Region " Grid: Update / Delete "

    ''' <summary>
    ''' Session vor dem Löschen im Grid abfangen und ggfs. protokollieren
    ''' </summary>
    Private Sub GridStamm_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GridStamm.BeforeRowsDeleted
        ' The band of the first selected row decides the branch. For Mahnverfahren and Mahnstufe
        ' only that first row is confirmed and recorded.
        Dim actRow As UltraGridRow
        Dim markedTypeIndex As typStamm
        Dim statusRow As UltraGridRow
        Dim customers() As DataRow
        Dim di As Integer

        Try

            markedTypeIndex = UltraTabControl1.SelectedTab.Index

            If e.Rows(0).Band.Key = "StmMahnverfahren" Then

                actRow = e.Rows(0)
                ' Turns off the grid's own confirmation so the user sees just one prompt, the
                ' custom one.
                e.DisplayPromptMsg = False
                If sdsMessage("Möchten Sie das Mahnverfahren '" & actRow.Cells("Mahnverfahren").Value.ToString & " ' komplett löschen?",
                               MsgBoxStyle.OkCancel, Nothing) = DialogResult.OK Then
                    ' The MS key is kept in deleteMS for the code that deletes the whole dunning
                    ' procedure. If the user cancels, e.Cancel is set and deleteMS is left as it
                    ' was.
                    Me.deleteMS = CLng(actRow.Cells("MS").Value)
                Else
                    e.Cancel = True
                End If

            ElseIf e.Rows(0).Band.Key = "Mahnstufe" Then

                actRow = e.Rows(0)
                e.DisplayPromptMsg = False
                If sdsMessage("Möchten Sie die markierte Zeile endgültig löschen?",
                               MsgBoxStyle.OkCancel, Nothing) = DialogResult.OK Then
                    ' Keeps the MS value of the selected dunning level in deleteMahnStufe. MS is
                    ' the parent key copied in BeforeRowUpdate.
                    Me.deleteMahnStufe = CLng(actRow.Cells("MS").Value)
                Else
                    e.Cancel = True
                End If

            ElseIf markedTypeIndex = typStamm.Anrede Then
                For Each actRow In e.Rows
                    ' AnrID values below 5 count as system entries. One such row cancels the whole
                    ' deletion, so selecting IDs 3 and 7 deletes neither, and a message is shown
                    ' for each protected row.
                    If actRow.Cells("AnrID").Value < 5 Then
                        e.DisplayPromptMsg = False
                        sdsMessage("'" & actRow.Cells("Anrede").Value.ToString & "' ist eine Systemvorgabe und kann nicht gelöscht werden. Bitte treffen Sie eine andere Auswahl.",
                                        MsgBoxStyle.Exclamation, Nothing)
                        e.Cancel = True
                    End If
                Next

            ElseIf markedTypeIndex = typStamm.ContactStatus Then
                e.DisplayPromptMsg = False
                ' The prompt text is built from the number of selected rows. If the user confirms,
                ' every address that points to each deleted status is cleared before the grid
                ' removes the rows.
                If sdsMessage(StringResources.DeleteRowsMessage(e.Rows.Length) & " Statuseinträge gehen ggfs. verloren.",
                               MsgBoxStyle.OkCancel, Nothing) = DialogResult.OK Then
                    ' Kontaktstatus nachschlagen und zurücksetzen
                    Cursor.Current = Cursors.WaitCursor

                    ' Referenzeinträge zurücksetzen
                    For Each statusRow In e.Rows
                        ' Finds the address rows in the "Bezeichnung" table whose kStatus equals
                        ' the status ID and sets kStatus to DBNull. speichernAdressen runs after
                        ' each changed address, not once at the end.
                        customers = cdFaktura.Table_Adressen("Bezeichnung").Select("kStatus=" & statusRow.Cells("ID").Value.ToString)
                        If customers.Length > 0 Then
                            For di = 0 To customers.Length - 1
                                customers(di).Item("kStatus") = DBNull.Value
                                cdFaktura.speichernAdressen()
                            Next di
                        End If
                        ' After the in-memory addresses are cleared, a reset command built from
                        ' the same ID is also run against the database.
                        cdFaktura.executeCommand(AddressStrings.ContactResetStatus(CLng(statusRow.Cells("ID").Value)), True)
                    Next
                    Cursor.Current = Cursors.Default

                Else
                    e.Cancel = True
                End If

            ElseIf markedTypeIndex = typStamm.CostCenter Then
                ' For cost centers the deletion is not confirmed or cancelled here. The stored
                ' default cost center is read again before the rows are removed.
                ReadDefaultCostCenter()

            End If


        Catch ex As Exception
            ' Restores the cursor if an error happens while status references are being reset,
            ' since the normal reset is skipped then.
            Cursor.Current = Cursors.Default
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' A new dunning-level row takes the MS value of its parent Mahnverfahren row before it is
    ''' saved, which ties it to that procedure. Existing rows are not changed.
    ''' </summary>
    Private Sub GridStamm_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles GridStamm.BeforeRowUpdate
        Try
            If e.Row.Band.Key = "Mahnstufe" Then
                If e.Row.IsAddRow Then
                    e.Row.Cells("MS").Value = e.Row.ParentRow.Cells("MS").Value
                End If
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region ' Grid: Update / Delete

#End Region ' Grid

End Class
