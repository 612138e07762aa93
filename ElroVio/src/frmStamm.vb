' Lets the user maintain master-data tables in a grid, one table per tab, alongside a drop-down
' list of help topics. The constructor builds the help table and selects the starting tab.
' loadStamm binds the grid to a view of the chosen table and activates the matching help row. Grid
' edits and deletions call speichernStamm, which chooses which tables to save from
' activeTypeStamm. For dunning procedures, the stage rows of one procedure are deleted or
' renumbered before that save, using the pending numbers held in deleteMS and deleteMahnStufe.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmStamm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number of a dunning procedure whose stages must all be removed after the next row deletion;
    ''' 0 means nothing is pending, and the deletion handler resets it to 0 once it has been
    ''' handled.
    ''' </summary>
    Private deleteMS As Long = 0
    ''' <summary>
    ''' Procedure number whose remaining stages must be renumbered after the next row deletion; 0
    ''' means nothing is pending. It is only checked when deleteMS is 0.
    ''' </summary>
    Private deleteMahnStufe As Long = 0
    ''' <summary>
    ''' Decides which table speichernStamm saves, and is the index into the name array of
    ''' activeTableName.
    ''' </summary>
    Private activeTypeStamm As typStamm = typStamm.Anrede
    ''' <summary>
    ''' Until this is True, changes to the Sachkonten option do not reload the grid.
    ''' </summary>
    Private IsLoaded As Boolean = False

    Private ProceedAcountChanged As Boolean = False
    ''' <summary>
    ''' The enum value is used directly as the tab index. The default Anrede leaves the tab
    ''' selection as the designer set it.
    ''' </summary>
    Public Sub New(Optional ByVal typS As typStamm = typStamm.Anrede)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try

            loadHinweise()
            priveVio.sdsDesign.sizeFormular(Me, New Size(1100, 750))

            Dim arrStammT As String() = {"A", "T", "K", "ZZ", "M", "SK", "B", "MWST"}

            If typS <> typStamm.Anrede Then
                UltraTabControl1.Tabs(CInt(typS)).Selected = True
            End If


        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fixes the size of the dunning text template.
    ''' </summary>
    Private Sub setDesign()
        Try
            templateMahnTexte.Size = New Size(540, 320)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

#Region "Hinweise"
    ''' <summary>
    ''' Builds the help topics in a fixed order. loadStamm activates rows by position (0 Allgemein,
    ''' 1 Adressen, 2 Mahnwesen, 3 Mehrwertsteuer, 7 Status Adressen), so inserting or reordering
    ''' topics shifts which hint each tab shows.
    ''' </summary>
    Private Sub loadHinweise()
        Try
            Dim TBL As New DataTable("Hinweise")
            With TBL
                .Columns.Add("Thema")
                .Columns.Add("Hinweis")
            End With
            Dim strHinweis As String

            strHinweis = "Wertvolle Informationen zu den einzelnen Tabellenspalten und deren Bedeutung können Sie den TIP- Texten entnehmen. Die TIP- Texte erscheinen, wenn Sie mit der Maus- Taste über der Spaltenüberschrift verweilen." & vbNewLine & vbNewLine &
                "Hilfestellung zum Eingeben und Entfernen von Daten finden Sie in den folgenden Hinweis-Kapiteln (Dropdown-Liste rechts neben der Überschrift aufklappen)."

            addInfoText(TBL, "Allgemein", strHinweis)

            addInfoText(TBL, "Adressen", "Die Kategorie ist ein optionale Möglichkeit zur Strukturierung und Gruppierung Ihrer Adressen nach Branchen oder anderen Kriterien, z.B. in 'Hotels', 'Ärzte', 'Baufirmen', etc..")

            strHinweis = "Beachten Sie, dass jedes Mahnverfahren mindestens eine Mahnstufe benötigt! (Liste der Mahnstufen aufklappen.)" & vbNewLine & vbNewLine &
            "Zins ab:" & vbNewLine & "bestimmen Sie, ob Sie Verzugszinsen berechnen wollen. Tragen Sie hier ein, ab welcher Mahnstufe Verzugszinsen gemäß Programm- Einstellung berechnet werden sollen. Üblicherweise gilt die erste Stufe als 'Erinnerung' ohne zusätzliche Verzinsung. Wert '0' bedeutet, dass keine Zinsen angesetzt werden. Weitere Hinweise: Texte bearbeiten." & vbNewLine & " "

            addInfoText(TBL, "Mahnwesen", strHinweis)

            addInfoText(TBL, "Mehrwertsteuer", "Sie können die MWST- Angabe in jeder Artikelzeile beliebig manuell verändern. Die Auswahl per Stammdaten- Liste ist jedoch unter Umständen bequemer und hilft Eingabefehler zu vermeiden.")

            strHinweis = "Mit der 'Einfüge'- Zeile unterhalb der Spaltenüberschrift geht das Hinzufügen neuer Stammdaten besonders bequem und schnell. Klicken Sie einfach in die erste Spalte der Zeile (auf den roten Hinweistext) und tragen Sie Ihren Daten ein. Besitzt die Tabelle mehrerer Spalten, können Sie mit der TAB- Taste zur nächsten Spalte wechseln. Nachdem Sie alle Eingaben in der Zeile gemacht haben, drücken Sie die Enter- Taste: der neue Datensatz wird hinzugefügt und Sie können sofort mit der Eingabe des nächsten Datensatzes fortfahren." & vbNewLine & " "

            addInfoText(TBL, "Daten hinzfügen", strHinweis)


            addInfoText(TBL, "Daten löschen", "Zum Löschen eines Datensatzes markieren Sie die Zeile und drücken die ENTFERNEN- Taste.")

            strHinweis = "Kopf- und Fusstexte für Mahnschreiben bearbeiten: Doppelklicken Sie die betreffende Mahnstufe oder Klicken Sie in die Spalte 'Texte'." & vbNewLine & " "

            addInfoText(TBL, "Texte bearbeiten", strHinweis)

            addInfoText(TBL, "Status Adressen", "Sie können eigene Status z.B. für 'Barzahler' oder 'gesperrt' anlegen (max. 100 Zeichen) und mit einem Symbol versehen. Die Statusinformation wird in der Belegbearbeitung angezeigt!" & vbNewLine & vbNewLine & "Klicken Sie auf auf das in der Zeile angezeigte Symbol, um ein anderes auszuwählen." & vbNewLine & " ")


            Dim DT As DataView = New DataView(TBL)
            lockDataview(DT)
            GridInfo.DataSource = DT

            GridInfo.PerformAction(UltraGridAction.FixRow)

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Appends one topic row. Any failure is shown as a message and the row is skipped, so the
    ''' remaining topics are still added.
    ''' </summary>
    Private Sub addInfoText(ByVal TBL As DataTable, ByVal Thema As String, ByVal Hinweis As String)
        Try
            Dim DR As DataRow = TBL.NewRow
            DR("Thema") = Thema
            DR("Hinweis") = Hinweis
            TBL.Rows.Add(DR)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fires both on a click and on Activate calls from loadStamm. It copies the topic and its full
    ''' text into the display controls and closes the drop-down list.
    ''' </summary>
    Private Sub GridInfo_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridInfo.AfterRowActivate
        Try
            With GridInfo.ActiveRow
                InfoThema.Text = .Cells("Thema").Value.ToString
                InfoText.Text = .Cells("Hinweis").Value.ToString
            End With
            UltraDropDownButton1.CloseUp()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shows only the Thema column, with no headers and single-row selection, so the list works as
    ''' a topic picker while the full text appears in the separate text control.
    ''' </summary>
    Private Sub GridInfo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridInfo.InitializeLayout
        Try
            With e.Layout
                .AutoFitStyle = AutoFitStyle.ExtendLastColumn
                .ViewStyleBand = ViewStyleBand.Vertical
            End With

            With e.Layout.Override
                .CellClickAction = CellClickAction.RowSelect
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .SelectTypeRow = SelectType.Single
            End With

            With e.Layout.Bands(0)
                .ColHeadersVisible = False
            End With


            For Each column As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns

                column.Hidden = Not column.Key = "Thema"

            Next

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The enum value is an index into this array, so its order must follow the enum. An
    ''' out-of-range value raises an error here, which is shown as a message and yields an empty
    ''' name.
    ''' </summary>
    Private ReadOnly Property activeTableName() As String
        Get
            Try
                Dim sTableName As String() = {"StmAnrede", "StmTitel", "StmKatA", "StmEinstellungen", "StmZahlungsziel", "StmMahnverfahren", "StmKasseSK", "StmBank", "StmMWSt", "StmEinstellungen"}
                Return sTableName(activeTypeStamm)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Chooses the data view for the type and the help row to activate (index). Bank shows only
    ''' rows with BID above 1, and dunning procedures only rows with MS above 1. Sachkonten switches
    ''' between two views depending on the option control. A type that matches no branch leaves the
    ''' grid bound to Nothing.
    ''' </summary>
    Private Sub loadStamm(ByVal typ As typStamm)
        Try
            Dim DV As DataView = Nothing
            Dim index As Integer = 0

            UltraOptionSK.Visible = (typ = typStamm.Sachkonten)

            If typ = typStamm.Anrede Then
                DV = New DataView(cdFaktura.DataSet1.Tables("StmAnrede"))
            ElseIf typ = typStamm.Bank Then
                DV = New DataView(cdFaktura.DataSet1.Tables("StmBank"))
                DV.RowFilter = "BID>1"
            ElseIf typ = typStamm.KategorieA Then
                index = 1
                DV = New DataView(cdFaktura.DataSet1.Tables("StmKatA"))
            ElseIf typ = typStamm.Mahnverfahren Then
                index = 2
                DV = New DataView(cdFaktura.DataSet1.Tables("StmMahnverfahren"))
                DV.RowFilter = "MS>1"
            ElseIf typ = typStamm.MWST Then
                index = 3
                DV = New DataView(cdFaktura.DataSet1.Tables("StmMWSt"))
            ElseIf typ = typStamm.Sachkonten Then
                GridStamm.BringToFront()
                If UltraOptionSK.Value = True Then
                    DV = cdFaktura.SachKonten.ToViewInvoice("Vorgang, MWST desc")
                Else
                    DV = cdFaktura.SachKonten.ToViewMisc("Konto", "Vorgang is null or Vorgang=-1")
                End If

            ElseIf typ = typStamm.Titel Then
                DV = New DataView(cdFaktura.DataSet1.Tables("StmTitel"))

            ElseIf typ = typStamm.Zahlungsgziele Then

                DV = New DataView(cdFaktura.DataSet1.Tables("StmZahlungsziel"))
            ElseIf typ = typStamm.ContactStatus Then
                DV = cdFaktura.ContactStatus.ToView

                index = 7

            ElseIf typ = typStamm.CostCenter Then
                DV = cdFaktura.StmCostCenter
                ReadDefaultCostCenter()
            End If

            GridStamm.DataSource = DV

            If typ = typStamm.Mahnverfahren Then
                ' Focuses the grid and moves to its first row, so a dunning procedure is active
                ' when the tab opens.
                GridStamm.Focus()
                GridStamm.PerformAction(UltraGridAction.FirstRowInBand, False, False)

            End If
            countGrid1()
            ' Activating a help row raises GridInfo_AfterRowActivate, which fills in the hint text
            ' for this type.
            If GridInfo.Rows.Count > 0 Then GridInfo.Rows(index).Activate()


            ' Import is offered only for Sachkonten when the option is off; export for every
            ' Sachkonten view; the symbol menu only for contact states.
            UltraToolbarsManager1.Tools("import").SharedProps.Visible = typ = typStamm.Sachkonten And UltraOptionSK.Value = False
            UltraToolbarsManager1.Tools("export").SharedProps.Visible = typ = typStamm.Sachkonten
            UltraToolbarsManager1.Tools("menSymbole").SharedProps.Visible = typ = typStamm.ContactStatus
            PanelDefaultCostCenter.Visible = typ = typStamm.CostCenter

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the row-count label from the total and filtered-in counts. For example, 10 rows with
    ''' 4 passing the filter gives "4 von 10 Zeilen", an unfiltered grid of 10 gives "10 Zeilen",
    ''' and an empty grid clears the label.
    ''' </summary>
    Private Sub countGrid1()
        Try
            With GridStamm.Rows
                If .Count > 0 Then
                    Dim allCount As Integer = .Count
                    Dim filteredCount As Integer = .FilteredInRowCount
                    If allCount = 1 And filteredCount = 1 Then
                        LabelCount.Text = "1 Zeile"
                    ElseIf allCount = filteredCount Then
                        LabelCount.Text = allCount.ToString & " Zeilen"
                    Else
                        LabelCount.Text = filteredCount.ToString + " von " + allCount.ToString & " Zeilen"
                    End If
                Else
                    LabelCount.Text = ""
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the dunning text template with False as the argument; cmdTexte_Click closes it with
    ''' True.
    ''' </summary>
    Private Sub cmdCloseTexte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseTexte.Click
        Try
            templateMahnTexte.Close(False)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdTexte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTexte.Click
        Try

            templateMahnTexte.Close(True)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Dunning procedures save the procedure table first and then the stage table, since one grid
    ''' edits both. Sachkonten uses its own save. Every other type saves the table named by
    ''' activeTableName. The count label is refreshed afterwards, because saving can change the
    ''' rows.
    ''' </summary>
    Private Sub speichernStamm()
        Try
            If activeTypeStamm = typStamm.Mahnverfahren Then
                cdFaktura.speichern("StmMahnverfahren")
                cdFaktura.speichern("StmMahnStufen")
            ElseIf activeTypeStamm = typStamm.Sachkonten Then
                cdFaktura.SachKonten.Save()

            Else
                cdFaktura.speichern(activeTableName)
            End If


            countGrid1()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Speichern")
        End Try
    End Sub

    ''' <summary>
    ''' Renumbers the stages of one procedure as 1, 2, 3, … in ID order. For example, stages with
    ''' IDs 5, 8 and 12 become stages 1, 2 and 3. Changing Stufe touches neither the filter nor the
    ''' sort key, so the view keeps its order throughout the loop. The stage table is saved after
    ''' each row.
    ''' </summary>
    Private Sub refreshMahnStufenNr(ByVal MS As Long)
        Try
            Dim newDV As DataView = New DataView(cdFaktura.DataSet1.Tables("StmMahnStufen"))
            newDV.RowFilter = "MS=" & MS.ToString
            If newDV.Count > 0 Then
                newDV.Sort = "ID"
                For i As Integer = 0 To newDV.Count - 1
                    newDV.Item(i).Item("Stufe") = i + 1
                    cdFaktura.speichern("StmMahnStufen")
                Next
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Reihenfolge Mahnstufen")
        End Try
    End Sub


    ''' <summary>
    ''' Rebinding from Nothing forces the grid to rebuild for the other Sachkonten view; the import
    ''' button follows the new option value.
    ''' </summary>
    Private Sub UltraOptionSK_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraOptionSK.ValueChanged
        Try
            If IsLoaded Then
                UltraToolbarsManager1.Tools("import").SharedProps.Visible = UltraOptionSK.Value = False
                GridStamm.DataSource = Nothing
                loadStamm(typStamm.Sachkonten)
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the user deletes grid rows. A pending procedure number removes all its stages. A
    ''' pending stage number closes the gap in its procedure's numbering. The active table is then
    ''' saved in either case.
    ''' </summary>
    Private Sub GridStamm_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridStamm.AfterRowsDeleted
        Try
            If deleteMS > 0 Then
                Dim newDV As DataView = New DataView(cdFaktura.DataSet1.Tables("StmMahnStufen"))
                newDV.RowFilter = "MS=" & deleteMS.ToString
                If newDV.Count > 0 Then
                    ' The loop count is fixed when the loop starts, while each deletion takes the
                    ' row out of the filtered view. Deleting index 0 that many times therefore
                    ' removes every matching stage.
                    For i As Integer = 0 To newDV.Count - 1
                        newDV.Delete(0)
                        cdFaktura.speichern("StmMahnStufen")
                    Next
                End If
                deleteMS = 0
            ElseIf deleteMahnStufe > 0 Then
                refreshMahnStufenNr(deleteMahnStufe)
                deleteMahnStufe = 0
            End If

            speichernStamm()

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' After a stage row changes, its procedure's stages are renumbered and band 1 re-sorted, so
    ''' the new Stufe values show in order. The table is then saved. Cost centres also reread their
    ''' default, since an edit may have changed it.
    ''' </summary>
    Private Sub GridStamm_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles GridStamm.AfterRowUpdate
        Try
            If e.Row.Band.Key = "Mahnstufe" Then
                refreshMahnStufenNr(CLng(e.Row.Cells("MS").Value))
                GridStamm.DisplayLayout.Bands(1).SortedColumns.RefreshSort(False)
            End If

            speichernStamm()

            If activeTypeStamm = typStamm.CostCenter Then
                ReadDefaultCostCenter()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Blocks manual editing of Stufe on existing rows, because refreshMahnStufenNr assigns it.
    ''' Only the add row may enter a value there, and that value is overwritten by the renumbering
    ''' after the update.
    ''' </summary>
    Private Sub GridStamm_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles GridStamm.BeforeCellActivate
        Try
            If e.Cell.Column.Key = "Stufe" Then
                If e.Cell.Row.IsAddRow = False Then
                    sdsMessage("Die Stufe wird automatisch fortlaufend nummeriert.", MsgBoxStyle.OkOnly, Nothing)
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Region "Designer"




#End Region
End Class
