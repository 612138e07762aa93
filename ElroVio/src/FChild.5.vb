' Runs the editing form for one document inside an MDI parent. On load it applies global settings,
' prepares the header and footer text editors and sets defaults by document type; then it either
' fills the controls from the document row through readBeleg or, for price info, builds only the
' position grid. readBeleg copies the columns of rwBeleg into controls and ends by calling
' loadArtikelPositionen, which rebuilds the positions object clsP and binds it to the grid. Edits
' set blChange, which FormClosing reads to offer saving before it runs the close-time surcharge
' and payment checks. Price-info documents skip saving and all close-time checks.
Imports ElroVio.CFG
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FChild
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Settings-driven defaults are assigned before readBeleg, so any stored value in the document
    ''' row overwrites them. Errors are shown in a message box rather than thrown, so the form still
    ''' opens with whatever was set before the failure.
    ''' </summary>
    Private Sub FChild_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            mParent = Me.MdiParent
            setDesign()

            ExecuteFeatureSettings()
            showBrutto = CFG.Globale.showBrutto
            optCalcNetto.Value = CFG.Globale.BelegCalcNetto
            Me.lblLiefung.Text = CFG.Globale.captionLieferung & ":"

            Me.Kopftext.RulerBar = Me.RulerBar1
            TxT.loadStandardPageFormat(Me.Kopftext, TXTextControl.ViewMode.PageView, True)
            Me.Fusstext.RulerBar = Me.RulerBar2
            TxT.loadStandardPageFormat(Me.Fusstext, TXTextControl.ViewMode.PageView, True)

            ' Only a default; readBeleg sets today again and then takes the stored date when the
            ' row has one.
            Datum.Value = Today

            If Me.typF.typFakturaListe = typFaktura.Angebot Then
                Lieferung.Text = CFG.Globale.textLieferungAusführungAngebot
            ElseIf Me.typF.typFakturaListe = typFaktura.Auftrag Then
                Lieferung.Text = CFG.Globale.textLieferungAusführungAuftrag
            ElseIf Me.typF.typFakturaListe = typFaktura.Preisinfo Then
                Lieferung.Text = ""
            Else
                ' Reached for document types other than quotation, order and price info. The
                ' billing-type combo is bound to InvoiceBillingType rows, preset to value 0, and
                ' the delivery text becomes the full month name in the current culture, so a form
                ' opened in March shows March.
                With LabelKeyB
                    .Visible = False
                End With
                With keyB
                    .DataSource = New DataView(New InvoiceBillingType(False))
                    .DisplayMember = "Bezeichnung"
                    .ValueMember = "id"
                    .Value = 0
                    .Visible = True
                End With
                Lieferung.Text = Format(Today, "MMMM")
            End If
            ' Set for every type, even when the label was hidden above.
            LabelKeyB.Text = typF.NameBeleg
            SGrid.loadDataCombo(ZZID, "StmZahlungsziel", 2, "ZZID", False)
            ZZID.Value = CFG.Globale.kontaktDefaultZahlungsZiel
            Me.ZZID.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            Stg.cdFaktura.StmCostCenterBind(nCost)
            ' Price info has no stored row to read, so only the grid is built. For every other
            ' type readBeleg also ends in loadArtikelPositionen.
            If Me.typF.typFakturaListe = typFaktura.Preisinfo Then
                Call loadArtikelPositionen()
            Else
                readBeleg()
            End If

            'Setting the RechnungsNr. for readBeleg ... w8value
            If Me.typF.typFakturaListe = typFaktura.Rechnung Then
                ' Runs after readBeleg, so rwBeleg already holds the loaded document.
                iRNR.Value = Fkts.get_DataRow_Long(Me.rwBeleg, "RNR")
                panRNR.Visible = CFG.Globale.showRechnungsNrIntern
            End If

            Me.popMasseInfo.Visible = CFG.Globale.DreiTeilbaresMass

            GridFS.DataSource = TxT.getFontSizeTable()

            Me.WindowState = FormWindowState.Maximized
            ' Reached only when no step above threw.
            isLoading = False

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formular laden")
        End Try
    End Sub

    ''' <summary>
    ''' Yes commits a dirty grid row, then saves; No closes without saving; Cancel keeps the form
    ''' open. When nothing was flagged as changed, a row still in edit mode is saved anyway.
    ''' </summary>
    Private Sub FChild_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not Me.typF.typFakturaListe = typFaktura.Preisinfo Then
                If blChange = True Then
                    Select Case Stg.sdsMessage("Wollen Sie Ihre Änderungen speichern?", MsgBoxStyle.YesNoCancel, Nothing)
                        Case MsgBoxResult.Yes
                            ' The pending grid edit must be committed first, or storeBeleg would
                            ' save the document without it.
                            If Not Me.UltraGrid1.ActiveRow Is Nothing Then
                                If Me.UltraGrid1.ActiveRow.DataChanged = True Then
                                    Me.UltraGrid1.ActiveRow.Update()
                                End If
                            End If
                            storeBeleg(False)
                        Case MsgBoxResult.Cancel
                            e.Cancel = True
                    End Select
                Else
                    ' 2022-12-06: Sind Felder - auch in der Grid Cell - in Editiermodus, und man drückt "X" auf den
                    '              Dialog, so sind die Änderungen weg; hier wird Row und der Beleg aktualisiert/gespeichert
                    If Not Me.UltraGrid1.ActiveRow Is Nothing Then
                        If Me.UltraGrid1.ActiveRow.DataChanged = True Then
                            Me.UltraGrid1.ActiveRow.Update()
                            storeBeleg(False)
                        End If
                    End If
                End If


                ' The small-amount checks run only in the glass configuration with the dialog
                ' enabled and only for a stored document (FID set). At a net total above 0 and at
                ' most 300, if the article view passes the first set of article checks, a
                ' calculation dialog can add a surcharge. Otherwise, at 250 or less, with matching
                ' articles and no travel-cost article, the user is asked whether to add travel
                ' costs. Example: a net total of 200 that fails the first checks reaches the
                ' second question; 280 does not.
                If CFG.Globale.ProgrammTyp = clsConfiguration.typAnwendung.FakturaGlas Then
                    If CFG.Globale.GlasShowKleinstBetragsDialog = True Then
                        If Not Me.rwBeleg.IsNull("FID") Then
                            Dim isKleinstBetrag As Boolean = Me.gesNetto.Text > 0 And Me.gesNetto.Text <= 300
                            If isKleinstBetrag Then
                                Dim isElmeliaKleinstBetrag As Boolean = (Elmelia.Beleg_hatElmeliaArtikel(Me.clsP.viewArtikel("")) And Not Elmelia.Beleg_hatElmeliaFahrtkostenzuschlag(Me.clsP.viewArtikel("")) And Not Elmelia.Beleg_hatElmeliaKleinstBetragsZuschlag(Me.clsP.viewZuAb("")))
                                If isElmeliaKleinstBetrag Then
                                    Dim dlg As New dlgElroVio
                                    With dlg
                                        .showElmeliaKleinstBetragsKalkulation(Me.Text, Me.gesNetto.Text, Me.clsP.hat_ElmeliaWerkstattRabatt)
                                        If .ShowDialog(Me) = DialogResult.OK Then
                                            addElmeliaKleinstbetragsZuschlag(dlg)
                                        End If
                                    End With
                                Else
                                    If Me.gesNetto.Text <= 250 Then
                                        If BelegHatGohaerArtikel(Me.clsP.viewArtikel("")) And Not BelegHatGohaerFahrtkosten(Me.clsP.viewArtikel("")) Then
                                            If Stg.sdsMessage("Der Netto-Rechnungbetrag beträgt weniger als 250 EUR. Möchten Sie Gothaer-Fahrtkosten in Höhe von 22,-EUR hinzufügen?", MsgBoxStyle.YesNo, Nothing) = DialogResult.Yes Then
                                                addGothaerFahrtkosten()
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                ' Payment check for stored documents only; new documents without FID skip it.
                If Not Me.rwBeleg.IsNull("FID") Then
                    CheckCashPayment()
                    Cursor.Current = Cursors.WaitCursor
                    Cursor.Current = Cursors.Default
                End If

            End If

        Catch ex As Exception
            ' Restores the normal cursor so a failure does not leave the wait cursor showing.
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the caption and tab layout in step whenever the document type changes.
    ''' </summary>
    Private Sub typF_TypChanged() Handles typF.TypChanged
        Try
            Call confBelegSettings()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Price info hides every tab except indexes 2 and 4, selects tab 2 and uses the caption P.
    ''' Otherwise the number comes from BelegID: 1234 gives the caption NameTabelle followed by 1234
    ''' and the info line NameBeleg 1234, while 0 or less shows the document name with Neu.
    ''' </summary>
    Public Sub confBelegSettings()
        Try
            If Me.typF.typFakturaListe = typFaktura.Preisinfo Then
                Me.InfoBelegNr.Text = Me.typF.NameBeleg

                With Me.UltraTabControl1
                    For i = 0 To .Tabs.Count - 1
                        If Not i = 2 And Not i = 4 Then
                            .Tabs(i).Visible = False
                        End If
                    Next
                    .Tabs(2).Selected = True
                End With
                Me.Text = "P"
            Else
                Dim BelegNr As Long = Me.BelegID
                If BelegNr > 0 Then
                    Me.InfoBelegNr.Text = Me.typF.NameBeleg & " " & BelegNr.ToString
                    Me.Text = Me.typF.NameTabelle & BelegNr.ToString
                Else
                    Me.InfoBelegNr.Text = Me.typF.NameBeleg & " Neu"
                    Me.Text = Me.typF.NameTabelle
                End If


            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Beleg-Anzeige")
        End Try
    End Sub

    Private Sub Anschrift_AfterEnterEditMode(sender As Object, e As EventArgs) Handles Anschrift.AfterEnterEditMode
        Try

            ' A field holding only spaces counts as empty, so entering it still opens the express
            ' contact entry.
            If String.IsNullOrEmpty((Trim(Anschrift.Text))) Then showExpressKontakt()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' One handler for many controls; it only raises the flag. Filling the controls in readBeleg
    ''' fires these events too, which is why readBeleg clears blChange afterwards.
    ''' </summary>
    Public Sub editStatus(sender As Object, e As EventArgs) Handles optCalcNetto.ValueChanged, ZZID.TextChanged, Datum.TextChanged, ZZ.TextChanged, InstanceMarge.ValueChanged, Objekt.TextChanged, Fusstext.TextChanged, Kopftext.TextChanged, Anschrift.TextChanged, Lieferung.TextChanged, nCost.TextChanged, PG.ValueChanged
        Try
            blChange = True
        Catch ex As Exception
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Belegstatus")
        End Try
    End Sub

    ''' <summary>
    ''' The band key picks the dialog; rows of any other band are ignored. For a position row, only
    ''' the caption or body that the dialog reports as changed is written back, and the row is
    ''' committed on OK.
    ''' </summary>
    Public Sub editGridRow(ByVal rw As UltraGridRow)
        Try
            If rw.Band.Key = "Position" Then
                Using dlgP As New dlgEditP(rw)
                With dlgP
                    If .ShowDialog(Me) = DialogResult.OK Then
                        If .ChangedCaption = True Then rw.Cells("Bezeichnung").Value = .Bezeichnung.Text
                        If .TemplateTextControl1.changed = True Then rw.Cells("Beschreibung").Value = .NewBodyValue
                        rw.Update()
                    End If
                End With
                End Using

            ElseIf rw.Band.Key = "Artikel" Then
                Using dlgA As New dlgEditA(Fkts.changeBool(Me.hideAufmass), rw, False)
                With dlgA
                    ' The article dialog reports OK through its ClickedOK event. The handler is
                    ' attached only while the modal dialog is open and is removed before the Using
                    ' block disposes it.
                    AddHandler .ClickedOK, AddressOf dlgEditA_clickedOK
                    .ShowDialog(Me)
                    RemoveHandler .ClickedOK, AddressOf dlgEditA_clickedOK
                End With
                End Using
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bearbeiten")
        End Try

    End Sub

    ''' <summary>
    ''' With a contact ID above 0, the contact's comment and status are shown, and an invalid status
    ''' clears the status text and image; any other ID clears all three. The tooltip is refreshed
    ''' from the comment in both cases, and the change flag is raised.
    ''' </summary>
    Private Sub KLID_TextChanged(sender As Object, e As EventArgs) Handles KLID.TextChanged
        Try
            blChange = True
            With Me.CustomerID ' Lookupstring

                If .ID > 0 Then
                    With New clsKontakt(.ID)
                        Me.InfoBemerkung.Text = .Comment
                        With .GetStatus
                            If .IsValid Then
                                Me.kStatus.Text = .StatusCaption
                                Me.kStatusIMG.Image = .StatusImage
                            Else
                                Me.kStatus.Text = String.Empty
                                Me.kStatusIMG.Image = Nothing
                            End If
                        End With
                    End With

                Else
                    Me.InfoBemerkung.Text = ""
                    Me.kStatus.Text = String.Empty
                    Me.kStatusIMG.Image = Nothing

                End If
                Me.UltraToolTipManager1.SetUltraToolTip(Me.InfoBemerkung, SGrid.getToolTip(Me.InfoBemerkung.Text, Infragistics.Win.ToolTipImage.Info, ""))
            End With

        Catch ex As Exception
            Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Belegstatus")
        End Try

    End Sub
    ''' <summary>
    ''' The document structure can switch only while the grid has no rows. Artikel sets KzGlp to 0
    ''' and Position sets it to -1; if the value already matches, nothing happens. After a switch,
    ''' the document is saved and the grid is rebuilt, because loadArtikelPositionen reads KzGlp as
    ''' the structure.
    ''' </summary>
    Public Sub configKzGlp(strEbene As String)
        'strEbene - "Artikel" wenn von Artikel-Kontextmenü aus gewählt - KzGlP = true 
        '         - "Position" wenn von Positions-Kontextmenü aus gewählt - KzGlP = false 
        On Error GoTo L0
        If Not Me.typF.typFakturaListe = typFaktura.Preisinfo Then
            If Me.UltraGrid1.Rows.Count = 0 Then
                If strEbene = "Artikel" And rwBeleg.Item("KzGlp") <> 0 Then
                    rwBeleg.Item("KzGlp") = 0
                    storeBeleg(False)
                    loadArtikelPositionen()
                ElseIf strEbene = "Position" And rwBeleg("KzGlp") = 0 Then
                    rwBeleg("KzGlp") = -1
                    storeBeleg(False)
                    loadArtikelPositionen()
                End If
            End If
        End If
        Exit Sub

L0:     Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "Belegaufbau einstellen")
    End Sub

    ''' <summary>
    ''' A null column either clears its control or leaves the default in place, depending on the
    ''' field; for example, a null Datum, ZuAb or ZZID keeps whatever FChild_Load set. A null FID
    ''' marks a document that has not been stored yet.
    ''' </summary>
    Public Sub readBeleg()
        Try

            Me.Datum.Value = Today

            With rwBeleg
                If Not .IsNull("Anschrift") Then Me.Anschrift.Text = .Item("Anschrift") Else Me.Anschrift.Text = ""
                If Not .IsNull("Kunde") Then Me.Kunde.Text = .Item("Kunde") Else Kunde.Text = ""
                If Not .IsNull("Objekt") Then Me.Objekt.Text = .Item("Objekt") Else Me.Objekt.Text = ""
                If Not .IsNull("KLID") Then Me.KLID.Text = .Item("KLID") Else Me.KLID.Text = ""
                If Not .IsNull("Datum") Then Me.Datum.Value = .Item("Datum")
                If Not .IsNull("ZuAb") Then Me.InstanceMarge.Value = .Item("ZuAb")
                If Not .IsNull("ZZID") Then Me.ZZID.Value = .Item("ZZID")
                If Not .IsNull("ANR") Then Me.ANR = .Item("ANR")
                If Not .IsNull("ABNR") Then Me.ABNR = .Item("ABNR")
                If Not .IsNull("Ort") Then Me.Ort = .Item("Ort")
                If Not .IsNull("ZZ") Then Me.ZZ.Value = .Item("ZZ")
                ' A null delivery text keeps the type default for a new document but is blanked
                ' for a stored one.
                If Not .IsNull("Lieferung") Then Me.Lieferung.Text = .Item("Lieferung") Else If Not .IsNull("FID") Then Me.Lieferung.Text = ""
                Me.KLPID.Value = .Item("KLPID")
                ' Any non-zero calcnetto means net calculation. A null value of a stored document
                ' falls back to net; a new document keeps the defaults FChild_Load set.
                If Not .IsNull("calcnetto") Then Me.optCalcNetto.Value = .Item("calcnetto") <> 0 Else If Not .IsNull("FID") Then Me.optCalcNetto.Value = True

                ' Only a new document receives the default cost center; a stored one with a null
                ' value keeps the control unchanged.
                If .IsNull("ncost") Then
                    If .IsNull("FID") Then Me.nCost.Value = CFG.Globale.DefaultCostCenter("")
                Else
                    Me.nCost.Value = .Item("ncost").ToString
                End If


                If Not .IsNull("Kopftext") Then TxT.loadTXT(Me.Kopftext, .Item("Kopftext"))
                If Not .IsNull("Fusstext") Then TxT.loadTXT(Me.Fusstext, .Item("Fusstext"))
                If Not .IsNull("PRID") Then Me.PRID.Value = .Item("PRID") Else Me.PRID.Value = 0
                ' Some document tables have no keyB column, so it is checked first. Account
                ' metadata is built, from mData or empty, only for progressive partial invoices
                ' and final invoices.
                If .Table.Columns.Contains("keyB") Then
                    If .IsNull("keyB") Then Me.keyB.Value = 0 Else Me.keyB.Value = .Item("keyB")

                    If Me.typF.typFakturaListe = typFaktura.Rechnung Then
                        If Me.RechnungsArt = typeInvoice.AbschlagsrechnungProgressiv Or Me.RechnungsArt = typeInvoice.Schlussrechnung Then
                            If .IsNull("mData") Then
                                Me.mDataARF = New modFaktura.metaInvoiceAccount
                            Else
                                Me.mDataARF = New modFaktura.metaInvoiceAccount(.Item("mData"))
                            End If
                        End If
                    End If
                End If

                ' A non-null setmwst marks a VAT rate overridden on this document; the checkbox
                ' shows whether an override exists.
                If Not .IsNull("setmwst") Then
                    Me.checkMWST.Checked = True
                    Me.MWST.Value = .Item("setmwst")
                Else
                    Me.checkMWST.Checked = False
                    Me.MWST.Value = System.DBNull.Value
                End If

            End With
            Call loadArtikelPositionen()
            ' Cleared last because the control assignments above set it through editStatus.
            blChange = False

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Beleg laden")
        End Try

    End Sub

    ''' <summary>
    ''' clsP is rebuilt from scratch each time. Price info and new documents use ID 0 with the
    ''' simple structure, while stored documents use their FID and take the structure from KzGlp.
    ''' Totals are computed only for stored documents.
    ''' </summary>
    Public Sub loadArtikelPositionen()
        Try
            clsP = Nothing
            Me.UltraGrid1.DataSource = Nothing

            If Me.typF.typFakturaListe = typFaktura.Preisinfo Then
                clsP = New clsDataPositionen("0", typFaktura.Preisinfo, typFBelegAufbau.Einfachbeleg, True, False)

                clsP.setDatasource(Me.UltraGrid1)
            Else
                If rwBeleg.IsNull("FID") Then
                    clsP = New clsDataPositionen(CType(0, String), Me.typF.typFakturaListe, typFBelegAufbau.Einfachbeleg, True, False)
                Else
                    clsP = New clsDataPositionen(CType(Me.rwBeleg.Item("FID"), String), Me.typF.typFakturaListe, CType(Me.rwBeleg.Item("KzGlp"), typFBelegAufbau), True, False)
                End If
                clsP.setDatasource(Me.UltraGrid1)
                If Not rwBeleg.IsNull("FID") Then Me.calcGesamtPreise()
            End If

            ' Applied after binding and read from optCalcNetto, so callers must set that option
            ' first, as readBeleg does before calling here.
            With clsP
                .MWST_Vorgabe = Me.MWST_Default
                .UseNetto = CType(Me.optCalcNetto.Value, Boolean)
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


End Class
