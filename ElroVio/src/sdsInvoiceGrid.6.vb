' Runs the info panel of the invoice grid and the refresh of project-continuation invoice chains,
' where several invoices share one WorkflowID. showBelegInfo fills whichever tab is selected. Its
' payment figures come from the DataZE and DataMahn objects that InfoInitializePayment rebuilds on
' each call, so that call has to come first. For a chain, the figures are read from the current
' invoice, because RefreshReferencesARF moves the payments of the earlier invoices onto it and
' locks those earlier invoices. RefreshARFZE runs that move for the marked row, then sets its
' payment status from the new totals and redraws the panel.
Imports ElroVio.priveVio
Imports ElroVio.sdsDeclarations
Imports SDS.Basics
Partial Public Class sdsInvoiceGrid
    Inherits System.Windows.Forms.UserControl

#Region " Members - Functions "

    ''' <summary>
    ''' Aktualisiert das Status des markierten Beleges
    ''' </summary>
    ''' <param name="rwGrid">Grid</param>
    Private Sub RefreshARFZE(ByVal rwGrid As Infragistics.Win.UltraWinGrid.UltraGridRow)
        ' Only progressive partial invoices and final invoices whose mType is
        ' ProjektFortschreibung are refreshed. A locked chain member, or any other type, gets a
        ' message and nothing changes.
        Try
            Dim typInvoice As typeInvoice = CType(rwGrid.Cells("keyB").Value, typeInvoice)
            If typInvoice = typeInvoice.AbschlagsrechnungProgressiv Or typInvoice = typeInvoice.Schlussrechnung Then

                Dim lngMetaType As typeInvoiceMetaData = typeInvoiceMetaData.None
                ' A missing or non-numeric mType stays None, which ends in the "Falscher Belegtyp"
                ' message.
                If IsNumeric(rwGrid.Cells("mType").Value) Then
                    lngMetaType = CType(rwGrid.Cells("mType").Value, typeInvoiceMetaData)
                End If

                If lngMetaType = typeInvoiceMetaData.ProjektFortschreibungLocked Then
                    sdsMessage("Die Rechnung wurde bereits weiter fortgeschrieben und kann nicht mehr aktualisiert werden.", MsgBoxStyle.Exclamation, Nothing)
                ElseIf lngMetaType = typeInvoiceMetaData.ProjektFortschreibung Then

                    Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

                    If Not IsNumeric(rwGrid.Cells("WorkflowID").Value) Then
                        Exit Sub
                    End If

                    ' The references are rebuilt for ActiveInvoiceInfo, while the new status is
                    ' written to the rwGrid row passed in.
                    Dim AIF As modFaktura.InvoiceInfo = ActiveInvoiceInfo
                    RefreshReferencesARF(AIF.CurrentInvoiceID, AIF.WorkflowID)

                    'Zahlungsstati aktualisieren
                    Dim InvoiceInfo As modFaktura.InvoiceInfo.InvoicePaymentInfo = AIF.getInvoicePaymentInfo
                    ' The status comes from the open amount OP and the payments ZE. OP = 0 gives
                    ' Zahlung. For example, OP 200 with ZE 800 gives Teilzahlung, and OP 1000 with
                    ' ZE 0 gives unbezahlt. Any OP other than zero, including a negative one,
                    ' takes the Else branch.
                    If InvoiceInfo.OP = 0 Then
                        'kompletter Ausgleich 
                        rwGrid.Cells("Status").Value = typeStateInvoice.Zahlung
                    Else
                        ' A row already in Mahnung keeps that status unless it is fully settled.
                        If rwGrid.Cells("Status").Value <> typeStateInvoice.Mahnung Then
                            If InvoiceInfo.ZE > 0 Then
                                'Zahlung vorhanden, aber unvollständig
                                rwGrid.Cells("Status").Value = typeStateInvoice.Teilzahlung
                            Else
                                'keine Zahlung vorhanden
                                rwGrid.Cells("Status").Value = typeStateInvoice.unbezahlt
                            End If
                        End If
                    End If

                    ' Redraws the info panel so it shows the totals the chain has after the
                    ' payments were moved.
                    showBelegInfo()

                    rwGrid.Update()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

                Else
                    sdsMessage("Falscher Belegtyp oder keine Aktualisierung erforderlich. Der Vorgang wird abgebrochen.", MsgBoxStyle.Exclamation, Nothing)
                End If
            Else
                sdsMessage("Der Vorgang kann nur für Rechnungen mit Projektfortschreibung durchgeführt werden.", MsgBoxStyle.Exclamation, Nothing)
            End If
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Gruppeninfo anzeigen
    ''' </summary>
    Public Sub showBelegInfo()
        Try

            ' The key of the selected tab chooses the branch: "pay", "letter", "phone", or the
            ' general view for any other key and when no tab is selected.
            Dim strInfoT As String = ""
            If Not IsNothing(UltraTabControl1.SelectedTab) Then strInfoT = UltraTabControl1.SelectedTab.Key
            ' The task data and task list are cleared on every call, whatever the tab.
            DataTask = Nothing
            Me.TemplateTaskList1.clear()
            If strInfoT = "pay" Then
                'Zahlungsinfo und Mahnspiegel
                Dim lngFID As Long = InfoInitializePayment()

                With Me.UltraGridZE
                    .DataSource = Nothing
                    .ResetDisplayLayout()
                    ' A zero FID means InfoInitializePayment found nothing or failed, so both
                    ' grids stay unbound after the reset.
                    If lngFID > 0 Then
                        ' The payment grid is bound to a DataView over DataZE.Tabelle, sorted
                        ' newest first; the layout is applied after binding because it walks the
                        ' bound columns.
                        Dim vwZ As New DataView(DataZE.Tabelle)
                        lockDataview(vwZ)
                        vwZ.Sort = "Datum desc"
                        UltraGridZE.DataSource = vwZ
                        Me.setLayoutZE(.DisplayLayout)
                    End If
                End With
                With Me.UltraGridM
                    .DataSource = Nothing
                    .ResetDisplayLayout()
                    If lngFID > 0 Then
                        ' Like the payment grid, the dunning grid lists the newest entries first.
                        .DataSource = DataMahn.viewMahnungen(False, False, "Datum desc")
                        Me.setLayoutMK(.DisplayLayout)
                    End If
                End With
            ElseIf strInfoT = "letter" Then
                loadTasks()
            ElseIf strInfoT = "phone" Then
                '----------------- Telefon ------------------
                Dim lngAdressFID As Long = activeCustomer.ID
                Dim lngAP As Long = activeCustomer.AnsprechpartnerID
                ' The contact person's phone panel is enabled only when a contact person ID above
                ' zero is assigned.
                Me.SplitContainer2.Panel2.Enabled = (lngAP > 0)  'nur bei Zuordnung aktiv
                TemplatePhones.getPhoneListAndName(lngAdressFID)  'Telefonliste der Adresse ausgeben
                TemplatePhonesAP.getPhoneListAndName(lngAP)  'Telefonliste des Ansprechpartners ausgeben
            Else
                '------------------ Allgemein ---------------
                Me.numAngebot.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                ' Bold and text are reset first, so a row of a different list type, or no active
                ' row, leaves no values from the previous row behind.
                Me.numAuftrag.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                Me.numRechnung.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                lblABNr.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                lblANR.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                lblRNR.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                PreviewKunde.Text = ""
                numAngebot.Text = ""
                numAuftrag.Text = ""
                numRechnung.Text = ""
                numProjekt.Text = ""
                ' The amount fields start at zero in the German decimal notation; the computed
                ' values below are written with Format "n".
                numMK.Text = "0,00"
                numOP.Text = "0,00"
                numZAB.Text = "0,00"
                numZE.Text = "0,00"

                If Not IsNothing(UltraGrid1.ActiveRow) Then
                    With UltraGrid1.ActiveRow
                        If .IsDataRow Then
                            PreviewKunde.Text = .Cells("Anschrift").Text
                            ' DBNull is checked before the comparison with zero, which a DBNull
                            ' value would not allow. Setting numProjekt.Text fires
                            ' numProjekt_TextChanged, which shows or hides the project labels.
                            If Not IsDBNull(.Cells("PRID").Value) Then
                                If .Cells("PRID").Value > 0 Then numProjekt.Text = CStr(.Cells("PRID").Value)
                            End If

                            If typeList = InvoiceListType.Rechnung Then
                                ' Rebuilds DataZE and DataMahn, which the three totals below read.
                                InfoInitializePayment() 'DataZE, DataMahn
                                ' Dunning costs are interest plus fees minus what has already been
                                ' paid toward them; for example 20,00 - 5,00 gives 15,00.
                                Dim dblMK As Double = DataMahn.GesamtZinsPlusGebühr(0) - DataZE.GesamtZahlungMahnkosten
                                Dim dblZE As Double = DataZE.GesamtZE(True)
                                Dim dblZAB As Double = DataZE.GesamtAusbuchung

                                numZE.Text = Format(dblZE, "n")
                                numZAB.Text = Format(dblZAB, "n")
                                numMK.Text = Format(dblMK, "n")
                                ' For a chain invoice, the open amount starts from the gross
                                ' amount in the payment info instead of the grid's GesamtPreis,
                                ' because the payments are booked on the current invoice of the
                                ' chain.
                                If (ActiveInvoiceInfo.InvoiceClass = typeInvoice.AbschlagsrechnungProgressiv Or ActiveInvoiceInfo.InvoiceClass = typeInvoice.Schlussrechnung) And (ActiveInvoiceInfo.WorkflowID > 0) Then
                                    Dim InvoiceInfo As modFaktura.InvoiceInfo.InvoicePaymentInfo = ActiveInvoiceInfo.getInvoicePaymentInfo
                                    numOP.Text = Format(InvoiceInfo.InvoiceBrutto + dblMK - (dblZE + dblZAB), "n")
                                Else
                                    Dim dblInvoice As Double = Grid1ActiveDouble("GesamtPreis")
                                    ' Open amount = invoice + dunning costs - (payments +
                                    ' write-offs); for example 1000 + 15 - (600 + 50) = 365,00.
                                    numOP.Text = Format(dblInvoice + dblMK - (dblZE + dblZAB), "n")
                                End If

                                If .Cells("ANR").Value > 0 Then numAngebot.Text = CStr(.Cells("ANR").Value)
                                If .Cells("ABNR").Value > 0 Then numAuftrag.Text = CStr(.Cells("ABNR").Value)
                                ' Each list type fills the number of its own document from
                                ' activeFID and the two related documents from the row's cells.
                                numRechnung.Text = CStr(activeFID)
                            ElseIf typeList = InvoiceListType.Auftrag Then
                                If .Cells("ANR").Value > 0 Then numAngebot.Text = CStr(.Cells("ANR").Value)
                                If .Cells("RNR").Value > 0 Then numRechnung.Text = CStr(.Cells("RNR").Value)
                                numAuftrag.Text = CStr(activeFID)
                            ElseIf typeList = InvoiceListType.Angebot Then
                                If .Cells("ABNR").Value > 0 Then numAuftrag.Text = CStr(.Cells("ABNR").Value)
                                If .Cells("RNR").Value > 0 Then numRechnung.Text = CStr(.Cells("RNR").Value)
                                numAngebot.Text = CStr(activeFID)
                            End If
                        End If
                    End With
                End If

            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Beleginfo")
        End Try
    End Sub

    ''' <summary>
    ''' Zahlungsdaten initialisieren
    ''' </summary>
    ''' <returns>FID als Long</returns>
    Private Function InfoInitializePayment() As Long
        Try
            Dim lngRet As Long = 0
            ' A chain invoice is recognised by its class and by a WorkflowID above zero, the same
            ' test showBelegInfo makes. Its payments and dunning data are then read from
            ' CurrentInvoiceID.
            If (ActiveInvoiceInfo.InvoiceClass = typeInvoice.AbschlagsrechnungProgressiv Or ActiveInvoiceInfo.InvoiceClass = typeInvoice.Schlussrechnung) And (ActiveInvoiceInfo.WorkflowID > 0) Then
                'Projektfortschreibung
                lngRet = ActiveInvoiceInfo.CurrentInvoiceID
                showInfoARF(lngRet)
            Else
                ' Any other invoice reads its own data from activeFID, and showInfoARF(0) shows
                ' the plain captions.
                lngRet = activeFID
                showInfoARF(0)
            End If
            ' DataZE and DataMahn are replaced on every call with fresh objects for the chosen
            ' FID.
            DataZE = New clsDataZE(typDataRange.idRechnung, lngRet, "", 0)
            DataMahn = New clsDataMahn(typDataRange.idRechnung, lngRet, "", 0)
            Return lngRet
        Catch ex As Exception
            MsgBox(ex.Message)
            ' On an exception the user sees the message and gets 0, so the pay tab leaves its
            ' grids empty.
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' ARF anzeigen ?
    ''' </summary>
    ''' <param name="CurrentID">FID des Belegs</param>
    Private Sub showInfoARF(ByVal CurrentID As Long)
        Try
            ' A CurrentID of 0 means there is no chain. The captions then name only this invoice,
            ' and numProjektR shows activeFID in the invoice list and stays empty elsewhere.
            If CurrentID = 0 Then
                'Kein ARF vorhanden
                UltraGridZE.Text = "Ausgleich"
                UltraGridM.Text = "Mahnungen (Zins / Gebühr)"

                If typeList = InvoiceListType.Rechnung Then
                    numProjektR.Text = CStr(activeFID)
                Else
                    numProjektR.Text = String.Empty
                End If
            Else
                'ARF vorhanden
                numProjektR.Text = CurrentID.ToString
                UltraGridZE.Text = "Ausgleich - Gesamtstand"
                UltraGridM.Text = "Mahnungen (Zins / Gebühr) - Gesamtstand"
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a shown order number passes it with the code "AB" and m.T to druckFaktura, sets the
    ''' print type to Auftrag and opens the single print. An empty field does nothing.
    ''' </summary>
    Private Sub numAuftrag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles numAuftrag.Click
        Try
            If numAuftrag.Text <> "" Then
                Dim m As New clsDruck(typDruckBeleg.ohne, False, False)
                druckFaktura(numAuftrag.Text, "AB", m.T, 0)
                m.frmD.tpDruck = typDruckBeleg.Auftrag
                m.show_Einzeldruck()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Like numAuftrag_Click, but with the code "A" and the print type Angebot.
    ''' </summary>
    Private Sub numAngebot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles numAngebot.Click
        Try
            If numAngebot.Text <> "" Then
                Dim m As New clsDruck(typDruckBeleg.ohne, False, False)
                druckFaktura(numAngebot.Text, "A", m.T, 0)
                m.frmD.tpDruck = typDruckBeleg.Angebot
                m.show_Einzeldruck()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Like numAuftrag_Click, but with the code "R" and the print type Rechnung.
    ''' </summary>
    Private Sub numRechnung_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles numRechnung.Click
        Try
            If numRechnung.Text <> "" Then
                Dim m As New clsDruck(typDruckBeleg.ohne, False, False)
                druckFaktura(numRechnung.Text, "R", m.T, 0)
                m.frmD.tpDruck = typDruckBeleg.Rechnung
                m.show_Einzeldruck()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub numProjekt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numProjekt.TextChanged
        Try
            ' The project labels are shown only while a project number is set, and numProjektR
            ' only in the invoice list.
            Dim ib As Boolean = Not String.IsNullOrEmpty(numProjekt.Text)
            lblProjektGesamt.Visible = ib
            lblPNR.Visible = ib
            numProjekt.Visible = ib

            If typeList = InvoiceListType.Rechnung Then
                lblProjektR.Visible = ib
                numProjektR.Visible = ib
            Else
                lblProjektR.Visible = False
                numProjektR.Visible = False
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the dunning grid. Only Zins, Geb and Datum stay visible and every other column is
    ''' hidden. Datum comes first, cannot be edited, and carries a button that reaches PrintMahnung
    ''' through UltraGridM_ClickCellButton.
    ''' </summary>
    Private Sub setLayoutMK(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)

        Try
            With e
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .Override.ColumnSizingArea = Infragistics.Win.UltraWinGrid.ColumnSizingArea.EntireColumn
            End With
            ' Set outside the With block, like the column loop below, and also hides the headers
            ' of the first band.
            e.Bands(0).ColHeadersVisible = False

            For Each co As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Bands(0).Columns
                If co.Key = "Zins" Then
                    standardCellFormat(co, True)
                    co.Width = 100
                ElseIf co.Key = "Geb" Then
                    standardCellFormat(co, True)
                    co.Header.Caption = "Gebühr"
                    co.Width = 100
                ElseIf co.Key = "Datum" Then
                    standardCellFormat(co, True)
                    co.Header.VisiblePosition = 0
                    co.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    co.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
                    co.CellButtonAppearance.Image = ImageList1.Images(8)
                Else
                    co.Hidden = True
                End If
            Next
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Layout Mahnkosten")
        End Try

    End Sub

    ''' <summary>
    ''' Lays out the payment grid. Only Datum, Betrag and TZID stay visible, in that order, and
    ''' every other column is hidden.
    ''' </summary>
    Private Sub setLayoutZE(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            With e
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                ' The headers are hidden, so the grid's caption and the tooltips are the only
                ' labels the rows get.
                .Bands(0).ColHeadersVisible = False
                .Override.ColumnSizingArea = Infragistics.Win.UltraWinGrid.ColumnSizingArea.EntireColumn
            End With

            'Codes
            priveVio.drabetroZahlungsverkehr.PaymentFunctions.ValueListGetCompensationType(e, "CMPT", "Zahlung")


            ' The "CMPT" value list is created by the call above before this loop, because the
            ' TZID branch binds e.ValueLists("CMPT").
            For Each co As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Bands(0).Columns
                If co.Key = "Datum" Then
                    standardCellFormat(co, New Integer() {65, 100}, True)
                    co.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    ' Every date cell gets a blank image, so the rows where the condition below
                    ' puts the red image keep the same alignment as the rest.
                    co.CellAppearance.Image = My.Resources.leer_16_16
                    'Ausbuchungen aufzeigen
                    Dim con As Infragistics.Win.CalcEngine.IFormulaProvider = co
                    Dim cv As Infragistics.Win.ConditionValueAppearance = New Infragistics.Win.ConditionValueAppearance()
                    'Ausbuchung (TZID von albweichend)
                    Dim app2 As New Infragistics.Win.Appearance
                    app2 = co.CellAppearance.Clone
                    app2.Image = My.Resources.Cancel__Red16
                    ' The formula condition swaps in the cloned appearance with the red image for
                    ' rows whose TZID is greater than 6.
                    cv.Add(New Infragistics.Win.FormulaCondition(con, "[TZID]>6"), app2)
                    co.ValueBasedAppearance = cv

                    co.Header.VisiblePosition = 0
                ElseIf co.Key = "Betrag" Then
                    standardCellFormat(co, True)
                    co.Header.VisiblePosition = 1
                    co.Width = 145
                ElseIf co.Key = "TZID" Then
                    co.ValueList = e.ValueLists("CMPT")
                    co.Width = 110
                Else
                    co.Hidden = True
                End If
            Next
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Layout Zahlungen")
        End Try
    End Sub
#End Region

#Region " Events Forms & Controls "


    ''' <summary>
    ''' The cell button exists only on the Datum column, so this handler and the row double-click
    ''' both print the dunning notice of that row.
    ''' </summary>
    Private Sub UltraGridM_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGridM.ClickCellButton
        Try
            PrintMahnung(e.Cell.Row)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGridM_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGridM.DoubleClickRow
        Try
            PrintMahnung(e.Row)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Private Sub UltraGridM_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGridM.MouseEnterElement
        Try
            Dim Cell As Infragistics.Win.UltraWinGrid.UltraGridCell = CType(e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell)), Infragistics.Win.UltraWinGrid.UltraGridCell)
            'If the mouse enters a button other than the cell, Cell variable would be nothing.
            If Cell IsNot Nothing Then
                If Cell.Row.IsDataRow Then
                    ' Tooltips are set only for data rows and non-null values, so empty cells and
                    ' header or group rows get none.
                    If Cell.Column.Key = "Zins" Then
                        If Not IsDBNull(Cell.Value) Then Cell.ToolTipText = "Zins: " & Cell.Text
                    ElseIf Cell.Column.Key = "Geb" Then
                        If Not IsDBNull(Cell.Value) Then Cell.ToolTipText = "Gebühr: " & Cell.Text
                    End If
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGridZE_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGridZE.MouseEnterElement
        Try
            Dim Cell As Infragistics.Win.UltraWinGrid.UltraGridCell = CType(e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell)), Infragistics.Win.UltraWinGrid.UltraGridCell)
            'If the mouse enters a button other than the cell, Cell variable would be nothing.
            If Cell IsNot Nothing Then
                If Cell.Row.IsDataRow Then
                    If Cell.Column.Key = "Datum" Then
                        ' The tooltip depends on the row's TZID: DBNull gives "Zahlung", exactly 7
                        ' gives "Ausgebucht", and any other value gives "Zahlungseingang".
                        If IsDBNull(Cell.Row.Cells("TZID").Value) Then
                            Cell.ToolTipText = "Zahlung"
                        ElseIf Cell.Row.Cells("TZID").Value = 7 Then
                            Cell.ToolTipText = "Ausgebucht"
                        Else
                            Cell.ToolTipText = "Zahlungseingang"
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


