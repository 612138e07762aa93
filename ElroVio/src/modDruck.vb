' Builds printable business documents in a TXTextControl from printing templates: quotes, order
' confirmations and invoices, delivery notes, a price overview and a project sheet. Each routine
' loads a template, saves its placeholder tables (ID 98 for position rows, 99 for totals) as
' binary snippets, and removes or clears them. It then writes generated content at the moving
' selection, so the order of the insert steps sets the layout. Helper controls on Stg.frmL serve
' as scratch space for rendering those snippets, and are shared by every routine here.
' Placeholders such as address, numbering, project data and standard fields are filled last, and
' the cursor is reset to the start.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports TXTextControl
Imports System.Data
Imports System.Math
Imports ElroVio.sdsDeclarations
Imports ElroVio.sdsConfiguration
Imports ElroVio.priveVio

Partial Module modDruck

    ''' <summary>
    ''' Fills T with the document whose FID is in table TBL ("A", "AB" or "R") and returns the ID of
    ''' the template used, or 0 after any exception. A nonzero iVorlage overrides the template
    ''' stored in the row.
    ''' </summary>
    Public Function druckFaktura(ByVal FID As String, ByVal TBL As String, ByVal T As TextControl, Optional ByVal iVorlage As Long = 0) As Long
        Try
            Dim infaT As typeInvoice
            Dim PrintingTemplate As New PrintingTemplates
            Dim InvoiceTypeFontText As String = ""
            Dim InvoiceTypeFontTextQuitung As String = ""
            Dim PRID As Long = 0
            ' Scratch control used to render the saved table snippets. It comes from the shared
            ' form, so druckPreisInfo renders through the same instance.
            Dim TxPrintSupp As TxNET.clsPrintImageTXT = Stg.frmL.TxPrintSupporter

            Dim byteTableBody As Byte() = Nothing
            Dim byteTableSummen As Byte() = Nothing

            Dim TXsaveBelegAufbau As New SaveSettings
            Dim TXloadBelegAufbau As New LoadSettings
            ' Takes the first row matching the filter. If the FID does not exist, indexing the
            ' empty result throws, and the Catch block reports it and returns 0.
            Dim drv_Faktura As System.Data.DataRow = Stg.cdFaktura.DataSet1.Tables(TBL).Select("FID=" & FID)(0)
            Dim strFormat As String()
            Dim strZeile As String()
            Dim strSpalte As String()
            Dim AnB As clsAdress

            ' Only invoices read the invoice kind. For "A" and "AB", infaT keeps its default
            ' value, and the label texts stay empty.
            If TBL = "R" Then
                infaT = CInt(Fkts.get_DataRow_Long(drv_Faktura, "keyB"))
                InvoiceTypeFontText = InvoiceTypePrint(infaT)
                InvoiceTypeFontTextQuitung = InvoiceTypePrint(infaT)
            End If

            ' A null PRID leaves PRID at 0, which skips the project placeholder block further
            ' down.
            If Not IsDBNull(drv_Faktura.Item("PRID")) Then
                PRID = drv_Faktura.Item("PRID")
            End If
            ' Template lookup, in order: explicit iVorlage, else the template stored in column V,
            ' then the configured default for the document kind, then the built-in default per
            ' typDruckBeleg.
            If iVorlage = 0 Then
                If Not IsDBNull(drv_Faktura.Item("V")) Then
                    PrintingTemplate.getTemplate(drv_Faktura.Item("V"))
                End If
            Else
                PrintingTemplate.getTemplate(iVorlage)
                If PrintingTemplate.isTemplateLoaded Then
                    ' The override is written back and saved only when it actually loaded, so an
                    ' unknown ID never replaces the stored choice.
                    drv_Faktura.Item("V") = iVorlage
                    Stg.cdFaktura.speichern(TBL)
                End If
            End If
            If Not PrintingTemplate.isTemplateLoaded Then
                If TBL = "A" Then
                    PrintingTemplate.getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(ParameterDruckVorlagen.TypDruckDokument.Angebot))
                ElseIf TBL = "AB" Then
                    PrintingTemplate.getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(ParameterDruckVorlagen.TypDruckDokument.Auftrag))
                Else
                    PrintingTemplate.getTemplate(CFG.Globale.DefaultPrintingTemplates.getRechnungVorlageID(infaT))
                End If
            End If
            If Not PrintingTemplate.isTemplateLoaded Then
                If TBL = "A" Then
                    PrintingTemplate.getDefaultTemplate(typDruckBeleg.Angebot)
                ElseIf TBL = "AB" Then
                    PrintingTemplate.getDefaultTemplate(typDruckBeleg.Auftrag)
                ElseIf infaT = typeInvoice.Rechnung Then
                    PrintingTemplate.getDefaultTemplate(typDruckBeleg.Rechnung)
                Else
                    ' The three down-payment kinds share one default, and every other invoice kind
                    ' uses the final-invoice default. If that one is missing too, the plain
                    ' invoice default is tried.
                    If infaT = typeInvoice.Abschlagsrechnung Or infaT = typeInvoice.AbschlagsrechnungProgressiv Or infaT = typeInvoice.AbschlagsrechnungPauschal Then
                        PrintingTemplate.getDefaultTemplate(typDruckBeleg.Abschlagsrechnung)
                    Else
                        PrintingTemplate.getDefaultTemplate(typDruckBeleg.Schlussrechnung)
                    End If
                    If Not PrintingTemplate.isTemplateLoaded Then
                        PrintingTemplate.getDefaultTemplate(typDruckBeleg.Rechnung)
                    End If
                End If
            End If

            TxT.loadTXT(T, PrintingTemplate.Vorlage)
            ' Spalten and Zeilen are comma-separated and Format1 is split on ">". Element 1 of
            ' strFormat is passed to every totals and rates call below, so Format1 needs at least
            ' two parts.
            strSpalte = GetArrayFromString(PrintingTemplate.TemplateRow.Item("Spalten"), ",")
            strZeile = GetArrayFromString(PrintingTemplate.TemplateRow.Item("Zeilen"), ",")
            strFormat = GetArrayFromString(PrintingTemplate.TemplateRow.Item("Format1"), ">")

            ' Table 99 is captured before any content changes. When totals are wanted, the
            ' template must contain a table with ID 99, otherwise selecting it fails and the Catch
            ' block ends the print.
            Dim druGPT As druckGesamtPreisTyp = CInt(PrintingTemplate.TemplateRow.Item("TypSumme"))
            If druGPT <> druckGesamtPreisTyp.keineSummen Then
                T.Tables.GetItem(99).Select()
                T.Selection.Save(byteTableSummen, TXTextControl.BinaryStreamType.InternalUnicodeFormat)
            End If

            TxPrintSupp.T.Text = ""
            ' Table 98 is the row layout for positions. It is saved as a snippet and deleted, and
            ' the generated positions are then loaded at the current selection.
            T.Tables().GetItem(98).Select()
            T.Selection.Save(byteTableBody, TXTextControl.BinaryStreamType.InternalUnicodeFormat)
            T.Tables.Remove(98)

            T.Selection.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Left

            ' Holds the positions of this document. Its EinfachBeleg flag decides between one flat
            ' table and a list of headed groups.
            Dim CLS As New clsDataPositionen(FID, get_typFaktura_fromTBL(TBL), CInt(drv_Faktura.Item("KzGlp")), True, True)

            Dim PID_Format As txFont = getPFormatPLH("Position", T)
            ' In the flat case, empty PID and number arguments produce a single table over all
            ' positions.
            If CLS.EinfachBeleg Then
                T.Selection.Load(listArtikelpositionen(CLS, TxPrintSupp, byteTableBody, strSpalte, strZeile, strFormat, "", ""), TXTextControl.BinaryStreamType.InternalUnicodeFormat)
            Else
                With CLS.viewPositionen
                    If .Count > 0 Then
                        Dim iDI As Integer
                        Dim posNr As String
                        Dim posText As String
                        Dim posStart As Integer
                        Dim posEnd As Integer
                        For iDI = 0 To .Count - 1
                            posNr = ""
                            posText = ""
                            Dim drv As System.Data.DataRow = .Item(iDI).Row
                            If Not IsDBNull(drv.Item("Nr")) Then
                                posNr = drv.Item("Nr") & ". "
                            End If
                            ' Writes the group heading with two line breaks, then selects only the
                            ' heading text to apply the Position font, then collapses the
                            ' selection behind the breaks. Example: Nr 3 and Bezeichnung "Rohbau"
                            ' give "3. Rohbau"; 9 characters get the font and the cursor lands
                            ' after both breaks.
                            posStart = T.Selection.Start
                            posText = posNr & Fkts.get_DataRow_Text(drv, "Bezeichnung")
                            T.Selection.Text = posText & vbNewLine & vbNewLine
                            posEnd = T.Selection.Start
                            T.Selection.Start = posStart
                            T.Selection.Length = posText.Length
                            setSelectionFont(T.Selection, PID_Format)
                            T.Selection.Length = 0
                            T.Selection.Start = posEnd
                            If Not IsDBNull(drv.Item("Beschreibung")) Then
                                ' The blank lines follow the description only when loadSelection
                                ' reports inserted content, so an empty description leaves no gap.
                                If loadSelection(T, drv.Item("Beschreibung")) > 0 Then
                                    T.Selection.Text = vbNewLine & vbNewLine
                                End If
                            End If
                            ' Renders this group's own positions, filtered by its PID and numbered
                            ' with its prefix, from the same row snippet.
                            T.Selection.Load(listArtikelpositionen(CLS, TxPrintSupp, byteTableBody, strSpalte, strZeile, strFormat, drv.Item("PID"), posNr), TXTextControl.BinaryStreamType.InternalUnicodeFormat)
                            ' Separators go only between groups, never after the last one.
                            If iDI < .Count - 1 Then
                                T.Selection.Text = vbNewLine & vbNewLine
                            End If
                        Next
                    End If
                End With
            End If

            Dim GesPreisB As clsDataPositionen.PricingSummaryExtended = CLS.GesamtPreiseInvoice

            ' Lists rate lines from the invoice totals before the totals table is rebuilt, using
            ' the same number format.
            listInvoiceRates(T, CLS, CLS.GesamtPreiseInvoice, strFormat(1))

            If druGPT <> druckGesamtPreisTyp.keineSummen Then
                ' Replaces table 99 with the totals rendered from the saved snippet, again in the
                ' scratch control, at the old table's position.
                T.Tables().GetItem(99).Select()
                T.Tables().Remove(99)
                T.Selection.Load(listArtikelSumme(GesPreisB, TxPrintSupp.T, byteTableSummen, druGPT, strFormat(1)), TXTextControl.BinaryStreamType.InternalUnicodeFormat)
            End If

            listArbeitszeitanteil(T, CLS, strFormat(1))

            ' Project placeholders are filled only for invoices linked to a project.
            If PRID > 0 Then
                Dim cls_P As New clsDataProjectItem(PRID)
                If TBL = "R" Then
                    fillAutoPLH(cls_P.datarow_Projekt, T, "13")
                    PlatzhalterFill(T, "P-Anschrift", cls_P.KundenAnschrift, False, True)
                    PlatzhalterFill(T, "P-Status", cls_P.StatusText, False, True)
                    PlatzhalterFill(T, "Netto", cls_P.NettoPlanwert, False, True)
                    PlatzhalterFill(T, "PRID", drv_Faktura.Item("PRID"), False, True)
                    PlatzhalterFill(T, "P-erstellt", cls_P.ErstellDatum, False, True)
                    PlatzhalterFill(T, "Von", cls_P.VonString, False, True)
                    PlatzhalterFill(T, "Bis", cls_P.BisString, False, True)
                End If
            End If

                If TBL = "R" Then
                    ' Only progressive down-payment and final invoices tied to a workflow print
                    ' the table of previous payments (ID 104).
                    If (infaT = typeInvoice.AbschlagsrechnungProgressiv Or infaT = typeInvoice.Schlussrechnung) And Not drv_Faktura.IsNull("WorkflowID") Then
                        Dim tableIndexZE As Integer = 104
                        Dim tmpTable As TXTextControl.Table = T.Tables.GetItem(tableIndexZE)
                        Dim metaInvAcount As New metaInvoiceAccount
                        Dim clsQReISO As New clsDataIARF(drv_Faktura)
                        If infaT = typeInvoice.AbschlagsrechnungProgressiv Then
                            ' Only the receipt label gets the running index. For example, index 3
                            ' gives "3. " followed by the invoice-kind text, while the main label
                            ' stays unchanged.
                            InvoiceTypeFontTextQuitung = clsQReISO.InvoiceIndex & ". " & InvoiceTypeFontTextQuitung
                        End If
                        ' Without mData, metaInvAcount stays empty, and the payments table is
                        ' removed below.
                        If Not drv_Faktura.IsNull("mData") Then
                            metaInvAcount = New metaInvoiceAccount(drv_Faktura("mData"))
                        End If
                        If Not IsNothing(tmpTable) Then
                            ' The payments table survives only with stored meta data, previous
                            ' invoices and exactly 5 columns. In every other case it is deleted so
                            ' no empty grid prints.
                            If Not metaInvAcount.ContainsData Then
                                T.Tables.Remove(tableIndexZE)
                            ElseIf clsQReISO.ContainsPreviousData Then
                                If tmpTable.Columns.Count = 5 Then
                                    ' Documents dated before the cutoff list payments from the
                                    ' stored meta data, and later ones list them from the
                                    ' previous-invoice data.
                                    If drv_Faktura.Item("Datum") < #7/1/2015# Then
                                        listZahlungenARF(T, metaInvAcount.ListZE, GesPreisB.ToTableOnMWSTInvoice.Table, tmpTable, CLS.GesamtPreiseInvoice.GesamtBrutto, strFormat(1))
                                    Else
                                        listZahlungenARF(T, clsQReISO, GesPreisB.ToTableOnMWSTInvoice.Table, tmpTable, CLS.GesamtPreiseInvoice.GesamtBrutto, strFormat(1))
                                    End If
                                Else
                                    T.Tables.Remove(tableIndexZE)
                                End If
                            Else
                                T.Tables.Remove(tableIndexZE)
                            End If
                        End If
                    Else
                        ' Every other invoice drops the payments listing table entirely.
                        removePrintTable(T, PrintOut.TypeListingTable.FakturaZahlungenARF)
                    End If
                End If

            ' Only flat documents with article positions get a fixed gap between the body and the
            ' next table. When rate lines exist, that next table is chosen by
            ' TablesCompareLocationFirst from 105 and 99.
            If CLS.EinfachBeleg And CLS.hat_Artikelpositionen Then
                If GesPreisB.hasTypeRate Then
                    fixTablesDistance(T, 98, TablesCompareLocationFirst(T, 105, 99))
                Else
                    fixTablesDistance(T, 98, 99)
                End If

            End If

            ' Any table other than "R" or "A" is numbered as "AB".
            If TBL = "R" Then
                fillInvoiceNumberings(T, drv_Faktura, clsFakturaBaseData.TableFakturaModul.R, InvoiceTypeFontText, InvoiceTypeFontTextQuitung)
            ElseIf TBL = "A" Then
                fillInvoiceNumberings(T, drv_Faktura, clsFakturaBaseData.TableFakturaModul.A, InvoiceTypeFontText, InvoiceTypeFontTextQuitung)
            Else
                fillInvoiceNumberings(T, drv_Faktura, clsFakturaBaseData.TableFakturaModul.AB, InvoiceTypeFontText, InvoiceTypeFontTextQuitung)
            End If
            If Not drv_Faktura.IsNull("Anschrift") Then
                PlatzhalterFill(T, "Anschrift", drv_Faktura.Item("Anschrift"), False, True)
            End If
            ' The Debitor placeholder is always filled. Contact fields are filled only when the
            ' address resolves to an ID above 0, and the contact person is added only when KLPID
            ' is set.
            AnB = New clsAdress(CInt(Fkts.get_DataRow_Long(drv_Faktura, "KLID")), -1)
            PlatzhalterFill(T, "Debitor", AnB.DebitorNr.ToString, False, True)
            If AnB.AdressID > 0 Then
                Dim AnsComb As New priveVio.sdsAdressen.AdressCombination
                AnsComb.ID = AnB.AdressID
                If Not IsDBNull(drv_Faktura.Item("KLPID")) Then
                    AnsComb.AnsprechpartnerID = drv_Faktura.Item("KLPID")
                End If
                Dim FieldManggr As New ElroVio.sdsFormularBaustein.clsFieldManager
                FieldManggr.fillContactFileds(T, AnsComb)
            End If
            ' Auto placeholders come in groups: "2" takes fields from the document row, and "13"
            ' above takes them from the project row.
            fillAutoPLH(drv_Faktura, T, "2")

            fillStandardPLH(T)

            ' An invoice with Status 5 shows its cancellation date. All other documents have the
            ' SDatum placeholder removed.
            If TBL = "R" And drv_Faktura.Item("Status") = 5 Then
                Dim CLSs As New clsStorno(CInt(FID), False)
                PlatzhalterFill(T, "SDatum", "storniert am " & CLSs.SDatum, True, True)
                CLSs = Nothing
            Else
                PlatzhalterDelete(T, "SDatum", True)
            End If
            ' Moves the cursor back to the top after all inserts.
            T.Selection.Start = 0

            druckFaktura = PrintingTemplate.VorlageID
        Catch ex As Exception
            ' Every failure ends up here, and the 0 result lets callers tell that nothing valid
            ' was printed.
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Ausdruck")
            druckFaktura = 0
        End Try
    End Function

    ''' <summary>
    ''' Fills T with a delivery note for the row FID in TBL. It uses only the configured
    ''' delivery-note template, with no built-in fallback and no totals table.
    ''' </summary>
    Public Sub druckLieferschein(ByVal FID As String, ByVal TBL As String, ByVal T As TextControl)
        Try
            Dim PrintingTemplate As New PrintingTemplates
            ' The scratch control here is the form's second TextControl, not the print supporter
            ' used by the other routines.
            Dim TxPrintSupp As TextControl = Stg.frmL.TextControl2

            Dim byteTableBody As Byte() = Nothing

            Dim TXsaveBelegAufbau As New SaveSettings
            Dim TXloadBelegAufbau As New LoadSettings
            ' Like druckFaktura, a missing FID throws here and is reported by the Catch block.
            Dim drv_Faktura As System.Data.DataRow = Stg.cdFaktura.DataSet1.Tables(TBL).Select("FID=" & FID.ToString)(0)

            With PrintingTemplate
                .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(ParameterDruckVorlagen.TypDruckDokument.Lieferschein))
                ' Without a template only a message is shown. The placeholder filling after the
                ' With block still runs on whatever T contains.
                If Not .isTemplateLoaded Then
                    sdsMessage("Bitte defineiren Sie eine Druckvorlage für Lieferscheine (Extras - Einstellungen - Drucken - Angebot und Rechnung).", MsgBoxStyle.Exclamation, Nothing)
                Else
                    loadTXT(T, .Vorlage)

                    TxPrintSupp.Text = ""
                    T.Tables().GetItem(98).Select()
                    T.Selection.Save(byteTableBody, TXTextControl.BinaryStreamType.InternalUnicodeFormat)
                    T.Tables.Remove(98)

                    T.Selection.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Left

                    Dim CLS As New clsDataPositionen(FID, get_typFaktura_fromTBL(TBL), CInt(drv_Faktura.Item("KzGlp")), True, True)

                    Dim Pid_Format As txFont = getPFormatPLH("Position", T)
                    If CLS.EinfachBeleg Then
                        ' listArtikelpositionenLS takes no column, row or format arrays, so the
                        ' delivery-note layout depends only on the table 98 snippet.
                        T.Selection.Load(listArtikelpositionenLS(CLS, TxPrintSupp, byteTableBody, "", ""), TXTextControl.BinaryStreamType.InternalUnicodeFormat)
                    Else
                        With CLS.viewPositionen
                            If .Count > 0 Then
                                Dim iDI As Integer
                                Dim posNr As String
                                Dim posText As String
                                Dim posStart As Integer
                                Dim posEnd As Integer
                                For iDI = 0 To .Count - 1
                                    posNr = ""
                                    Dim drv As System.Data.DataRow = .Item(iDI).Row
                                    If Not IsDBNull(drv.Item("Nr")) Then
                                        posNr = drv.Item("Nr") & ". "
                                    End If
                                    ' Same heading routine as in druckFaktura: insert, re-select
                                    ' the heading text for the font, then jump past the line
                                    ' breaks.
                                    posStart = T.Selection.Start
                                    posText = posNr & Fkts.get_DataRow_Text(drv, "Bezeichnung")
                                    T.Selection.Text = posText & vbNewLine & vbNewLine
                                    posEnd = T.Selection.Start
                                    T.Selection.Start = posStart
                                    T.Selection.Length = posText.Length
                                    setSelectionFont(T.Selection, Pid_Format)
                                    T.Selection.Length = 0
                                    T.Selection.Start = posEnd
                                    If Not IsDBNull(drv.Item("Beschreibung")) Then
                                        If loadSelection(T, drv.Item("Beschreibung")) > 0 Then
                                            T.Selection.Text = vbNewLine & vbNewLine
                                        End If
                                    End If
                                    T.Selection.Load(listArtikelpositionenLS(CLS, TxPrintSupp, byteTableBody, drv.Item("PID"), posNr), TXTextControl.BinaryStreamType.InternalUnicodeFormat)
                                    If iDI < .Count - 1 Then
                                        T.Selection.Text = vbNewLine & vbNewLine
                                    End If
                                Next
                            End If
                        End With
                    End If
                End If
            End With
            ' Ends the generated content with a line break before the placeholders are filled.
            T.Selection.Text = vbNewLine
            If TBL = "R" Then
                fillInvoiceNumberings(T, drv_Faktura, clsFakturaBaseData.TableFakturaModul.R, "", "")
            ElseIf TBL = "A" Then
                fillInvoiceNumberings(T, drv_Faktura, clsFakturaBaseData.TableFakturaModul.A, "", "")
            Else
                fillInvoiceNumberings(T, drv_Faktura, clsFakturaBaseData.TableFakturaModul.AB, "", "")
            End If
            If Not drv_Faktura.IsNull("Anschrift") Then
                PlatzhalterFill(T, "Anschrift", drv_Faktura.Item("Anschrift"), False, True)
            End If
            ' Uses KLID directly as the address ID, with no address-class lookup and no Debitor
            ' placeholder as in druckFaktura.
            If Not drv_Faktura.IsNull("KLID") Then
                Dim AnsComb As New priveVio.sdsAdressen.AdressCombination
                AnsComb.ID = drv_Faktura.Item("KLID")
                If Not drv_Faktura.IsNull("KLPID") Then
                    AnsComb.AnsprechpartnerID = drv_Faktura.Item("KLPID")
                End If
                Dim FieldManggr As New ElroVio.sdsFormularBaustein.clsFieldManager
                FieldManggr.fillContactFileds(T, AnsComb)
            End If
            fillAutoPLH(drv_Faktura, T, "2")

            fillStandardPLH(T)

            ' The project block runs only for invoices with a positive PRID, and it runs after the
            ' standard placeholders.
            If TBL = "R" And Fkts.get_DataRow_Long(drv_Faktura, "PRID") > 0 Then
                Dim cls_P As New clsDataProjectItem(Fkts.get_DataRow_Long(drv_Faktura, "PRID"))
                fillAutoPLH(cls_P.datarow_Projekt, T, "13")
                PlatzhalterFill(T, "P-Anschrift", cls_P.KundenAnschrift, False, True)
                PlatzhalterFill(T, "P-Status", cls_P.StatusText, False, True)
                PlatzhalterFill(T, "Netto", cls_P.NettoPlanwert, False, True)
                PlatzhalterFill(T, "PRID", drv_Faktura.Item("PRID"), False, True)
                PlatzhalterFill(T, "P-erstellt", cls_P.ErstellDatum, False, True)
                PlatzhalterFill(T, "Von", cls_P.VonString, False, True)
                PlatzhalterFill(T, "Bis", cls_P.BisString, False, True)
            End If
            T.Selection.Start = 0


        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Lieferschein drucken")
        End Try
    End Sub

    ''' <summary>
    ''' Prints a dated price overview for positions held in memory. It borrows the invoice template
    ''' only for its row and totals table layouts.
    ''' </summary>
    Public Sub druckPreisInfo(ByVal T As TXTextControl.TextControl, ByVal clsDP As clsDataPositionen)
        Try
            Dim PrintingTemplate As New PrintingTemplates
            Dim TxPrintSupp As TxNET.clsPrintImageTXT = Stg.frmL.TxPrintSupporter

            Dim byteTableBody As Byte() = Nothing
            Dim byteTableSummen As Byte() = Nothing

            Dim strFormat As String()
            Dim strZeile As String()
            Dim strSpalte As String()
            Dim druGPT As druckGesamtPreisTyp

            With PrintingTemplate
                ' Falls back to the built-in invoice default when no invoice template is
                ' configured.
                .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(ParameterDruckVorlagen.TypDruckDokument.Rechnung))
                If Not .isTemplateLoaded Then
                    .getDefaultTemplate(typDruckBeleg.Rechnung)
                End If

                loadTXT(T, .Vorlage)
                strSpalte = Fkts.GetArrayFromString(.TemplateRow.Item("Spalten"), ",")
                strZeile = Fkts.GetArrayFromString(.TemplateRow.Item("Zeilen"), ",")
                strFormat = Fkts.GetArrayFromString(.TemplateRow.Item("Format1"), ">")
                druGPT = CInt(.TemplateRow.Item("TypSumme"))
            End With

            ' Both snippets are saved before the document is cleared. Table 98 must exist, and
            ' table 99 must exist whenever totals are enabled.
            T.Tables().GetItem(98).Select()
            T.Selection.Save(byteTableBody, TXTextControl.BinaryStreamType.InternalUnicodeFormat)
            If druGPT <> druckGesamtPreisTyp.keineSummen Then
                T.Tables().GetItem(99).Select()
                T.Selection.Save(byteTableSummen, TXTextControl.BinaryStreamType.InternalUnicodeFormat)
            End If

            ' Clearing T discards the whole template layout, so only the saved table snippets
            ' shape the output.
            T.Text = ""
            With T.Selection
                ' Bold stays on for both the heading and the date, and is turned off before the
                ' blank lines.
                .Bold = True
                .Text = "Preisinfo:" & vbNewLine
                .Text = Today.ToShortDateString
                .Bold = False
                .Text = vbNewLine & vbNewLine
            End With

            ' Empty PID and number arguments list every position as one flat table.
            T.Selection.Load(listArtikelpositionen(clsDP, TxPrintSupp, byteTableBody, strSpalte, strZeile, strFormat, "", ""), TXTextControl.BinaryStreamType.InternalUnicodeFormat)
            T.Selection.Text = vbNewLine & vbNewLine & vbNewLine
            If druGPT <> druckGesamtPreisTyp.keineSummen Then
                ' Totals here come from the extended price summary of the passed positions, not
                ' from invoice totals.
                T.Selection.Load(listArtikelSumme(clsDP.GesamtPreiseExtended, TxPrintSupp.T, byteTableSummen, druGPT, strFormat(1)), TXTextControl.BinaryStreamType.InternalUnicodeFormat)
            End If
            T.Selection.Start = 0

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preisinfo drucken")
        End Try
    End Sub
#Region "Projekte drucken ***************************************"
    ''' <summary>
    ''' Fills a project-sheet print job for PRID with standard placeholders, project row fields from
    ''' group "13", and address, status and planned net value, then shows it for single printing.
    ''' </summary>
    Private Sub druck_Projekt(PRID As Long)
        Try
            Dim CLSdP As New clsDataProjectItem(PRID)
            ' The clsDruck instance provides the template-backed TextControl as .T, which every
            ' fill call below writes into.
            Dim CLSfB As New clsDruck(typDruckBeleg.Projektblatt, False, False)

            With CLSfB
                fillStandardPLH(.T)

                fillAutoPLH(CLSdP.datarow_Projekt, .T, "13")
                PlatzhalterFill(.T, "P-Anschrift", CLSdP.KundenAnschrift, False, False)
                PlatzhalterFill(.T, "P-Status", CLSdP.StatusText, False, False)
                PlatzhalterFill(.T, "P-Netto", CLSdP.NettoPlanwert, False, False)
                If Not IsNothing(.T.Tables().GetItem(200)) Then
                    Dim strSpalte() As String = {"c", "c"}
                End If
            End With
            ' Called after all placeholders are filled, so the preview shows the completed sheet.
            CLSfB.show_Einzeldruck()
        Catch ex As Exception
            ' Errors from loading the project or the template are reported here instead of being
            ' passed to the caller.
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Projektblatt drucken")
        End Try
    End Sub


#End Region
End Module
