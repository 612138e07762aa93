' Drives a multi-purpose wizard dialog whose active tab decides what the OK button does. Tab
' indices 0 to 3 and 6 are checked first, then the dialog type (typF) picks the phone-mask case.
' The Work region keeps an amount and a percentage of a net or gross base in step with each other,
' and builds formatted gross, net and tax strings from them. The Phones region loads and saves the
' phone input-mask settings in CFG.Globale and builds a field key for phone lists.
' UltraTabControl1_SelectedTabChanged prepares each tab and its help text, and UltraButton2_Click
' validates the input and applies it before closing with OK.
Imports Infragistics.Win
Imports TXTextControl

Partial Public Class dlgWizzard
    Inherits Form

#Region "Work"

    Private Sub workOptionNetto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles workOptionNetto.ValueChanged
        Try
            ' Only the Arbeitszeitanteil dialog type reacts. Switching between net and gross
            ' changes the displayed total and recomputes workVal from the new base with the
            ' unchanged percentage.
            If typF = typFrmDialog.Arbeitszeitanteil Then
                If workOptionNetto.Value = True Then
                    ' VB Format takes its grouping and decimal separators from the current
                    ' culture, so 1234.5 shows as "1.234,50 EUR" under a German culture.
                    workGesamt.Text = Format(valNetto, "##,##0.00 EUR")
                    workVal.Value = Prozent.val_ProzentWert(valNetto, CDbl(workProz.Value), 2)
                Else
                    workGesamt.Text = Format(valBrutto, "##,##0.00 EUR")
                    workVal.Value = Prozent.val_ProzentWert(valBrutto, CDbl(workProz.Value), 2)
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub workProz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles workProz.ValueChanged
        Try
            ' The IsInEditMode guard stops a feedback loop. When recalcWork sets workProz from
            ' code, the control is not being edited, so this handler does not write workVal back.
            If workProz.IsInEditMode Then
                If workOptionNetto.Value = True Then
                    workVal.Value = Prozent.val_ProzentWert(valNetto, CDbl(workProz.Value), 2)
                Else
                    workVal.Value = Prozent.val_ProzentWert(valBrutto, CDbl(workProz.Value), 2)
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub workVal_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles workVal.EditorButtonClick
        Try
            ' Opens the calculator preset with the editor's current amount. Only an OK result
            ' changes anything.
            Dim dlg As New dlgCalculator(CDbl(e.Button.Editor.Value), "Berechnen", False)

            With dlg
                If .ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                    ' A result of zero clears both the percentage and the amount instead of
                    ' deriving a percentage from a zero amount.
                    If .ValueDouble = 0 Then
                        workProz.Value = 0
                        workVal.Value = 0
                    Else
                        e.Button.Editor.Value = .ValueDouble
                        ' Called directly because workVal_ValueChanged recalculates only while the
                        ' control is in edit mode, and this value was set from code.
                        recalcWork()
                    End If
                End If
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub

    Private Sub workVal_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles workVal.ValueChanged
        Try
            ' The same guard as in workProz_ValueChanged: only user typing recomputes the
            ' percentage, so programmatic updates of workVal do not bounce back.
            If workVal.IsInEditMode Then
                recalcWork()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Inverse of the workProz handler: derives the percentage from the entered amount against
    ''' valNetto or valBrutto, depending on the net/gross option, rounded to 2 places.
    ''' </summary>
    Private Sub recalcWork()
        Try
            If workOptionNetto.Value = True Then
                workProz.Value = Prozent.proz_Satz(CDbl(workVal.Value), valNetto, 2)
            Else
                workProz.Value = Prozent.proz_Satz(CDbl(workVal.Value), valBrutto, 2)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' When the net option is set, workVal is net, so the gross figure comes from
    ''' Fkts.calcNettoBrutto with the rate in workMWST. Otherwise workVal is already gross and is
    ''' shown as it is.
    ''' </summary>
    Public ReadOnly Property workBruttoString() As String
        Get
            Try
                If workOptionNetto.Value = True Then
                    Return "Brutto: " & Format(Fkts.calcNettoBrutto(CDbl(workMWST.Value), CDbl(workVal.Value), 2), "##,##0.00 EUR")
                Else
                    Return "Brutto: " & Format(workVal.Value, "##,##0.00 EUR")
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                ' Returns an empty string after showing the error, so callers building text never
                ' receive Nothing.
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Mirror of workBruttoString: shows workVal directly when it is net, and otherwise derives the
    ''' net figure with Fkts.calcBruttoNetto.
    ''' </summary>
    Public ReadOnly Property workNettoString() As String
        Get
            Try
                If workOptionNetto.Value = True Then
                    Return "Netto: " & Format(workVal.Value, "##,##0.00 EUR")
                Else
                    Return "Netto: " & Format(Fkts.calcBruttoNetto(CDbl(workMWST.Value), CDbl(workVal.Value), 2), "##,##0.00 EUR")
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    Public ReadOnly Property workMWSTString() As String
        Get
            Try
                ' The tax amount is the gap between the gross and net figures. The side that is
                ' not entered is computed and the entered workVal is subtracted from it, or it is
                ' subtracted from workVal.
                Dim val As Double = 0

                If workOptionNetto.Value = True Then
                    val = Fkts.calcNettoBrutto(CDbl(workMWST.Value), CDbl(workVal.Value), 2) - workVal.Value
                Else
                    val = workVal.Value - Fkts.calcBruttoNetto(CDbl(workMWST.Value), CDbl(workVal.Value), 2)
                End If

                ' The label includes the raw workMWST value, so a rate of 19 reads "MWST 19%: ..."
                ' followed by the formatted amount.
                Return "MWST " & workMWST.Value.ToString & "%: " & Format(val, "##,##0.00 EUR")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

#End Region

#Region "Phones"


    Private Sub loadPhonesMaskInputData()
        Try
            ' Fills the mask combo from PhoneMaskTable. Schema is shown to the user and mdata is
            ' the stored value, which is matched against MaskString below.
            Dim cm As New PhoneMaskTable(False)
            With UltraComboMaskF
                .DataSource = cm
                .DisplayMember = "Schema"
                .ValueMember = "mdata"
            End With


            With CFG.Globale.PhoneEditParamater
                PhoneUseMask.Checked = .UseMask
                ' With masks switched off, the stored settings are ignored: the prefix defaults to
                ' "0049" and the first mask row is preselected, so enabling the checkbox starts
                ' from a filled choice.
                If Not .UseMask Then
                    PhoneIntVorwahl.Value = "0049"
                    UltraComboMaskF.PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.FirstRow)
                Else
                    PhoneIntVorwahl.Value = .IntVorwahl
                    UltraComboMaskF.Value = .MaskString
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraComboMaskF_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraComboMaskF.InitializeLayout
        Try
            ' Resizes all columns to fit, hides the value column mdata, and caps Schema at 185
            ' pixels so the dropdown shows only readable mask text.
            With e.Layout
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
                For Each c As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Bands(0).Columns
                    If c.Key = "mdata" Then
                        c.Hidden = True
                    ElseIf c.Key = "Schema" Then
                        SGrid.standardCellFormat(c, True)
                        c.MaxWidth = 185
                    Else
                        SGrid.standardCellFormat(c, True)
                    End If
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public ReadOnly Property PhoneListFieldKey() As String
        Get
            Try
                ' Builds the key from the Phonelist enum name, then appends the chosen option
                ' unless it is "All", and appends "B" when comments are included. For example,
                ' "All" with comments checked gives "PhonelistB".
                Dim src As String = sdsFormularBaustein.typFormularBaustein.Phonelist.ToString
                If PhoneListOption.Value <> "All" Then
                    src &= PhoneListOption.Value
                End If

                If PhoneListUseComment.Checked Then
                    src &= "B"
                End If

                Return src

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                ' Fallback key returned after an error is shown.
                Return "PhoneList"
            End Try
        End Get
    End Property

#End Region


    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Try
            ' Cancel only sets DialogResult. Nothing entered on any tab is applied.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Try
            ' The selected tab index chooses the action. Validation failures leave through Exit
            ' Sub before the final DialogResult assignment, so the dialog stays open.
            Dim ptab As Infragistics.Win.UltraWinTabControl.UltraTab = UltraTabControl1.SelectedTab
            If ptab.Index = 0 Then
                If strName.Text = "" Then
                    Stg.sdsMessage("Bitte geben sie eine Bezeichnung ein.", MsgBoxStyle.Exclamation, Nothing)
                    strName.Focus()
                    Exit Sub
                End If
                If strText.Text = "" Then
                    Stg.sdsMessage("Bitte geben sie einen Text ein.", MsgBoxStyle.Exclamation, Nothing)
                    strText.Focus()
                    Exit Sub
                End If
                ' Both name and text are non-empty at this point. fldID supplies the numeric id
                ' for the placeholder added to obj.
                obj.PlatzhalterAdd(strName.Text, strText.Text, fldID.Value)
            ElseIf ptab.Index = 1 Then
                If Not obj Is Nothing Then
                    ' IDs 98 and 99 are rejected only when obj is a frmDruckvorlagen, since the
                    ' message calls them system values. Any other ID passes straight through to
                    ' OK.
                    If obj.GetType Is GetType(frmDruckvorlagen) Then
                        If ID.Value = 98 Or ID.Value = 99 Then
                            Stg.sdsMessage("Der ID-Wert der Tabelle ist nicht zulässig, da er als Systemwert verwendet wird. Bitte änadern Sie den Wert.", MsgBoxStyle.Exclamation, Nothing)
                            Exit Sub
                        End If
                    End If
                End If
            ElseIf ptab.Index = 2 Then
                ' Inverse of the division by 56.7 in the HeaderFooter tab setup, so the value
                ' shown in UltraNumHF round-trips to obj.Distance.
                obj.Distance = UltraNumHF.Value * 56.7
            ElseIf ptab.Index = 3 Then
                ' A zero percentage skips the update entirely. GridRows takes precedence over
                ' GridSelected, and each row's VK is replaced by Prozent.val_GesamtWert of itself
                ' and VKProz, then committed with Update.
                If VKProz.Value <> 0 Then
                    Me.Cursor = Cursors.WaitCursor
                    UltraProgressBar1.Value = 0
                    UltraProgressBar1.Step = 1
                    If Not GridRows Is Nothing Then
                        UltraProgressBar1.Maximum = GridRows.Length
                        For Each R As Infragistics.Win.UltraWinGrid.UltraGridRow In GridRows
                            R.Cells("VK").Value = Prozent.val_GesamtWert(CDbl(R.Cells("VK").Value), CDbl(VKProz.Value), 2)
                            R.Update()
                            UltraProgressBar1.PerformStep()
                        Next
                    ElseIf Not GridSelected Is Nothing Then
                        With GridSelected
                            If .Rows.Count > 0 Then
                                UltraProgressBar1.Maximum = .Rows.Count
                                For I As Integer = 0 To .Rows.Count - 1
                                    .Rows(I).Cells("VK").Value = Prozent.val_GesamtWert(CDbl(.Rows(I).Cells("VK").Value), CDbl(VKProz.Value), 2)
                                    .Rows(I).Update()
                                    UltraProgressBar1.PerformStep()
                                Next
                            End If
                        End With
                    End If
                    ' Forces the bar to full even when no rows were processed.
                    UltraProgressBar1.Value = UltraProgressBar1.Maximum
                    Me.Cursor = Cursors.Default
                End If
            ElseIf ptab.Index = 6 Then
                ' A DBNull old rate selects rows whose MWST is null, by mapping null to -1.
                ' Otherwise both sides are multiplied by 100, so 19 gives the filter
                ' "(MWST*100)=1900".
                If oldMWST.Value Is DBNull.Value Then
                    viewData.RowFilter = "isnull(MWST,-1)=-1 "
                Else
                    Dim val As Double = CDbl(oldMWST.Value)
                    viewData.RowFilter = "(MWST*100)=" & (val * 100).ToString
                End If

                If viewData.Count > 0 Then
                    If Stg.sdsMessage("Sollen " & viewData.Count.ToString & " Artikeldaten jetzt geändert werden? Der Vorgang kann nicht rückgängig gemacht werden!", MsgBoxStyle.OkCancel, Nothing) = Windows.Forms.DialogResult.OK Then
                        Me.Cursor = Cursors.WaitCursor
                        With UltraProgressBar1
                            .Value = 0
                            .Maximum = viewData.Count
                            .Step = 1
                        End With


                        ' The loop runs once per row counted at the start and always writes to row
                        ' 0 of the filtered view, saving the Artikel table after every row.
                        For I As Integer = 0 To viewData.Count - 1
                            viewData(0).Item("MWST") = newMWST.Value
                            Stg.cdArtikel.speichern("Artikel")
                            UltraProgressBar1.PerformStep()
                        Next
                        UltraProgressBar1.Value = UltraProgressBar1.Maximum
                        Me.Cursor = Cursors.Default
                        Stg.sdsMessage("Die MWST-Sätze wurden geändert.", MsgBoxStyle.Exclamation, Nothing)
                        UltraProgressBar1.Value = 0
                    End If
                    ' Set even when the user cancels the confirmation, so the dialog still closes.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    Stg.sdsMessage("Es wurden keine passenden Datensätze gefunden.", MsgBoxStyle.Exclamation, Nothing)
                End If
            ElseIf typF = typFrmDialog.PhoneInpuMask Then
                Dim ph As New CFG.clsPhoneEditParameter
                With ph
                    .UseMask = PhoneUseMask.Checked
                    ' With masks off, only UseMask is set on the new object, and the other
                    ' settings keep their default values.
                    If PhoneUseMask.Checked Then
                        .MaskString = CStr(UltraComboMaskF.Value)
                        .IntVorwahl = CStr(PhoneIntVorwahl.Value)
                        .UseIntVorwahl = UltraComboMaskF.SelectedRow.Index < 4 'bis VBA- Vorwahl haben wir eine Variable Anzahl an Teilfeldern.
                    End If

                End With
                CFG.Globale.PhoneEditParamater = ph
            End If
            ptab = Nothing
            ' Every branch that did not exit early ends here, including the tab-6 case that
            ' reported no matching records.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            ' Restores the cursor because an exception inside the VK or MWST loops would otherwise
            ' leave the wait cursor set.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Try
            Me.Text = e.Tab.Text
            Dim info As String = ""

            If e.Tab.Key = "HeaderFooter" Then
                ' obj is held as Object so that Type and Distance are resolved late-bound on
                ' whatever header/footer object was passed in.
                Dim w As Object = obj
                Dim t As String
                ' Maps the header/footer type to a German caption. Any type other than the three
                ' checked reads as "Kopfzeile".
                If w.Type = HeaderFooterType.FirstPageFooter Then
                    t = "Fußzeile der 1. Seite"
                ElseIf w.Type = HeaderFooterType.FirstPageHeader Then
                    t = "Kopfzeile der 1. Seite"
                ElseIf w.Type = HeaderFooterType.Footer Then
                    t = "Fußzeile"
                Else
                    t = "Kopfzeile"
                End If
                UltraLabel3.Text = t
                UltraNumHF.Value = w.Distance / 56.7
                w = Nothing
            ElseIf e.Tab.Key = "AP" Then
                info = "Hinweis:" & vbNewLine & vbNewLine & "Sie können alternativ alle in der Liste angezeigten Artikel ändern, oder eine Auswahl treffen, indem Sie die gewünschten Artikel manuell markieren."
            ElseIf typF = typFrmDialog.ArtikelMWSTGesamt Then
                UltraProgressBar1.Visible = True
                info = "Wichtig:" & vbNewLine & vbNewLine & "Die Änderung wird bei allen(!) selbstverwalteten Artikeln durchgeführt - unabhängig von Produkt- / Warengruppe."
            ElseIf e.Tab.Key = "Work" Then
                info = "Hinweis:" & vbNewLine & vbNewLine & "Der Beleg kann unterschiedliche MWST- Sätze enthalten, legen Sie ggfs. den Satz für den Arbeitszeitanteil fest." & vbNewLine & vbNewLine & " Die Kalkulation wird als Text eingefügt (keine automatische Anpassung)."
            ElseIf typF = typFrmDialog.PhoneInpuMask Then
                ' The mask data is loaded only when this tab is shown, so the combo is filled
                ' before the user can press OK.
                loadPhonesMaskInputData()
                info = "Hinweis:" & vbNewLine & vbNewLine & "die Eingabemaske dient zur Unterstützung bei der Neueingabe von Telefonverbindungen. Beachten Sie auch die weiteren Hinweise zur Verwendung der Eingabemaske."
                UltraProgressBar1.Visible = False
            ElseIf typF = typFrmDialog.PhoneListField Then
                info = "Telefon- und Internet- Verbindungen drucken:" & vbNewLine & vbNewLine & "Legen Sie fest, welche Verbindungart aufgelisttet werden soll und ob Einträge im Bemerkungsfeld in der Liste erscheinen sollen."
            End If
            ' With no help text, the info label is hidden and the form narrows by the label's
            ' width. With text, the label keeps its existing visibility.
            If Not String.IsNullOrEmpty(info) Then
                lblInfo.Text = info
            Else
                lblInfo.Visible = False
                Me.Size = New Size(Me.Width - lblInfo.Width, Me.Height)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub tblRows_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles tblRows.EditorButtonClick
        'Zeilen für WCT- Tabellen
        Try
            ' Delegates the editor button handling to Fkts.click_NumericButton, like the other
            ' numeric editors below.
            Fkts.click_NumericButton(tblRows, e)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub tblCols_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles tblCols.EditorButtonClick
        'Spalten für WCT- Tabellen
        Fkts.click_NumericButton(tblCols, e)
    End Sub

    Private Sub ID_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ID.EditorButtonClick
        Fkts.click_NumericButton(ID, e)
    End Sub

    Private Sub fldID_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles fldID.EditorButtonClick
        Fkts.click_NumericButton(fldID, e)
    End Sub

    Private Sub Geb_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Geb.ValueChanged, Zins.ValueChanged, Anmerkung.ValueChanged
        ' Shared by the Geb, Zins and Anmerkung controls. Any change in one of them sets dlgR to
        ' OK.
        dlgR = Windows.Forms.DialogResult.OK
    End Sub


End Class
