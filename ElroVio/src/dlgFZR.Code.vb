' Builds a surcharge or discount for the article line that is active in the parent document grid
' and saves it as a ZuAb row of that line. Loading reads the line's AID, net price and VAT, fills
' and preselects the price-list combo and shows that list's surcharges. Picking a list row copies
' its name, note and amount into the editors and selects tab M, PA or PG. calcPreis derives net
' and gross totals from the selected tab, reverse handlers turn a typed total back into a unit
' price or rate, and the isCalc and isLoadingZR flags keep these handlers from feeding each other.
' A measurement popup computes area, edge length and weighted area, any of which can become the
' quantity. addRate validates the input, fills cZR, writes and saves the row and recalculates the
' parent totals.
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Herkunft der Zuschläge im Zuschlagsdialog (dlgFZR.tpZR): die Zu-/Abschlagsliste einer
''' Preisliste oder die Zuschläge der Elmelia- bzw. Gothaer-Preisliste (Werte wie
''' PreislistenVerzeichnis).
''' </summary>
Public Enum typZR
    ''' <summary>
    ''' Allgemein covers every price list not recognised as the external Elmelia or Gothaer list.
    ''' The value selects the grid view, the visibility of the Gothaer settings group and, for
    ''' Elmelia, the zData of the saved row.
    ''' </summary>
    Allgemein = 0
    Elmelia = 1
    Gothaer = 2
End Enum

