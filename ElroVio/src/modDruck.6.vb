' Fills TX Text Control print templates for two documents: a dunning letter built from one OPMahn
' record, its invoice and the customer address, and a cash journal built from a DataTable of
' bookings. Both replace named placeholders through TxT.PlatzhalterFill and write cells of
' template tables found by ID (99, and 98 for a separate expense table), with amounts always in
' column 3 of the dunning table. druckKassenJournal creates the clsDruck document and filters a
' DataView. It then calls one of four fill helpers, depending on whether the template separates
' income and expenses and whether it prints tax columns. The helpers assume a header in row 1, a
' sample data row in row 2 and a totals row last. Errors are shown through Stg.sdsMessage or
' turned into a False result rather than rethrown.
Imports ElroVio.Fkts
Imports ElroVio.modFaktura
Imports TXTextControl

Partial Module modDruck

#Region "Mahnung"

    ''' <summary>
    ''' Fills an already loaded dunning template T for invoice FID and dunning record IDM, with
    ''' TypeListingTable choosing the layout of table 99. Returns True on success; any exception
    ''' instead writes an error marker into the Anschrift placeholder and returns False.
    ''' </summary>
    Private Function fill_Mahnung(ByVal T As TXTextControl.TextControl, ByVal FID As Long, ByVal IDM As Long, ByVal TypeListingTable As Integer) As Boolean
        Try

            Dim cData As New clsDataOperator
            Dim dR As DataRow
            'Daten einlesen
            cData.loadDaten("OPM", "select * from OPMahn where MID=" & IDM, False)

            ' Rows(0) throws when no OPMahn row has MID=IDM, so a missing record ends in the Catch
            ' block rather than reaching the Nothing check below.
            dR = cData.DataSet1.Tables("OPM").Rows(0)
            ' Loads the single invoice of the R module, which supplies the customer ID, invoice
            ' date, numbers, gross amount and due date used below.
            Dim cDBeleg As New clsDataFBeleg(clsDataFBeleg.typFilter.Einzelbeleg, clsFakturaBaseData.TableFakturaModul.R, FID, 0, 0, 0)
            Dim cAdr As New clsAdress(cDBeleg.IDKunde, -1)
            Dim iFormater As sdsConfiguration.InvoiceNumberFormat = CFG.Globale.BelegNrFormatFaktura


            'Adresse einlesen

            Dim strAnschrift As String
            Dim dtAkt As Date = Nothing

            If Not dR Is Nothing Then

                strAnschrift = dR("Anschrift").ToString
                ' An address stored on the dunning record takes precedence; an empty one falls
                ' back to the customer address with the post box preferred.
                If strAnschrift = "" Then
                    strAnschrift = cAdr.Anschrift(typAnschrift.Postfach_bevorzugt)
                End If

                dtAkt = CDate(dR("Datum"))

                TxT.PlatzhalterFill(T, "Anschrift", strAnschrift, False, False)
                TxT.PlatzhalterFill(T, "Anmerkung", dR("Anmerkung").ToString, False, False)
                TxT.PlatzhalterFill(T, "Mahndatum", Format(dtAkt, "dd.MM.yyyy"), False, False)
                ' Format with "##,##0.00" uses the current culture's separators, e.g. 1234.5
                ' becomes 1,234.50 under an English culture.
                TxT.PlatzhalterFill(T, "OP", Format(dR("OP"), "##,##0.00"), False, False)
                TxT.PlatzhalterFill(T, "Satz", Format(dR("Satz"), "##,##0.00"), False, False)

            End If

            TxT.PlatzhalterFill(T, "KLID", CStr(cDBeleg.IDKunde), False, False)
            TxT.PlatzhalterFill(T, "Anrede", cAdr.Anrede, False, False)
            TxT.PlatzhalterFill(T, "RDatum", CStr(cDBeleg.BelegDatum), False, False)
            ' All three numbers use the same global invoice number format and the invoice date;
            ' RNR formats FID itself.
            TxT.PlatzhalterFill(T, "iRNR", iFormater.NumberToFormattedString(cDBeleg.RNRintern, cDBeleg.BelegDatum), False, False)
            TxT.PlatzhalterFill(T, "YNR", iFormater.NumberToFormattedString(cDBeleg.YNR, cDBeleg.BelegDatum), False, True)
            TxT.PlatzhalterFill(T, "RNR", iFormater.NumberToFormattedString(FID, cDBeleg.BelegDatum), False, False)

            TxT.PlatzhalterFill(T, "Objekt", cDBeleg.ObjektBeschreibung, False, False)
            TxT.PlatzhalterFill(T, "ZZ", CStr(cDBeleg.Fällig), False, False)

            Dim StmTag As DataView
            StmTag = New DataView(Stg.cdFaktura.DataSet1.Tables("StmMahnStufen"))

            Dim Kopf As String = ""
            Dim Fuss As String = ""
            Dim MStufe As String = ""
            Dim Frist As Integer

            ' Picks the stage text by the dunning record's MKey and Stufe; only the first match is
            ' used, and with no match the texts stay empty and Frist stays 0.
            StmTag.RowFilter = "MS=" & dR("MKey").ToString & " and Stufe=" & dR("Stufe").ToString

            If StmTag.Count > 0 Then
                Kopf = get_DataRow_Text(StmTag(0).Row, "Kopf")
                Fuss = get_DataRow_Text(StmTag(0).Row, "Fuss")
                MStufe = get_DataRow_Text(StmTag(0).Row, "Mahnstufe")
                Frist = CInt(get_DataRow_Long(StmTag(0).Row, "Frist"))
                ' A zero deadline in the stage table is treated as unset and replaced by 6.
                If Frist = 0 Then Frist = 6
            End If

            TxT.PlatzhalterFill(T, "Kopftext", Kopf, False, False)
            TxT.PlatzhalterFill(T, "Fusstext", Fuss, False, False)
            TxT.PlatzhalterFill(T, "Mahnstufe", MStufe, False, False)

            If Not IsNothing(dtAkt) Then
                ' The final deadline is the dunning date advanced by Frist through
                ' DateAddRangeWorkday, e.g. a stage stored with Frist 0 uses 6.
                TxT.PlatzhalterFill(T, "UltimatumMahn", CStr(DateAddRangeWorkday(dtAkt, Frist)), False, False)
            End If

            With T.Tables

                ' Table 99 is optional; templates without it get no amount listing.
                If Not .GetItem(99) Is Nothing Then
                    Dim TListe As Table = .GetItem(99)
                    Dim BruttoBetrag As Double = cDBeleg.Brutto

                    ' Row 1 always shows the invoice gross amount; the rows below depend on
                    ' TypeListingTable, and any value other than 0, 1 or 2 leaves only row 1
                    ' filled.
                    TListe.Cells.GetItem(1, 3).Text = Format(BruttoBetrag, "n")
                    If TypeListingTable = 0 Then
                        ' Layout 0 has four rows: row 2 sums all four payment kinds, e.g. ZE 100,
                        ' ZESk 2, ZEA 0, ZEM 5 gives 107; row 3 is fees plus interest; row 4 is
                        ' the open amount.
                        TListe.Cells.GetItem(2, 3).Text = Format(get_DataRow_Double(dR, "ZE") + get_DataRow_Double(dR, "ZESk") + get_DataRow_Double(dR, "ZEA") + get_DataRow_Double(dR, "ZEM"), "n")
                        TListe.Cells.GetItem(3, 3).Text = Format(get_DataRow_Double(dR, "MGeb") + get_DataRow_Double(dR, "MZins"), "n")
                        TListe.Cells.GetItem(4, 3).Text = Format(get_DataRow_Double(dR, "OP"), "n")
                    ElseIf TypeListingTable = 1 Then
                        TListe.Cells.GetItem(2, 3).Text = Format(get_DataRow_Double(dR, "ZE") + get_DataRow_Double(dR, "ZESk") + get_DataRow_Double(dR, "ZEA") + get_DataRow_Double(dR, "ZEM"), "n")
                        ' Layout 1 keeps the summed payments but splits fees and interest into
                        ' rows 3 and 4, moving the open amount to row 5.
                        TListe.Cells.GetItem(3, 3).Text = Format(get_DataRow_Double(dR, "MGeb"), "n")
                        TListe.Cells.GetItem(4, 3).Text = Format(get_DataRow_Double(dR, "MZins"), "n")
                        TListe.Cells.GetItem(5, 3).Text = Format(get_DataRow_Double(dR, "OP"), "n")
                    ElseIf TypeListingTable = 2 Then
                        ' Layout 2 lists ZE, ZESk and ZEA separately and leaves ZEM out of the
                        ' fixed rows.
                        TListe.Cells.GetItem(2, 3).Text = Format(get_DataRow_Double(dR, "ZE"), "n")
                        TListe.Cells.GetItem(3, 3).Text = Format(get_DataRow_Double(dR, "ZESk"), "n")
                        TListe.Cells.GetItem(4, 3).Text = Format(get_DataRow_Double(dR, "ZEA"), "n")
                        TListe.Cells.GetItem(5, 3).Text = Format(get_DataRow_Double(dR, "MGeb"), "n")
                        TListe.Cells.GetItem(6, 3).Text = Format(get_DataRow_Double(dR, "MZins"), "n")
                        TListe.Cells.GetItem(7, 3).Text = Format(get_DataRow_Double(dR, "OP"), "n")

                        ' ZEM is added only when the column is not DBNull: txTableAddRow adds a
                        ' row at position 4, then row 5 receives the ZEM amount and its label in
                        ' column 2.
                        If Not dR.IsNull("ZEM") Then
                            TxT.txTableAddRow(T, TListe, 4)
                            TListe.Cells.GetItem(5, 3).Text = Format(get_DataRow_Double(dR, "ZEM"), "n")
                            TListe.Cells.GetItem(5, 2).Text = "bereits erstattete Mahnkosten:"
                        End If

                    End If
                End If

            End With

            cDBeleg = Nothing

            cAdr = Nothing

            Return True
        Catch ex As Exception

            ' Marks the letter itself with the failing invoice number, so the problem is visible
            ' in the printed output.
            TxT.PlatzhalterFill(T, "Anschrift", "Fehler: RNR " & FID.ToString, False, False)

            Return False
        End Try
    End Function

#End Region

#Region "Liste Kassenjournal"
    ''' <summary>
    ''' Builds the cash journal document, fills it and shows the preview. SEin and SAus must convert
    ''' with CDbl, while AB and EB are only formatted. A date in JTag limits the listing to that
    ''' day, and showKontoBez is passed on to the account lookup.
    ''' </summary>
    Public Sub druckKassenJournal(ByVal dtK As DataTable, ByVal strZR As String, ByVal strMSchl As String, ByVal AB As String, ByVal EB As String, _
                                  ByVal SEin As String, ByVal SAus As String, ByVal TblSK As DataTable, Optional ByVal JTag As Object = Nothing, Optional ByVal showKontoBez As Boolean = False)
        Try
            Dim TL As Table
            Dim cD As New clsDruck(sdsDeclarations.typDruckBeleg.Kassenjournal, False, False)
            ' Without table 99 only a message is shown; the placeholders below are still filled
            ' and the preview still opens.
            If IsNothing(cD.T.Tables.GetItem(99)) Then
                Stg.sdsMessage("Die Vorlage enthält keine Tabelle für die Auflistung.", MsgBoxStyle.Exclamation, Nothing)
            Else

                Dim cData As New DataView(dtK)
                Dim TSK As Table = cD.T.Tables.GetItem(99)
                Dim CJL As New ElroVio.priveVio.PrintOut.CashJournalListing(TSK)

                ' SeparatTables and PrintTax come from CashJournalListing built on table 99 and
                ' select which of the four fill helpers runs.
                If Not CJL.SeparatTables Then
                    If IsDate(JTag) Then
                        ' The day filter puts convertDatumSQL's text between # delimiters, as
                        ' DataView filter expressions require for dates.
                        cData.RowFilter = "Datum=#" & convertDatumSQL(JTag) & "#"
                    End If
                    TL = TSK
                    ' The input position must be in row 2, the first data row, because the fill
                    ' helpers insert rows with Rows.Add relative to the current position.
                    cD.T.Selection.Start = TL.Cells.GetItem(2, 1).Start

                    If cData.Count > 0 Then
                        If CJL.PrintTax Then
                            KassenJournalFillInOutTax(cData, TSK, CDbl(SEin), CDbl(SAus), showKontoBez, TblSK)
                        Else
                            KassenJournalFillInOut(cData, TSK, CDbl(SEin), CDbl(SAus), showKontoBez, TblSK)
                        End If
                    Else
                        ' With no bookings, the sample rows are emptied instead of filled.
                        KassenJournalClear(TSK)
                    End If
                    TL = Nothing

                Else
                    If IsDate(JTag) Then
                        ' In separate mode, rows with Ausgabe = 0 count as income and go to table
                        ' 99; rows with Ausgabe > 0 go to table 98 below, so rows with a negative
                        ' Ausgabe appear in neither table.
                        cData.RowFilter = "Ausgabe = 0 and Datum=#" & convertDatumSQL(JTag) & "#"
                    Else
                        cData.RowFilter = "Ausgabe = 0"
                    End If

                    TL = TSK 'TblPositionen
                    cD.T.Selection.Start = TL.Cells.GetItem(2, 1).Start

                    If cData.Count > 0 Then
                        If CJL.PrintTax Then
                            KassenJournalFillTax(cData, TSK, CDbl(SEin), showKontoBez, TblSK, "Einnahme")
                        Else
                            KassenJournalFill(cData, TSK, CDbl(SEin), showKontoBez, TblSK, "Einnahme")
                        End If
                    Else
                        KassenJournalClear(TSK)
                    End If

                    TL = Nothing

                    ' Table 98 must exist in this mode; if it is missing, Cells.GetItem throws,
                    ' the outer handler shows the message, and the preview is never displayed.
                    Dim TLA As Table = cD.T.Tables.GetItem(98)

                    If IsDate(JTag) Then
                        cData.RowFilter = "Ausgabe > 0 and Datum=#" & convertDatumSQL(JTag) & "#"
                    Else
                        cData.RowFilter = "Ausgabe > 0"
                    End If
                    TL = TLA 'SchlussTbl
                    cD.T.Selection.Start = TL.Cells.GetItem(2, 1).Start

                    If cData.Count > 0 Then
                        If CJL.PrintTax Then
                            ' The expense total SAus is passed as the sum parameter, so it lands
                            ' in column 3 of table 98's totals row.
                            KassenJournalFillTax(cData, TLA, CDbl(SAus), showKontoBez, TblSK, "Ausgabe")
                        Else
                            KassenJournalFill(cData, TLA, CDbl(SAus), showKontoBez, TblSK, "Ausgabe")
                        End If
                    Else
                        KassenJournalClear(TLA)
                    End If

                    TL = Nothing

                End If
            End If
            TxT.PlatzhalterFill(cD.T, "Zeitraum", strZR, False, True)
            TxT.PlatzhalterFill(cD.T, "Anfangsbestand", convertFormatWährung(AB), False, False)
            TxT.PlatzhalterFill(cD.T, "Endbestand", convertFormatWährung(EB), False, False)
            TxT.PlatzhalterFill(cD.T, "MSchl", strMSchl, False, False)
            TxT.PlatzhalterFill(cD.T, "Einnahmen", convertFormatWährung(SEin), False, False)
            TxT.PlatzhalterFill(cD.T, "Ausgaben", convertFormatWährung(SAus), False, False)
            ' The balance is income minus expenses, not EB minus AB, e.g. SEin "1500" and SAus
            ' "400" give 1100 before currency formatting.
            Dim strSaldo As String = CStr(CDbl(SEin) - CDbl(SAus))
            TxT.PlatzhalterFill(cD.T, "Saldo", convertFormatWährung(strSaldo), False, False)

            With cD.frmD
                ' The preview is made visible only after all tables and placeholders are filled.
                .setUserZoomfactor()
                .Visible = True
            End With


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Empties every column of rows 2 and 3, the template's sample rows; errors are shown, not
    ''' rethrown.
    ''' </summary>
    Private Sub KassenJournalClear(ByVal e As Table)
        Try
            With e
                For p As Integer = 1 To .Columns.Count
                    .Cells.GetItem(2, p).Text = ""
                    .Cells.GetItem(3, p).Text = ""
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Writes income and expenses side by side in one table. It adds Count-1 rows after the current
    ''' row, so 3 bookings add 2 rows and fill rows 2 to 4, with the totals row moved to the end.
    ''' </summary>
    Private Sub KassenJournalFillInOut(ByVal cData As DataView, ByVal e As Table, ByVal sumIn As Double, ByVal sumOut As Double, ByVal KontoCaption As Boolean, ByVal SK As DataTable)
        Try
            With e
                .Rows.Add(TableAddPosition.After, cData.Count - 1)


                For p As Integer = 0 To cData.Count - 1
                    .Cells.GetItem(p + 2, 1).Text = Format(cData(p).Item("Datum"), "d")
                    .Cells.GetItem(p + 2, 2).Text = CStr(cData(p).Item("Beleg"))
                    .Cells.GetItem(p + 2, 3).Text = Format(cData(p).Item("Einnahme"), "N")
                    .Cells.GetItem(p + 2, 4).Text = Format(cData(p).Item("Ausgabe"), "N")
                    .Cells.GetItem(p + 2, 5).Text = get_SachkontoFromID(get_DataRow_Long(cData(p).Row, "Konto"), KontoCaption, SK)
                    .Cells.GetItem(p + 2, 6).Text = get_DataRow_Text(cData(p).Row, "Buchungstext")

                Next
                ' The totals go into the last row, which relies on the totals row following all
                ' inserted data rows.
                .Cells.GetItem(.Rows.Count, 3).Text = Format(sumIn, "N")
                .Cells.GetItem(.Rows.Count, 4).Text = Format(sumOut, "N")

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Liste Kassenjournal")
        End Try
    End Sub

    ''' <summary>
    ''' Tax variant of the combined listing, adding a tax amount and a rate column, which moves the
    ''' account and text to columns 7 and 8.
    ''' </summary>
    Private Sub KassenJournalFillInOutTax(ByVal cData As DataView, ByVal e As Table, ByVal sumIn As Double, ByVal sumOut As Double, ByVal KontoCaption As Boolean, ByVal SK As DataTable)
        Try
            With e
                .Rows.Add(TableAddPosition.After, cData.Count - 1)


                For p As Integer = 0 To cData.Count - 1
                    .Cells.GetItem(p + 2, 1).Text = Format(cData(p).Item("Datum"), "d")
                    .Cells.GetItem(p + 2, 2).Text = CStr(cData(p).Item("Beleg"))
                    .Cells.GetItem(p + 2, 3).Text = Format(cData(p).Item("Einnahme"), "N")
                    .Cells.GetItem(p + 2, 4).Text = Format(cData(p).Item("Ausgabe"), "N")
                    ' There is a single tax column: UST when it is non-zero, otherwise VST, so a
                    ' row with both zero shows the VST value 0.
                    If cData(p).Item("UST") <> 0 Then
                        .Cells.GetItem(p + 2, 5).Text = Format(cData(p).Item("UST"), "N")
                    Else
                        .Cells.GetItem(p + 2, 5).Text = Format(cData(p).Item("VST"), "N")
                    End If
                    ' The rate is shown with a percent sign, e.g. 19 becomes 19.00% under an
                    ' English culture.
                    .Cells.GetItem(p + 2, 6).Text = Format(cData(p).Item("MWST"), "N") & "%"
                    .Cells.GetItem(p + 2, 7).Text = get_SachkontoFromID(get_DataRow_Long(cData(p).Row, "Konto"), KontoCaption, SK)
                    .Cells.GetItem(p + 2, 8).Text = get_DataRow_Text(cData(p).Row, "Buchungstext")

                Next
                .Cells.GetItem(.Rows.Count, 3).Text = Format(sumIn, "N")
                .Cells.GetItem(.Rows.Count, 4).Text = Format(sumOut, "N")

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Liste Kassenjournal")
        End Try
    End Sub


    ''' <summary>
    ''' Fills a one-direction table where ColName picks the Einnahme or Ausgabe column; sumIn is the
    ''' total for whichever direction is passed.
    ''' </summary>
    Private Sub KassenJournalFill(ByVal cData As DataView, ByVal e As Table, ByVal sumIn As Double, ByVal KontoCaption As Boolean, ByVal SK As DataTable, ByVal ColName As String)
        Try
            With e
                .Rows.Add(TableAddPosition.After, cData.Count - 1)


                For p As Integer = 0 To cData.Count - 1
                    .Cells.GetItem(p + 2, 1).Text = Format(cData(p).Item("Datum"), "d")
                    .Cells.GetItem(p + 2, 2).Text = CStr(cData(p).Item("Beleg"))
                    .Cells.GetItem(p + 2, 3).Text = Format(cData(p).Item(ColName), "N")

                    .Cells.GetItem(p + 2, 4).Text = get_SachkontoFromID(get_DataRow_Long(cData(p).Row, "Konto"), KontoCaption, SK)
                    .Cells.GetItem(p + 2, 5).Text = get_DataRow_Text(cData(p).Row, "Buchungstext")

                Next
                .Cells.GetItem(.Rows.Count, 3).Text = Format(sumIn, "N")

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Liste Kassenjournal")
        End Try
    End Sub

    ''' <summary>
    ''' Tax variant of the one-direction listing, with tax in column 4, rate in column 5, account in
    ''' column 6 and text in column 7.
    ''' </summary>
    Private Sub KassenJournalFillTax(ByVal cData As DataView, ByVal e As Table, ByVal sumIn As Double, ByVal KontoCaption As Boolean, ByVal SK As DataTable, ByVal ColName As String)
        Try
            With e
                .Rows.Add(TableAddPosition.After, cData.Count - 1)


                For p As Integer = 0 To cData.Count - 1
                    .Cells.GetItem(p + 2, 1).Text = Format(cData(p).Item("Datum"), "d")
                    .Cells.GetItem(p + 2, 2).Text = CStr(cData(p).Item("Beleg"))
                    .Cells.GetItem(p + 2, 3).Text = Format(cData(p).Item(ColName), "N")
                    ' Income rows show UST and expense rows show VST.
                    If ColName = "Einnahme" Then
                        .Cells.GetItem(p + 2, 4).Text = Format(cData(p).Item("UST"), "N")
                    Else
                        .Cells.GetItem(p + 2, 4).Text = Format(cData(p).Item("VST"), "N")
                    End If
                    .Cells.GetItem(p + 2, 5).Text = Format(cData(p).Item("MWST"), "N") & "%"
                    .Cells.GetItem(p + 2, 6).Text = get_SachkontoFromID(get_DataRow_Long(cData(p).Row, "Konto"), KontoCaption, SK)
                    .Cells.GetItem(p + 2, 7).Text = get_DataRow_Text(cData(p).Row, "Buchungstext")

                Next
                ' Only the amount column of the totals row is written; the tax columns get no
                ' total.
                .Cells.GetItem(.Rows.Count, 3).Text = Format(sumIn, "N")

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Liste Kassenjournal")
        End Try

    End Sub


#End Region


End Module
