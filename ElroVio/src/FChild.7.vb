' Drives the invoice editing form. It warns when the document type is switched to Schlussrechnung
' while rates exist, fills the internal invoice number, copies customer data into the header
' fields, recomputes the due date and switches netto calculation. An express popup lets the user
' create a customer and then a contact person on a second tab. setKunde then loads the saved IDs
' back into the form. The Lieferung field has a calendar dropdown whose active day is formatted by
' activeLieferungString, arrow-key stepping by day or month, and a help panel.
Imports SDSLC.Fkts
Imports Infragistics.Win.UltraWinToolbars
Imports ElroVio.priveVio
Imports ElroVio.priveVio.priveVio
Imports ElroVio.priveVio.sdsAdressen
Imports ElroVio.modFaktura
Imports ElroVio.clsFakturaPosition
Imports ElroVio.sdsDeclarations
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.Misc
Imports ElroVio.priveVio.priveVio.SGrid
Imports ElroVio.priveVio.sdsDateTime
Imports ElroVio.priveVio.priveVio.Stg

Partial Public Class FChild
    Inherits System.Windows.Forms.Form


#Region "Lieferung Dropdown-Window"


    ''' <summary>
    ''' Only numeric values are cast to typeInvoice. For Schlussrechnung with RateCount above zero,
    ''' one desktop alert keyed "RateINFO" is shown; the GetWindowInfo check stops repeated changes
    ''' from stacking duplicate alerts. Any other numeric type closes all desktop alerts, including
    ''' that warning. Non-numeric values change nothing.
    ''' </summary>
    Private Sub keyB_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles keyB.ValueChanged
        Try
            With keyB
                If IsNumeric(.Value) Then
                    Dim typAct As typeInvoice = CInt(.Value)
                    If typAct = typeInvoice.Schlussrechnung Then
                        If RateCount > 0 Then
                            If IsNothing(DesktopInfo.GetWindowInfo("RateINFO")) Then
                                Dim shwInfo As New UltraDesktopAlertShowWindowInfo(typAct.ToString, "Der Beleg enthält Zu- bzw. Abschläge auf den Gesamtpreis.")
                                With shwInfo
                                    .Key = "RateINFO"
                                    .Image = My.Resources.Warning_Glossy
                                End With
                                DesktopInfo.Show(shwInfo)
                            End If
                        End If
                    Else
                        DesktopInfo.CloseAll()
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdRNR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRNR.Click
        Try
            ' A number is set only when the Faktura list type is Rechnung; other types leave iRNR
            ' untouched. An RNR already stored on the loaded row rwBeleg is reused. With no row,
            ' or an RNR of zero or below, the next internal number is taken from cdFaktura.
            If typF.typFakturaListe = typFaktura.Rechnung Then
                If Not rwBeleg Is Nothing Then
                    Dim lngRNR As Int64 = get_DataRow_Long(rwBeleg, "RNR")
                    If lngRNR > 0 Then
                        iRNR.Value = lngRNR
                    Else
                        iRNR.Value = cdFaktura.InvoiceGetNextInternRNR
                    End If
                Else
                    iRNR.Value = cdFaktura.InvoiceGetNextInternRNR
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Only shows an information message that the document number is assigned automatically; no
    ''' value is changed.
    ''' </summary>
    Private Sub BNR_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            sdsMessage("Die Belegnummer wird vom System automatisch vergeben und kann nicht verändert werden.", MsgBoxStyle.Information)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "Kundendaten"

    ''' <summary>
    ''' Copies an address into the header controls. The payment term ZZID is overwritten only when
    ''' the address has one above zero, so the previous term stays otherwise. The price group falls
    ''' back to 1 when it is not above zero. A missing contact person clears KLPID with DBNull. With
    ''' closeExpress left True the express popup is closed afterwards, which the express OK handler
    ''' relies on.
    ''' </summary>
    Sub setKunde(ByVal clsA As clsAdress, Optional ByVal closeExpress As Boolean = True)
        Try


            Anschrift.Text = clsA.Anschrift
            Kunde.Text = clsA.KurzBezeichung(True)
            Ort = clsA.Ort

            If clsA.ZahlungszielID > 0 Then ZZID.Value = clsA.ZahlungszielID
            InstanceMarge.Value = clsA.ZuAbKundenKonditionen

            If clsA.PreisGruppe > 0 Then
                PG.Value = clsA.PreisGruppe
            Else
                PG.Value = 1
            End If


            KLID.Text = clsA.AdressID

            If clsA.AnsprechpartnerID > 0 Then
                KLPID.Value = clsA.AnsprechpartnerID
            Else
                KLPID.Value = DBNull.Value
            End If

            If closeExpress Then
                popCustomerExpress.Close()
            End If


        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kundendaten einlesen")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the customer text into the info label and sets the label's tooltip from the same
    ''' text through getToolTip.
    ''' </summary>
    Private Sub Kunde_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kunde.ValueChanged
        Try
            InfoKunde.Text = Kunde.Text()
            UltraToolTipManager1.SetUltraToolTip(InfoKunde, getToolTip(InfoKunde.Text))
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same mirroring as for the customer, for the Objekt text and its info label.
    ''' </summary>
    Private Sub Objekt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Objekt.ValueChanged
        Try
            InfoObjekt.Text = Objekt.Text
            UltraToolTipManager1.SetUltraToolTip(InfoObjekt, getToolTip(InfoObjekt.Text))
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the due date ZZ from the invoice date through DateCalcDueDate, using the selected
    ''' term row's Zahlungsziel and Berechnung cells. With no active term row the due date is left
    ''' as it is.
    ''' </summary>
    Private Sub ZZID_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZZID.ValueChanged
        Try
            If Not IsNothing(ZZID.ActiveRow) Then
                With ZZID.ActiveRow
                    ZZ.Value = DateCalcDueDate(Datum.Value, .Cells("Zahlungsziel").Value, .Cells("Berechnung").Value)
                End With
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    Private Sub Datum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Datum.ValueChanged
        ' Runs only while the user is editing the date. Unlike ZZID_ValueChanged it adds
        ' Zahlungsziel as plain days and does not use the Berechnung cell; for example, a
        ' Zahlungsziel of 14 puts ZZ fourteen days after the entered date.
        If Datum.IsInEditMode AndAlso Not IsNothing(ZZID.ActiveRow) Then
            ZZ.Value = DateAdd(DateInterval.Day, ZZID.ActiveRow.Cells("Zahlungsziel").Value, Datum.Value)
        End If
    End Sub

#End Region

#Region "Berechnung der Rechnung"

    ''' <summary>
    ''' Passes the netto/brutto choice to clsP. Totals are recalculated only when not loading and
    ''' only when IVCRates has rows, so loading a document does not trigger a recalculation.
    ''' setRateHeaders runs in every case, even when clsP is Nothing.
    ''' </summary>
    Private Sub optCalcNetto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCalcNetto.ValueChanged
        Try
            If Not clsP Is Nothing Then
                clsP.UseNetto = optCalcNetto.Value
                If Not isLoading Then
                    If clsP.Tables.IVCRates.Table.Rows.Count > 0 Then
                        calcGesamtPreise()
                    End If
                End If
            End If

            setRateHeaders()

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region


