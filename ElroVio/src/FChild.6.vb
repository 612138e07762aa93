' Code in this part of the form edits one document row, rwBeleg, and stores it. storeBeleg copies
' the header and total controls into that row, fills first-save defaults, writes the table through
' Stg.cdFaktura.speichern and raises DataStored. The surcharge and travel-cost routines add
' position rows through clsP, recalculate totals with calcGesamtPreise and then call storeBeleg.
' Other handlers filter the keyB dropdown by document state, size the measurement popup, undo per
' tab, print or save the preview, and open the cash-payment dialog. State shared across these
' handlers includes rwBeleg, typF, RechnungsArt, mDataARF and blChange.
Imports ElroVio.priveVio.sdsAddressManagment
Imports sdsClasses
Imports ElroVio.SQLEngine
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports sdsBase
Imports WK.Library.Win.Events
Imports Infragistics.Documents.Excel
Imports System.Drawing

Partial Public Class FChild
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' With nur_Summen True, the header fields are skipped and blChange keeps its value. Brutto,
  ''' GesamtPreis, MWSTBetrag and ncost are still written, and the row is saved either way. Any
  ''' exception is shown in a message and swallowed, so callers cannot tell whether the save
  ''' succeeded.
  ''' </summary>
  Public Sub storeBeleg(Optional nur_Summen As Boolean = False)
    Try
      ' Price-info documents are never stored; the return comes before the wait cursor is set, so
      ' the cursor needs no reset.
      If typF.typFakturaListe = typFaktura.Preisinfo Then Exit Sub
      Dim newBeleg As Boolean = False
      Cursor.Current = Cursors.WaitCursor
      ' A null FID marks a row that has not been saved yet; such a row gets defaults here and is
      ' added to its table after EndEdit below.
      If rwBeleg.IsNull("FID") Then
        '==================================================
        'Neuer Beleg
        '==================================================
        newBeleg = True

        rwBeleg("Erstelldatum") = Now

        ' YNR is a running index per year, requested for the year of the date control within this
        ' row's table.
        rwBeleg("YNR") = Stg.cdFaktura.InvoiceGetNextYearIndex(Year(Datum.Value), rwBeleg.Table.TableName)
        rwBeleg("gebucht") = 0
        rwBeleg("Status") = 1
        rwBeleg("storniert") = 0
        rwBeleg("M") = -1
        rwBeleg("ZAunsichtbar") = 0
        rwBeleg("KzGlp") = 0

        If rwBeleg.Table.Columns.Contains("PRID") Then rwBeleg("PRID") = PRID.Value

        If typF.typFakturaListe = typFaktura.Rechnung Then
          ' An internal invoice number is drawn only when none is set, so an entered number is
          ' kept.
          If iRNR.Value = 0 Then
            iRNR.Value = Stg.cdFaktura.InvoiceGetNextInternRNR
          End If

          ' A progressive partial invoice needs an account metadata object, so one with ListIndex
          ' 1 is created when none exists; it is serialized into mData further down.
          If RechnungsArt = typeInvoice.AbschlagsrechnungProgressiv Then
            If IsNothing(mDataARF) Then
              mDataARF = New metaInvoiceAccount
              mDataARF.ListIndex = 1
            End If
          End If
        End If

      Else
        ' This check reads the stored Datum before the date control overwrites it below, so the
        ' order matters. Moving a saved document to another year draws a new YNR from that year's
        ' sequence.
        If (Year(rwBeleg("Datum")) <> Year(Datum.Value)) Then rwBeleg("YNR") = Stg.cdFaktura.InvoiceGetNextYearIndex(Year(Datum.Value), rwBeleg.Table.TableName)
      End If

      ' Summen anpassen
      If (RechnungsArt = typeInvoice.AbschlagsrechnungProgressiv Or RechnungsArt = typeInvoice.Schlussrechnung) And Not newBeleg And Not rwBeleg.IsNull("WorkflowID") Then
        ' Within a workflow chain, a later invoice stores only the difference as Brutto: the form
        ' gross minus the summed GesamtPreis returned by InvoicePreviousARF. For example, 10,000
        ' gross minus 6,000 already invoiced gives 4,000. The chain's first invoice, whose FID
        ' equals WorkflowID, stores the full gross.
        If rwBeleg("FID") <> rwBeleg("WorkflowID") Then
          rwBeleg("Brutto") = CDbl(gesBrutto.Text) - Stg.cdFaktura.getExecuteDouble(SQLEngine.SQLStrings.InvoicePreviousARF(rwBeleg("FID"), rwBeleg("WorkflowID"), "GesamtPreis"))
        Else
          rwBeleg("Brutto") = gesBrutto.Text
        End If
      ElseIf typF.typFakturaListe = typFaktura.Rechnung Then
        rwBeleg("Brutto") = gesBrutto.Text
      End If

      With Me
        If Not nur_Summen Then
          .rwBeleg("Objekt") = Objekt.Text
          .rwBeleg("Lieferung") = Lieferung.Text
          .rwBeleg("RNR") = iRNR.Value
          .rwBeleg("ANR") = ANR
          .rwBeleg("ABNR") = ABNR
          .rwBeleg("ZZID") = ZZID.Value
          .rwBeleg("ZZ") = Format(ZZ.Value, "dd.MM.yyyy")
          ' These cells are read from ZZID.ActiveRow; with no active row, the exception is caught
          ' below and nothing is saved.
          .rwBeleg("ZZSFrist") = ZZID.ActiveRow.Cells("Skontofrist").Value
          .rwBeleg("ZZSSatz") = ZZID.ActiveRow.Cells("Skontosatz").Value
          .rwBeleg("ZZBez") = ZZID.ActiveRow.Cells("ZahlungszielText").Value

          .rwBeleg("calcnetto") = optCalcNetto.Value

          ' Nachlass-Tabelle laden
          If Not IsNothing(mDataARF) Then
            ' Without metadata the column is cleared rather than left with stale bytes.
            .rwBeleg("mData") = mDataARF.ToByte
          Else
            .rwBeleg("mData") = DBNull.Value
          End If

          ' Kundennummer ist bei Vorauszahlungen FreitextK_Nr
          If IsNumeric(KLID.Text) Then .rwBeleg("KLID") = KLID.Text Else .rwBeleg("KLID") = 0

          .rwBeleg("KLPID") = KLPID.Value

          .rwBeleg("Kunde") = Kunde.Text

          ' wird  als NULL gebraucht
          If Anschrift.Text = "" Then .rwBeleg("Anschrift") = System.DBNull.Value Else .rwBeleg("Anschrift") = Anschrift.Text
          ' Ort is a member value, not a control text.
          .rwBeleg("Ort") = Ort

          .rwBeleg("ZuAb") = InstanceMarge.Value

          .rwBeleg("Datum") = Datum.Value

          'Kopf- und Fußtext
          .rwBeleg("Kopftext") = TxT.storeTXT(Kopftext)
          ' Both texts go through TxT.storeTXT, which converts the text controls into their stored
          ' form.
          .rwBeleg("Fusstext") = TxT.storeTXT(Fusstext)

          ' Not every document table has a keyB column; a non-numeric selection is stored as null.
          If .rwBeleg.Table.Columns.Contains("keyB") Then
            If IsNumeric(keyB.Value) Then .rwBeleg("keyB") = keyB.Value Else .rwBeleg("keyB") = System.DBNull.Value
          End If

          ' A document-level VAT rate is stored only when one is set; otherwise null leaves the
          ' per-position rates in effect.
          If MWST_hatBelegVorgabe Then
            .rwBeleg("setmwst") = MWST_BelegVorgabeSatz
          Else
            .rwBeleg("setmwst") = System.DBNull.Value
          End If

        End If

        ' Summen aktualisieren
        .rwBeleg("GesamtPreis") = gesBrutto.Text
        .rwBeleg("MWSTBetrag") = gesMWST.Text

        ' A null, empty or blank nCost value is stored as DB null, never as an empty string.
        If Not IsNothing(nCost.Value) Then
          If String.IsNullOrEmpty(Trim(nCost.Value.ToString)) = False Then .rwBeleg("ncost") = nCost.Value.ToString Else .rwBeleg("ncost") = DBNull.Value
        Else
          .rwBeleg("ncost") = DBNull.Value
        End If

        ' EndEdit closes the edit first; a new row is added to its table only here, once all
        ' fields are set, so it is never added twice.
        .rwBeleg.EndEdit()
        If newBeleg Then rwBeleg.Table.DataSet.Tables(rwBeleg.Table.TableName.ToString).Rows.Add(rwBeleg)

      End With

      ' speichern is given the table name, so it persists that table of the shared dataset.
      Stg.cdFaktura.speichern(rwBeleg.Table.TableName.ToString)
      confBelegSettings()
      ' checkRNR receives the invoice number and the row's first column value after the save.
      If typF.typFakturaListe = typFaktura.Rechnung Then checkRNR(iRNR.Value, rwBeleg(0))

      ' A new progressive partial invoice becomes the head of its own chain. WorkflowID takes the
      ' FID set during the first save, which is why a second save is needed.
      If newBeleg Then
        If RechnungsArt = typeInvoice.AbschlagsrechnungProgressiv Then
          rwBeleg("WorkflowID") = rwBeleg("FID")
          TypeMetaData = typeInvoiceMetaData.ProjektFortschreibung
          Stg.cdFaktura.speichern(rwBeleg.Table.TableName.ToString)
        End If
        loadArtikelPositionen()
      End If

      ' Only a full save clears blChange; a totals-only save keeps the form marked as changed.
      If nur_Summen = False Then blChange = False
      Cursor.Current = Cursors.Default
      '================================================================
      'Event auslösen, wenn gespeicherte Rechnung geladen werden soll
      '================================================================
      RaiseEvent DataStored()

    Catch ex As Exception
      Cursor.Current = Cursors.Default
      sdsMessage(ex.Message, , "Kopfdaten speichern")
      Exit Sub
    End Try
  End Sub


  ''' <summary>
  ''' With BMin non-zero on an active Artikel row, the minimum text and info are shown and the popup
  ''' group is 150 high. Otherwise the height follows the DreiTeilbaresMass setting: 150 when it is
  ''' on, 113 when it is off.
  ''' </summary>
  Private Sub ddMasse_MouseEnter(sender As Object, e As System.EventArgs) Handles ddMasse.MouseEnter
    Try
      Dim ddpfint As Boolean = CFG.Globale.DreiTeilbaresMass

      With Me

        If Not .UltraGrid1.ActiveRow Is Nothing Then
          If .UltraGrid1.ActiveRow.Band.Key = "Artikel" Then
            Dim bmin As Double = SGrid.get_Cell_Double(UltraGrid1.ActiveRow, "BMin")
            If bmin = 0 Then
              .lblMin.Text = ""
              .ddMasse.Appearance.Image = ImageListInfo32.Images(0)
              .popMasseInfo.Visible = CFG.Globale.DreiTeilbaresMass
            Else
              .lblMin.Text = "> Mindest- Berechnung pro Stück: " & bmin.ToString("N")
              .ddMasse.Appearance.Image = ImageListInfo32.Images(1)
              .popMasseInfo.Visible = True
              ' Forces the taller group so the minimum-charge line fits.
              ddpfint = True
            End If
          End If
        End If

        If ddpfint = True Then
          .UltraGroupPopMasse.Size = New System.Drawing.Size(.UltraGroupPopMasse.Size.Width, 150)
        Else
          .UltraGroupPopMasse.Size = New System.Drawing.Size(.UltraGroupPopMasse.Size.Width, 113)
        End If

        .popMasse.Show()
      End With

    Catch ex As Exception
      sdsMessage(ex.Message)
      Exit Sub
    End Try

  End Sub

  ''' <summary>
  ''' Closes the measurement popup opened on hover.
  ''' </summary>
  Private Sub cmdClosePopM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClosePopM.Click
    Try
      popMasse.Close()
    Catch ex As Exception
      sdsMessage(ex.Message)
      Exit Sub
    End Try
  End Sub


  ''' <summary>
  ''' Undo depends on the selected tab. Tab 0 reloads the header through readBeleg, which discards
  ''' unsaved header edits. Tabs 1 and 3 undo in the text boxes, and tab 2 undoes in the grid. Any
  ''' other tab undoes in the preview only when blChangeVorschau is set.
  ''' </summary>
  Sub UnDo()
    Try
      Select Case UltraTabControl1.SelectedTab.Index

        Case 0  ' Kopfdaten
          Call readBeleg()

        Case 1  ' K
          Kopftext.Undo()

        Case 2  ' P
          SGrid.UnDo(UltraGrid1)

        Case 3  ' F
          Fusstext.Undo()

        Case Else
          If blChangeVorschau Then TextControl1.Undo()

      End Select
    Catch ex As Exception
      sdsMessage(ex.Message)
      Exit Sub
    End Try
  End Sub

  ''' <summary>
  ''' Each file type is mapped to the format number passed to TxT.saveFileT; types not listed,
  ''' including doc, use 2. The result is P.LoadSaveResult, or False after an exception.
  ''' </summary>
  Function SaveAsFile(Optional tp As typFile = typFile.doc) As Boolean
    Try
      Dim fInt As Integer = 2
      If tp = typFile.html Then
        fInt = 4
      ElseIf tp = typFile.xhtml Then
        fInt = 5
      ElseIf tp = typFile.pdf Then
        fInt = 7
      ElseIf tp = typFile.docx Then
        fInt = 3
      End If

      Dim P As txtFileParameters = TxT.saveFileT(Me.TextControl1, , fInt)

      Return P.LoadSaveResult

    Catch ex As Exception
      sdsMessage(ex.Message, , "Datei speichern")
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Price-info documents need no save and pass at once. An unsaved document (BelegID 0) prompts to
  ''' save, and the result is BelegID &gt; 0, checked after that prompt, so Cancel gives False.
  ''' </summary>
  Private Function checkSetParentInvoiceReady() As Boolean
    Try
      If typF.typFakturaListe = typFaktura.Preisinfo Then Return True

      If BelegID = 0 Then
        If sdsMessage("Der neue Beleg muss zuerst gespeichert werden. Möchten Sie fortfahren?", MsgBoxStyle.OkCancel) = Windows.Forms.DialogResult.OK Then
          Call storeBeleg()
        End If
      End If

      Return BelegID > 0

    Catch ex As Exception
      sdsMessage(ex.Message, , "Prüfung: Beleg speichern")
      Return False
    End Try
  End Function

  ''' <summary>
  ''' The preview is regenerated before printing unless the active tab's key is "D".
  ''' </summary>
  Private Sub SdsPrintCopiesDialog1_ExecutePrint(sender As Object, e As sdsPrintCopiesDialog.sdsPrintCopiesEventArgs) Handles SdsPrintCopiesDialog1.ExecutePrint
    Try
      If UltraTabControl1.ActiveTab.Key <> "D" Then readVorschau()
      printTextControl(Me.TextControl1, e, Me.Text)
    Catch ex As Exception
      sdsMessage(ex.Message)
      Exit Sub
    End Try
  End Sub


  ''' <summary>
  ''' The dialog opens only for invoices with Status below 2, a selected payment term and a customer
  ''' ID above 0. The payment mode must also be something other than Credit.
  ''' </summary>
  Private Sub CheckCashPayment()
    Try
      'Prüfen, ob KundenID zugewiesen wurde
      If typF.typFakturaListe = typFaktura.Rechnung Then
        'Prüfen ob Abschlagsrechnung, oder Gutschein, Storniert, gebucht ..
        If rwBeleg("Status") < 2 Then
          If Not IsNothing(ZZID.SelectedRow) Then
            With CustomerID
              If .ID > 0 Then
                ' The payment mode comes from the keyPM cell of the selected payment-term row.
                Dim pMode As ElroVio.priveVio.sdsZahlungsverkehr.TypePaymentMode = ZZID.SelectedRow.Cells("keyPM").Value
                Dim cA As New clsAdress(.ID)
                If pMode <> ElroVio.priveVio.sdsZahlungsverkehr.TypePaymentMode.Credit Then
                  Using dC As New dlgCash(Me.rwBeleg, clsP, pMode, cA)
                    dC.ShowDialog(Me)
                  End Using
                End If
              End If
            End With
          End If
        End If
      End If

    Catch ex As Exception
      MsgBox(ex.Message)
      Exit Sub
    End Try
  End Sub


  ''' <summary>
  ''' The travel-cost part adds an article row whose net and unit price equal FK; gross is computed
  ''' from the row's own MWSt. The minimum-order part tops up the largest row found by
  ''' get_Row_maxQM.
  ''' </summary>
  Private Sub addElmeliaKleinstbetragsZuschlag(dG As dlgElroVio)
    ' Anteil Mindestauftragswert, 102,48, 7% => 
    Try
      If dG.checkFK.Checked Then
        Dim rw As DataRow = clsP.new_Artikel

        With rw
          .Item("plID") = PreislistenVerzeichnis.Elmelia
          .Item("plTyp") = typPreisliste.Extern
          .Item("aTyp") = clsArtikelPosBase.typArtikelParameter.Allgemein
          .Item("aData") = getTypeArtikelToByte(typElmeliaArtikel.FahrtkostenZuschlag)

          .Item("Bezeichnung") = "Fahrtkostenanteil"

          .Item("Netto") = dG.FK.Value
          .Item("StückPreis") = dG.FK.Value
          .Item("Brutto") = Fkts.calcNettoBrutto(.Item("MWSt"), dG.FK.Value)

        End With

        clsP.speichernPos("Artikel")
      End If

      If dG.checkMW.Checked Then

        '#############################
        ' Positionen-Einschub
        '#############################
        Dim rw As DataRowView = clsP.get_Row_maxQM
        ' Leaving here skips calcGesamtPreise and storeBeleg below, even when a travel-cost row
        ' was saved above.
        If rw Is Nothing Then
          sdsMessage("Es wurde keine Artikelzeile gefunden.")
          Exit Sub
        End If
        ' The surcharge is the minimum order value minus that row's net, for example 100 minus 80
        ' gives 20. A result of zero or less adds nothing.
        Dim newNetto As Double = dG.MW.Value - rw.Item("Netto")

        If newNetto <= 0 Then
          ' keine Reaktion
        Else

          'Artikel statisch holen
          Dim new_ZuAb As DataRow = clsP.new_ZuAb(CInt(rw.Item("AID")))

          With new_ZuAb
            ' The surcharge takes over the VAT rate of the row it is attached to.
            .Item("zData") = clsP.zuabData.Prozent
            .Item("Bezeichnung") = "Anteil Mindestauftragswert"
            .Item("MWSt") = rw.Item("MWSt")
            .Item("Netto") = newNetto
            .Item("StückPreis") = newNetto
            .Item("Brutto") = Fkts.calcNettoBrutto(.Item("MWSt"), newNetto)
          End With

          clsP.speichernPos("ZuAb")
        End If

      End If

      calcGesamtPreise()
      storeBeleg()

    Catch ex As Exception
      sdsMessage(ex.Message, , "Elmelia: Kleinstbetrags-Zuschläge hinzufügen")
      Exit Sub
    End Try

  End Sub

  ''' <summary>
  ''' This overload places the travel-cost row under onPID directly after position afterNr.
  ''' set_Reihenfolge_insertArtikel is called first to free the slot, and the new row takes Nr
  ''' afterNr + 1. The minimum-order part is the same as in the other overload.
  ''' </summary>
  Private Sub addElmeliaKleinstbetragsZuschlag(dG As dlgElroVio, onPID As Long, afterNr As Integer)
    ' Anteil Mindestauftragswert, 102,48, 7% => 
    Try
      If dG.checkFK.Checked Then

        ' Must run before the row is created so existing numbering does not collide with afterNr +
        ' 1.
        clsP.set_Reihenfolge_insertArtikel(onPID, afterNr)

        Dim rw As DataRow = clsP.new_Artikel(onPID)

        With rw
          .Item("Nr") = afterNr + 1
          .Item("plID") = PreislistenVerzeichnis.Elmelia
          .Item("plTyp") = typPreisliste.Extern
          .Item("aTyp") = clsArtikelPosBase.typArtikelParameter.Allgemein
          .Item("aData") = getTypeArtikelToByte(typElmeliaArtikel.FahrtkostenZuschlag)

          .Item("Bezeichnung") = "Fahrtkostenanteil"

          .Item("Netto") = dG.FK.Value
          .Item("StückPreis") = dG.FK.Value
          .Item("Brutto") = Fkts.calcNettoBrutto(.Item("MWSt"), dG.FK.Value)

        End With

        clsP.speichernPos("Artikel")
      End If

      If dG.checkMW.Checked Then

        '#############################
        ' Positionen-Einschub
        '#############################
        Dim rw As DataRowView = clsP.get_Row_maxQM
        If rw Is Nothing Then
          sdsMessage("Es wurde keine Artikelzeile gefunden.")
          Exit Sub
        End If
        Dim newNetto As Double = dG.MW.Value - rw.Item("Netto")

        If newNetto <= 0 Then
          ' keine Reaktion
        Else

          'Artikel statisch holen
          Dim new_ZuAb As DataRow = clsP.new_ZuAb(CInt(rw.Item("AID")))

          With new_ZuAb
            .Item("zData") = clsP.zuabData.Prozent
            .Item("Bezeichnung") = "Anteil Mindestauftragswert"
            .Item("MWSt") = rw.Item("MWSt")
            .Item("Netto") = newNetto
            .Item("StückPreis") = newNetto
            .Item("Brutto") = Fkts.calcNettoBrutto(.Item("MWSt"), newNetto)
          End With

          clsP.speichernPos("ZuAb")
        End If

      End If

      calcGesamtPreise()
      storeBeleg()

    Catch ex As Exception
      sdsMessage(ex.Message, , "Elmelia: Kleinstbetrags-Zuschläge hinzufügen")
      Exit Sub
    End Try

  End Sub

  ''' <summary>
  ''' Adds a fixed travel-cost position of 22 net, with gross derived from the row's MWSt, then
  ''' recalculates and saves the document.
  ''' </summary>
  Private Sub addGothaerFahrtkosten()
    Try
      Dim rw As DataRow = clsP.new_Artikel

      With rw
        .Item("plID") = PreislistenVerzeichnis.Gothaer
        .Item("plTyp") = typPreisliste.Extern
        .Item("aTyp") = clsArtikelPosBase.typArtikelParameter.Allgemein
        .Item("aData") = getTypeArtikelToByte(typElmeliaArtikel.Gothaer_Fahrtkosten)

        .Item("Bezeichnung") = "Fahrtkosten"

        .Item("Netto") = 22
        .Item("StückPreis") = 22
        .Item("Brutto") = Fkts.calcNettoBrutto(.Item("MWSt"), 22)
      End With

      clsP.speichernPos("Artikel")

      calcGesamtPreise()
      storeBeleg()

    Catch ex As Exception
      sdsMessage(ex.Message, , "Gothaer Fahrtkosten")
      Exit Sub
    End Try
  End Sub

  ''' <summary>
  ''' The keyB list is filtered by the project link, save state and invoice kind. A progressive or
  ''' final invoice with a null WorkflowID leaves the filter empty, so all entries show.
  ''' </summary>
  Private Sub keyB_BeforeDropDown(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles keyB.BeforeDropDown
    Try
      Dim nV As DataView = keyB.DataSource
      Dim nf As String = String.Empty

      ' Unterschied: PR2 Anfrage
      If PRID.Value = 0 Then
        ' Rechnung nicht gezuweisen
        nf = "id<>5 and id<>2"

      Else

        If rwBeleg.IsNull("FID") Then
          ' PR2 Anfrage, neuer Beleg, RNR.value = 0 
          nf = "id<>2"

        Else
          ' SearchRch => Auftragsbestätigung, Bestellung und PR2 Anfrage sind ausgeschlossen
          If RechnungsArt = typeInvoice.AbschlagsrechnungProgressiv Or RechnungsArt = typeInvoice.Schlussrechnung Then
            If Not rwBeleg.IsNull("WorkflowID") Then
              'Schlussrechnung der Abschlagsrechnung wird zugwiesen
              Dim [iN] As New InvoiceInfo(rwBeleg)

              ' When the chain's current invoice is this one, the chain head (FID = WorkflowID) is
              ' offered id 5 only, and later invoices are offered id 5 or 2.
              If [iN].FID = [iN].CurrentInvoiceID Then
                If rwBeleg("FID") = rwBeleg("WorkflowID") Then
                  nf = "id=5"
                Else
                  nf = "id=5 or id=2"
                End If
              Else
                ' The filter keeps only the entry whose id equals the numeric value of
                ' RechnungsArt.
                nf = "id=" & CInt(RechnungsArt).ToString
              End If
            End If

          ElseIf RechnungsArt = typeInvoice.Abschlagsrechnung Or RechnungsArt = typeInvoice.AbschlagsrechnungPauschal Or RechnungsArt = typeInvoice.Vorausrechnung Then
            ' keine Abschlagsrechnung und auch keine Auftragsbestätigung
            nf = "id<>5 and id<>2"

          Else
            ' keine Abschlagsrechnung und keine Schlussrechnung und auch keine Auftragsbestätigung
            nf = "id<>5 and id<>2"

          End If

        End If

      End If

      ' The filter is set on the DataView bound to the dropdown, so it changes the list shown.
      nV.RowFilter = nf

    Catch ex As Exception
      MsgBox(ex.Message)
      Exit Sub
    End Try
  End Sub

  ''' <summary>
  ''' The id column and the headers are hidden, and the last column is stretched to the dropdown
  ''' width.
  ''' </summary>
  Private Sub keyB_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles keyB.InitializeLayout
    Try
      With e.Layout
        .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        .Bands(0).ColHeadersVisible = False
        With .Bands(0)
          .Columns("id").Hidden = True
        End With
      End With

    Catch ex As Exception
      sdsMessage(ex.Message)
      Exit Sub
    End Try
  End Sub


End Class
