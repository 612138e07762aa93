' Edits one payment record in the owner's outgoing (ZA) or incoming (ZE) payment table, chosen by
' typZV. readRow copies a row found by ID into the editor controls and, unless copying, keeps that
' DataRow in rw so that storeRow overwrites it. When rw is Nothing, storeRow appends a new row
' instead, may copy it into the template data set, and then calls the owner's save routine.
' storeRow leaves newID, newDatum and hasStored for the caller, and storedMoreRows compares newID
' with ID and loadedID. The remaining handlers lay out and bind the account and supplier combos
' and drive save, save-and-next and close.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win

Partial Public Class dlgZV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ID of the row that readRow loaded for editing. It stays 0 for new or copied entries, and
    ''' cmdNext does not reset it, so storedMoreRows can tell a rewrite of that row apart from
    ''' further rows.
    ''' </summary>
    Private loadedID As Long = 0

    ''' <summary>
    ''' Looks up ID in the ZA or ZE table through a filtered DataView and fills the controls from
    ''' the first match. Nothing happens when ID is 0 or no row matches. With doCopy the row is only
    ''' read: rw is not assigned and ID is kept, so the next store adds a new row holding the same
    ''' values.
    ''' </summary>
    Private Sub readRow(Optional doCopy As Boolean = False) 'doCopy: CopyCommand (Tabelle AnlagenZahlung)
        Try
            If ID > 0 Then
                Dim dv As DataView
                If typZV = sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang Then
                    dv = New DataView(ownerF.clsZA.Tabelle)
                Else 'Zahlungseingang
                    dv = New DataView(ownerF.clsZE.Tabelle)
                End If
                ' With ID 17 the filter becomes the colID column name followed by =17; only dv(0)
                ' is used even if several rows match.
                dv.RowFilter = colID & "=" & ID.ToString
                If dv.Count > 0 Then
                    LabelID.Text = "Zahlung (Beleg " & ID.ToString & ")"
                    If Not doCopy Then
                        rw = dv(0).Row
                        loadedID = ID
                        ' Resetting ID to 0 while keeping rw means the save overwrites this row,
                        ' and storedMoreRows compares the saved ID with loadedID. In copy
                        ' mode rw stays Nothing, so the loaded values are saved as a new row.
                        ID = 0 'so dass Tabelle _ZA entsprechend geschrieben wird
                    Else
                        LabelID.Text = "Zahlung (Beleg " & ID.ToString & ")"
                    End If
                    Betrag.Value = dv(0).Item("Betrag")
                    Bank.Value = dv(0).Item("Konto")
                    SK.Value = dv(0).Item("SK")
                    Datum.Value = dv(0).Item("Datum")
                    Vermerk.Value = dv(0).Item("Vermerk")
                    If typZV = sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang Then
                        ' In contacts mode the stored LFNR becomes the combo value. If no combo
                        ' row has that value, the creditor field is set to DBNull rather than left
                        ' with a stale number.
                        If Me.showViewKontake Then
                            Lieferant.Value = dv(0).Item("LFNR")
                            If IsNothing(Lieferant.SelectedRow) Then LFNR.Value = DBNull.Value Else LFNR.Value = Lieferant.SelectedRow.Cells("Kreditor").Value
                        Else
                            ' In history mode the supplier is shown as free text and the creditor
                            ' number comes straight from the row.
                            LFNR.Value = dv(0).Item("LFNR")
                            Lieferant.Text = dv(0).Item("Lieferant").ToString
                        End If
                        MWST.Value = dv(0).Item("MWST")
                        ' Outgoing payments store the VAT amount, so the percentage is derived
                        ' from it. Incoming payments store the percentage, and calcBetrag derives
                        ' the amounts from it.
                        Me.calcMwstProzFromBetrag()
                        RNummer.Value = dv(0).Item("RNR")  'als Text!! 
                        RDatum.Value = dv(0).Item("RDatum")
                        nCost.Value = dv(0).Item("ncost")
                    Else
                        MWSTproz.Value = dv(0).Item("MWSt")
                        calcBetrag()
                    End If
                End If
            End If
        Catch ex As Exception
            ' On error the message is shown, and the controls keep whatever values were already
            ' filled in.
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten einlesen")
        End Try
    End Sub

    ''' <summary>
    ''' Checks the dates, writes the controls into rw, optionally stores a template, then returns
    ''' the result of the table's save routine. It returns False on a date conflict or any
    ''' exception. On success it sets newDatum, newID and hasStored.
    ''' </summary>
    Private Function storeRow() As Boolean
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim frm As ZV = Me.Owner
            Dim i As Integer
            ' A missing invoice date skips the check. Otherwise an invoice date after the payment
            ' date (invoice on the 10th, payment on the 5th) returns False before any field is
            ' written.
            If Not IsNothing(RDatum.Value) Then 'Ausnahme (04.01.2010)
                If RDatum.Value > Datum.Value Then  '(Re-Datum > ZahlUngs-Datum????)
                    Call Stg.sdsMessage("Das Zahlungsdatum darf nicht vor dem Rechnungsdatum liegen.", MsgBoxStyle.Exclamation, Nothing)
                    Me.Cursor = Cursors.Default
                    Return False
                End If
            End If
            ' A new row is added to its table before its fields are set; the fields are then
            ' filled through rw. ErstDat is set only here, so editing an existing row keeps its
            ' creation date.
            If IsNothing(rw) Then 'neuer Datensatz - Zuweisung Tabelle(rw); hinzufügen (nFTL)
                If Me.typZV = sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang Then
                    rw = frm.clsZA.Tabelle.NewRow
                    frm.clsZA.Tabelle.Rows.Add(rw)
                Else 'Zahlungseingang
                    ' Incoming rows get TZID, Skonto and FID set to 0 before being added to the
                    ' table.
                    rw = frm.clsZE.Tabelle.NewRow
                    rw.Item("TZID") = 0 ' wird am insert geholt
                    rw.Item("Skonto") = 0 ' wird am insert geholt
                    rw.Item("FID") = 0 ' wird am insert geholt
                    frm.clsZE.Tabelle.Rows.Add(rw)
                End If
                rw.Item("ErstDat") = Today
            End If
            ' With net input checked, the Betrag column receives the net value from Betrag2
            ' instead of the Betrag control.
            If Me.inputNetto.Checked Then
                rw.Item("Betrag") = Betrag2.Value 'netto
            Else
                rw.Item("Betrag") = Betrag.Value
            End If
            rw.Item("Konto") = SGrid.get_Combo_Val(Bank) 'langer Text
            ' The account number and its display text are written together, and both become DBNull
            ' when no account is chosen.
            If IsNothing(SK.Value) Then
                rw.Item("SK") = DBNull.Value
                rw.Item("Kontobezeichnung") = DBNull.Value
            Else
                rw.Item("SK") = SK.Value.ToString
                rw.Item("Kontobezeichnung") = SK.Text.ToString
            End If
            rw.Item("Datum") = Datum.Value
            rw.Item("Vermerk") = Vermerk.Value
            If Me.typZV = sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang Then
                rw.Item("MWST") = MWST.Value
                rw.Item("RNR") = RNummer.Value
                If IsNothing(RDatum.Value) Then
                    rw.Item("RDatum") = DBNull.Value 'Ausnahme (04.01.2010)
                Else
                    rw.Item("RDatum") = RDatum.Value 'Ausnahme (04.01.2010)
                End If
                rw.Item("Lieferant") = Lieferant.Text 'nicht unbedingt in der DB
                ' KreditorNr yields DBNull unless the chosen value is numeric, so a free-text
                ' supplier is saved with no creditor number.
                rw.Item("LFNR") = Me.KreditorNr 'die anderen änderungen nicht gespeichert --> neue ID, und Kreditornr wechselt via View in die DB
                ' An empty or whitespace-only cost entry is stored as DBNull, not as an empty
                ' string.
                If Not IsNothing(nCost.Value) Then
                    If Not String.IsNullOrEmpty(Trim(nCost.Value.ToString)) Then
                        rw.Item("ncost") = nCost.Value.ToString
                    Else
                        rw.Item("ncost") = DBNull.Value
                    End If
                Else
                    rw.Item("ncost") = DBNull.Value
                End If
            Else
                rw.Item("MWSt") = MWSTproz.Value
            End If
            '************************************************************************************************
            '------------------Vorlagen in separierter Tabelle speichern (Textvorlagenanalog)----------------
            '************************************************************************************************
            If checkVorlage.Checked Then
                If getVorlagen() Then 'Vorlagendaten werden gelesen und ein Datensatz wird angefügt
                    Dim rwN As DataRow = cdVorlagen.Tables(tblV).NewRow 'ganz langsam und ganz klar--------------
                    ' Each template column is copied by name from rw, so rw's table must contain
                    ' every column of the template table. The whole template set is then written
                    ' out as XML to the configured directory.
                    For i = 0 To rwN.Table.Columns.Count - 1
                        Dim sN As String = rwN.Table.Columns.Item(i).ColumnName
                        rwN.Item(sN) = rw.Item(sN)
                    Next
                    cdVorlagen.Tables(tblV).Rows.Add(rwN)
                    Call XMLexportDataSet(cdVorlagen, CFG.Client.directoryVorlagenZahlungsVerkehr, False)
                End If
                ' The checkbox is cleared after every store, so the next save does not add the
                ' same template again.
                checkVorlage.Checked = False
            End If
            '************************************************************************************************
            newDatum = Datum.Value
            ' The key is read from rw after the save call: Beleg for outgoing payments and ZID for
            ' incoming ones.
            If Me.typZV = sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang Then
                storeRow = frm.clsZA.speichernZahlungen
                newID = CType(rw("Beleg"), Long)
            Else
                storeRow = frm.clsZE.speichernZE(Nothing, True)
                newID = CType(rw("ZID"), Long)
            End If
            Me.Cursor = Cursors.Default
            hasStored = True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            storeRow = False
        End Try
    End Function

    ''' <summary>
    ''' Returns the creditor number as Object. In contacts mode this is the combo value if it is
    ''' numeric, because an expense account can also be chosen there. In history mode it is the LFNR
    ''' field if numeric. A value such as 70001 is returned as is; non-numeric input or an exception
    ''' gives DBNull.
    ''' </summary>
    Private Function KreditorNr()
        Dim c As UltraCombo
        Try
            If Me.showViewKontake Then 'nicht unbedingt Kreditor; ein Sollkonto ist auch auswählbar!
                c = Lieferant
                If IsNumeric(c.Value) Then 'ok, Kreditor -> an Tabelle
                    Return c.Value
                Else
                    c = Nothing
                End If
            Else 'einfache Lieferantendatei -> textGleich, KreditorNr in LFNR (eingegeben/vorgeschlagen von/übertragen von Konto)
                If IsNumeric(LFNR.Value) Then 'ok, Kreditor -> an Tabelle
                    Return LFNR.Value
                End If
            End If
            Return DBNull.Value
        Catch ex As Exception
            MsgBox(ex.Message)
            Return DBNull.Value
        End Try
    End Function

    ''' <summary>
    ''' Shows whether a save produced a row other than the one loaded. Loading row 17 sets loadedID
    ''' to 17 and ID to 0, and saving it back gives newID 17, so the result is False. After cmdNext,
    ''' a new row saved as 18 differs from 0 and from 17, so the result is True. A newID of 0 always
    ''' gives False.
    ''' </summary>
    Public ReadOnly Property storedMoreRows As Boolean
        Get
            Try
                If newID > 0 And newID <> ID And newID <> loadedID Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Einzelzeile")
                Return False
            End Try
        End Get
    End Property

    '--------------------------------------------------------------------------------------------------
    'SK/Konto
    Private Sub displaySK(ByVal sender As StateEditorButton)
        ' The state button chooses the column that both sorts SK's DataView and is shown as the
        ' selection: checked uses nk, unchecked uses kn. SK's DataSource must be a DataView for
        ' this assignment.
        Try
            Dim c As UltraCombo = Me.SK
            Dim dv As DataView = c.DataSource
            If sender.Checked = True Then
                dv.Sort = "nk"
                c.DisplayMember = "nk"
            Else
                dv.Sort = "kn"
                c.DisplayMember = "kn"
            End If
            c = Nothing
        Catch ex As Exception
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anzeige Sachkonto")
        End Try
    End Sub

    Private Sub SK_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles SK.EditorButtonClick
        Try
            displaySK(CType(e.Button, StateEditorButton))
        Catch ex As Exception
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SK_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles SK.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, True)
            With e.Layout.Bands(0)
                .Override.AllowRowFiltering = DefaultableBoolean.False
                .ColHeadersVisible = False
            End With
            ' Only Konto (width 55) and Bezeichnung remain visible; every other column of the
            ' account list is hidden.
            For Each c As UltraGridColumn In e.Layout.Bands(0).Columns
                If c.Key = "Konto" Then
                    c.Width = 55
                ElseIf c.Key = "Bezeichnung" Then
                Else
                    c.Hidden = True
                End If
            Next
        Catch ex As Exception
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    'Alles was Konto betrifft, geht hier bis ins Tabelle_ZA
    Private Sub Bank_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Bank.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, True)
            With e.Layout.Bands(0)
                .Override.AllowRowFiltering = DefaultableBoolean.False
                .ColHeadersVisible = False
            End With
            ' Same layout as SK, except that the Bank column also stays visible.
            For Each c As UltraGridColumn In e.Layout.Bands(0).Columns
                If c.Key = "Konto" Then
                    c.Width = 55
                ElseIf c.Key = "Bezeichnung" Or c.Key = "Bank" Then
                Else
                    c.Hidden = True
                End If
            Next
        Catch ex As Exception
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------
    '#Lieferanten
    Private Sub bindLieferanten(ByVal Kontakte As Boolean)
        Try
            Dim c As UltraCombo = Lieferant
            ' Source and members are cleared first, so the old member names are not applied to the
            ' new source, which has different columns.
            c.DataSource = Nothing
            c.DisplayMember = ""
            c.ValueMember = ""
            If Kontakte Then '#zv
                Dim dv As DataView = Stg.getViewLieferanten
                c.DataSource = dv
                c.ValueMember = "KLID"
                ' The display member is the view's sort expression, which works only while that
                ' sort is a single column name.
                c.DisplayMember = dv.Sort
            Else
                Dim frm As ZV = Stg.GetApplicationForm(GetType(ZV)).Value
                c.DataSource = frm.clsZA.viewLieferanten
                c.ValueMember = "L"
                c.DisplayMember = "L"
            End If
            c = Nothing
            ' LFNR can be typed only for the history list; the add button, which creates a
            ' contact, is shown only for the contact list.
            LFNR.Enabled = Not Kontakte
            Me.Lieferant.ButtonsRight("add").Visible = Kontakte
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub Lieferant_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Lieferant.EditorButtonClick
        Dim client As dlgKontakt
        Try
            ' Opens the contact dialog modally. A new KLID above 0 is selected in the combo, and
            ' if the bound list has no row for it, the value is set back to DBNull.
            If e.Button.Key = "add" Then
                client = New dlgKontakt(0, True, False)
                client.ShowDialog(Me)
                If client.KLID.ValueLong > 0 Then
                    Lieferant.Value = client.KLID.ValueLong
                    If IsNothing(Lieferant.SelectedRow) Then Lieferant.Value = DBNull.Value
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The dialog is disposed on every path, including after an exception.
            If client IsNot Nothing Then client.Dispose()
        End Try
    End Sub

    Private Sub Lieferant_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lieferant.ValueChanged
        Try
            ' Keeps the creditor field in step with the selection: the LFNR column for the history
            ' list, the Kreditor column for the contact list, DBNull when nothing is selected.
            If Not Me.showViewKontake Then
                If Not IsNothing(Lieferant.SelectedRow) Then LFNR.Value = Lieferant.SelectedRow.Cells("LFNR").Value Else LFNR.Value = DBNull.Value 'in Feld 
            Else
                If Not IsNothing(Lieferant.SelectedRow) Then LFNR.Value = Lieferant.SelectedRow.Cells("Kreditor").Value Else LFNR.Value = DBNull.Value 'in Feld 
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Lieferant_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Lieferant.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ExtendLastColumn, True)
            With e.Layout.Bands(0)
                .Override.AllowRowFiltering = DefaultableBoolean.False
                .ColHeadersVisible = False
            End With
            ' Whichever name column the current source has is moved to the first position, LFNR
            ' gets width 90, and all other columns are hidden.
            For Each c As UltraGridColumn In e.Layout.Bands(0).Columns
                If c.Key = "Lieferant" Or c.Key = "L" Or c.Key = "Bezeichnung" Then
                    c.Header.VisiblePosition = 0
                ElseIf c.Key = "LFNR" Then
                    c.Width = 90
                Else
                    c.Hidden = True
                End If
            Next
        Catch ex As Exception
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------
    'Form Design
    Private Sub dlgZV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            setDesign()
            ' The size comes from FParameters.FormSize; focus then starts on the payment date with
            ' its text selected.
            Me.Size = FParameters.FormSize
            Datum.Focus()
            Datum.SelectAll()
            SdsCalculator1.setDesign()
        Catch ex As Exception
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formular laden")
        End Try
    End Sub

    Private Sub setDesign()
        Try
            ' The expand and collapse buttons get tooltips only for outgoing payments.
            If Me.typZV = sdsDeclarations.typZahlungsVerkehr.Zahlungsausgang Then
                setToolTip(Me.cmdExpand, "Zeilen erweitern (aufklappen).")
                setToolTip(Me.cmdCollapse, "Zeilen komprimieren (zuklappen).")
            End If
            setToolTip(Me.cmdOK, "Speichern und Schliessen.")
            setToolTip(Me.cmdNext, "Speichern und nächsten Beleg erfassen.")
            setToolTip(SK, "Sie können Anzeige und Auswahl wahlweise nach Nummer oder Bezeichnung sortieren, indem Sie die integrierte Schaltfläche drücken.")
            setToolTip(Lieferant, "Sie können wahlweise die Lieferantenliste der Adressverwaltung oder eine Historienliste aus den vorhandenen Buchungen zur Auswahl laden (Start -> Einstellungen -> Zahlungsverkehr).")
        Catch ex As Exception
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Design")
        End Try
    End Sub

    Private Sub setToolTip(ByVal Cnt As Control, ByVal strT As String, Optional ByVal strH As String = "", Optional ByVal img As ToolTipImage = ToolTipImage.Info)
        Try
            Dim tti As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            tti.ToolTipText = strT
            tti.ToolTipImage = img
            ' A title is set only when one is passed; otherwise the tooltip shows text and image
            ' alone.
            If strH <> "" Then tti.ToolTipTitle = strH
            UltraToolTipManager1.SetUltraToolTip(Cnt, tti)
        Catch ex As Exception
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "ToolTip")
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' The dialog closes only after a successful store, so a date conflict or failed save
            ' leaves the entries open for correction.
            If storeRow() Then Me.Close()
        Catch ex As Exception
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Try
            ' After a successful store, ID and rw are cleared so the next storeRow appends a new
            ' row. Only the amount and the invoice fields are reset; date, accounts, supplier and
            ' note stay for the next voucher.
            If storeRow() Then
                Me.Cursor = Cursors.WaitCursor
                Me.ID = 0
                Me.rw = Nothing
                LabelID.Text = "Zahlung (neu)"
                Betrag.Value = 0
                calcBetrag()
                RNummer.Text = ""
                RDatum.Value = DBNull.Value
                Datum.Focus()
                Datum.SelectAll()
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            ' Closes without storing; rows are written only by storeRow.
            Me.Close()
        Catch ex As Exception
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