#Region "Kunden Express "

    Private Sub cmdExpressCustomer_Click(sender As Object, e As EventArgs) Handles cmdExpressCustomer.Click
        Try
            showExpressKontakt()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


    Private Sub LabelSaveCustomer_Click(sender As Object, e As EventArgs)
        Try
            TemplateCustomer.speichern()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub Anschrift_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Anschrift.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                showExpressKontakt()
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' If the popup was left on the contact-person tab (the button reads "&lt; Zurück"), it first
    ''' steps back one tab and resets the label, so the popup reopens on the customer tab. Both
    ''' templates are initialised from the current CustomerID. The popup is placed 10 px left of and
    ''' 5 px above the Anschrift field, converted to screen coordinates through UltraGroupBox6.
    ''' </summary>
    Private Sub showExpressKontakt()
        Try
            If cmdCustomerExpressGo.Text = "< Zurück" Then
                UltraTabCustomer.PerformAction(UltraTabControlAction.SelectPreviousTabItemVisible)
                cmdCustomerExpressGo.Text = "> Ansprechpartner"
            End If
            Dim clsAKT As AdressCombination = CustomerID
            TemplateCustomer.initialSettings(clsAKT.ID, CFG.User.FakturaEditParamater.ExpressCustomerActivated)
            TemplateContactPerson.initialSettings(clsAKT.AnsprechpartnerID, clsAKT.ID, False)
            Dim pntFKT As New Point(Anschrift.Location)
            pntFKT.Offset(-10, -5)
            popCustomerExpress.Show(UltraGroupBox6.PointToScreen(pntFKT))
            TemplateCustomer.Focus()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Tab navigation and OK are enabled only while the customer name input is valid.
    ''' </summary>
    Private Sub TemplateCustomer_NameInputChanged(ByVal sender As Object, ByVal IsValidData As Boolean) Handles TemplateCustomer.NameInputChanged
        Try

            cmdCustomerExpressGo.Enabled = IsValidData
            cmdCustomerExpressOK.Enabled = IsValidData

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub TemplateCustomer_clickedOK(ByVal e As clsKontakt) Handles TemplateCustomer.clickedOK
        Try
            ' However the customer was saved (Return, the button, OK), the contact person is stored
            ' under it from then on.
            TemplateContactPerson.parentContactID = e.ID
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


    Private Sub cmdCustomerExpressGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomerExpressGo.Click
        Try

            ' On the customer tab "MC", a customer not yet saved (ContactID 0) must be complete
            ' and is saved first. Only if that yields an ID above zero is an empty contact person
            ' created under it and the tab advanced; otherwise the handler exits and the popup
            ' stays on the customer tab.
            If UltraTabCustomer.ActiveTab.Key = "MC" Then  '2. Tab mit Hauptkontakt einblenden
                With TemplateCustomer


                    ' A customer that already has an ID skips saving and goes straight to the
                    ' contact-person tab.
                    If .ContactID = 0 Then
                        If .IsContactMainReady Then
                            .speichern()

                            If .ContactID > 0 Then


                                TemplateContactPerson.initialSettings(0, .ContactID, False) 'neue leere Kontakt anlegen und Anzeigen
                            Else 'bei nicht erforderlichem Kontaktpersonen Datensatz OK Drücken
                                Exit Sub
                            End If


                        Else
                            Exit Sub
                        End If
                    End If
                End With
                cmdCustomerExpressGo.Text = "< Zurück"
            Else
                ' From the other tab the label is reset and the same next-tab action runs.
                cmdCustomerExpressGo.Text = "> Ansprechpartner"
            End If

            UltraTabCustomer.PerformAction(UltraTabControlAction.SelectNextTabItemVisible)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    Private Sub cmdCustomerExpressOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomerExpressOK.Click
        Try
            ' The customer is saved first so that its ContactID exists for the contact person, who is
            ' stored under it however the customer was saved or the tab reached. If only the customer
            ' is complete, it is saved alone. If neither is complete, nothing is saved and the popup
            ' stays open.
            If TemplateContactPerson.IsContactPersonReady And TemplateCustomer.IsContactMainReady Then
                TemplateCustomer.speichern()
                TemplateContactPerson.parentContactID = TemplateCustomer.ContactID
                TemplateContactPerson.speichern()
                ' Passing both IDs lets setKunde fill the contact person too; setKunde also closes
                ' the popup.
                Dim clsA As New clsAdress(TemplateCustomer.ContactID, TemplateContactPerson.ContactID)

                setKunde(clsA)

            ElseIf TemplateCustomer.IsContactMainReady Then
                TemplateCustomer.speichern()
                setKunde(New clsAdress(TemplateCustomer.ContactID))
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves both close buttons; the popup closes without saving anything.
    ''' </summary>
    Private Sub cmdCustomerExpressClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomerExpressClose.Click, cmdExitCustomerExpress.Click
        Try
            popCustomerExpress.Close()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


