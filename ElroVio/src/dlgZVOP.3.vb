' Records payment entries against invoices in the dialog and keeps the invoice's status in step
' with them. calc_Zahlungsvorschlag fills in a full-balance payment from the open-item row in
' UltraGrid2. add_ZV checks the inputs and appends them as a new row to the DataView behind
' UltraGrid3. change_ZahlungsData saves and rereads those entries, derives the invoice status from
' the remaining amount and raises ZahlungsStatusChanged. The type chosen in TZID decides which
' input fields are visible, and that matches which fields add_ZV writes. The number editors used
' for searching set SelectionChanged while being edited, and reloadRData runs on Enter or when
' editing ends.
Imports ElroVio.priveVio

Partial Public Class dlgZVOP
    Inherits System.Windows.Forms.Form


#Region "Subroutines"

    ''' <summary>
    ''' Builds one payment row from the input controls. Nothing is written unless an invoice is
    ''' chosen, an amount is given, the date check passes and an open-item row is active.
    ''' </summary>
    Private Sub add_ZV()
        Try
            ' Wegschreiben der Zahlbeträge
            Dim dvInvoiceContra As System.Data.DataView
            Dim Differenzbetrag As Double
            Dim DifferenzSkonto As Double
            Dim Status As typeInvoice
            Dim IRA As InvoiceInfo
            ' Nothing and DBNull are tested before the comparison with 0, because comparing DBNull
            ' with a number would throw.
            If FID.Value Is Nothing Then
                sdsMessage("Es wurde keine Rechnung ausgewählt.", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            ElseIf FID.Value Is DBNull.Value Then
                sdsMessage("Es wurde keine Rechnung ausgewählt.", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            ElseIf FID.Value = 0 Then
                sdsMessage("Es wurde keine Rechnung ausgewählt.", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            ElseIf ZE.Value <= 0 And Skonto.Value = 0 Then
                sdsMessage("Sie haben keinen Betrag für den Zahlungsvorgang angegeben.", MsgBoxStyle.Exclamation, Nothing)
                ZE.Focus()
                Exit Sub
            ElseIf Not checkZahlungsDatum() Then
                Exit Sub
            ElseIf Not UltraGrid2.ActiveRow Is Nothing Then
                If CompensationType = ElroVio.priveVio.sdsZahlungsverkehr.InvoiceCompensationType.Zahlungseingang Then
                    ' Example: ZE 95, Skonto 10, Saldo 100 gives a difference of 5. The Skonto
                    ' becomes 10 - 5 = 5, so ZE plus Skonto equals Saldo.
                    Differenzbetrag = (ZE.Value + Skonto.Value) - UltraGrid2.ActiveRow.Cells("Saldo").Value
                    If Differenzbetrag > 0 Then
                        If sdsMessage("Die Summe aus Skontoanteil und Zahlungsbetrag ist höher als die (Teil-) Forderung. " & _
                                      "Sie können den Vorgang fortsetzen, dann wird der Skontoanteil automatisch gekürzt. " & _
                                      "Oder Sie können  den Vorgang abbrechen und Ihre Eingaben überprüfen.", MsgBoxStyle.OkCancel, Nothing) = Windows.Forms.DialogResult.OK Then
                            DifferenzSkonto = Skonto.Value - Differenzbetrag
                            If DifferenzSkonto > 0 Then
                                Skonto.Value = DifferenzSkonto
                            Else
                                Skonto.Value = 0
                            End If
                        Else
                            Exit Sub
                        End If
                    End If
                Else
                    ' Skonto only applies to Zahlungseingang. For every other type both fields are
                    ' cleared before the row is written.
                    Skonto.Value = 0
                    SkontoProz.Value = 0
                End If
                ' Editing and adding are switched on for the DataView and the grid just long
                ' enough to add one row in band 0. ActiveRow then refers to that new row.
                dvInvoiceContra = DirectCast(UltraGrid3.DataSource, DataView)
                dvInvoiceContra.AllowEdit = True
                dvInvoiceContra.AllowNew = True
                UltraGrid3.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
                UltraGrid3.DisplayLayout.Bands(0).AddNew()
                Dim ucSDRID As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid3.ActiveRow
                Status = UltraGrid1.ActiveRow.Cells("keyB").Value
                ' For a progressive Abschlagsrechnung the payment is booked on InvoiceInfo's
                ' CurrentInvoiceID, and ARFID keeps the FID of the row selected in UltraGrid1.
                If Status = typeInvoice.AbschlagsrechnungProgressiv Then
                    IRA = New InvoiceInfo(UltraGrid1.ActiveRow)
                    ucSDRID.Cells("ARFID").Value = SGrid.get_Cell_Long(UltraGrid1.ActiveRow, "FID")
                    ucSDRID.Cells("FID").Value = IRA.CurrentInvoiceID
                Else
                    ucSDRID.Cells("FID").Value = SGrid.get_Cell_Long(UltraGrid1.ActiveRow, "FID")
                End If
                ucSDRID.Cells("Betrag").Value = ZE.Value
                ucSDRID.Cells("Skonto").Value = Skonto.Value
                ucSDRID.Cells("TZID").Value = TZID.Value
                ucSDRID.Cells("Datum").Value = Datum.Value
                ' Mahnkosten rows get a tax rate of 0, which matches the hidden tax input for that
                ' type.
                If CompensationType = ElroVio.priveVio.sdsZahlungsverkehr.InvoiceCompensationType.Mahnkosten Then
                    ucSDRID.Cells("MWST").Value = 0
                Else
                    ucSDRID.Cells("MWST").Value = MWST.Value
                End If
                ucSDRID.Cells("Vermerk").Value = Vermerk.Text
                ' Konto is stored only for the types whose bank field is visible, and SK only for
                ' Abzug. Any other type, or a value that is not numeric, is stored as 0.
                If CompensationType = sdsZahlungsverkehr.InvoiceCompensationType.Zahlungseingang Or CompensationType = sdsZahlungsverkehr.InvoiceCompensationType.Mahnkosten Then
                    If IsNumeric(Konto.Value) Then
                        ucSDRID.Cells("Konto").Value = Konto.Value
                    Else
                        ucSDRID.Cells("Konto").Value = 0
                    End If
                Else
                    ucSDRID.Cells("Konto").Value = 0
                End If

                If CompensationType = sdsZahlungsverkehr.InvoiceCompensationType.Abzug Then
                    If IsNumeric(SK.Value) Then
                        ucSDRID.Cells("SK").Value = SK.Value
                    Else
                        ucSDRID.Cells("SK").Value = 0
                    End If
                Else
                    ucSDRID.Cells("SK").Value = 0
                End If
                ucSDRID.Cells("ErstDat").Value = Now()
                ' Update commits the new row to the underlying DataView.
                ucSDRID.Update()
                ucSDRID = Nothing
                dvInvoiceContra.AllowEdit = True
                dvInvoiceContra.AllowNew = True
                ' Adding rows is switched off again, so the user cannot add entries directly in
                ' UltraGrid3.
                UltraGrid3.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
                set_default_Values()
            Else
                sdsMessage("Es sind keine OP- Daten vorhanden.", MsgBoxStyle.Exclamation, Nothing)
            End If

        Catch ex As Exception
            sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, "Zahlungsvorgang speichern")
        End Try
    End Sub
    ''' <summary>
    ''' Resets the payment inputs and then suggests paying the whole positive Saldo of the active
    ''' open-item row. If Saldo is zero or negative, ZE stays at 0 and the tax rate stays at the
    ''' configured default.
    ''' </summary>
    Private Sub calc_Zahlungsvorschlag()
        Try
            labelÜberzahlung.Visible = False
            Skonto.Value = 0
            ZE.Value = 0
            dZV = 0
            MWST.Value = CFG.Globale.MWST
            If Not UltraGrid2.ActiveRow Is Nothing Then
                With UltraGrid2.ActiveRow
                    'Einfach volle Zahlung begleichen.
                    If .Cells("Saldo").Value > 0 Then
                        ' The tax rate of the row (Satz) replaces the global default.
                        MWST.Value = .Cells("Satz").Value
                        If SkontoProz.Value > 0 Then Skonto.Value = val_ProzentWert(.Cells("Saldo").Value, SkontoProz.Value, 2)

                        ' dZV keeps the same suggested amount as ZE, Saldo minus Skonto.
                        dZV = .Cells("Saldo").Value - Skonto.Value
                        ZE.Value = .Cells("Saldo").Value - Skonto.Value

                    End If
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, "Zahlungsvorschlag")
        End Try
    End Sub
    ''' <summary>
    ''' Saves the payment entries, rereads them and recalculates the invoice status. The save has to
    ''' come first, because the status depends on the reread OP value and on the rows in UltraGrid3.
    ''' </summary>
    Private Sub change_ZahlungsData()
        Try
            CursorCurrentWait()
            clsZE.speichernZE(Nothing, True)
            read_ZEData()
            'Status der Folgerechnungen ermitteln; k.Umstellung vorgenommen, 
            'da Endrechnung k.Status-Änderung erfährt, wenn FR wird bezahlt
            Dim IRA As New InvoiceInfo(UltraGrid1.ActiveRow)
            ' The status step is skipped only for a progressive Abschlagsrechnung whose FID
            ' differs from its CurrentInvoiceID.
            If Not (IRA.InvoiceClass = typeInvoice.AbschlagsrechnungProgressiv And IRA.FID <> IRA.CurrentInvoiceID) Then
                ' The remainder is cut to whole cents, rounding down. Example: 12.349 becomes
                ' 12.34 and 0.004 becomes 0, so a remainder below one cent counts as paid.
                Dim hu_betrag As Double = Int(CType(OP.Value * 100, Decimal)) / 100
                ' Ermitteln neuen Status der Rechnung in Abhängigkeit von 
                ' Restforderung
                Dim newStatus As ElroVio.sdsDeclarations.typeStateInvoice
                ' The checks run in this order: paid, then Mahnung if reminder documents exist,
                ' then Teilzahlung if payment rows exist, otherwise Offen.
                If hu_betrag <= 0 Then
                    newStatus = sdsDeclarations.typeStateInvoice.Zahlung
                ElseIf clsMahn.AnzahlBelege > 0 Then
                    newStatus = sdsDeclarations.typeStateInvoice.Mahnung
                ElseIf UltraGrid3.Rows.Count > 0 Then
                    newStatus = sdsDeclarations.typeStateInvoice.Teilzahlung
                Else
                    newStatus = sdsDeclarations.typeStateInvoice.Offen
                End If


                With UltraGrid1.ActiveRow
                    ' The invoice is written and saved only when the status really changes. Only
                    ' then is resStatusChanged set, which StatusDataChanged reports.
                    If .Cells("Status").Value <> newStatus Then
                        .Cells("Status").Value = newStatus
                        .Update()
                        clsRechnung.speichernFBeleg()
                        'Status geändert
                        resStatusChanged = True
                    End If
                End With
                ' The event is raised whenever the status is evaluated, even when the status stays
                ' the same.
                Dim zahlungsArgs As New ZahlungsStatusChangedEventArgs(FID.Value, newStatus)
                RaiseEvent ZahlungsStatusChanged(Me, zahlungsArgs)
            End If
            ' The suggestion is recalculated so that it reflects the reread balance.
            calc_Zahlungsvorschlag()
            Me.Cursor = Fkts.crEnd

            ' Schalten der Variable, die die Aktualisierung des Fenster steuert

            resValueChanged = True
            Beep()

        Catch ex As Exception
            Me.Cursor = Fkts.crEnd
            sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, "Aktualisieren")
        End Try
    End Sub

    ''' <summary>
    ''' A positive customer number leaves everything as it is. An empty, zero or non-numeric value
    ''' clears the customer display and resets the text of option 2. KLID.ValueChanged is also
    ''' handled by select_ValueChanged.
    ''' </summary>
    Private Sub KLID_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KLID.ValueChanged
        Try
            With KLID
                If IsNumeric(.Value) Then
                    If .Value > 0 Then
                        Exit Sub
                    End If
                End If
                lblKunde.Text = ""
                UltraDropDownKunde.Text = ""
                UltraOptionList.Items(2).DisplayText = "alle Rechnungen für Kunde."
                If UltraOptionList.CheckedIndex = 2 Then
                    UltraDropDownList.Text = "alle Rechnungen für Kunde."
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Shows the payment-type dropdown as a plain list without headers, row selectors or the id
    ''' column.
    ''' </summary>
    Private Sub TZID_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles TZID.InitializeLayout
        Try
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            With e.Layout.Override
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With
            With e.Layout.Bands(0)
                .ColHeadersVisible = False
                .Columns("id").Hidden = True

            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the input fields that belong to the chosen compensation type. Types not listed here
    ''' leave the visibility unchanged.
    ''' </summary>
    Private Sub TZID_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TZID.ValueChanged
        Try
            If CompensationType = sdsZahlungsverkehr.InvoiceCompensationType.Zahlungseingang Then
                InputShowSkonto(True)
                InputShowBank(True)
                InputShowAccount(False)
                InputShowTax(True)
            ElseIf CompensationType = sdsZahlungsverkehr.InvoiceCompensationType.Abzug Then
                InputShowSkonto(False)
                InputShowBank(False)
                InputShowAccount(True)
                InputShowTax(True)
            ElseIf CompensationType = sdsZahlungsverkehr.InvoiceCompensationType.Forderungsverlust Then
                InputShowSkonto(False)
                InputShowBank(False)
                InputShowAccount(False)
                InputShowTax(True)
            ElseIf CompensationType = sdsZahlungsverkehr.InvoiceCompensationType.Gutschrift Then
                InputShowSkonto(False)
                InputShowBank(False)
                InputShowAccount(False)
                InputShowTax(True)
            ElseIf CompensationType = sdsZahlungsverkehr.InvoiceCompensationType.Mahnkosten Then
                InputShowSkonto(False)
                InputShowBank(True)
                InputShowAccount(False)
                InputShowTax(False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' Reads the compensation type straight from the TZID value through an implicit conversion, so
    ''' every decision in this form follows the current dropdown selection.
    ''' </summary>
    Private ReadOnly Property CompensationType() As ElroVio.priveVio.sdsZahlungsverkehr.InvoiceCompensationType
        Get
            Return TZID.Value
        End Get
    End Property

    ''' <summary>
    ''' Shows or hides the amount, percentage and label of the Skonto input together.
    ''' </summary>
    Private Sub InputShowSkonto(ByVal IsVisible As Boolean)
        Try
            Me.Skonto.Visible = IsVisible
            Me.SkontoProz.Visible = IsVisible
            Me.lblSkonto.Visible = IsVisible
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides the SK input together with its label.
    ''' </summary>
    Private Sub InputShowAccount(ByVal IsVisible As Boolean)
        Try
            Me.SK.Visible = IsVisible
            Me.lblAccount.Visible = IsVisible
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides the Konto input together with its label.
    ''' </summary>
    Private Sub InputShowBank(ByVal IsVisible As Boolean)
        Try
            Me.Konto.Visible = IsVisible
            Me.lblBank.Visible = IsVisible
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides the MWST input together with its label.
    ''' </summary>
    Private Sub InputShowTax(ByVal IsVisible As Boolean)
        Try
            Me.MWST.Visible = IsVisible
            Me.lblMWST.Visible = IsVisible
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True when Value differs from the combo's value. Nothing and DBNull in the editor
    ''' both count as empty, but only DBNull counts as empty for Value. If an error occurs, the
    ''' answer is True.
    ''' </summary>
    Private Function CompareComboValueChanged(ByVal Value As Object, ByVal cEditor As Infragistics.Win.UltraWinGrid.UltraCombo) As Boolean
        Try
            If IsNothing(cEditor.Value) Then
                If IsDBNull(Value) Then
                    Return False
                End If
                ' Example: the editor is empty and Value is Nothing, so the result is True,
                ' because Nothing is not matched as empty here.
                Return True
            ElseIf IsDBNull(cEditor.Value) Then
                If IsDBNull(Value) Then
                    Return False
                End If
                Return True
            End If

            If IsDBNull(Value) Then Return True

            Return Value <> cEditor.Value
        Catch ex As Exception
            MsgBox(ex.Message)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Lets the caller find out whether change_ZahlungsData changed an invoice status while the
    ''' dialog was open.
    ''' </summary>
    Public ReadOnly Property StatusDataChanged() As Boolean
        Get
            Try
                Return resStatusChanged
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property


    ''' <summary>
    ''' Looks up keyB for the current FID in table R. A missing FID, a non-numeric result or an
    ''' error all fall back to Rechnung.
    ''' </summary>
    Private ReadOnly Property ActiveInvoiceType() As typeInvoice
        Get
            Try
                If FID.Value > 0 Then
                    Dim clsOP As New clsDataOperator
                    Dim res As Object = clsOP.getExecuteVal("select keyB from R where FID=" & FID.Value.ToString, True)
                    clsOP = Nothing
                    If IsNumeric(res) Then
                        Return CType(res, typeInvoice)
                    Else
                        Return typeInvoice.Rechnung
                    End If
                Else
                    Return typeInvoice.Rechnung
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Rechnungsart prüfen")
                Return typeInvoice.Rechnung
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Reloads the data when editing ends, but only if a value typed while editing set
    ''' SelectionChanged.
    ''' </summary>
    Private Sub select_AfterExitEditMode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KLID.AfterExitEditMode, RNR.AfterExitEditMode, FID.AfterExitEditMode, YNR.AfterExitEditMode, YNR1.AfterExitEditMode
        Try
            If SelectionChanged Then
                reloadRData(sender)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Pressing Enter while editing reloads at once, without waiting for the editor to lose focus.
    ''' </summary>
    Private Sub select_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KLID.KeyUp, RNR.KeyUp, FID.KeyUp, YNR.KeyUp, YNR1.KeyUp
        Try
            With CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
                If .IsInEditMode Then
                    If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                        reloadRData(sender)
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' A change is marked only when the user is editing and search is switched on, so values set by
    ''' code do not trigger a reload.
    ''' </summary>
    Private Sub select_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KLID.ValueChanged, RNR.ValueChanged, FID.ValueChanged, YNR.ValueChanged, YNR1.ValueChanged
        Try
            With CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
                If .IsInEditMode And SearchEnabled Then
                    SelectionChanged = True
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region
End Class