''' <summary>
''' Zu- oder Abschlag zu einer Artikelposition des Belegs: aus der Zu-/Abschlagsliste einer
''' Preisliste gewählt oder frei eingegeben, als Menge * Stückpreis (Reiter M), in % vom
''' Artikelpreis (PA) oder in % von der Artikelposition gesamt (PG). Die Menge kann aus Fläche,
''' Umfang (Kanten) oder gewichteter Fläche des Aufmaßes übernommen werden.
''' </summary>
Partial Public Class dlgFZR

    ' Die Artikelzeile des Belegs, zu der der Zuschlag gehört
    Private artAID As Integer = 0
    ''' <summary>
    ''' Both come from the parent's active row. A non-numeric Netto leaves 0, so PA rates yield 0
    ''' and a typed total cannot be turned into a PA rate. A non-numeric MWSt keeps the global VAT
    ''' rate.
    ''' </summary>
    Private artNetto As Double = 0
    Private artMWST As Double = 0
    ' Die gewählte Preisliste (Zeile der Warengruppen)
    Private plWgpID As Long = 0
    ''' <summary>
    ''' Together with plWgpID this names the loaded list. takeListRow records plWgpID as the
    ''' price-list signature only when this is Extern.
    ''' </summary>
    Private plTyp As typPreisliste = typPreisliste.Zentral
    ' Verhindert, dass sich die Preisfelder gegenseitig neu berechnen
    Private isCalc As Boolean = False

#Region "Laden"

    Private Sub dlgFZR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Set first so the combo, grid-activation and measurement handlers do nothing while
            ' controls are filled. It is cleared before calcAufmass and loadZuschläge, so those
            ' run once at the end.
            isLoadingZR = True

            ' Die Artikelzeile ist die aktive Zeile im Beleg
            artMWST = CFG.Globale.MWST
            ' Without a parent or an active row artAID stays 0, and addRate then refuses to save.
            If frmParent IsNot Nothing AndAlso frmParent.UltraGrid1.ActiveRow IsNot Nothing Then
                With frmParent.UltraGrid1.ActiveRow
                    If IsNumeric(.Cells("AID").Value) Then artAID = CInt(.Cells("AID").Value)
                    If IsNumeric(.Cells("Netto").Value) Then artNetto = CDbl(.Cells("Netto").Value)
                    If IsNumeric(.Cells("MWSt").Value) Then artMWST = CDbl(.Cells("MWSt").Value)
                End With
            End If

            ' Net or gross entry follows the document's setting; without clsP it is net.
            If clsP IsNot Nothing Then optNetto.Value = clsP.UseNetto Else optNetto.Value = True
            setNettoBrutto()

            txME.Text = CFG.Globale.textMengeneinheit
            Anzahl.Value = 1
            ' Storage mode 0 means quantity times unit price; see the storage switch in addRate.
            comboTypeCalc.Value = CShort(0)
            UTabCalc.SelectedTab = UTabCalc.Tabs("M")
            UltraTabControl2.SelectedTab = UltraTabControl2.Tabs(0)

            ' Aufmaß der Artikelposition
            resetAufmass()

            ' Preislisten; vorgewählt wird die Liste des Artikels (Elmelia/Gothaer) oder die eigenen Artikel
            Dim dv As DataView = Stg.cdPreislisten.viewMergedWarengruppen(False)
            ComboWGP.DataSource = dv
            ComboWGP.DisplayMember = "Warengruppe"
            Dim sig As PreislistenVerzeichnis = PreislistenVerzeichnis.OhneSignatur
            If ArtikelBase IsNot Nothing Then sig = ArtikelBase.PreislistenSignatur
            Dim found As UltraGridRow = Nothing
            ' If the article has a price-list signature, the first external row with that WgpID
            ' wins, and central rows never match. Otherwise the first central row wins. If nothing
            ' matched, the first row is used.
            For Each r As UltraGridRow In ComboWGP.Rows
                Dim tp As Integer = CInt(Val(r.Cells("tp").Value.ToString))
                If sig <> PreislistenVerzeichnis.OhneSignatur Then
                    If tp = typPreisliste.Extern AndAlso CLng(r.Cells("WgpID").Value) = sig Then found = r
                ElseIf tp = typPreisliste.Zentral Then
                    found = r
                End If
                If found IsNot Nothing Then Exit For
            Next
            If found Is Nothing AndAlso ComboWGP.Rows.Count > 0 Then found = ComboWGP.Rows(0)

            ' This fires ComboWGP_ValueChanged, but the loading flag is still set, so the list is
            ' loaded only once, a few steps below.
            If found IsNot Nothing Then ComboWGP.SelectedRow = found
            isLoadingZR = False
            calcAufmass()
            If found IsNot Nothing Then loadZuschläge(found)
            Bezeichnung.Focus()
        Catch ex As Exception
            isLoadingZR = False
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zuschlag")
        End Try
    End Sub

    ''' <summary>Lädt die Zuschläge der Preisliste aus der Zeile r der Warengruppen</summary>
    Private Sub loadZuschläge(ByVal r As UltraGridRow)
        Try
            ' plWgpID and plTyp are updated before the list is fetched. If no price list comes
            ' back, the method returns and the grid keeps its previous source.
            plWgpID = CLng(r.Cells("WgpID").Value)
            plTyp = CType(CInt(Val(r.Cells("tp").Value.ToString)), typPreisliste)
            PreisListe = Stg.cdPreislisten.DataPreisListe(plWgpID, r.Cells("Warengruppe").Value.ToString, plTyp)
            If PreisListe Is Nothing Then Exit Sub

            ' Elmelia or Gothaer applies only to an external list whose WgpID equals that
            ' directory value.
            tpZR = typZR.Allgemein
            If plTyp = typPreisliste.Extern Then
                If plWgpID = PreislistenVerzeichnis.Elmelia Then tpZR = typZR.Elmelia
                If plWgpID = PreislistenVerzeichnis.Gothaer Then tpZR = typZR.Gothaer
            End If
            Select Case tpZR
                Case typZR.Elmelia
                    UltraGrid1.DataSource = PreisListe.viewElmeliaZuAbschlag
                Case typZR.Gothaer
                    UltraGrid1.DataSource = PreisListe.viewGothaerZuAbschlag
                Case Else
                    UltraGrid1.DataSource = PreisListe.viewZuAbschlag(False)
            End Select
            UEGBEinstellungen.Visible = (tpZR = typZR.Gothaer)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zuschläge laden")
        End Try
    End Sub

    Private Sub ComboWGP_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles ComboWGP.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            With e.Layout.Bands(0)
                .ColHeadersVisible = False
                For Each c As UltraGridColumn In .Columns
                    ' Only the Warengruppe column stays visible, without headers, so the combo
                    ' shows plain group names.
                    c.Hidden = (c.Key <> "Warengruppe")
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub ComboWGP_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboWGP.ValueChanged
        If isLoadingZR Then Exit Sub
        If ComboWGP.SelectedRow IsNot Nothing Then loadZuschläge(ComboWGP.SelectedRow)
    End Sub