#End Region

#Region "Ausführungszeitraum Lieferung"

#Region "clear-Button"
    Private Sub Lieferung_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) Handles Lieferung.EditorButtonClick
        Try
            ' Only the "clear" editor button empties the text; other editor buttons are not
            ' handled here.
            If e.Button.Key = "clear" Then
                Lieferung.Text = ""
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

#End Region

#Region "Tastaturnavigation Datum getrennt"

    Private Sub Lieferung_KeyDown(sender As Object, e As KeyEventArgs) Handles Lieferung.KeyDown
        Try
            ' Left and Right toggle the form of the text. A day date is rewritten as month name
            ' and year, and a month text as a short date. Text that is no date returns Cancel,
            ' matches no case, and stays unchanged.
            If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then

                ' Me.LieferungIsTagesDatum is the same function called below without Me.
                Select Case Me.LieferungIsTagesDatum
                    Case DialogResult.Yes : Lieferung.Text = Format(CDate(Lieferung.Text), "MMMM yyyy")
                    Case DialogResult.No : Lieferung.Text = Format(CDate(Lieferung.Text), "Short Date")
                End Select


            ElseIf e.KeyCode = Keys.Up Then
                ' Up steps a day date one day forward and a month text one month forward, keeping
                ' each in its own format.
                Select Case LieferungIsTagesDatum()
                    Case DialogResult.Yes : Lieferung.Text = Format(DateAdd(DateInterval.Day, 1, CDate(Lieferung.Text)), "Short Date")
                    Case DialogResult.No : Lieferung.Text = Format(DateAdd(DateInterval.Month, 1, CDate(Lieferung.Text)), "MMMM yyyy")
                End Select

            ElseIf e.KeyCode = Keys.Down Then
                ' Down mirrors Up, stepping one day or one month back.
                Select Case LieferungIsTagesDatum()
                    Case DialogResult.Yes : Lieferung.Text = Format(DateAdd(DateInterval.Day, -1, CDate(Lieferung.Text)), "Short Date")
                    Case DialogResult.No : Lieferung.Text = Format(DateAdd(DateInterval.Month, -1, CDate(Lieferung.Text)), "MMMM yyyy")
                End Select
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Classifies the Lieferung text. Yes means it parses as a date and its short-date formatting
    ''' reproduces the text exactly. No means it parses but in another form, such as month and year.
    ''' Cancel means IsDate rejects it or an error occurred.
    ''' </summary>
    Private Function LieferungIsTagesDatum() As DialogResult
        Try
            With Lieferung
                If IsDate(.Text) Then
                    Dim dttx As Date = CDate(.Text)

                    ' This is an exact string comparison. A day typed in any layout other than the
                    ' current short-date format counts as No, and the key handler then treats it
                    ' as a month.
                    If Format(dttx, "Short Date") = .Text Then
                        Return DialogResult.Yes
                    Else
                        Return DialogResult.No
                    End If
                Else
                    Return DialogResult.Cancel
                End If

            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
            Return DialogResult.Cancel
        End Try
    End Function

#End Region

#Region "Kalender Dropper"

#Region "Heute-Anzeigen"

    ''' <summary>
    ''' Today is activated last, so it ends up as the active day and AfterActiveDayChanged refreshes
    ''' the preview label.
    ''' </summary>
    Private Sub cmdLieferungToday_Click(sender As Object, e As EventArgs) Handles cmdLieferungToday.Click
        Try
            UltraCalendarInfo1.ActivateDay(UltraMonthViewMulti1.VisibleMonths(0).Weeks(0).FirstDate)
            UltraCalendarInfo1.ActivateDay(Today)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

#End Region

#Region "Updating des Export-Labels"
    Private Sub UltraCalendarInfo1_AfterActiveDayChanged(sender As Object, e As Infragistics.Win.UltraWinSchedule.AfterActiveDayChangedEventArgs) Handles UltraCalendarInfo1.AfterActiveDayChanged
        Try
            ' Keeps the preview label in step with the active calendar day in the selected format.
            LabelFormatLieferung.Text = activeLieferungString
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub
#End Region

#Region "Doppelklick fügt in Lieferung ein "

    Private Sub UltraMonthViewMulti1_DoubleClick(sender As Object, e As EventArgs) Handles UltraMonthViewMulti1.DoubleClick
        Try
            If Not IsNothing(UltraCalendarInfo1.ActiveDay) Then
                ' A blank field takes the formatted day directly. Otherwise the connector text is
                ' put between the existing text and the new entry; for example, "A" with connector
                ' " bis " and new entry "B" gives "A bis B". The popup stays open, so several
                ' entries can be collected.
                If String.IsNullOrEmpty(Trim(Lieferung.Text)) Then
                    Lieferung.Text = activeLieferungString
                Else
                    Lieferung.Text = Lieferung.Text & LieferungConnector.Text.ToString & activeLieferungString
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub


    Private Sub UltraMonthViewMulti1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraMonthViewMulti1.KeyDown
        Try
            ' Enter writes the active day into the field and closes the popup.
            If e.KeyCode = Keys.Enter Then
                setLieferung()
                closeLieferungPopUp()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub cmdLieferungOK_Click(sender As Object, e As EventArgs) Handles cmdLieferungOK.Click
        Try
            ' Takes the preview label text, which the active-day and format handlers keep up to
            ' date, instead of recomputing it.
            Lieferung.Text = LabelFormatLieferung.Text
            closeLieferungPopUp()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private ReadOnly Property activeLieferungString As String
        Get
            Try
                If Not IsNothing(UltraCalendarInfo1.ActiveDay) Then
                    ' The option value "KW" yields "KW ", the calendar week number, a space and
                    ' the calendar year of the active day itself, so a late-December day in week 1
                    ' carries that December's year. Any other option value is used directly as a
                    ' Format string.
                    If UltraOptionFormatLieferung.Value = "KW" Then
                        Return "KW " & UltraCalendarInfo1.ActiveDay.Week.WeekNumber & " " & Microsoft.VisualBasic.DateAndTime.Year(UltraCalendarInfo1.ActiveDay.Date)
                    Else
                        Return Format(UltraCalendarInfo1.ActiveDay.Date, UltraOptionFormatLieferung.Value)
                    End If
                Else
                    ' No active day gives an empty string. After an error the message is shown and
                    ' "-Fehler-" is returned, so callers always receive text.
                    Return ""
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
                Return "-Fehler-"
            End Try
        End Get
    End Property

    Private Sub setLieferung()
        Try
            Lieferung.Text = activeLieferungString
            closeLieferungPopUp()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try

    End Sub
#End Region

#Region "Popup schließen bei OK / Par-Enter"
    Private Sub closeLieferungPopUp()
        Try
            ' Closes the dropdown through the editor button keyed "popZR" among the right-hand
            ' buttons of Lieferung.
            Dim drop1 As DropDownEditorButton = Lieferung.ButtonsRight("popZR")
            drop1.CloseUp()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "TagesDatum via Option-Button"

    Private Sub UltraOptionFormatLieferung_ValueChanged(sender As Object, e As EventArgs) Handles UltraOptionFormatLieferung.ValueChanged
        Try
            ' Changing the format only refreshes the preview; the Lieferung field itself changes
            ' on OK, Enter or double-click.
            LabelFormatLieferung.Text = activeLieferungString
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#End Region

#End Region

#Region "Hilfe Lieferung"
    Private Sub SdsHelpLieferung_HelpInitializing(sender As Object, e As EventArgs) Handles SdsHelpLieferung.HelpInitializing
        Try
            ' Fills the help panel at a fixed 355×200 with five topics and selects the first. The
            ' texts describe the Enter, format, preview, double-click and connector behaviour
            ' handled above, so they need changing along with it.
            With SdsHelpLieferung
                .setContainerSize(New Size(355, 200))
                .addHelpData("Datum auswählen", "Markieren Sie ein Datum und drücken Sie die ENTER-Taste. Das Datum wird eingetragen und das Kalender-Popup wieder geschlossen.")
                .addHelpData("Datum, Kalenderwoche, Monat", "Sie möchten als Ausführungszeitraum einen kompletten Monat angeben?" & vbNewLine & vbNewLine & _
                             "Wählen Sie einfach das betreffende Format für die Übernahme. Sie sparen sich Tipparbeit und vermeiden Schreibfehler.")
                .addHelpData("Vorschau", "Die aktuelle Auswahl wird im jeweiligen Datumsformat in der Fußzeile angezeigt.")
                .addHelpData("Mehrere Datumsangaben", "Mit Doppelklick können Sie nacheinander mehrere Datumsangaben auswählen und übernehmen. Dabei wird automatisch ein Verbindungszeichen zwischen den Einträgen eingefügt.")
                .addHelpData("Verbindungszeichen festlegen", "Sie können einen Eintrag aus der Liste wählen oder den Eintrag mit einer beliebigen Zeichenfolge überschreiben (bis zu 8 Zeichen).")
                .selectHelp(0)
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub
#End Region

End Class
