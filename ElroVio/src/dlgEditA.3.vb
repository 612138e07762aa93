' Event handlers for a price-entry dialog that keep paired Netto/Brutto editors in step: unit
' price (pStückNetto/pStückBrutto), fixed margin (pDiffNetto/pDiffBrutto), percent margin
' (prozNetto/prozBrutto) and the totals (Netto/Brutto), each pair linked through Fkts and Prozent
' using MWST. Each value handler recalculates only while its own editor is in edit mode, so values
' written into other editors fire their ValueChanged without cascading. Shared state is the
' lockProzRevCalculating flag, which is raised while a total is edited on a zero unit price, and
' collPreisEdit, which set_toNull clears. Enter in a price editor raises ClickedOK, and the help
' popup is filled on first use.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports SDSLC
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Shared
Imports Infragistics.Win.Misc

Partial Public Class dlgEditA
    Inherits System.Windows.Forms.Form

#Region "Ultra Controls Events"

    ''' <summary>
    ''' A zero unit price clears every other price editor through set_toNull. Otherwise the Netto
    ''' unit price is derived, then the margin is recomputed: calcProz when checkSpanne is checked,
    ''' so the percent editors are visible, and calcProzRev when it is not. calcPreise runs last on
    ''' the updated values.
    ''' </summary>
    Private Sub pStückBrutto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pStückBrutto.ValueChanged
        Try
            With pStückBrutto
                If .IsInEditMode Then
                    If .Value = 0 Then
                        set_toNull(sender)
                    Else
                        pStückNetto.Value = Fkts.calcBruttoNetto(MWST.Value, pStückBrutto.Value, 2)

                        If checkSpanne.Checked Then calcProz() Else calcProzRev()

                        calcPreise()
                    End If
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Brutto")
        End Try
    End Sub

    ''' <summary>
    ''' Typing a fixed margin keeps its Netto counterpart in step, then recomputes the percent
    ''' margin and the totals in that order.
    ''' </summary>
    Private Sub pDiffBrutto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pDiffBrutto.ValueChanged
        If pDiffBrutto.IsInEditMode Then
            pDiffNetto.Value = Fkts.calcBruttoNetto(MWST.Value, pDiffBrutto.Value, 2)
            calcProzRev() : calcPreise()
        End If
    End Sub

    Private Sub pDiffNetto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pDiffNetto.ValueChanged
        If pDiffNetto.IsInEditMode Then
            pDiffBrutto.Value = Fkts.calcNettoBrutto(MWST.Value, pDiffNetto.Value, 2)
            calcProzRev() : calcPreise()
        End If
    End Sub

    ''' <summary>
    ''' Drives everything from the Netto percent: the fixed Netto margin, then Netto, then Brutto,
    ''' then the Brutto margin and percent are read back from Brutto. For example, pStückNetto 10,
    ''' pDiffNetto 2 and menge 3 give Netto = (10 + 2) * 3 = 36.00.
    ''' </summary>
    Private Sub nProz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles prozNetto.ValueChanged
        Try
            If prozNetto.IsInEditMode Then
                pDiffNetto.Value = Prozent.val_ProzentWert(pStückNetto.Value, prozNetto.Value, 2)
                Netto.Value = Math.Round((pStückNetto.Value + pDiffNetto.Value) * menge, 2)
                Brutto.Value = Fkts.calcNettoBrutto(MWST.Value, Netto.Value, 2)
                ' When menge() returns 0, Anzahl is set to 1 before the division on the next line,
                ' and that change also runs Anzahl_ValueChanged.
                If menge() = 0 Then Anzahl.Value = 1
                ' The Brutto margin is taken per unit from the rounded total, so rounding stays
                ' consistent with Brutto: Brutto 238.00 over menge 2 gives 119.00, and with
                ' pStückBrutto 100 pDiffBrutto becomes 19.00.
                pDiffBrutto.Value = Math.Round(Brutto.Value / menge, 2) - pStückBrutto.Value
                prozBrutto.Value = Prozent.proz_Satz(pDiffBrutto.Value, pStückBrutto.Value, 2)

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of nProz_ValueChanged starting from the Brutto percent: the Brutto side is set first
    ''' and the Netto margin and percent are derived back from the Netto total.
    ''' </summary>
    Private Sub bProz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles prozBrutto.ValueChanged
        Try
            If prozBrutto.IsInEditMode Then
                pDiffBrutto.Value = Prozent.val_ProzentWert(pStückBrutto.Value, prozBrutto.Value, 2)
                Brutto.Value = Math.Round((pStückBrutto.Value + pDiffBrutto.Value) * menge, 2)
                Netto.Value = Fkts.calcBruttoNetto(MWST.Value, Brutto.Value, 2)
                If menge() = 0 Then Anzahl.Value = 1
                pDiffNetto.Value = Math.Round(Netto.Value / menge, 2) - pStückNetto.Value
                prozNetto.Value = Prozent.proz_Satz(pDiffNetto.Value, pStückNetto.Value, 2)

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The flag is raised only when the unit price is zero and only for the duration of this edit,
    ''' because AfterExitEditMode always lowers it again. It is read outside these handlers.
    ''' </summary>
    Private Sub Netto_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles Netto.AfterEnterEditMode
        Try
            If pStückNetto.Value = 0 Then lockProzRevCalculating = True

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub Netto_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles Netto.AfterExitEditMode
        Try
            lockProzRevCalculating = False

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Same lock as for Netto, tested on the Brutto unit price.
    ''' </summary>
    Private Sub Brutto_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles Brutto.AfterEnterEditMode
        Try
            If pStückBrutto.Value = 0 Then lockProzRevCalculating = True

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub Brutto_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles Brutto.AfterExitEditMode
        Try
            lockProzRevCalculating = False

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Editing the total directly: zero clears the other price editors, and any other value sets
    ''' Brutto and then runs calcDiffPreisRev before calcProzRev. The Anzahl fallback to 1 comes
    ''' before any of this.
    ''' </summary>
    Private Sub Netto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Netto.ValueChanged
        Try
            If Netto.IsInEditMode Then
                If menge() = 0 Then Anzahl.Value = 1
                If Netto.Value = 0 Then
                    set_toNull(sender)
                Else
                    Brutto.Value = Fkts.calcNettoBrutto(MWST.Value, Netto.Value, 2)
                    calcDiffPreisRev() : calcProzRev()
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Counterpart of Netto_ValueChanged, with Brutto as the source and Netto derived from it.
    ''' </summary>
    Private Sub Brutto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Brutto.ValueChanged
        Try
            If Brutto.IsInEditMode Then
                If menge() = 0 Then Anzahl.Value = 1
                If Brutto.Value = 0 Then
                    set_toNull(sender)
                Else
                    Netto.Value = Fkts.calcBruttoNetto(MWST.Value, Brutto.Value, 2)
                    calcDiffPreisRev() : calcProzRev()
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' set_toNull skips the editor it is given, so pStückNetto is zeroed explicitly afterwards.
    ''' </summary>
    Private Sub cmdResetPrice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdResetPrice.Click
        Try
            set_toNull(pStückNetto)
            pStückNetto.Value = 0

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the calculator seeded with the unit price of the selected tab: Netto at tab index 0
    ''' and Brutto at index 1. A result of 0 clears all price editors.
    ''' </summary>
    Private Sub cmdCalcPrice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCalcPrice.Click
        Try
            Try
                Dim PreisEdit As UltraNumericEditor = pStückNetto
                If UltraTabControl1.SelectedTab.Index = 1 Then PreisEdit = pStückBrutto

                Dim MyDialog As New dlgCalculator(PreisEdit.Value, UltraTabControl1.SelectedTab.Key & " - Verkaufspreis berechnen", False)
                With MyDialog
                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        If .ValueDouble = 0 Then
                            pStückNetto.Value = 0 : set_toNull(pStückNetto)
                        Else

                            ' Index 0 writes the result as the Netto unit price and any other
                            ' index writes it as Brutto. The other side is derived from it, and
                            ' the margin and totals follow the same order as in
                            ' pStückBrutto_ValueChanged.
                            If UltraTabControl1.SelectedTab.Index = 0 Then

                                pStückNetto.Value = .ValueDouble
                                pStückBrutto.Value = Fkts.calcNettoBrutto(MWST.Value, pStückNetto.Value, 2)

                                If checkSpanne.Checked Then calcProz() Else calcProzRev()
                                calcPreise()

                            Else
                                pStückBrutto.Value = .ValueDouble
                                pStückNetto.Value = Fkts.calcBruttoNetto(MWST.Value, pStückBrutto.Value, 2)

                                If checkSpanne.Checked Then calcProz() Else calcProzRev()
                                calcPreise()

                            End If

                        End If
                    End If
                End With
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A changed MWST rate keeps the values of the selected tab ("Netto" by key) and rederives the
    ''' opposite side's total and unit price, then the margins. Nothing is recalculated while
    ''' menge() is 0.
    ''' </summary>
    Private Sub MWST_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If menge() <> 0 Then
                If UltraTabControl1.SelectedTab.Key = "Netto" Then
                    Brutto.Value = Fkts.calcNettoBrutto(MWST.Value, Netto.Value, 2)
                    pStückBrutto.Value = Fkts.calcNettoBrutto(MWST.Value, pStückNetto.Value, 2)
                Else
                    Netto.Value = Fkts.calcBruttoNetto(MWST.Value, Brutto.Value, 2)
                    pStückNetto.Value = Fkts.calcBruttoNetto(MWST.Value, pStückBrutto.Value, 2)
                End If

                calcDiffPreisRev() : calcProzRev()

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' calcAufmass runs before calcPreise.
    ''' </summary>
    Private Sub Anzahl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Anzahl.ValueChanged
        Try
            calcAufmass()
            calcPreise()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in any of the four price editors raises ClickedOK. When doUpdate is set, the arguments
    ''' carry rwEdit and isNew = False; otherwise they keep their defaults.
    ''' </summary>
    Private Sub Preis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Netto.KeyDown, pStückNetto.KeyDown, Brutto.KeyDown, pStückBrutto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                Dim MyArgs As New EditArticlePositionEventArgs

                If doUpdate Then
                    MyArgs.isNew = False
                    MyArgs.rw = rwEdit
                End If

                RaiseEvent ClickedOK(Me, MyArgs)

                ' Ctrl+Enter keeps the dialog open and selects the text for the next entry. A
                ' plain Enter sets DialogResult OK, which closes the dialog when it is shown
                ' modally.
                If e.Control Then
                    SdsTemplateSimpleTX1.SelectAll()

                Else
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Flips the sign of both fixed and both percent margins, the same effect as typing a minus
    ''' sign that the help text describes. These editors recalculate only in edit mode, so unless
    ''' one of them is being edited this flip does not by itself recompute the totals.
    ''' </summary>
    Private Sub lblSpanne_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSpanne.Click
        Try
            With Me
                .prozBrutto.Value = -.prozBrutto.Value : .prozNetto.Value = -.prozNetto.Value
                .pDiffBrutto.Value = -.pDiffBrutto.Value : .pDiffNetto.Value = -.pDiffNetto.Value
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the text editor's plain-text mode in step with the option. AfterTextTypeChanged syncs
    ''' it back the other way.
    ''' </summary>
    Private Sub optPlainText_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPlainText.ValueChanged
        Try
            SdsTemplateSimpleTX1.PlainTextSeleted = CBool(optPlainText.Value)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SdsTemplateSimpleTX1_AfterTextTypeChanged(ByVal sender As Object, ByVal e As sdsTemplateSimpleTX.sdsTemplateSimpleTXEventArgs) Handles SdsTemplateSimpleTX1.AfterTextTypeChanged
        Try
            optPlainText.Value = e.IsTypePlainText
            SdsTemplateSimpleTX1.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub checkSpanne_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkSpanne.CheckedChanged
        Try
            showSpanne()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Checked shows only the percent margins and unchecked shows only the fixed margins, which
    ''' matches the calcProz/calcProzRev choice made in the price handlers.
    ''' </summary>
    Private Sub showSpanne()
        Try
            With Me

                If .checkSpanne.Checked Then
                    .pDiffBrutto.Visible = False : .pDiffNetto.Visible = False : .prozBrutto.Visible = True : .prozNetto.Visible = True
                Else
                    .pDiffBrutto.Visible = True : .pDiffNetto.Visible = True : .prozBrutto.Visible = False : .prozNetto.Visible = False
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anzeige-Einstellung")
        End Try
    End Sub

    ''' <summary>
    ''' Esc in the text editor moves focus to Anzahl with its content selected.
    ''' </summary>
    Private Sub SdsTemplateSimpleTX1_ClickedEscTextEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles SdsTemplateSimpleTX1.ClickedEscTextEditor
        Try
            Anzahl.Focus() : Anzahl.SelectAll()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Help Control Events"

    Private Sub SdsHelpContainer1_CloseHelpClicked() Handles SdsHelpContainer1.CloseHelpClicked
        Try
            UltraPopupControlContainerHelp.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Help entries are added only while isLoaded is False, so repeated clicks do not duplicate
    ''' them.
    ''' </summary>
    Private Sub SdsHelpButton1_HelpButton_Clicked() Handles SdsHelpButton1.HelpButton_Clicked
        Try
            With SdsHelpContainer1
                If Not .isLoaded Then

                    .addHelp("TAB-Lauf im formatierten Text.", "TAB-Lauf", _
                        "Wenn Sie die TAB-Funktion aktiviert haben (Tabstopp = nächste Sprungmarke im Text setzen), können Sie mit der  ESC-Taste (Escape) zum nächsten Eingabefeld wechseln.")

                    .addHelp("Speichern mit ENTER- bzw STRG+ENTER-Taste.", "Speichern mit ENTER", _
                        "In den beiden Eingabefeldern für die Preise (Preis pro Mengeneinheit und Gesamtpreis) können Sie speichern " & _
                        "indem Sie die ENTER-Taste drücken oder speichern und einen weiteren Artikel erfassen indem " & _
                        "Sie die STRG-Taste gedrückt halten und dann ENTER drücken.")

                    .addHelp("Spanne prozentual oder fix kalkulieren.", "Spanne festelgen", "Sie können wahlweise einen festen Betrag auf den Preis pro Mengeneinheit addieren oder einen Prozentsatz rechnen lassen.")

                    .addHelp("Abschlag rechnen.", "Abschlag rechnen", "Tippen Sie im Eingabefeld für die Spanne ein Minuszeichen vor dem Betrag ein.")

                    .addHelp("Textbausteine verwenden.", "Textbausteine verwenden", "Sie können die Textbausteine " & _
                             "mit den Funktionstasten F2 oder F3 oder mit der Tastenkombination 'Alt' und 'A' direkt bei der Textbearbeitung aufrufen. " & _
                             "Verwenden Sie F2 für die Auswahlliste und die beiden anderen Varianten für die Auswahl per Matchcode.")

                End If
            End With

            SdsHelpContainer1.showHelp()

            ' The popup opens to the left of the cursor by the container's width. For example,
            ' cursor X 800 and width 300 place it at X 500.
            Dim myPoint As New Point(Windows.Forms.Control.MousePosition.X - SdsHelpContainer1.Width, Windows.Forms.Control.MousePosition.Y)
            UltraPopupControlContainerHelp.Show(myPoint)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The check compares exact types, so anything other than an UltraTextEditor itself is cast to
    ''' UltraNumericEditor. A cast failure lands in the Catch and is shown as a message.
    ''' </summary>
    Private Sub UltraCntrl_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If sender.GetType Is GetType(Infragistics.Win.UltraWinEditors.UltraTextEditor) Then
                Dim textC As Infragistics.Win.UltraWinEditors.UltraTextEditor = sender
                textC.SelectAll()
            Else

                Dim numC As UltraNumericEditor = sender
                numC.SelectAll()

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Zeros every editor in collPreisEdit except the one passed in, compared by reference, so the
    ''' sender keeps its value. The collection is walked 1-based, from 1 to Count, and every item
    ''' must be an UltraNumericEditor.
    ''' </summary>
    Private Sub set_toNull(ByVal sender As Control)
        Try

            With collPreisEdit
                For i As Integer = 1 To .Count

                    Dim numC As UltraNumericEditor = .Item(i)

                    If numC IsNot sender Then numC.Value = 0

                Next
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Null eintragen")
        End Try
    End Sub

    ''' <summary>
    ''' With FLg above zero, the unit label follows the measurement type chosen in optAufmass:
    ''' Umfang and Fläche take their configured unit texts, and anything else is per piece.
    ''' Otherwise the label uses the free unit text from txME.
    ''' </summary>
    Private Sub read_MELabel()
        Try

            If FLg.Value > 0 Then
                Select Case CType(optAufmass.Value, typMenge)
                    Case typMenge.Umfang : lblME.Text = "Preis / " & CFG.Globale.textLaufmeter & ":"
                    Case typMenge.Fläche : lblME.Text = "Preis / " & CFG.Globale.textQuadratmeter & ":"
                    Case Else : lblME.Text = "Preis / Stück:"
                End Select
            Else
                lblME.Text = "Preis / " & txME.Text & ":"
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mengeneinheit")
        End Try
    End Sub

End Class
