' Manages print templates held in a TX Text Control editor. It lists the templates of one category
' from the StmVorlagen table and inserts predefined tables and placeholder fields. It saves the
' edited document back into the template's grid row. The active row of UltraGrid1 is the template
' being edited, and typV(0) is the kind of template, which decides which tables may be inserted
' and whether saving stores plain text or a serialized document. Each table is identified by a
' fixed ID (98, 99, 104, 105, 166), and an insert first removes any table with the same ID, so
' clicking a button again replaces that table. blChange is cleared after a save or reset.
Imports ElroVio.TxT
Imports ElroVio.sdsDeclarations
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class frmDruckvorlagen
    Inherits System.Windows.Forms.Form

    ' Übergabe des Parts

    ' Variable ob eine Vorlage verändert wurde

    ' Variable für Eigenschaften der Vorlage

    Private Sub setDesign()
        Try
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#Region "Tabellen Muster einfügen"

    ' ##########################################################################################
    ' ############################# Tabelle einfügen ###########################################
    ' ##########################################################################################
    Private Sub cmdTA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTA.Click
        Try
            ' Without an active template row nothing happens. The Typ check that follows uses VB's
            ' non-short-circuit And, so both sides are always evaluated, and the exit applies to
            ' Typ 0 rows when blAdmin is False.
            If UltraGrid1.ActiveRow Is Nothing = False Then
                ' Nur Hersteller-Mustervorlagen zur persöhnlichen Anpassung speichern.
                If UltraGrid1.ActiveRow.Cells("Typ").Value = 0 And blAdmin = False Then sdsMessage("Mustervorlagen können nur vom Hersteller bearbeitet werden. Sie können eine Kopie der Vorlage erstellen und diese verändern.", MsgBoxStyle.Exclamation) : Exit Sub

                ' Kennung ZahlungsTabelle
                If typV(0) = 7 Then
                    ' neue Mahntabelle einfügen
                    Dim frmXda As New dlgVorlageMahn
                    frmXda.ShowDialog(Me)
                    If frmXda.DialogResult = DialogResult.OK Then
                        ' The Zeilen cell receives the Index of the item chosen in the dialog's
                        ' explorer bar, counted from zero within its group, so picking the third
                        ' item stores 2.
                        UltraGrid1.ActiveRow.Cells("Zeilen").Value = frmXda.UltraExplorerBar1.ActiveItem.Index
                        With TextControl1
                            ' Table 99 is removed only after the user confirmed with OK, so
                            ' cancelling the dialog leaves the existing payment table in place.
                            If .Tables.GetItem(99) Is Nothing = False Then .Tables.Remove(99)
                        End With
                        frmXda.Tabelle = TextControl1
                    End If

                ElseIf typV(0) = 12 Then
                    With TextControl1
                        If .Tables.GetItem(99) Is Nothing = False Then .Tables.Remove(99)
                        ' This rebuilds table 99 as two rows and one column. cmdTL removes 99 too,
                        ' so at most one table with this ID exists.
                        .Tables.Add(2, 1, 99)
                    End With

                ElseIf typV(0) = 6 Then
                    ' Tabelle schreiben mit Dialog
                    Dim frmWiz As New dlgWizzard(dlgWizzard.typFrmDialog.TabelleKassenjournal)

                    With frmWiz
                        .ShowDialog(Me)
                        If .DialogResult = DialogResult.OK Then
                            ' The first constructor argument is True only when the option set's
                            ' value is 2, and the second follows the VAT checkbox. Nothing is
                            ' inserted when the wizard is cancelled.
                            setTableCashJournal(New priveVio.PrintOut.CashJournalListing(If(.optKassenJournal.Value = 2, True, False), .KassenJournalMWST.Checked))
                        End If
                    End With

                ElseIf typV(0) = 2 Then
                    ' Tabelle in einer Liste eingefügt.
                    Dim frmTabelle As New dlgDruckvorlagen(Me)
                    ' The dialog gets this form in its constructor so it can work on this editor.
                    ' Its DialogResult is not evaluated here.
                    frmTabelle.ShowDialog(Me)
                Else
                    ' This branch covers every typV(0) value other than 7, 12, 6 and 2.
                    sdsMessage("Es ist keine Tabelle vorgsehen.", MsgBoxStyle.Exclamation)
                End If
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdTL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTL.Click
        Try
            ' Tabellen löschen, falls vorhanden
            With TextControl1 : Dim blTable As Boolean = False
                ' Either ID is enough to trigger the replace prompt, so a template carrying only
                ' 99 is also asked about.
                If .Tables.GetItem(98) Is Nothing = False Then blTable = True
                If .Tables.GetItem(99) Is Nothing = False Then blTable = True
                If blTable = True Then
                    ' Tables 98 and 99 both count as the article position table. Cancel leaves the
                    ' template unchanged and the editor open.
                    If sdsMessage("Es ist bereits eine Tabelle für die Artikelpositionen in der Vorlage vorhanden. Möchten Sie diese ersetzen?", MsgBoxStyle.OkCancel) = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                    If .Tables.GetItem(98) Is Nothing = False Then .Tables.Remove(98)
                    If .Tables.GetItem(99) Is Nothing = False Then .Tables.Remove(99)
                End If
                ' Whichever of 98 or 99 existed, the result is always a new 2-row, 3-column table
                ' with ID 98: headings in row 1 and "Z1" in every cell of row 2. Its columns are the
                ' delivery note's (n, mem, bha), named again in Spalten, which deleting 98 cleared.
                .Tables.Add(2, 3, 98)
                ' When no row is active, the table is still created but the Spalten cell keeps its
                ' previous value.
                If Not UltraGrid1.ActiveRow Is Nothing Then UltraGrid1.ActiveRow.Cells("Spalten").Value = "n,mem,bha,"
            End With
            ' Cells are addressed as (row, column), starting at 1. Row 1 holds the headings, and
            ' row 2 repeats the marker in all three columns.
            With TextControl1.Tables.GetItem(98)
                .Cells.GetItem(1, 1).Text = "Nr."
                .Cells.GetItem(1, 2).Text = "Menge"
                .Cells.GetItem(1, 3).Text = "Bezeichnung"

                .Cells.GetItem(2, 1).Text = "Z1"
                .Cells.GetItem(2, 2).Text = "Z1"
                .Cells.GetItem(2, 3).Text = "Z1"
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, and the sender tells them apart. cmdTAZ1 builds the
    ''' one-cell variant and cmdTAZ2 the 3x3 variant.
    ''' </summary>
    Private Sub cmdTAZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTAZ2.Click, cmdTAZ1.Click
        Try
            If UltraGrid1.ActiveRow Is Nothing = False Then
                ' Nur Hersteller-Mustervorlagen zur persöhnlichen Anpassung speichern.
                If UltraGrid1.ActiveRow.Cells("Typ").Value = 0 And blAdmin = False Then sdsMessage("Mustervorlagen können nur vom Hersteller bearbeitet werden. Sie können eine Kopie der Vorlage erstellen und diese verändern.", MsgBoxStyle.Exclamation) : Exit Sub

                ' These tables exist only for typV(0) = 2; for every other kind the message below
                ' is shown instead.
                If typV(0) = 2 Then
                    ' Tabelle einfügen
                    Dim nrTable As Integer = 166

                    ' Vorhandene Tabelle löschen
                    With TextControl1
                        ' Removing 166 first lets the user switch between the two variants,
                        ' because each click recreates the table in the requested size.
                        If .Tables.GetItem(nrTable) Is Nothing = False Then .Tables.Remove(nrTable)
                        If sender Is cmdTAZ1 Then
                            .Tables.Add(1, 1, nrTable)
                        Else
                            .Tables.Add(3, 3, nrTable)
                        End If
                    End With
                    With TextControl1.Tables.GetItem(nrTable)
                        If sender Is cmdTAZ1 Then
                            .Cells.GetItem(1, 1).Text = "Im Gesamtbetrag ist folgender Arbeitszeitanteil enthalten: -Beträge-"
                        Else
                            ' In the 3x3 variant, column 1 holds only the heading in row 1, and
                            ' cells (2,1) and (3,1) stay empty. Column 2 carries the labels Netto,
                            ' MWST and Brutto, and column 3 carries an amount marker for each.
                            .Cells.GetItem(1, 1).Text = "Im Gesamtbetrag ist folgender Arbeitszeitanteil enthalten:"
                            .Cells.GetItem(1, 2).Text = "Netto:"
                            .Cells.GetItem(2, 2).Text = "MWST:"
                            .Cells.GetItem(3, 2).Text = "Brutto:"
                            .Cells.GetItem(1, 3).Text = "[Betrag]"
                            .Cells.GetItem(2, 3).Text = "[Betrag]"
                            .Cells.GetItem(3, 3).Text = "[Betrag]"
                        End If
                    End With
                Else
                    sdsMessage("Diese Tabelle ist nur für Fakturabelege verfügbar.", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdTIVCRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTIVCRate.Click
        Try
            If UltraGrid1.ActiveRow Is Nothing = False Then
                ' Nur Hersteller-Mustervorlagen zur persöhnlichen Anpassung speichern.
                If UltraGrid1.ActiveRow.Cells("Typ").Value = 0 And blAdmin = False Then sdsMessage("Mustervorlagen können nur vom Hersteller bearbeitet werden. Sie können eine Kopie der Vorlage erstellen und diese verändern.", MsgBoxStyle.Exclamation) : Exit Sub

                If typV(0) = 2 Then
                    ' Tabelle einfügen
                    Dim nrTable As Integer = 105

                    ' Vorhandene Tabelle löschen
                    With TextControl1
                        If .Tables.GetItem(nrTable) Is Nothing = False Then .Tables.Remove(nrTable)
                        ' Table 105 has three rows and two columns, so each txFillTableLine call
                        ' below passes a row number and exactly two strings, one per column.
                        .Tables.Add(3, 2, nrTable)
                    End With
                    With TextControl1.Tables
                        txFillTableLine(.GetItem(nrTable), 1, New String() {"Summe Artikelpositionen:", "[Betrag]"})
                        txFillTableLine(.GetItem(nrTable), 2, New String() {"[Bezeichnung]", "[Betrag]"})
                        txFillTableLine(.GetItem(nrTable), 3, New String() {"Gesamt:", "[Betrag]"})
                    End With

                Else
                    sdsMessage("Diese Tabelle ist nur für Fakturabelege verfügbar.", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdTARFZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTARFZ.Click
        Try
            If UltraGrid1.ActiveRow Is Nothing = False Then
                ' Nur Hersteller-Mustervorlagen zur persöhnlichen Anpassung speichern.
                If UltraGrid1.ActiveRow.Cells("Typ").Value = 0 And blAdmin = False Then sdsMessage("Mustervorlagen können nur vom Hersteller bearbeitet werden. Sie können eine Kopie der Vorlage erstellen und diese verändern.", MsgBoxStyle.Exclamation) : Exit Sub

                If typV(0) = 2 Then
                    ' Tabelle einfügen
                    Dim nrTable As Integer = 104

                    ' Vorhandene Tabelle löschen
                    With TextControl1
                        If .Tables.GetItem(nrTable) Is Nothing = False Then .Tables.Remove(nrTable)
                        ' Table 104 is two rows by five columns, which matches the five strings
                        ' passed for each row below.
                        .Tables.Add(2, 5, nrTable)
                    End With
                    With TextControl1.Tables
                        txFillTableLine(.GetItem(nrTable), 1, New String() {"abzüglich", "[Betrag]", "[Betrag]", "[Betrag]", "[Betrag]"})
                        txFillTableLine(.GetItem(nrTable), 2, New String() {"Verbleibende Restzahlung", "[Betrag]", "[Betrag]", "[Betrag]", "[Betrag]"})
                    End With
                Else
                    sdsMessage("Diese Tabelle ist nur für Fakturabelege verfügbar.", MsgBoxStyle.Exclamation)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Info zur Tabelle auf dem Register-Button"

    Private Sub infoTabellen(ByVal e As DruckVorlagenStruktur)
        Try
            ' The first = assigns and the second compares, so each button is enabled exactly when
            ' the structure is Faktura; for example, a Mahnung template disables all five.
            cmdTARFZ.Enabled = e = DruckVorlagenStruktur.Faktura
            cmdTL.Enabled = e = DruckVorlagenStruktur.Faktura
            cmdTAZ1.Enabled = e = DruckVorlagenStruktur.Faktura
            cmdTAZ2.Enabled = e = DruckVorlagenStruktur.Faktura
            cmdTIVCRate.Enabled = e = DruckVorlagenStruktur.Faktura

            ' cmdTA starts enabled and is disabled again only in the final Else, for structures
            ' other than the four handled here. Its caption and the info text change to name the
            ' table that structure supports.
            cmdTA.Enabled = True
            With infoTAB
                If e = DruckVorlagenStruktur.Faktura Then
                    cmdTA.Text = "Artikelpositionen"
                    .Text = "Tabellen zur Auflistung der Artikelpositionen, Summenbeträge und ggfs. Liste der Abschlagsrechnungen."
                ElseIf e = DruckVorlagenStruktur.Bildschirmliste Then
                    cmdTA.Text = "Liste"
                    .Text = "Mustertabelle zur Formatierung: erste Zeile = Spaltenüberschrift."
                ElseIf e = DruckVorlagenStruktur.Mahnung Then
                    cmdTA.Text = "Mahnbeträge"
                    .Text = "Tabelle mit OP und Mahnkosten."
                ElseIf e = DruckVorlagenStruktur.KassenJournal Then
                    cmdTA.Text = "Buchungen"
                    .Text = "Einnahmen und Ausgaben."
                Else
                    cmdTA.Enabled = False
                    cmdTA.Text = "Tabelle"
                    .Text = "Keine Tabelle vorgesehen."
                End If
            End With

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabellen")
        End Try
    End Sub

#End Region

#Region "Vorlagen auflisten und speichern"

    ' #########################################################################################
    ' ############################# Vorlagen in Liste anzeigen ################################
    ' #########################################################################################
    Public Sub loadVorlagen(ByVal eItem As UltraExplorerBarItem)
        Try
            ' Vorlage anzeigen
            TextControl1.ResetContents()
            setSelectionStandardFont(TextControl1)

            ' liste Rücksetzen
            UltraGrid1.DataSource = Nothing

            ' Vorlagenliste anzeigen
            Dim viewVorlagen As New DataView(cdFaktura.DataSet1.Tables("StmVorlagen"))
            ' Only templates whose TypCopy matches the category tag are listed. Sorting on Typ
            ' first puts lower Typ values, such as the Typ 0 templates, above the others, with
            ' names in order within each Typ.
            viewVorlagen.RowFilter = "TypCopy=" & eItem.Tag
            viewVorlagen.Sort = "Typ, Bezeichnung"
            UltraGrid1.DataSource = viewVorlagen

            ' Platzhalter anzahl in Grid füllen die mit dem typ übereinstimmen.
            Dim Filter As String = ""

            ' Tags 4 and 5 list only placeholders of their own type. Every other tag also gets the
            ' shared Typ -1 placeholders; for tag 2 the filter is "Typ=-1 or Typ=2".
            If eItem.Tag = 4 OrElse eItem.Tag = 5 Then
                Filter = "Typ=" & eItem.Tag
            Else
                Filter = "Typ=-1 or Typ=" & eItem.Tag
            End If
            UltraGrid2.DataSource = clsPLH(Filter, eItem.Tag)

            ' Werkzeuge je nach Vorlagentyp aktivieren oder deaktivieren
            With UltraToolbarsManager1
                ' For tag 5 every toolbar tool is disabled except those in the categories EditF
                ' and Datei, and the button bar is detached from the editor. Any other tag
                ' re-enables all tools and reattaches the bar.
                If eItem.Tag = 5 Then
                    For i As Integer = 0 To .Tools.Count - 1
                        If .Tools(i).SharedProps.Category <> "EditF" And .Tools(i).SharedProps.Category <> "Datei" Then
                            .Tools(i).SharedProps.Enabled = False
                        End If
                    Next
                    setSelectionStandardFont(TextControl1)
                    ButtonBar1.Enabled = False
                    TextControl1.ButtonBar = Nothing
                Else
                    UltraGrid1.Focus()
                    ButtonBar1.Enabled = True
                    TextControl1.ButtonBar = ButtonBar1
                    For i As Integer = 0 To .Tools.Count - 1
                        .Tools(i).SharedProps.Enabled = True
                    Next
                    TextControl1.Focus()
                End If
            End With

            ' Kontrolle der vorhandenen Platzhalter
            initial_MusterV()

            ' Enable commandButton in Tabelle
            If UltraGrid1.Rows.Count > 0 Then
                ' The first row is activated only after the grids, tools and placeholder check are
                ' set up.
                UltraGrid1.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First).Activate()
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Vorlagen listen")
        End Try
    End Sub

    ' Speichern des Gestaltungsdokuments in Datenbank
    Public Sub speichern()
        Try
            If UltraGrid1.ActiveRow Is Nothing = False Then
                CursorCurrentWait()

                ' For typV(0) = 5 the template is kept as plain text. An empty editor is not
                ' written, so the stored text survives. Other kinds are serialized through
                ' storeTXT.
                If typV(0) = 5 Then
                    With TextControl1
                        If .Text <> "" Then
                            UltraGrid1.ActiveRow.Cells("Vorlage").Value = .Text
                        End If
                    End With
                Else
                    UltraGrid1.ActiveRow.Cells("Vorlage").Value = storeTXT(TextControl1)
                End If
                ' Update commits the cell values to the row bound in the DataView.
                UltraGrid1.ActiveRow.Update()
                If typV(0) = 5 Then
                    TextControl1.Text = ""
                    ' After a plain-text save the editor is reloaded from the stored value. If the
                    ' cell is DBNull it stays empty; if the editor was empty before, the older
                    ' stored text is shown again.
                    If Not UltraGrid1.ActiveRow.Cells("Vorlage").Value Is DBNull.Value Then TextControl1.Text = UltraGrid1.ActiveRow.Cells("Vorlage").Value
                End If
                blChange = False
                Cursor.Current = crEnd
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Standard Platzhalter einfügen"

    Public Sub PlatzhalterAdd(ByVal strName As String, ByVal strText As String, ByVal ID As Integer)
        Try
            ' Nur Hersteller-Mustervorlagen zur persöhnlichen Anpassung speichern.
            If UltraGrid1.ActiveRow.Cells("Typ").Value = 0 And blAdmin = False Then sdsMessage("Mustervorlagen können nur vom Hersteller bearbeitet werden. Sie können eine Kopie der Vorlage erstellen und diese verändern.", MsgBoxStyle.Exclamation) : Exit Sub

            With TextControl1
                ' Seitenanzahl
                If strName = "SeiteNr" Then

                    ' Page numbers go into the active header or footer (txtHuF), not into the
                    ' body. Without one open, only a message is shown.
                    TextControl1.Focus()
                    If txtHuF Is Nothing Then
                        sdsMessage("Bitte aktivieren Sie eine Kopf- oder Fußzeile.", MsgBoxStyle.Exclamation)

                    Else

                        Dim txPageNumber As New TXTextControl.PageNumberField
                        With txPageNumber
                            .ShowActivated = False
                            .Name = strName
                            .StartNumber = 1
                            ' The field counts from 1. Its format is given as the raw enum value 3
                            ' of TXTextControl.NumberFormat.
                            .NumberFormat = CType(3, TXTextControl.NumberFormat)
                            txtHuF.PageNumberFields.Add(txPageNumber)
                        End With
                    End If

                Else
                    ' Felder und Links
                    ' Prüfen, ob das Formularfeld vorhanden ist
                    If TxT.PlatzhalterFind(TextControl1, strName) > 0 Then
                        If sdsMessage("Die Vorlage enthält dieses Formularfeld bereits. Möchten Sie das vorhandene Formularfeld zusätzlich beibehalten?", MsgBoxStyle.YesNo) = Windows.Forms.DialogResult.No Then
                            TxT.PlatzhalterDelete(TextControl1, strName, True)
                        End If
                    End If

                    ' Formularfeld einfügen
                    Dim txFeld As New TXTextControl.TextField
                    ' The address field is given eight lines: the word Anschrift followed by seven
                    ' lines holding "*".
                    If strName = "Anschrift" Then strText = "Anschrift" & vbCrLf & "*" & vbCrLf & "*" & vbCrLf & "*" & vbCrLf & "*" & vbCrLf & "*" & vbCrLf & "*" & vbCrLf & "*"

                    ' Text fields are shown as activated, while the page number field above is
                    ' created with ShowActivated False.
                    txFeld.ShowActivated = True
                    txFeld.Text = strText
                    txFeld.Name = strName
                    ' The caller's ID is stored on the field together with its name.
                    txFeld.ID = ID
                    .TextFields.Add(txFeld)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Grundeinstellungen Textcontrol"

    ' #########################################################################################
    ' ############################# Seitengröße einstellen ####################################
    ' #########################################################################################
    Public Sub standardEinstellungen()
        Try
            With TextControl1

                'Standard
                .InsertionMode = CFG.User.txModes.txOverwriteMode
                ' The UB state button is checked only when the configured mode equals
                ' InsertionMode value 2; in every other mode it is left as it was.
                If .InsertionMode = CType(2, TXTextControl.InsertionMode) Then CType(UltraToolbarsManager1.Tools("UB"), StateButtonTool).Checked = True

                Dim Groesse As Size
                ' The page size is set once per call, and the height being larger than the width
                ' gives an upright page.
                Groesse.Height = 1169
                Groesse.Width = 827
                .PageSize = Groesse

                .Focus()
            End With

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

        ' This sits after the Try block, so the change flag is cleared even when one of the
        ' settings raised an exception.
        blChange = False

    End Sub

#End Region

End Class