#End Region

#Region "Projektfortschreibung (ARF)"
    ''' <summary>
    ''' Nach dem Storno der letzten Rechnung einer Fortschreibung: die vorige Rechnung (FID, an die
    ''' PrepairStornoARF die Zahlungen gehängt hat) ist wieder die letzte, also nicht mehr gesperrt,
    ''' und ihr Zahlungsstatus wird neu geprüft.
    ''' </summary>
    Private Sub RefreshStatusARF(ByVal FID As Object)
        Try
            ' The mType=@p2 condition unlocks the invoice only if it is currently locked; an
            ' invoice in any other state is left alone.
            If Not IsNumeric(FID) Then Exit Sub
            modFaktura.executeParam("update R set mType=@p0 where FID=@p1 and mType=@p2", CInt(typeInvoiceMetaData.ProjektFortschreibung), CLng(FID), CInt(typeInvoiceMetaData.ProjektFortschreibungLocked))
            ' The status is checked only after the unlock, and the loaded row is refreshed before
            ' the note is shown, so the grid is current while the message is open.
            Dim hinweis As String = modFaktura.checkStatusRechnung(FID)
            refreshInvoiceRowARF(CLng(FID))
            If hinweis <> "" Then Stg.sdsMessage(hinweis, MsgBoxStyle.Information)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Projektfortschreibung")
        End Try
    End Sub

    ''' <summary>
    ''' Die Verweise einer Fortschreibung: nur die aktuelle Rechnung (CurrentID) kann fortgeschrieben
    ''' werden, die vorigen Rechnungen des Workflows sind gesperrt, und ihre Zahlungen (OPZE) stehen bei ihr.
    ''' </summary>
    Private Sub RefreshReferencesARF(ByVal CurrentID As Long, ByVal WorkflowID As Long)
        Try
            ' Does nothing unless both IDs are above zero.
            If CurrentID <= 0 Or WorkflowID <= 0 Then Exit Sub
            ' The earlier, still unlocked invoices are read before the update below locks them, so
            ' the loop at the end refreshes exactly the invoices this call has just locked.
            Dim vorige As DataTable = modFaktura.tableParam("R", "select FID from R where WorkflowID=@p0 and FID<@p1 and mType=@p2", WorkflowID, CurrentID, CInt(typeInvoiceMetaData.ProjektFortschreibung))
            ' Every invoice of the workflow with a lower FID than the current one, and mType
            ' ProjektFortschreibung, is set to the locked type.
            modFaktura.executeParam("update R set mType=@p0 where WorkflowID=@p1 and FID<@p2 and mType=@p3", CInt(typeInvoiceMetaData.ProjektFortschreibungLocked), WorkflowID, CurrentID, CInt(typeInvoiceMetaData.ProjektFortschreibung))
            ' The chain's payments move to the current invoice, as dlgZVOP books them; ARFID keeps the invoice paid.
            modFaktura.executeParam("update OPZE set ARFID=FID where ARFID is null and FID in (select FID from R where WorkflowID=@p0 and FID<@p1)", WorkflowID, CurrentID)
            ' The payments of every earlier invoice of the workflow are moved to CurrentID,
            ' whatever their mType.
            modFaktura.executeParam("update OPZE set FID=@p0 where FID in (select FID from R where WorkflowID=@p1 and FID<@p2)", CurrentID, WorkflowID, CurrentID)
            For Each r As DataRow In vorige.Rows
                refreshInvoiceRowARF(CLng(r("FID")))
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Projektfortschreibung")
        End Try
    End Sub

    ''' <summary>Übernimmt mType und Status einer Rechnung aus der Datenbank in die geladene Zeile von Stg.cdFaktura.</summary>
    Private Sub refreshInvoiceRowARF(ByVal FID As Long)
        Try
            ' Exits when no R table is loaded or the database has no row for the FID, which leaves
            ' the grid as it is.
            If IsNothing(Stg.cdFaktura) OrElse Not Stg.cdFaktura.DataSet1.Tables.Contains("R") Then Exit Sub
            Dim t As DataTable = modFaktura.tableParam("R", "select mType, Status from R where FID=@p0", FID)
            If t.Rows.Count = 0 Then Exit Sub
            ' The filter is built from the numeric FID, and every loaded row with that FID is
            ' updated.
            For Each rw As DataRow In Stg.cdFaktura.DataSet1.Tables("R").Select("FID=" & FID.ToString)
                rw("mType") = t.Rows(0)("mType")
                rw("Status") = t.Rows(0)("Status")
                ' AcceptChanges keeps the copied values from counting as pending edits of the
                ' loaded table.
                rw.AcceptChanges()
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Projektfortschreibung")
        End Try
    End Sub
#End Region

End Class