#End Region

#Region "Liste der Zuschläge"

    ''' <summary>Übernimmt Bezeichnung und Betrag der Listenzeile</summary>
    Private Sub takeListRow(ByVal r As UltraGridRow)
        Try
            ' Non-data rows such as group rows are ignored. Every column is checked with Exists
            ' because the three list views need not share the same columns. The signature is set
            ' even when there is no ID column.
            If r Is Nothing OrElse Not r.IsDataRow Then Exit Sub
            Dim cols As ColumnsCollection = r.Band.Columns
            If cols.Exists("Bezeichnung") Then Bezeichnung.Text = r.Cells("Bezeichnung").Text
            If cols.Exists("ID") AndAlso IsNumeric(r.Cells("ID").Value) Then cZR.ZRArtikel_ID = CLng(r.Cells("ID").Value)
            cZR.PreislistenSignatur = If(plTyp = typPreisliste.Extern, CType(plWgpID, PreislistenVerzeichnis), PreislistenVerzeichnis.OhneSignatur)
            If cols.Exists("Bemerkung") Then txInfo.Text = r.Cells("Bemerkung").Text
            If Not cols.Exists("Betrag") Then Exit Sub

            ' A non-numeric Betrag counts as 0. A missing or non-numeric keyz counts as 0, so such
            ' rows land on tab M as a unit price.
            Dim betrag As Double = If(IsNumeric(r.Cells("Betrag").Value), CDbl(r.Cells("Betrag").Value), 0)
            Dim keyz As Integer = 0
            If cols.Exists("keyz") AndAlso IsNumeric(r.Cells("keyz").Value) Then keyz = CInt(r.Cells("keyz").Value)
            Select Case keyz
                Case typPreis.Prozent_Artikel
                    UTabCalc.SelectedTab = UTabCalc.Tabs("PA")
                    Satz.Value = betrag
                Case typPreis.Prozent_Artikelposition_Gesamt
                    UTabCalc.SelectedTab = UTabCalc.Tabs("PG")
                    SatzG.Value = betrag
                Case Else
                    ' The list amount is raised by the document's percentage in InstanceMarge and
                    ' rounded half away from zero. For example, 12.00 with 10 gives 13.20, and
                    ' with -5 gives 11.40. Switching the tab and setting the value both lead to
                    ' calcPreis.
                    UTabCalc.SelectedTab = UTabCalc.Tabs("M")
                    ' Listenpreise mit dem Zuschlag/Rabatt des Belegs
                    Stückpreis.Value = Math.Round(betrag * (100 + CDbl(InstanceMarge.Value)) / 100, 2, MidpointRounding.AwayFromZero)
            End Select
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zuschlag übernehmen")
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        ' Row activation copies the row unless the loading flag is set.
        If isLoadingZR Then Exit Sub
        takeListRow(UltraGrid1.ActiveRow)
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        takeListRow(e.Row)
        ' After taking the row, focus goes to the editor that belongs to the chosen tab: rate,
        ' total rate or quantity.
        Select Case UTabCalc.SelectedTab.Key
            Case "PA"
                Satz.Focus()
            Case "PG"
                SatzG.Focus()
            Case Else
                Anzahl.Focus()
        End Select
    End Sub

    ''' <summary>Die Bemerkung einer Listenzeile erscheint, wenn die Maus kurz auf ihr verweilt</summary>
    Private Sub UltraGrid1_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseEnterElement
        Try
            ' Only rows with a non-empty Bemerkung start the timer. Restarting it means the popup
            ' appears only after the mouse rests one full interval on the same row.
            Dim r As UltraGridRow = TryCast(e.Element.GetContext(GetType(UltraGridRow)), UltraGridRow)
            If r Is Nothing OrElse Not r.IsDataRow OrElse Not r.Band.Columns.Exists("Bemerkung") Then Exit Sub
            If r.Cells("Bemerkung").Text.Trim = "" Then Exit Sub
            Uie = e.Element
            rwInfo = r
            Timer1.Stop()
            Timer1.Start()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseLeaveElement
        ' Only leaving the remembered element cancels the pending popup and closes an open one.
        If e.Element Is Uie Then
            Timer1.Stop()
            Uie = Nothing
            CType(UltraToolbarsManager1.Tools("popInfo"), Infragistics.Win.UltraWinToolbars.PopupControlContainerTool).ClosePopup()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The timer works one-shot. If the mouse has already left, Uie is Nothing and no popup
            ' is shown.
            Timer1.Stop()
            If rwInfo Is Nothing OrElse Uie Is Nothing Then Exit Sub
            txInfo.Text = rwInfo.Cells("Bemerkung").Text
            UltraToolbarsManager1.ShowPopup("popInfo")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInfo.Click
        ' Toggles between the first tab and the info tab (index 2).
        If UltraTabControl2.SelectedTab Is UltraTabControl2.Tabs(2) Then
            UltraTabControl2.SelectedTab = UltraTabControl2.Tabs(0)
        Else
            UltraTabControl2.SelectedTab = UltraTabControl2.Tabs(2)
        End If
    End Sub

