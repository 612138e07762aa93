' Builds SQL query text for invoice reports on the tables R, KL, OPMahn, OPZE and RStorno, and
' returns it without running it. Each function reads CFG.Client.MainDB.DBSystem on every call and
' picks the Access, MySQL or otherwise T-SQL spelling for null handling, date arithmetic and text
' conversion. Invoices that share a WorkflowID form a chain ordered by FID. The queries either
' keep only the newest invoice of a chain or subtract the predecessor's amounts from a later one.
' All functions except InvoiceDunStatus catch errors, show a message box and return an empty
' string.
Namespace SQLEngine.FAKTURA

    Module DataFAKTURA
        'fertige Rechnungen
        Function RAB(ByVal e As sdsDateRangeEditor.sdsDateRange) As String
            Try
                Dim Anschrift As String = ""
                ' The condition text from e.sqlSelectZeitraum is inserted verbatim after "where"
                ' in both halves, on the unqualified column Datum.
                Dim Datum As String = e.sqlSelectZeitraum("Datum")
                Dim BruttoMWST As String = ""
                ' Anschrift is turned into a plain string in Access (CStr) and in the last branch
                ' (nvarchar(2500), which cuts longer text), so that the UNION can compare it while
                ' removing duplicate rows.
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    Anschrift = "CStr(Anschrift) as Anschrift,"
                    ' Null is replaced by 0, so an invoice without a matched predecessor keeps its
                    ' full GesamtPreis and MWSTBetrag.
                    BruttoMWST = "GesamtPreis-iif(isnull(PBRUTTO),0,PBRUTTO) as Brutto , MWSTBetrag-iif(isnull(PMWST),0,PMWST) as MWST,"
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    Anschrift = "Anschrift as Anschrift,"
                    BruttoMWST = "GesamtPreis-ifnull(PBRUTTO,0) as Brutto , MWSTBetrag-ifnull(PMWST,0) as MWST,"
                Else '.SQL
                    Anschrift = "convert(nvarchar(2500), Anschrift) as Anschrift,"
                    BruttoMWST = "GesamtPreis-isnull(PBRUTTO,0) as Brutto , MWSTBetrag-isnull(PMWST,0) as MWST,"
                End If

                ' RPREV takes, per workflow, the largest FID that has a later FID in the same
                ' workflow, and joins only rows above it. For a workflow with FIDs 10, 12 and 15,
                ' SUBQ pairs 12 with 10 and 15 with 10 and 12, so maxID is 12. Only invoice 15
                ' gets PB from invoice 12, and Brutto becomes GP(15) minus GP(12). Invoices 10 and
                ' 12 find no RPREV row and keep their full amounts.
                Return "select R.FID as  NR, R.RNR as iRNR, R.YNR as JNR, R.KLID as KNR, Debitor, Kunde, " & Anschrift & _
                        "GesamtPreis as Brutto, MWSTBetrag as MWST, Datum, ZZ as Fällig, keyB  from R left join KL on R.KLID=KL.KLID " & _
                        "where " & Datum & " and storniert = 0 and WorkflowID is null " & _
                        "union select R.FID as  NR, R.RNR as iRNR, R.YNR as JNR, R.KLID as KNR, Debitor, Kunde, " & Anschrift & BruttoMWST & _
                        " Datum, ZZ as Fällig, keyB  from ((R left join KL on R.KLID=KL.KLID) " & _
                        "left join (select WID, max(ID) as maxID from R " & _
                        "left join (select FID as ID, WorkflowID as WID from R )as SUBQ on (R.WorkflowID=SUBQ.WID and R.FID > ID) group by WID) as RPREV on (R.WorkflowID=RPREV.WID and R.FID>RPREV.maxID)) " & _
                        "left join (select FID as F, GesamtPreis as PBRUTTO, MWSTBetrag as PMWST from R) as PB on RPREV.maxID=PB.F " & _
                        "where " & Datum & " and storniert = 0 and WorkflowID is not null"
            Catch ex As Exception
                ' The caller receives "" instead of an exception and has to handle an empty query
                ' string.
                MsgBox(ex.Message, , "FAKTURA-Auswertung")
                Return ""
            End Try

        End Function

        'Openen Posten--------------------------------------------------------------
        Function OPL(Optional ByVal UseStatistik As Boolean = False) As String
            Try

                ' The day count is concatenated as a number into the date arithmetic. Mahnbeginn
                ' is ZZ plus this many days, so with 14 it lies two weeks after ZZ.
                Dim Mahnvorlauf As Integer = CFG.Globale.MahnVorlaufTage
                Dim FIELDS As String = ""

                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    'AccessDB----------------------------

                    If UseStatistik Then
                        ' OP is GesamtPreis minus the summed payments. With GesamtPreis 119 and
                        ' OPZE rows of Betrag 50 and Skonto 2, Ausgleich is 52 and OP is 67.
                        ' Without payments, OP equals GesamtPreis.
                        FIELDS = "select R.FID as NR, R.RNR as iRNR, R.YNR as JNR, R.PRID, R.KLID as KNR, Debitor, Kunde, cstr(Anschrift) as Anschrift, iif(isnull(Ausgleich),GesamtPreis,(GesamtPreis-Ausgleich)) as OP, GesamtPreis as Brutto, MWSTBetrag as MWST, R.Datum, ZZ as Fällig, keyB "
                    Else
                        ' MK and maxS become 0 when an invoice has no OPMahn rows. Anzahl and MLF
                        ' come from the same left-joined aggregate, so they stay null in that
                        ' case.
                        FIELDS = "select M, R.FID as FID, R.RNR as RNR, R.YNR as YNR, R.PRID, GesamtPreis- iif(Ausgleich is null,0,Ausgleich) as OP, iif(MK is null, 0, MK) as MK, GesamtPreis, " & _
                                    "DateAdd('d'," & Mahnvorlauf & ",ZZ) as Mahnbeginn, ZZ, R.Datum, Anzahl, MLF, iif(maxS is null,0,maxS) as maxS , MS, R.KLID, Kunde, R.WorkflowID "
                    End If

                    ' Access needs each further join wrapped in parentheses. The first half keeps
                    ' invoices without a workflow that are not cancelled and have Status < 4. In
                    ' the second half, LASTR inner-joins only the highest FID per workflow among
                    ' such invoices, so each open workflow appears once with its newest invoice.
                    ' Payments in OPZE with TZID 3 are left out of Ausgleich.
                    Return FIELDS & _
                           "from ((R left join (select FID,sum(Zins+Geb) as MK, count(MID) as Anzahl, max(Stufe) as maxS, datediff('d',max(OPMahn.Datum),date()) as MLF from OPMahn group by FID) as OPM on R.FID=OPM.FID) " & _
                           "left join (select FID, sum(Betrag+Skonto) as Ausgleich from OPZE where TZID<>3 group by FID) as OPZ on R.FID=OPZ.FID) " & _
                           "left join KL on R.KLID=KL.KLID where storniert = 0 and Status < 4 and WorkflowID is null " & _
                            "union " & FIELDS & _
                            "from (((R inner join (select max(FID) as LastID, WorkflowID as WID from R where storniert=0 and WorkflowID is not null and Status<4 group by WorkflowID) as LASTR on R.FID = LASTR.LastID) " & _
                            "left join (select  FID, sum(Betrag+Skonto) as Ausgleich from OPZE where TZID<>3 group by FID) as OP on R.FID=OP.FID) " & _
                            "left join (select FID, sum(Zins+Geb) as MK, count(MID) as Anzahl, max(Stufe) as MaxS, datediff('d',max(OPMahn.Datum),date()) as MLF from OPMahn group by FID) as OPM on R.FID=OPM.FID) " & _
                            "left join KL on R.KLID=KL.KLID"

                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    If UseStatistik Then
                        ' MySQL writes ifnull(x,0). Anschrift needs no conversion here.
                        FIELDS = "select R.FID as NR, R.RNR as iRNR, R.YNR as JNR, R.PRID, R.KLID as KNR, Debitor, Kunde, Anschrift, GesamtPreis-ifnull(Ausgleich,0) as OP, GesamtPreis as Brutto, MWSTBetrag as MWST, R.Datum, ZZ as Fällig, keyB "
                    Else
                        ' MySQL's DATE_ADD(ZZ, INTERVAL n DAY) gives the same Mahnbeginn as Access
                        ' DateAdd. datediff(curdate(), last) takes the later date first, so MLF
                        ' counts days since the last dunning.
                        FIELDS = "select M, R.FID as FID, R.RNR as RNR, R.YNR as YNR, R.PRID, GesamtPreis-ifnull(Ausgleich,0) as OP, ifnull(MK,0) as MK, GesamtPreis, " & _
                                    "DATE_ADD(ZZ, INTERVAL " & Mahnvorlauf & " DAY) as Mahnbeginn, ZZ, R.Datum, Anzahl, MLF, ifnull(maxS,0) as maxS, MS, R.KLID, Kunde, R.WorkflowID "
                    End If

                    ' The structure matches the Access query: standalone open invoices, plus the
                    ' newest open invoice per workflow via LASTR.
                    Return FIELDS & _
                            "from R left join (select FID, ifnull(sum(Zins+Geb),0) as MK, count(MID) as Anzahl, max(Stufe) as maxS, datediff(curdate(),max(OPMahn.Datum)) as MLF from OPMahn group by FID) as OPM on R.FID=OPM.FID " & _
                            "left join (select FID, sum(Betrag+Skonto) as Ausgleich from OPZE where TZID<>3 group by FID) as OPZ on R.FID=OPZ.FID " & _
                            "left join KL on R.KLID=KL.KLID where storniert = 0 and Status < 4 and WorkflowID is null " & _
                            "union " & FIELDS & _
                            "from (((R inner join (select max(FID) as LastID, WorkflowID as WID from R where storniert=0 and WorkflowID is not null and Status<4 group by WorkflowID) as LASTR on R.FID = LASTR.LastID) " & _
                            "left join (select  FID, sum(Betrag+Skonto) as Ausgleich from OPZE where TZID<>3 group by FID) as OP on R.FID=OP.FID) " & _
                            "left join (select FID, sum(Zins+Geb) as MK, count(MID) as Anzahl, max(Stufe) as MaxS, datediff(curdate(),max(OPMahn.Datum)) as MLF from OPMahn group by FID) as OPM on R.FID=OPM.FID) " & _
                            "left join KL on R.KLID=KL.KLID"
                Else
                    'SQL-----------------------------
                    If UseStatistik Then
                        ' T-SQL branch: isnull(x,0), and Anschrift is converted to nvarchar(2500)
                        ' so the UNION can compare it.
                        FIELDS = "select R.FID as NR, R.RNR as iRNR, R.YNR as JNR, R.PRID, R.KLID as KNR, Debitor, Kunde, convert(nvarchar(2500), Anschrift) as Anschrift, GesamtPreis-isnull(Ausgleich,0) as OP, GesamtPreis as Brutto, MWSTBetrag as MWST, R.Datum, ZZ as Fällig, keyB "
                    Else
                        FIELDS = "select M, R.FID as FID, R.RNR as RNR, R.YNR as YNR, R.PRID, GesamtPreis-isnull(Ausgleich,0) as OP, isnull(MK,0) as MK, GesamtPreis, " & _
                                    "DateAdd(d," & Mahnvorlauf & ",ZZ) as Mahnbeginn, ZZ, R.Datum, Anzahl, MLF, isnull(maxS,0) as maxS, MS, R.KLID, Kunde, Kunde, R.WorkflowID "
                    End If

                    ' Here datediff(d, last, getdate()) counts days since the last dunning. The
                    ' join layout matches the other dialects.
                    Return FIELDS & _
                            "from R left join (select FID, isnull(sum(Zins+Geb),0) as MK, count(MID) as Anzahl, max(Stufe) as maxS, datediff(d,max(OPMahn.Datum),getdate()) as MLF from OPMahn group by FID) as OPM on R.FID=OPM.FID " & _
                            "left join (select FID, sum(Betrag+Skonto) as Ausgleich from OPZE where TZID<>3 group by FID) as OPZ on R.FID=OPZ.FID " & _
                            "left join KL on R.KLID=KL.KLID where storniert = 0 and Status < 4 and WorkflowID is null " & _
                            "union " & FIELDS & _
                            "from (((R inner join (select max(FID) as LastID, WorkflowID as WID from R where storniert=0 and WorkflowID is not null and Status<4 group by WorkflowID) as LASTR on R.FID = LASTR.LastID) " & _
                            "left join (select  FID, sum(Betrag+Skonto) as Ausgleich from OPZE where TZID<>3 group by FID) as OP on R.FID=OP.FID) " & _
                            "left join (select FID, sum(Zins+Geb) as MK, count(MID) as Anzahl, max(Stufe) as MaxS, datediff(d,max(OPMahn.Datum),getdate()) as MLF from OPMahn group by FID) as OPM on R.FID=OPM.FID) " & _
                            "left join KL on R.KLID=KL.KLID"
                End If

            Catch ex As Exception
                MsgBox(ex.Message, , "FAKTURA-Auswertung")
                Return ""
            End Try

        End Function

        'Mahnvorlauf------------------------------------------------------------------------------------
        Function MVL() As String
            Try

                Dim Mahnvorlauf As Integer = CFG.Globale.MahnVorlaufTage
                ' The Access aggregate aliases are sumMAHN and mxMAHN. They are renamed to MK and
                ' maxS in the column list, so the output matches the other dialects.
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    'AccessDB----------------------------
                    Dim Fields As String = "select M, R.FID as FID, R.RNR as RNR, R.YNR as YNR, R.PRID, GesamtPreis- iif(Ausgleich is null,0,Ausgleich) as OP, iif(sumMAHN is null, 0, sumMAHN) as MK, GesamtPreis, " & _
                            "DateAdd('d'," & Mahnvorlauf & ",ZZ) as Mahnbeginn, ZZ, R.Datum, Anzahl, MLF, iif(mxMAHN is null,0,mxMAHN) as maxS , MS, R.KLID, Kunde, R.WorkflowID "
                    ' First half: standalone, not cancelled, Status < 4 and already due for
                    ' dunning, with no check on the open amount. Second half: zRL picks the newest
                    ' due invoice per workflow, and RLAST requires the workflow to still have a
                    ' non-cancelled invoice with Status < 4. Ausgleich is summed for RLAST.LFID,
                    ' not R.FID, so OP is the due invoice's GesamtPreis minus payments on the
                    ' workflow's newest open invoice. Dunning counts still use R.FID. Only rows
                    ' with OP > 0 remain.
                    Return Fields & _
                    "from ((R left join (select FID,sum(Zins+Geb) as sumMAHN, count(MID) as Anzahl, max(Stufe) as mxMAHN, datediff('d',max(OPMahn.Datum),date()) as MLF from OPMahn group by FID) as OPM on R.FID=OPM.FID) " & _
                    "left join (select FID, sum(Betrag+Skonto) as Ausgleich from OPZE where TZID<>3 group by FID) as OPZ on R.FID=OPZ.FID) " & _
                    "left join KL on R.KLID=KL.KLID where DateAdd('d'," & Mahnvorlauf & ",ZZ) <= date() and storniert = 0 and Status < 4 and WorkflowID is null " & _
                    "union " & Fields & _
                    "from((((R inner join (select max(FID) as zFID, WorkflowID as zWID from R where storniert=0 and DateAdd('d'," & Mahnvorlauf & ",ZZ) <=date() group by WorkflowID) as zRL on (R.WorkflowID=zRL.zWID and R.FID=zRL.zFID)) " & _
                    "inner join (select max(FID) as LFID, WorkflowID as WID from R where storniert=0 and Status<4 group by WorkflowID) as RLAST on R.WorkflowID=RLAST.WID) " & _
                    "left join (select  FID, sum(Betrag+Skonto) as Ausgleich from OPZE where TZID<>3 group by FID) as OP on RLAST.LFID=OP.FID) " & _
                    "left join (select FID, sum(Zins+Geb) as sumMAHN, count(MID) as Anzahl, max(Stufe) as mxMAHN, datediff('d',max(OPMahn.Datum),date()) as MLF from OPMahn group by FID) as OPM on R.FID=OPM.FID) " & _
                    "left join KL on R.KLID=KL.KLID where R.storniert=0 and GesamtPreis-iif(Ausgleich is null,0,Ausgleich)>0"
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    Dim Fields As String = "select M, R.FID as FID, R.RNR as RNR, R.YNR as YNR, R.PRID, GesamtPreis-ifnull(Ausgleich,0) as OP, ifnull(MK,0) as MK, GesamtPreis, " & _
                            "DATE_ADD(ZZ, INTERVAL " & Mahnvorlauf & " DAY) as Mahnbeginn, ZZ, R.Datum, Anzahl, MLF, ifnull(maxS,0) as maxS, MS, R.KLID, Kunde, R.WorkflowID "
                    ' Same two halves as the Access query, with DATE_ADD and curdate() for the due
                    ' test and day counts.
                    Return Fields & _
                    "from R left join (select FID, ifnull(sum(Zins+Geb),0) as MK, count(MID) as Anzahl, max(Stufe) as maxS, datediff(curdate(),max(OPMahn.Datum)) as MLF from OPMahn group by FID) as OPM on R.FID=OPM.FID " & _
                    "left join (select FID, sum(Betrag+Skonto) as Ausgleich from OPZE where TZID<>3 group by FID) as OPZ on R.FID=OPZ.FID " & _
                    "left join KL on R.KLID=KL.KLID where DATE_ADD(ZZ, INTERVAL " & Mahnvorlauf & " DAY) <= curdate() and storniert = 0 and Status < 4 and WorkflowID is null " & _
                    "union " & Fields & _
                    "from ((((R inner join (select max(FID) as zFID, WorkflowID as zWID from R where storniert=0 and DATE_ADD(ZZ, INTERVAL " & Mahnvorlauf & " DAY) <=curdate() group by WorkflowID) as zRL on (R.WorkflowID=zRL.zWID and R.FID=zRL.zFID)) " & _
                    "inner join (select max(FID) as LFID, WorkflowID as WID from R where storniert=0 and Status<4 group by WorkflowID) as RLAST on R.WorkflowID=RLAST.WID) " & _
                    "left join (select  FID, sum(Betrag+Skonto) as Ausgleich from OPZE where TZID<>3 group by FID) as OP on RLAST.LFID=OP.FID) " & _
                    "left join (select FID, sum(Zins+Geb) as MK, count(MID) as Anzahl, max(Stufe) as MaxS, datediff(curdate(),max(OPMahn.Datum)) as MLF from OPMahn group by FID) as OPM on R.FID=OPM.FID) " & _
                    "left join KL on R.KLID=KL.KLID where R.storniert=0 and GesamtPreis-ifnull(Ausgleich,0)>0"
                Else
                    'SQL-----------------------------
                    Dim Fields As String = "select M, R.FID as FID, R.RNR as RNR, R.YNR as YNR, R.PRID, GesamtPreis-isnull(Ausgleich,0) as OP, isnull(MK,0) as MK, GesamtPreis, " & _
                            "DateAdd(d," & Mahnvorlauf & ",ZZ) as Mahnbeginn, ZZ, R.Datum, Anzahl, MLF, isnull(maxS,0) as maxS, MS, R.KLID, Kunde, Kunde, R.WorkflowID "
                    ' Same two halves, with DateAdd(d, ...) and getdate(). getdate() includes the
                    ' time, so ZZ plus the days is compared against the current moment.
                    Return Fields & _
                    "from R left join (select FID, isnull(sum(Zins+Geb),0) as MK, count(MID) as Anzahl, max(Stufe) as maxS, datediff(d,max(OPMahn.Datum),getdate()) as MLF from OPMahn group by FID) as OPM on R.FID=OPM.FID " & _
                    "left join (select FID, sum(Betrag+Skonto) as Ausgleich from OPZE where TZID<>3 group by FID) as OPZ on R.FID=OPZ.FID " & _
                    "left join KL on R.KLID=KL.KLID where DateAdd(d," & Mahnvorlauf & ",ZZ) <= getdate() and storniert = 0 and Status < 4 and WorkflowID is null " & _
                    "union " & Fields & _
                    "from ((((R inner join (select max(FID) as zFID, WorkflowID as zWID from R where storniert=0 and DateAdd(d," & Mahnvorlauf & ",ZZ) <=getdate() group by WorkflowID) as zRL on (R.WorkflowID=zRL.zWID and R.FID=zRL.zFID)) " & _
                    "inner join (select max(FID) as LFID, WorkflowID as WID from R where storniert=0 and Status<4 group by WorkflowID) as RLAST on R.WorkflowID=RLAST.WID) " & _
                    "left join (select  FID, sum(Betrag+Skonto) as Ausgleich from OPZE where TZID<>3 group by FID) as OP on RLAST.LFID=OP.FID) " & _
                    "left join (select FID, sum(Zins+Geb) as MK, count(MID) as Anzahl, max(Stufe) as MaxS, datediff(d,max(OPMahn.Datum),getdate()) as MLF from OPMahn group by FID) as OPM on R.FID=OPM.FID) " & _
                    "left join KL on R.KLID=KL.KLID where R.storniert=0 and GesamtPreis-isnull(Ausgleich,0)>0"
                End If


            Catch ex As Exception
                MsgBox(ex.Message, , "FAKTURA-Auswertung")
                Return ""
            End Try

        End Function

        ''' <summary>
        ''' Mirrors RAB for cancelled invoices. The inner join to RStorno keeps only invoices with a
        ''' cancellation row, the filter is storniert &lt;&gt; 0, and the cancellation date is added
        ''' as the column Storniert.
        ''' </summary>
        Function STORNO(ByVal e As sdsDateRangeEditor.sdsDateRange) As String  'stonierte Rechnege
            Try
                Dim Anschrift As String = ""
                ' The date range applies to the cancellation date, not the invoice date. It is
                ' qualified because R and RStorno both have a Datum column.
                Dim Datum As String = e.sqlSelectZeitraum("RStorno.Datum")
                Dim BruttoMWST As String = ""
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    Anschrift = "CStr(Anschrift) as Anschrift,"
                    BruttoMWST = "GesamtPreis-iif(isnull(PBRUTTO),0,PBRUTTO) as Brutto , MWSTBetrag-iif(isnull(PMWST),0,PMWST) as MWST,"
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    Anschrift = "Anschrift as Anschrift,"
                    BruttoMWST = "GesamtPreis-ifnull(PBRUTTO,0) as Brutto , MWSTBetrag-ifnull(PMWST,0) as MWST,"
                Else '.SQL
                    Anschrift = "convert(nvarchar(2500), Anschrift) as Anschrift,"
                    BruttoMWST = "GesamtPreis-isnull(PBRUTTO,0) as Brutto , MWSTBetrag-isnull(PMWST,0) as MWST,"
                End If


                ' Both halves qualify R.Datum for the same reason. The RPREV/PB logic matches RAB:
                ' only the last invoice of a workflow is reduced by its predecessor's amounts.
                Return "select R.FID as  NR, R.RNR as iRNR, R.YNR as JNR, R.KLID as KNR, Debitor, Kunde, " & Anschrift & _
                        "GesamtPreis as Brutto, MWSTBetrag as MWST, R.Datum, ZZ as Fällig, RStorno.Datum as Storniert, keyB  from (R inner join RStorno on R.FID=RStorno.FID) left join KL on R.KLID=KL.KLID " & _
                        "where " & Datum & " and storniert <> 0 and WorkflowID is null " & _
                        "union select R.FID as  NR, R.RNR as iRNR, R.YNR as JNR, R.KLID as KNR, Debitor, Kunde, " & Anschrift & BruttoMWST & _
                        " R.Datum, ZZ as Fällig, RStorno.Datum as Storniert, keyB  from (((R inner join RStorno on R.FID=RStorno.FID) left join KL on R.KLID=KL.KLID) " & _
                        "left join (select WID, max(ID) as maxID from R " & _
                        "left join (select FID as ID, WorkflowID as WID from R )as SUBQ on (R.WorkflowID=SUBQ.WID and R.FID > ID) group by WID) as RPREV on (R.WorkflowID=RPREV.WID and R.FID>RPREV.maxID)) " & _
                        "left join (select FID as F, GesamtPreis as PBRUTTO, MWSTBetrag as PMWST from R) as PB on RPREV.maxID=PB.F " & _
                        "where " & Datum & " and storniert <> 0 and WorkflowID is not null"
            Catch ex As Exception
                MsgBox(ex.Message, , "FAKTURA-Auswertung")
                Return ""
            End Try

        End Function

        'Rechnungsliste mit all rechnungsbegleitenden Projekten
        Function Rechnungsliste() As String
            Try

                Dim BruttoMWST As String = ""
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ' A null PGP means no predecessor was found, so Brutto equals GesamtPreis.
                    BruttoMWST = " R.GesamtPreis - iif(PGP is null,0,PGP) as Brutto"
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    BruttoMWST = " R.GesamtPreis - ifnull(PGP,0) as Brutto"
                Else
                    BruttoMWST = " R.GesamtPreis - ISNULL(PGP,0) as Brutto"
                End If

                ' RR maps each invoice to the largest smaller FID in its workflow. Its filter
                ' (Status <> 5, storniert = 0) applies to the later invoice only. For FIDs 10, 12
                ' and 15 with GesamtPreis 100, 150 and 200, Brutto is 100, 50 and 50. Unlike RAB,
                ' every later invoice is reduced, not only the last.
                Return "select R.*, " & _
                        BruttoMWST & _
                        " from " & _
                        "((R left join (select FID as RRFID, max(ID) as PVID from R " & _
                        "inner join (select FID as ID, WorkflowID as WID from R )as PREV on (R.WorkflowID=PREV.WID and R.FID > ID) where Status<>5 and storniert=0 group by FID) as RR on R.FID=RR.RRFID) left join (select FID as PFID, GesamtPreis as PGP, MWSTBetrag as PMWST from R) as PRP on RR.PVID=PRP.PFID)"

            Catch ex As Exception
                MsgBox(ex.Message)
                Return ""
            End Try

        End Function

        'SUM(Rechnungsumsatz)
        Function RechnungsUmsatz(ByVal UseNetto As Boolean) As String
            Try
                Dim Wert As String = ""
                ' Netto subtracts tax on both sides. Previous 119 gross with 19 VAT and current
                ' 238 with 38 VAT give 200 - 100 = 100 net. The gross form gives 238 - 119 = 119.
                If UseNetto Then
                    If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                        Wert = " sum(R.GesamtPreis - MWSTBetrag - (iif(PGP is null,0,PGP)- iif(PMWST is null,0,PMWST))) as Wert"
                    Else
                        Wert = " sum(R.GesamtPreis - MWSTBetrag - (ISNULL( PGP,0)- ISNULL(PMWST,0))) as Wert"
                    End If
                Else
                    If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                        Wert = " sum(R.GesamtPreis - iif(PGP is null,0,PGP)) as Wert"
                    Else
                        Wert = " sum(R.GesamtPreis - ISNULL(PGP,0)) as Wert"
                    End If
                End If

                ' The outer filter is the same as RR's inner filter, so each summed invoice can
                ' find its predecessor.
                Return "select " & _
                        Wert & _
                        " from ((R left join (select FID as RRFID, max(ID) as PVID from R " & _
                        "inner join (select FID as ID, WorkflowID as WID from R )as PREV on (R.WorkflowID=PREV.WID and R.FID > ID) where Status<>5 and storniert=0  group by FID) as RR on R.FID=RR.RRFID) " & _
                        "left join (select FID as PFID, GesamtPreis as PGP, MWSTBetrag as PMWST from R) as PRP on RR.PVID=PRP.PFID) where Status<>5 and storniert=0 "

            Catch ex As Exception
                MsgBox(ex.Message)
                Return ""
            End Try
        End Function
        ''' <summary>
        ''' Same sum as RechnungsUmsatz, but only over invoices that have an RStorno row, with
        ''' Status = 5 and storniert &lt;&gt; 0.
        ''' </summary>
        Function StornoUmsatz(ByVal UseNetto As Boolean) As String
            Try
                Dim Wert As String = ""
                If UseNetto Then
                    If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                        Wert = " sum(R.GesamtPreis - MWSTBetrag - (iif(PGP is null,0,PGP)- iif(PMWST is null,0,PMWST))) as Wert"
                    Else
                        Wert = " sum(R.GesamtPreis - MWSTBetrag - (ISNULL( PGP,0)- ISNULL(PMWST,0))) as Wert"
                    End If
                Else
                    If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                        Wert = " sum(R.GesamtPreis - iif(PGP is null,0,PGP)) as Wert"
                    Else
                        Wert = " sum(R.GesamtPreis - ISNULL(PGP,0)) as Wert"
                    End If
                End If

                ' The RR and PRP joins are copied from RechnungsUmsatz, including RR's own Status
                ' <> 5 and storniert = 0 filter. The outer where clause is inverted.
                Return "select " & _
                        Wert & _
                        " from (((R inner join RStorno on R.FID=RStorno.FID) left join (select FID as RRFID, max(ID) as PVID from R " & _
                        "inner join (select FID as ID, WorkflowID as WID from R )as PREV on (R.WorkflowID=PREV.WID and R.FID > ID) where Status<>5 and storniert=0  group by FID) as RR on R.FID=RR.RRFID) " & _
                        "left join (select FID as PFID, GesamtPreis as PGP, MWSTBetrag as PMWST from R) as PRP on RR.PVID=PRP.PFID) where Status=5 and storniert<>0 "

            Catch ex As Exception
                MsgBox(ex.Message)
                Return ""
            End Try

        End Function


        ''' <summary>
        ''' Dunning summary for one invoice: the number of OPMahn rows, the highest stage, and the
        ''' days since the latest dunning. Unlike the other functions it has no error handler.
        ''' </summary>
        Function InvoiceDunStatus(ByVal FID As Long) As String
            Dim selCMD As String
            ' Without a GROUP BY, the aggregate always returns one row. For an invoice without
            ' dunnings, Anzahl is 0, MaxS is coalesced to 0, and MLF is null. FID is a Long, so
            ' only digits are concatenated.
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                'AccessDB----------------------------
                selCMD = "select count(MID) as Anzahl, iif(ISNULL(max(Stufe)),0,max(Stufe)) as MaxS, datediff('d',max(OPMahn.Datum),date()) as MLF " & _
                                      "from OPMahn where FID=" & FID
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                selCMD = "select count(MID) as Anzahl, ifnull(max(Stufe),0) as MaxS, datediff(now(),max(OPMahn.Datum)) as MLF " & _
                                             "from OPMahn where FID=" & FID
            Else
                'SQL-----------------------------
                selCMD = "select count(MID) as Anzahl, isnull(max(Stufe),0) as MaxS, datediff(d,max(OPMahn.Datum),getdate()) as MLF " & _
                                             "from OPMahn where FID=" & FID

            End If

            ' The string is returned unexecuted, like the others.
            Return selCMD

        End Function

    End Module
End Namespace
