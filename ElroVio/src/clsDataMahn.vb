' Builds, loads and saves dunning notices (reminders) for invoices, working on the "OPMahn" table
' in the inherited DataSet1 and on the dunning settings tables in Stg.cdFaktura. The constructor
' picks a data range, and that range decides which reminders are loaded. create_Mahnung relies on
' whatever is loaded at that point: it takes the highest stage, the accrued fees and interest and
' the last reminder date from those rows, builds the next reminder row and saves it through
' speichernDatenMahn. The rwR/iAktuell pair is shared state: iAktuell = -1 marks rwR as a new row
' that saving must add to the table first. The view and total properties only read the tables
' already loaded.
Imports ElroVio.sdsDeclarations
Imports ElroVio.sdsFunctions
Imports ElroVio.ModPublic

Public Class clsDataMahn
    Inherits clsDataOperator
    Private Jahr As Integer
    Private Monat As Integer
    ''' <summary>
    ''' The current reminder row. create_Mahnung sets it to a new row, and the constructor sets it
    ''' to the row whose MID matches.
    ''' </summary>
    Private rwR As DataRow
    ''' <summary>
    ''' Data range chosen in the constructor. It decides which query loadDatenMahn(Val) builds.
    ''' </summary>
    Private dR As sdsDeclarations.typDataRange
    Private blDSNeu As Boolean
    ''' <summary>
    ''' Position of rwR in the table. -1 means rwR has not been added yet, so speichernDatenMahn
    ''' adds it before saving.
    ''' </summary>
    Private iAktuell As Integer
    Private strID As String
    ''' <summary>
    ''' Workflow key given to the constructor. Only the idARF range uses it, to build its query.
    ''' </summary>
    Private WorkflowID As Long = 0
    Private Property ZEFID As Long
    ''' <summary>
    ''' The WorkflowID parameter hides the field of the same name. A numeric value switches the
    ''' function to workflow mode: accrued fees and interest come from the database, and the
    ''' reminder is booked against the workflow's latest invoice. Returns an error text, an empty
    ''' string, or the result of checkStatusRechnung.
    ''' </summary>
    Public Function create_Mahnung(FID As Long, KLID As String, GesamtPreis As Double, _
                                   MKey As String, MDatum As Date, WorkflowID As Object) As String
        Dim intLetzteMahnstufe As Integer
        Try
            ' Highest stage among the reminders currently loaded, or 0 if none are loaded. The
            ' caller must have loaded this invoice's reminders first.
            intLetzteMahnstufe = letzteMahnstufe
            Dim dvMahnstufen As New DataView(Stg.cdFaktura.DataSet1.Tables("StmMahnStufen"))
            Dim rwM As DataRowView
            With dvMahnstufen
                ' Keeps the configured stages of this procedure from the current stage upwards.
                ' Example: stages 1, 2 and 3 with a current stage of 2 leave 2 and 3, sorted in
                ' that order.
                .RowFilter = "MS=" + MKey + " and Stufe >=" + intLetzteMahnstufe.ToString
                .Sort = "Stufe"
                If .Count = 0 Then
                    Return "R-Nr: " + FID.ToString + "! Prüfen Sie die Einstellungen zum Mahnverfahren " & _
                                    "in den Kunden-Stammdaten."
                End If
                ' With no reminder yet, the lowest configured stage's fee is used and the stage is
                ' numbered 1. Otherwise Item(1) is the level above the current one, and the stage
                ' number goes up by one. When only one row is left, the top stage is repeated and
                ' the number stays the same.
                If intLetzteMahnstufe = 0 Then
                    rwM = .Item(0)
                    intLetzteMahnstufe = 1
                Else
                    If .Count > 1 Then
                        rwM = .Item(1)
                        intLetzteMahnstufe += 1
                    Else
                        rwM = .Item(0)
                    End If
                End If
            End With
            Dim dblGesamtMahnung As Double
            Dim dblGesamtZins As Double
            ' The date of the most recent earlier reminder is read before the new row exists.
            ' Interest is later counted in days from this date.
            Dim dtLetztesMahnDatum As Object = TableMahnungen.Compute("max(Datum)", "")
            If IsNumeric(WorkflowID) Then
                dblGesamtMahnung = getExecuteDouble(SQLEngine.IARF.DataIARF.SummaryMAHNGebValue(CLng(WorkflowID)), 0, True)
                dblGesamtZins = getExecuteDouble(SQLEngine.IARF.DataIARF.SummaryMAHNZinsValue(CLng(WorkflowID)), 0, True)
            Else
                ' Without a workflow, the accrued totals are the sums over all loaded OPMahn rows.
                dblGesamtMahnung = GesamtGebühr
                dblGesamtZins = GesamtZins
            End If
            Dim dblMahnSatz As Double = 0
            Dim lngFIDNeu As Long = FID
            '### Neuer Datensatz ########################################################################
            rwR = DataSet1.Tables("OPMahn").NewRow
            ' Marks rwR as new, so speichernDatenMahn adds it to the table before saving.
            iAktuell = -1
            If IsNumeric(WorkflowID) Then
                ' In workflow mode, payments are read for the workflow's latest invoice, and that
                ' invoice's FID is stored in the new row.
                lngFIDNeu = getExecuteLong(SQLEngine.SQLStrings.InvoiceLastARFID(CLng(WorkflowID)), 0, True)
            End If
            Dim clsZE As New clsDataZE(sdsDeclarations.typDataRange.idRechnung, lngFIDNeu, "", 0)
            Dim dblOPZE As Double = clsZE.GesamtZE(True)
            Dim dblZESkonto As Double = clsZE.GesamtSkonto
            Dim dblAusbuchung As Double = clsZE.GesamtAusbuchung
            Dim dblZahlungMahngebühr As Double = clsZE.GesamtZahlungMahnkosten
            ' The address comes from the invoice itself. If that is empty, the customer's address
            ' is used, preferring a PO box.
            Dim clsFB As New clsDataFBeleg(clsDataFBeleg.typFilter.Einzelbeleg, clsFakturaBaseData.TableFakturaModul.R, FID, 0, 0, 0)
            Dim strAdress As String
            If clsFB.Anschrift <> "" Then
                strAdress = clsFB.Anschrift
            Else
                Dim clsAD As New clsAdress(clsFB.IDKunde, -1)
                strAdress = clsAD(sdsDeclarations.typAnschrift.Postfach_bevorzugt)
            End If
            rwR("Anschrift") = strAdress
            ' In workflow mode ARFID keeps the original invoice while FID holds the newer one. The
            ' MahnFID column shows ARFID when it is set, otherwise FID.
            If IsNumeric(WorkflowID) Then rwR("ARFID") = FID
            rwR("FID") = lngFIDNeu
            rwR("MKey") = MKey
            rwR("Stufe") = intLetzteMahnstufe
            ' The date is stored as a short date string.
            rwR("Datum") = Format(MDatum, "d")
            rwR("Zins") = 0
            rwR("Geb") = rwM("Betrag")
            Dim dvMVZinsstufe As New DataView(Stg.cdFaktura.DataSet1.Tables("StmMahnverfahren"))
            With dvMVZinsstufe
                ' The first procedure row with a non-zero ZinsStufe sets the stage from which
                ' default interest is charged.
                .RowFilter = "MS=" + MKey + " and ZinsStufe <>0"
                If .Count > 0 Then
                    If intLetzteMahnstufe >= .Item(0)("ZinsStufe") Then
                        dblMahnSatz = CFG.Globale.MahnVerzugszins
                        '### Zinsbetrag berechnen
                        If dblMahnSatz > 0 Then
                            Dim dvZinsMahnungen As New DataView(TableMahnungen)
                            dvZinsMahnungen.RowFilter = "Stufe=" + CStr(.Item(0)("ZinsStufe"))
                            ' Interest is charged only when a reminder at the interest stage
                            ' already exists and a valid last reminder date is known. Example:
                            ' open 1000, 30 days since the last reminder, rate 5 gives 1000 / 364
                            ' × 30 / 100 × 5 ≈ 4.12.
                            If dvZinsMahnungen.Count > 0 Then
                                If IsDate(dtLetztesMahnDatum) Then
                                    rwR("Zins") = (GesamtPreis + dblGesamtMahnung + dblGesamtZins _
                                                   - (dblOPZE + dblAusbuchung + dblZESkonto + dblZahlungMahngebühr)) / 364 _
                                                   * DateDiff(DateInterval.Day, CDate(dtLetztesMahnDatum), MDatum) / 100 * dblMahnSatz
                                End If
                            End If
                        End If
                    End If
                End If
            End With
            '--- Berechnung der gesamten Mahnung und Zinsen bis zu dem Mahnlauf
            rwR("Satz") = dblMahnSatz
            '--- Gesamtbetrag nicht ausgeglichen = GesamtPreis
            '--- Aufgelaufene Gebühren = dblGesamtMahnung
            dblGesamtMahnung += rwR("Geb")
            '--- Aufgelaufene Zinsen = dblGesamtZins
            dblGesamtZins += rwR("Zins")
            ' The open amount is the invoice total plus all fees and interest, this reminder's
            ' included, minus payments, discounts, write-offs and payments made on dunning fees.
            rwR("OP") = GesamtPreis + dblGesamtMahnung + dblGesamtZins - (dblOPZE + dblZESkonto + dblAusbuchung + dblZahlungMahngebühr)
            rwR("MGeb") = dblGesamtMahnung
            rwR("MZins") = dblGesamtZins
            '--- Zahleingänge
            rwR("ZE") = dblOPZE
            rwR("ZESk") = dblZESkonto
            rwR("ZEA") = dblAusbuchung
            rwR("ZEM") = dblZahlungMahngebühr
            speichernDatenMahn()
            '### Neue Rechnung zusätzlich erstellt ################################################
            If IsNumeric(WorkflowID) AndAlso lngFIDNeu <> FID Then Return ""
            Return checkStatusRechnung(FID)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mahnung erstellen")
            ' On any error a message is shown and "Fehler: " with the invoice FID is returned
            ' instead of throwing.
            Return "Fehler: " + FID.ToString
        End Try
    End Function
    ''' <summary>
    ''' Loads the open-items list "OPL" and the dunning proposal list "R" for the proposal-list
    ''' range. Both get the formatted-number columns.
    ''' </summary>
    Private Sub loadOPLMVL()
        Try
            loadDaten("OPL", SQLEngine.FAKTURA.DataFAKTURA.OPL(False), False)
            loadDaten("R", SQLEngine.FAKTURA.DataFAKTURA.MVL, False)
            AddInvoiceCalcedColumns("R")
            AddInvoiceCalcedColumns("OPL")
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mahnvorschlagsliste")
        End Try
    End Sub
    ''' <summary>
    ''' Reloads "OPMahn" for the current data range, using Val as a date or as an ID depending on
    ''' the range. If no query is built, for example for fürDatum without Val, the table is left as
    ''' it was.
    ''' </summary>
    Public Sub loadDatenMahn(Optional ByVal Val As Object = Nothing)
        Dim strSQL As String, strWhere As String, strAnzFields As String
        Try
            strSQL = ""
            ' For fürMonat a missing Val means the stored month and year are used. The constructor
            ' sets these to today's month and year.
            If dR = sdsDeclarations.typDataRange.fürMonat Then
                If Not Val = Nothing Then
                    Monat = Month(CDate(Val))
                    Jahr = Year(CDate(Val))
                End If
                strSQL = "select * from OPMahn where month(Datum)=" + Monat.ToString + " and year(Datum)=" + Jahr.ToString
            ElseIf dR = sdsDeclarations.typDataRange.abMonat Then
                Monat = Month(CDate(Val))
                Jahr = Year(CDate(Val))
                strWhere = SQLEngine.SQLDate.VergleichDatum("Datum", CDate(Val), typVergleich.GrößerGleich)
                strSQL = "select * from OPMahn where " + strWhere
            ElseIf dR = typDataRange.fürDatum Then
                If Not Val Is Nothing Then
                    strAnzFields = ""
                    If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                        strAnzFields = "OPMahn.*, RNR, YNR, KLID, Kunde" + _
                            " from OPMahn inner join R on iif(OPMahn.ARFID is null, OPMahn.FID, OPMahn.ARFID) = R.FID"
                    ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                        strAnzFields = "OPMahn.*, RNR, YNR, KLID, Kunde" + _
                            " from OPMahn inner join R on ifnull(OPMahn.ARFID,OPMahn.FID) = R.FID"
                    Else
                        strAnzFields = "OPMahn.*, RNR, YNR, KLID, Kunde" + _
                            " from OPMahn inner join R on isnull(OPMahn.ARFID,OPMahn.FID) = R.FID"
                    End If
                    strSQL = "select " + strAnzFields + _
                        " where " + SQLEngine.SQLDate.VergleichDatum("OPMahn.Datum", CDate(Val), typVergleich.Gleich)
                End If
            ElseIf dR = typDataRange.idZahlung Then
                strSQL = "select * from OPMahn where MID=" + CLng(Val).ToString
            ElseIf dR = typDataRange.idRechnung Or dR = typDataRange.MahnVorschlagsListe Then
                strSQL = "select * from OPMahn where FID=" + CLng(Val).ToString + " order by Datum desc"
            ElseIf dR = typDataRange.idARF Then
                strSQL = SQLEngine.SQLStrings.MahnListeARF(WorkflowID, CLng(Val))
            End If
            If strSQL <> "" Then
                clear_Table("OPMahn")
                loadDaten("OPMahn", strSQL, False)
                AddInvoiceCalcedColumns("OPMahn")
                ' An empty result resets iAktuell, so a later save treats rwR as a new row.
                If DataSet1.Tables("OPMahn").Rows.Count = 0 Then iAktuell = -1
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mahndaten laden")
        End Try
    End Sub
    ''' <summary>
    ''' Loads all reminders of one invoice, newest first. IsARF selects whether the invoice is
    ''' matched by ARFID or by FID.
    ''' </summary>
    Public Sub loadDatenMahn(ByVal FID As Long, ByVal IsARF As Boolean)
        Try
            clear_Table("OPMahn")
            If IsARF Then
                loadDaten("OPMahn", "select * from OPMahn where ARFID=" + FID.ToString + " order by Datum desc", False)
            Else
                loadDaten("OPMahn", "select * from OPMahn where FID=" + FID.ToString + " order by Datum desc", False)
            End If
            AddInvoiceCalcedColumns("OPMahn")
            If DataSet1.Tables("OPMahn").Rows.Count = 0 Then iAktuell = -1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Set as a side effect by getLastMahnDatum when a reminder date exists.
    ''' </summary>
    Public lastMahnDatum As Date
    ''' <summary>
    ''' Fills "MD" with each distinct reminder date of the year, grouped so that each dunning run
    ''' appears once. viewMahnDatumListe returns these rows.
    ''' </summary>
    Public Sub loadDatumMahnlauf(ByVal Jahr As Integer)
        Dim strSQL As String
        Try
            clear_Table("MD")
            strSQL = "select Datum from OPMahn where year(Datum)=" + Jahr.ToString + " group by Datum"
            loadDaten("MD", strSQL, False)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Liste Mahnläufe")
        End Try
    End Sub
    ''' <summary>
    ''' Returns a display text for the newest reminder date in the whole OPMahn table. With no
    ''' reminders the maximum is not a date, so an empty string is returned and lastMahnDatum keeps
    ''' its value.
    ''' </summary>
    Public Function getLastMahnDatum() As String
        Try
            Dim vDatum As Object
            vDatum = getExecuteVal("select max(Datum) from OPMahn", True)
            If IsDate(vDatum) Then
                lastMahnDatum = CDate(vDatum)
                Return "Letzte Mahnung am: " + lastMahnDatum.ToShortDateString
            Else
                Return ""
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return "-Fehler-"
        End Try
    End Function
    Public Function getOPDataRechnung(ByVal FID As Long) As DataRow
        Try
            clear_Table("opsingle")
            ' Loads the dunning status of one invoice into "opsingle". Returns its first row, or
            ' Nothing if nothing is found or an error occurs.
            loadDaten("opsingle", SQLEngine.FAKTURA.DataFAKTURA.InvoiceDunStatus(FID), False)
            If DataSet1.Tables("opsingle").Rows.Count > 0 Then
                Return DataSet1.Tables("opsingle").Rows(0)
            Else
                Return Nothing
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns False when the invoice already has a reminder dated today or later, and True
    ''' otherwise. True is also returned after an error.
    ''' </summary>
    Public Function checkRechnungMahnungEinzeln(FID As Long) As Boolean
        Try
            Dim vMID As Object = getExecuteVal("select MID from OPMahn where FID=" + FID.ToString + " and " + _
                                               SQLEngine.SQLDate.VergleichDatum("Datum", Today, typVergleich.GrößerGleich), True)
            If IsNumeric(vMID) Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Letztes Mahnungsdatum prüfen")
            Return True
        End Try
    End Function
    Public Sub speichernDatenMahn(Optional ByVal strTBL As String = "OPMahn")
        Try
            CursorCurrentWait()
            ' The new row is added only when iAktuell is -1. A row found by the constructor or
            ' loaded from the database is already in the table.
            If iAktuell = -1 And rwR IsNot Nothing Then DataSet1.Tables(strTBL).Rows.Add(rwR)
            speichern(strTBL, "MID", True)
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Saves changes made in the proposal list "R", for example through the editable viewMVL.
    ''' </summary>
    Public Sub speichernMVL()
        Try
            Cursor.Current = Cursors.WaitCursor
            speichern("R", "MID", True)
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Sub setMahnStatusRechnung(FID As Long, val As Integer)
        Try
            ' Writes the given dunning status into column M of the invoice row.
            executeCommand("update R set M=" + val.ToString + " where FID=" + FID.ToString, True)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Adds computed columns to a loaded table. The Contains checks stop a column from being added
    ''' twice when the table is loaded again.
    ''' </summary>
    Private Sub AddInvoiceCalcedColumns(TBLName As String)
        Try
            With DataSet1.Tables(TBLName)
                If TBLName = "OPMahn" And Not .Columns.Contains("MahnFID") Then
                    ' MahnFID shows the original invoice for workflow reminders (ARFID) and FID
                    ' for the others.
                    .Columns.Add("MahnFID", GetType(Long), "isnull(ARFID,FID)")
                End If
                Dim inf = CFG.Globale.BelegNrFormatFaktura
                ' Formatted invoice-number columns are added only when the invoice-number format
                ' is enabled for invoices, is used in lists, and uses computed columns. Each one
                ' is added only if its source column exists.
                If inf.R And inf.UseInLists And inf.ListFormattingModel = ElroVio.sdsConfiguration.InvoiceNumberFormat.ListFormatting.CalcedColumn Then
                    If Not .Columns.Contains("FIDF") Then .Columns.Add("FIDF", GetType(String), inf.ToColumnFormatExpression("FID"))
                    If .Columns.Contains("YNR") And Not .Columns.Contains("JNR") Then .Columns.Add("JNR", GetType(String), inf.ToColumnFormatExpression("YNR"))
                    If .Columns.Contains("RNR") And Not .Columns.Contains("RNRF") Then .Columns.Add("RNRF", GetType(String), inf.ToColumnFormatExpression("RNR"))
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the month and year to today, then loads data for the range. For the proposal list, OPL
    ''' and R are loaded. For fürDatum only the last reminder date is read. For every other range
    ''' loadDatenMahn(Val) is called.
    ''' </summary>
    Public Sub New(ByVal dR As sdsDeclarations.typDataRange, Optional ByVal Val As Object = Nothing, _
                   Optional ByVal MID As String = "", Optional ByVal WorkFlow As Long = 0)
        Try
            Monat = Month(Today)
            Jahr = Year(Today)
            Me.dR = dR
            WorkflowID = WorkFlow
            If dR = sdsDeclarations.typDataRange.MahnVorschlagsListe Then
                loadOPLMVL()
            ElseIf dR = sdsDeclarations.typDataRange.fürDatum Then
                getLastMahnDatum()
            Else
                loadDatenMahn(Val)
            End If
            strID = MID
            ' Looks for the reminder with the given MID and makes it rwR. iAktuell then holds its
            ' index, so saving will not add it again. If no row matches, rwR stays unset.
            If MID <> "" Then
                With DataSet1.Tables("OPMahn")
                    If .Rows.Count > 0 Then
                        For iAktuell = 0 To .Rows.Count - 1
                            If .Rows(iAktuell)("MID") = MID Then
                                rwR = .Rows(iAktuell)
                                Exit For
                            End If
                        Next
                    End If
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    '### Gebühr+Zins aller Mahnungen bis zum Beleg mit einer bestimmten MID
    Public ReadOnly Property GesamtZinsPlusGebühr(Optional ByVal bisMID As Integer = 0) As Double
        Get
            Dim vGebühr As Object = Nothing
            Dim dblSummeZinsPlusGeb As Double = 0
            Dim dvMahnung As DataView
            Dim strFilter As String = ""
            Try
                dvMahnung = New DataView(DataSet1.Tables("OPMahn"))
                If bisMID > 0 Then
                    With dvMahnung
                        .RowFilter = "MID=" + bisMID.ToString
                        If .Count > 0 Then strFilter = "Stufe<=" + CStr(.Item(0)("Stufe"))
                    End With
                End If
                vGebühr = DataSet1.Tables("OPMahn").Compute("sum(Zins)", strFilter)
                If IsNumeric(vGebühr) Then dblSummeZinsPlusGeb = vGebühr
                vGebühr = DataSet1.Tables("OPMahn").Compute("sum(Geb)", strFilter)
                If IsNumeric(vGebühr) Then dblSummeZinsPlusGeb += vGebühr
                Return dblSummeZinsPlusGeb
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 0
            End Try
        End Get
    End Property
    '### Zins aller Mahnungen bis zum Beleg mit einer bestimmten MID
    Public ReadOnly Property GesamtZins(Optional ByVal bisMID As Integer = 0) As Double
        Get
            Dim vGebühr As Object = Nothing
            Dim dblSummeZins As Double = 0
            Dim dvMahnung As DataView
            Dim strFilter As String = ""
            Try
                dvMahnung = New DataView(DataSet1.Tables("OPMahn"))
                If bisMID > 0 Then
                    With dvMahnung
                        .RowFilter = "MID=" + bisMID.ToString
                        If .Count > 0 Then strFilter = "Stufe<=" + CStr(.Item(0)("Stufe"))
                    End With
                End If
                vGebühr = DataSet1.Tables("OPMahn").Compute("sum(Zins)", strFilter)
                If IsNumeric(vGebühr) Then dblSummeZins = vGebühr
                Return dblSummeZins
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 0
            End Try
        End Get
    End Property
    '### Gebühr aller Mahnungen bis zum Beleg mit einer bestimmten MID
    Public ReadOnly Property GesamtGebühr(Optional ByVal bisMID As Integer = 0) As Double
        Get
            Dim vGebühr As Object = Nothing
            Dim dblSummeGeb As Double = 0
            Dim dvMahnung As DataView
            Dim strFilter As String = ""
            Try
                If bisMID > 0 Then
                    dvMahnung = New DataView(DataSet1.Tables("OPMahn"))
                    With dvMahnung
                        .RowFilter = "MID=" + bisMID.ToString
                        If .Count > 0 Then strFilter = "Stufe<=" + CStr(.Item(0)("Stufe"))
                    End With
                End If
                vGebühr = DataSet1.Tables("OPMahn").Compute("sum(Geb)", strFilter)
                If IsNumeric(vGebühr) Then dblSummeGeb = vGebühr
                Return dblSummeGeb
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Looks up the stage label for a loaded reminder by matching its procedure key and stage
    ''' against StmMahnStufen. Returns an empty string if either lookup finds nothing.
    ''' </summary>
    Public ReadOnly Property getMahnstufeText(MID As Integer) As String
        Get
            Try
                Dim vStufe As String = ""
                Dim dvStufen As New DataView(Stg.cdFaktura.DataSet1.Tables("StmMahnStufen"))
                Dim dvMahnung As New DataView(DataSet1.Tables("OPMahn"))
                dvMahnung.RowFilter = "MID=" + MID.ToString
                If dvMahnung.Count > 0 Then
                    dvStufen.RowFilter = "MS=" + CStr(dvMahnung(0)("MKey")) + " and Stufe=" + CStr(dvMahnung(0)("Stufe"))
                    If dvStufen.Count > 0 Then vStufe = CStr(dvStufen(0)("Mahnstufe"))
                End If
                Return vStufe
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Highest Stufe among the loaded reminders. Returns 0 when the table is empty or an error
    ''' occurs.
    ''' </summary>
    Public ReadOnly Property letzteMahnstufe() As Integer
        Get
            Try
                Dim vMahnstufe As Object
                letzteMahnstufe = 0
                vMahnstufe = DataSet1.Tables("OPMahn").Compute("max(Stufe)", "")
                If IsNumeric(vMahnstufe) Then
                    letzteMahnstufe = vMahnstufe
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 0
            End Try
        End Get
    End Property
    Public ReadOnly Property Zeitraum() As String
        Get
            Try
                ' Month name, two spaces, then the year. The values come from the constructor or
                ' the last fürMonat/abMonat load.
                Return MZeit.getMonatsName(Monat) + Space(2) + Jahr.ToString
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Counts only the rows currently loaded in OPMahn, not all rows in the database.
    ''' </summary>
    Public ReadOnly Property AnzahlBelege() As Long
        Get
            Try
                Return DataSet1.Tables("OPMahn").Rows.Count
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Returns the loaded row with the given MID, or Nothing if it is not loaded.
    ''' </summary>
    Public ReadOnly Property getBelegMID(MID As Integer) As DataRow
        Get
            Try
                Dim dvMahnung As New DataView(DataSet1.Tables("OPMahn"))
                dvMahnung.RowFilter = "MID=" + MID.ToString
                If dvMahnung.Count > 0 Then
                    Return dvMahnung.Item(0).Row
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Reads a column of the current row for display. Null or no row gives an empty string, and
    ''' date values are formatted as short dates.
    ''' </summary>
    Private Function getRowValue(ByVal strName As String) As Object
        Try
            If rwR IsNot Nothing Then
                If rwR.IsNull(strName) Then Return ""
                If IsDate(rwR(strName)) Then Return Format(rwR(strName), "d")
                Return rwR(strName)
            Else
                Return ""
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, strName)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Writes into the current row only. When there is no current row, nothing is written.
    ''' </summary>
    Private Sub setRowValue(ByVal strName As String, ByVal Val As Object)
        Try
            If rwR IsNot Nothing Then
                rwR(strName) = Val
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, strName)
        End Try
    End Sub

    ''' <summary>
    ''' Open-items view sorted by FID. Rows can be edited but not added or deleted. Returns Nothing
    ''' until OPL is loaded.
    ''' </summary>
    Public ReadOnly Property viewOPL() As DataView
        Get
            Try
                If DataSet1.Tables.Contains("OPL") Then
                    Dim dvOPL As New DataView(DataSet1.Tables("OPL"))
                    With dvOPL
                        .AllowDelete = False
                        .AllowNew = False
                        .AllowEdit = True
                        .Sort = "FID"
                    End With
                    Return dvOPL
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property viewMVL() As DataView
        Get
            Try
                If DataSet1.Tables.Contains("R") Then
                    ' Static keeps the view of R after the first call within the instance, and its
                    ' settings are applied again on each call.
                    Static dvMVL As New DataView(DataSet1.Tables("R"))
                    With dvMVL
                        .AllowDelete = False
                        .AllowNew = False
                        .AllowEdit = True
                        .Sort = "FID"
                    End With
                    Return dvMVL
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Read-only list of run dates, newest first.
    ''' </summary>
    Public ReadOnly Property viewMahnDatumListe() As DataView
        Get
            Try
                If DataSet1.Tables.Contains("MD") Then
                    Dim dvMDL As New DataView(DataSet1.Tables("MD"))
                    With dvMDL
                        .AllowDelete = False
                        .AllowNew = False
                        .AllowEdit = False
                        .Sort = "Datum desc"
                    End With
                    Return dvMDL
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Read-only by default. The caller can allow editing and deleting. Adding rows is never
    ''' allowed.
    ''' </summary>
    Public ReadOnly Property viewMahnungen(Optional edit As Boolean = False, Optional delete As Boolean = False, _
                                           Optional ViewSort As String = "Datum, FID") As DataView
        Get
            Try
                If DataSet1.Tables.Contains("OPMahn") Then
                    Dim dvCD As New DataView(DataSet1.Tables("OPMahn"))
                    With dvCD
                        .AllowDelete = delete
                        .AllowNew = False
                        .AllowEdit = edit
                        .Sort = ViewSort
                    End With
                    Return dvCD
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Returns the loaded OPMahn table, or Nothing if it has not been loaded.
    ''' </summary>
    Public ReadOnly Property TableMahnungen() As DataTable
        Get
            Try
                If DataSet1.Tables.Contains("OPMahn") Then
                    Return DataSet1.Tables("OPMahn")
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property viewMahnverfahren() As DataView
        Get
            Try
                With DataSet1
                    ' Loads the procedure table through loadDaten with an empty query, only if it
                    ' is not yet in DataSet1. Then it returns a new view of it.
                    If .Tables.Contains("StmMahnverfahren") = False Then loadDaten("StmMahnverfahren", "", False)
                    Return New DataView(.Tables("StmMahnverfahren"))
                End With
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten Mahnverfahren")
                Return Nothing
            End Try
        End Get
    End Property
End Class