#End Region

#Region "Preis"

    ''' <summary>
    ''' Non-numeric values, such as an empty editor, count as 0.
    ''' </summary>
    Private Function dbl(ByVal v As Object) As Double
        If IsNumeric(v) Then Return CDbl(v)
        Return 0
    End Function

    ''' <summary>Artikel netto und die übrigen Zu-/Abschläge der Artikelposition</summary>
    Private Function artikelGesamtNetto() As Double
        ' The article's net price plus the Netto of all ZuAb rows with the same AID. For example,
        ' 500 with rows of 50 and -20 gives 530. When there are no such rows Compute returns
        ' DBNull, which is not numeric, so the result stays artNetto.
        Dim basis As Double = artNetto
        Try
            If clsP IsNot Nothing AndAlso artAID > 0 Then
                Dim o As Object = clsP.dsP.Tables("ZuAb").Compute("sum(Netto)", "AID=" & artAID.ToString)
                If IsNumeric(o) Then basis += CDbl(o)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
        Return basis
    End Function

    ''' <summary>Gesamtpreis nach dem gewählten Reiter; Bruttofelder aus den Nettofeldern</summary>
    Private Sub calcPreis()
        ' Writing the total and the gross fields below fires their handlers, and this flag makes
        ' them return at once. A call made while it is set does nothing.
        If isCalc Then Exit Sub
        isCalc = True
        Try
            Dim netto As Double
            ' With no selected tab the quantity mode M is used. In M, for example, 2.5 times 13.20
            ' gives a net total of 33.00.
            Select Case If(UTabCalc.SelectedTab Is Nothing, "M", UTabCalc.SelectedTab.Key)
                Case "PA"
                    netto = ElroVio.Prozent.val_ProzentWert(artNetto, dbl(Satz.Value), 2)
                Case "PG"
                    netto = ElroVio.Prozent.val_ProzentWert(artikelGesamtNetto(), dbl(SatzG.Value), 2)
                Case Else
                    netto = Math.Round(dbl(Anzahl.Value) * dbl(Stückpreis.Value), 2, MidpointRounding.AwayFromZero)
            End Select
            GesamtPreis.Value = netto
            ' The gross unit price is always taken from the net unit price, even on the percentage
            ' tabs.
            StückpreisB.Value = Fkts.calcNettoBrutto(artMWST, dbl(Stückpreis.Value), 2)
            GesamtPreisB.Value = Fkts.calcNettoBrutto(artMWST, netto, 2)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zuschlag berechnen")
        Finally
            isCalc = False
        End Try
    End Sub

    Private Sub Anzahl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Anzahl.ValueChanged, Stückpreis.ValueChanged, Satz.ValueChanged, SatzG.ValueChanged
        calcPreis()
    End Sub

    Private Sub StückpreisB_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StückpreisB.ValueChanged
        ' Only a value the user types converts back to net. The Stückpreis change then runs
        ' calcPreis, which rewrites this field under the isCalc guard.
        If isCalc OrElse Not StückpreisB.IsInEditMode Then Exit Sub
        Stückpreis.Value = Fkts.calcBruttoNetto(artMWST, dbl(StückpreisB.Value), 2)
    End Sub

    ''' <summary>Ein eingegebener Gesamtpreis ergibt den Stückpreis (Menge) bzw. den Satz (Prozent)</summary>
    Private Sub GesamtPreis_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GesamtPreis.ValueChanged, GesamtPreisB.ValueChanged
        If isCalc Then Exit Sub
        Dim ed As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        If Not ed.IsInEditMode Then Exit Sub
        ' A gross total is first turned into net. A zero divisor (article net, line total or
        ' quantity) leaves everything unchanged.
        Dim netto As Double = dbl(ed.Value)
        If sender Is GesamtPreisB Then netto = Fkts.calcBruttoNetto(artMWST, netto, 2)
        Select Case UTabCalc.SelectedTab.Key
            Case "PA"
                If artNetto <> 0 Then Satz.Value = Math.Round(netto / artNetto * 100, 2)
            Case "PG"
                Dim g As Double = artikelGesamtNetto()
                If g <> 0 Then SatzG.Value = Math.Round(netto / g * 100, 2)
            Case Else
                ' The unit price is rounded, and calcPreis then rewrites the total from it. For
                ' example, 40.00 for quantity 3 gives 13.33, and the total becomes 39.99.
                If dbl(Anzahl.Value) <> 0 Then Stückpreis.Value = Math.Round(netto / dbl(Anzahl.Value), 2, MidpointRounding.AwayFromZero)
        End Select
    End Sub

    Private Sub UTabCalc_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UTabCalc.SelectedTabChanged
        ' Die Speicherart gilt nur für die Menge
        comboTypeCalc.Enabled = (e.Tab.Key = "M")
        ' The same inputs give a different total on another tab, so it is recomputed.
        calcPreis()
    End Sub

    Private Sub optNetto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNetto.ValueChanged
        setNettoBrutto()
    End Sub

    Private Sub setNettoBrutto()
        ' An empty option counts as net.
        Dim netto As Boolean = (optNetto.Value Is Nothing) OrElse CBool(optNetto.Value)
        Stückpreis.Visible = netto
        GesamtPreis.Visible = netto
        StückpreisB.Visible = Not netto
        GesamtPreisB.Visible = Not netto
    End Sub

    Private Sub txME_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txME.ValueChanged
        lblME.Text = "Preis pro " & txME.Text & ":"
    End Sub

#End Region

#Region "Aufmaß: Fläche, Umfang, Kanten"

    ''' <summary>Aufmaß, Anzahl, Dicke und alle Kanten wie in der Artikelposition</summary>
    Private Sub resetAufmass()
        ' The previous flag value is restored afterwards, so a call during loading does not clear
        ' it early. While it is set, the checkbox handlers' calcAufmass calls return at once; the
        ' last line does the single recomputation.
        Dim wasLoading As Boolean = isLoadingZR
        isLoadingZR = True
        Try
            If ArtikelPos IsNot Nothing Then
                AnzahlA.Value = ArtikelPos.Anzahl
                Dicke.Value = ArtikelPos.Dicke
            End If
            checkL.Checked = True
            checkO.Checked = True
            checkR.Checked = True
            checkU.Checked = True
            ' The array is rebuilt after the boxes are checked, so the result is all four edges
            ' whatever the handlers wrote.
            iKanten = New Integer() {1, 1, 1, 1}
            lblMEA.Text = txME.Text
        Finally
            isLoadingZR = wasLoading
        End Try
        calcAufmass()
    End Sub

    ''' <summary>Fläche (qm), bearbeitete Kanten (lfm) und gewichtete Fläche (qm * mm)</summary>
    Private Sub calcAufmass()
        ' Skipped while loading, and without an ArticleMeasure.
        If isLoadingZR Then Exit Sub
        Try
            If ArticleMeasure Is Nothing Then Exit Sub
            Dim mv As clsMeasure.MeasureValue = ArticleMeasure.ValueDouble
            lblBreite.Text = Format(mv.WidthValue, "#,##0.00") & " cm"
            lblHöhe.Text = Format(mv.HeightValue, "#,##0.00") & " cm"
            Dim stk As Double = dbl(AnzahlA.Value)
            ' Area is the first value of calcArea times the piece count. Widths and heights are in
            ' cm, so dividing by 100 gives metres. For example, 120 × 80 cm with all edges gives
            ' (80+120+80+120)/100 = 4.00 lfm; 3 pieces give 12.00. The weighted area is qm ×
            ' Dicke.
            Dim qm As Double = Math.Round(ArticleMeasure.calcArea()(0) * stk, 2)
            ' Kanten links/rechts: Höhe, oben/unten: Breite
            Dim lfm As Double = (iKanten(0) * mv.HeightValue + iKanten(1) * mv.WidthValue + iKanten(2) * mv.HeightValue + iKanten(3) * mv.WidthValue) / 100
            Fläche.Value = qm
            Kanten.Value = Math.Round(lfm * stk, 2)
            LabelDF.Text = Format(Math.Round(qm * dbl(Dicke.Value), 2), "#,##0.00")
            ' The label order matches iKanten: blue for a counted edge, grey for one left out.
            Dim lbls() As Infragistics.Win.Misc.UltraLabel = {Kl, Ko, Kr, Ku}
            For i As Integer = 0 To 3
                Dim lbl As Infragistics.Win.Misc.UltraLabel = lbls(i)
                lbl.Appearance.BackColor = If(iKanten(i) = 1, Color.SteelBlue, Color.Gainsboro)
                lbl.Refresh()
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Aufmaß")
        End Try
    End Sub

    Private Sub AnzahlA_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnzahlA.ValueChanged, Dicke.ValueChanged
        calcAufmass()
    End Sub

    Private Sub Fläche_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fläche.ValueChanged
        ' A hand-typed area updates only the weighted-area label; the edge length is not touched.
        If Fläche.IsInEditMode Then LabelDF.Text = Format(Math.Round(dbl(Fläche.Value) * dbl(Dicke.Value), 2), "#,##0.00")
    End Sub

    Private Sub TriDivide_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TriDivide.CheckedChanged
        ' The measure's area calculation changes, so the values are recomputed.
        If ArticleMeasure IsNot Nothing Then ArticleMeasure.UseTriDevidement = TriDivide.Checked
        calcAufmass()
    End Sub

    ''' <summary>Die Kanten links, oben, rechts, unten (iKanten 0..3)</summary>
    Private Sub checkKante_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkL.CheckedChanged, checkO.CheckStateChanged, checkR.CheckStateChanged, checkU.CheckStateChanged
        ' All four indexes are rebuilt from the boxes on every change: index 0 left, 1 top, 2
        ' right, 3 bottom.
        iKanten(0) = If(checkL.Checked, 1, 0)
        iKanten(1) = If(checkO.Checked, 1, 0)
        iKanten(2) = If(checkR.Checked, 1, 0)
        iKanten(3) = If(checkU.Checked, 1, 0)
        calcAufmass()
    End Sub

    Private Sub Kante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Kl.Click, Ko.Click, Kr.Click, Ku.Click
        ' Clicking an edge label toggles its box, which in turn runs checkKante_Changed.
        If sender Is Kl Then checkL.Checked = Not checkL.Checked
        If sender Is Ko Then checkO.Checked = Not checkO.Checked
        If sender Is Kr Then checkR.Checked = Not checkR.Checked
        If sender Is Ku Then checkU.Checked = Not checkU.Checked
    End Sub

    Private Sub cmdResA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdResA.Click
        ' Restores the global tri-division default before resetting edges, pieces and thickness.
        TriDivide.Checked = CFG.Globale.ArticlePosRateUseTriDevider
        resetAufmass()
    End Sub

    ''' <summary>Übernimmt Fläche, Umfang oder gewichtete Fläche als Menge</summary>
    Private Sub setMenge(ByVal menge As Double, ByVal sME As String)
        ' Switching to M and setting the quantity both trigger calcPreis. The measurement popup is
        ' then closed.
        UTabCalc.SelectedTab = UTabCalc.Tabs("M")
        Anzahl.Value = menge
        txME.Text = sME
        closeAufmass()
    End Sub

    Private Sub setFläche_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles setFläche.Click
        setMenge(dbl(Fläche.Value), "qm")
    End Sub

    Private Sub setUmfang_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles setUmfang.Click
        setMenge(dbl(Kanten.Value), "lfm")
    End Sub

    Private Sub setFG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles setFG.Click
        ' The weighted area is read back from the label text, which was formatted with "#,##0.00"
        ' in calcAufmass.
        setMenge(dbl(LabelDF.Text), "qm")
    End Sub

    Private Sub cmdCloseBezug1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCloseBezug1.Click
        closeAufmass()
    End Sub

    Private Sub closeAufmass()
        Try
            CType(UltraToolbarsManager1.Tools("popMeasure"), Infragistics.Win.UltraWinToolbars.PopupControlContainerTool).ClosePopup()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Speichern"

    ''' <summary>Schreibt den Zuschlag als ZuAb-Zeile der Artikelposition und speichert ihn</summary>
    Private Function addRate() As Boolean
        Try
            ' Saving needs a document and an article line, and a non-blank name.
            If clsP Is Nothing OrElse artAID <= 0 Then
                Stg.sdsMessage("Es ist keine Artikelposition gewählt.", MsgBoxStyle.Exclamation, "Zuschlag")
                Return False
            End If
            If Trim(Bezeichnung.Text) = "" Then
                Stg.sdsMessage("Bitte geben Sie eine Bezeichnung ein.", MsgBoxStyle.Exclamation, "Zuschlag")
                Bezeichnung.Focus()
                Return False
            End If
            ' Recomputed so that GesamtPreis matches the editors before the values are stored.
            calcPreis()

            With cZR
                .Text = Bezeichnung.Text
                .MWST = artMWST
                .Mengeneinheit = txME.Text
                ' On the percentage tabs Anzahl holds the rate itself.
                Select Case UTabCalc.SelectedTab.Key
                    Case "PA"
                        .typCalcPreis = typPreis.Prozent_Artikel
                        .ProzentSatz = dbl(Satz.Value)
                        .Anzahl = .ProzentSatz
                    Case "PG"
                        .typCalcPreis = typPreis.Prozent_Artikelposition_Gesamt
                        .ProzentSatz = dbl(SatzG.Value)
                        .Anzahl = .ProzentSatz
                    Case Else
                        ' Speicherart: als Menge oder als %-Wert vom Artikelpreis bzw. Artikel-Gesamtpreis
                        Dim gesamt As Double = dbl(GesamtPreis.Value)
                        ' Storage mode 1 stores the total as a percentage of the article net, -1
                        ' as a percentage of the whole article line, and anything else as a
                        ' quantity. For example, a 33.00 total on an article net of 500 gives 6.6
                        ' %. Rates are rounded to 4 places, and a zero base gives 0.
                        Select Case CInt(dbl(comboTypeCalc.Value))
                            Case 1
                                .typCalcPreis = typPreis.Prozent_Artikel
                                .ProzentSatz = If(artNetto <> 0, Math.Round(gesamt / artNetto * 100, 4), 0)
                                .Anzahl = .ProzentSatz
                            Case -1
                                Dim g As Double = artikelGesamtNetto()
                                .typCalcPreis = typPreis.Prozent_Artikelposition_Gesamt
                                .ProzentSatz = If(g <> 0, Math.Round(gesamt / g * 100, 4), 0)
                                .Anzahl = .ProzentSatz
                            Case Else
                                .typCalcPreis = typPreis.Stückpreis
                                .Anzahl = dbl(Anzahl.Value)
                                .StückpreisNetto = dbl(Stückpreis.Value)
                        End Select
                End Select
            End With

            ' A new ZuAb row for the article line; if none is created, nothing is saved.
            Dim rw As DataRow = clsP.new_ZuAb(artAID)
            If rw Is Nothing Then Return False
            rw("Bezeichnung") = cZR.TextKomplett
            rw("ME") = cZR.Mengeneinheit
            rw("Anzahl") = cZR.Anzahl
            rw("keyP") = CInt(cZR.typCalcPreis)
            rw("MWSt") = cZR.MWST
            ' Unit-price rows store net = quantity × unit price. Percentage rows store unit price
            ' 0 and take the total computed above.
            If cZR.typCalcPreis = typPreis.Stückpreis Then
                rw("zData") = clsDataPositionen.zuabData.Allgemein
                rw("StückPreis") = cZR.StückpreisNetto
                rw("Netto") = Math.Round(cZR.Anzahl * cZR.StückpreisNetto, 2, MidpointRounding.AwayFromZero)
            Else
                rw("zData") = clsDataPositionen.zuabData.Prozent
                rw("StückPreis") = 0
                rw("Netto") = dbl(GesamtPreis.Value)
            End If
            ' Surcharges from the Elmelia list always get the Elmelia zData, whatever the price
            ' type.
            If tpZR = typZR.Elmelia Then rw("zData") = clsDataPositionen.zuabData.Elmelia
            rw("Brutto") = Fkts.calcNettoBrutto(cZR.MWST, CDbl(rw("Netto")), 2)
            ' Optional columns are written only when the table has them.
            If rw.Table.Columns.Contains("plID") Then rw("plID") = cZR.ZRArtikel_ID
            If rw.Table.Columns.Contains("plIDS") Then rw("plIDS") = CInt(cZR.PreislistenSignatur)
            If rw.Table.Columns.Contains("plTyp") Then rw("plTyp") = CInt(plTyp)
            If rw.Table.Columns.Contains("ErstDat") Then rw("ErstDat") = Now

            ' The row is saved, and then the percentage surcharges of the line are recalculated.
            ' cZR is kept in collP and replaced with a fresh instance, so the next entry starts
            ' empty. The parent's totals are refreshed last.
            clsP.speichernPos("ZuAb")
            ' Prozentzuschläge rechnet der Beleg aus dem Artikelpreis
            clsP.recalc_ZuAb(artAID, artNetto, artMWST, 0)
            collP.Add(cZR)
            cZR = New clsArtikelRate
            If frmParent IsNot Nothing Then frmParent.calcGesamtPreise()
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zuschlag speichern")
            Return False
        End Try
    End Function

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The dialog closes only after a successful save; after a message it stays open.
        If addRate() Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>Speichert und bereitet den nächsten Zuschlag vor</summary>
    Private Sub cmdPlus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlus.Click
        ' After saving, the editors are cleared for the next entry. Price list, tab, storage mode
        ' and measurement stay as they were.
        If addRate() Then
            Bezeichnung.Text = ""
            Anzahl.Value = 1
            Stückpreis.Value = 0
            Satz.Value = 0
            SatzG.Value = 0
            txME.Text = CFG.Globale.textMengeneinheit
            Bezeichnung.Focus()
        End If
    End Sub

    Private Sub cmdCl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCl.Click
        ' Close returns OK whenever collP holds any surcharge, so the caller can refresh after
        ' Plus.
        Me.DialogResult = If(collP.Count > 0, DialogResult.OK, DialogResult.Cancel)
        Me.Close()
    End Sub

#End Region

End Class
