' Returns SQL text that reads OPZE rows joined to R, and OPMahn rows joined to R, either for one
' FID before a cutoff date or for every R row of one WorkflowID. Each function reads
' CFG.Client.MainDB.DBSystem when it is called, so the text suits the database configured at that
' moment. Values are spliced straight into the text, and nothing is executed here. The OPZE
' functions pick a dialect with three branches. The OPMahn functions and DetailListR build one
' ISNULL fragment for everything but Access and rewrite it to IFNULL for MySQL.
Namespace SQLEngine.IARF
''' <summary>
''' Each function only builds SQL text. The Access branch uses iif(x is null,0,x) and bracketed
''' joins, which Access needs when joining more than two sources. The MSSQL branch uses isnull and
''' MySQL ifnull (and ISO dates), so all branches must be changed together.
''' </summary>
Module DataIARF

    ''' <summary>
    ''' SQL Query for LastPayments to Invoice Document
    ''' </summary>
    Public Function ZE(ByVal LastFID As Long, ByVal LastRNR As Long, ByVal DateINV As Date) As String
        ' MySQL is tested explicitly, and any other value falls to the MSSQL form. The Access date
        ' goes through SQLDate.AccessConvertDateTimeSQL unquoted, while the other branches quote a
        ' formatted string. LastRNR becomes a constant column, so every returned row carries it.
        If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
            ' Betrag is returned twice. ZE is the raw amount, and Betrag adds Skonto with null
            ' counted as 0. For example, Betrag 97 with Skonto 3 gives ZE 97 and Betrag 100, and
            ' with Skonto null both are 97. Only rows dated strictly before DateINV match, so a
            ' row dated exactly DateINV is left out.
            Return "select ZID, TZID, R.FID, " & LastRNR & " as RNR, OPZE.Datum, R.Datum as RDatum, Betrag as ZE, Betrag + iif(Skonto is null,0,Skonto) as Betrag, OPZE.MWST, Skonto from OPZE inner join R on OPZE.ARFID=R.FID where OPZE.FID=" & LastFID & " and OPZE.Datum<" & SQLDate.AccessConvertDateTimeSQL(DateINV) & " order by OPZE.Datum, OPZE.MWST"
        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
            Return "select ZID, TZID, R.FID, " & LastRNR & " as RNR, OPZE.Datum, R.Datum as RDatum, Betrag as ZE, Betrag + ifnull(Skonto,0) as Betrag, OPZE.MWST, Skonto from OPZE inner join R on OPZE.ARFID=R.FID where OPZE.FID=" & LastFID & " and OPZE.Datum<'" & Format(DateINV, "yyyy-MM-dd HH:mm:ss") & "' order by OPZE.Datum, OPZE.MWST"
        Else 'MSSQL
            ' The unseparated year-month-day form with InvariantCulture keeps the literal
            ' independent of the thread culture and of the SQL Server language setting.
            Return "select ZID, TZID, R.FID,  " & LastRNR & " as RNR, OPZE.Datum, R.Datum as RDatum, Betrag as ZE, Betrag + isnull(Skonto ,0) as Betrag, OPZE.MWST, Skonto from OPZE inner join R on OPZE.ARFID=R.FID where OPZE.FID=" & LastFID & " and OPZE.Datum<'" & DateINV.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' order by OPZE.Datum, OPZE.MWST"
        End If
    End Function

    ''' <summary>
    ''' Uses the same filter as ZE but collapses the rows to one sum per OPZE.MWST. For example,
    ''' rows (100 at MWST 19, Skonto 2), (50 at 19) and (30 at 7) give 152 for 19 and 30 for 7.
    ''' </summary>
    Public Function ZESummary(ByVal LastFID As Long, _
                              ByVal DateINV As Date) As String
        If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
            Return "select sum(Betrag + iif(Skonto is null,0,Skonto)) as Betrag, OPZE.MWST from OPZE inner join R on OPZE.ARFID=R.FID where OPZE.FID=" & LastFID & " and OPZE.Datum<" & SQLDate.AccessConvertDateTimeSQL(DateINV) & " group by OPZE.MWST"
        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
            Return "select sum(Betrag + ifnull(Skonto,0)) as Betrag, OPZE.MWST from OPZE inner join R on OPZE.ARFID=R.FID where OPZE.FID=" & LastFID & " and OPZE.Datum<'" & Format(DateINV, "yyyy-MM-dd HH:mm:ss") & "' group by OPZE.MWST"
        Else 'MSSQL
            Return "select sum(Betrag + isnull(Skonto ,0)) as Betrag, OPZE.MWST from OPZE inner join R on OPZE.ARFID=R.FID where OPZE.FID=" & LastFID & " and OPZE.Datum<'" & DateINV.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' group by OPZE.MWST"
        End If
    End Function

    ''' <summary>
    ''' Sums OPZE over every R row of the workflow rather than one FID, with no date cutoff. DunCost
    ''' True keeps only TZID=3, and False keeps every other TZID. A null TZID fails both comparisons
    ''' in SQL, so such rows appear in neither sum.
    ''' </summary>
    Public Function ZESummaryList(ByVal WorkflowID As Long, _
                                  ByVal DunCost As Boolean) As String
        ' ExcludeSKZ is appended directly after OPZE.TZID, so it must hold a complete operator and
        ' value.
        Dim ExcludeSKZ As String
        If DunCost Then
            ExcludeSKZ = "=3"
        Else
            ExcludeSKZ = "<>3"
        End If

        If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
            Return "select sum(Betrag + iif(Skonto is null,0,Skonto)) as Betrag, OPZE.MWST from OPZE inner join R on OPZE.ARFID=R.FID where R.WorkflowID=" & WorkflowID & " and OPZE.TZID" & ExcludeSKZ & " group by OPZE.MWST"

        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
            Return "select sum(Betrag + ifnull(Skonto,0)) as Betrag, OPZE.MWST from OPZE inner join R on OPZE.ARFID=R.FID where R.WorkflowID=" & WorkflowID & " and OPZE.TZID" & ExcludeSKZ & " group by OPZE.MWST"
        Else 'MSSQL
            Return "select sum(Betrag + isnull(Skonto ,0)) as Betrag, OPZE.MWST from OPZE inner join R on OPZE.ARFID=R.FID where R.WorkflowID=" & WorkflowID & " and OPZE.TZID" & ExcludeSKZ & " group by OPZE.MWST"
        End If
    End Function


    ''' <summary>
    ''' Uses the same filter as ZESummaryList without grouping, so it returns one row. If nothing
    ''' matches, SQL sum yields null rather than 0.
    ''' </summary>
    Public Function ZESummaryValue(ByVal WorkflowID As Long, _
                                   ByVal DunCost As Boolean) As String
        Dim ExcludeSKZ As String
        If DunCost Then
            ExcludeSKZ = "=3"
        Else
            ExcludeSKZ = "<>3"
        End If

        If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
            Return "select sum(Betrag + iif(Skonto is null,0,Skonto)) as Betrag from OPZE inner join R on OPZE.ARFID=R.FID where R.WorkflowID=" & WorkflowID & " and OPZE.TZID" & ExcludeSKZ

        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
            Return "select sum(Betrag + ifnull(Skonto,0)) as Betrag from OPZE inner join R on OPZE.ARFID=R.FID where R.WorkflowID=" & WorkflowID & " and OPZE.TZID" & ExcludeSKZ
        Else 'MSSQL
            Return "select sum(Betrag + isnull(Skonto ,0)) as Betrag from OPZE inner join R on OPZE.ARFID=R.FID where R.WorkflowID=" & WorkflowID & " and OPZE.TZID" & ExcludeSKZ
        End If
    End Function

    ''' <summary>
    ''' Sums Geb plus Zins over the OPMahn rows joined to the workflow's R rows. Each term is
    ''' null-guarded on its own, so Geb 5 with Zins null adds 5 instead of making the row null.
    ''' </summary>
    Public Function SummaryMAHNValue(ByVal WorkflowID As Long) As String
        Try
            Dim ExcludeSKZ As String
            ExcludeSKZ = ""
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ExcludeSKZ = " iif(Geb is null,0,Geb) + iif(Zins is null,0,Zins)"
            Else 'MSSQL
                ' This text also serves MySQL. The Replace below is case-sensitive, so the
                ' upper-case ISNULL( spelling must stay for it to match.
                ExcludeSKZ = " ISNULL(Geb,0) + ISNULL(Zins,0)"
            End If
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")

            Return "select sum(" & ExcludeSKZ & ") as SMK from " & _
                   "OPMahn inner join R on OPMahn.FID=R.FID where WorkflowID=" & WorkflowID

        Catch ex As Exception
            ' Only string building sits in the Try. On an exception the message box shows and an
            ' empty string is returned in place of SQL.
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Works like SummaryMAHNValue but sums only Geb, and the column is named MK, not SMK.
    ''' </summary>
    Public Function SummaryMAHNGebValue(ByVal WorkflowID As Long) As String
        Try
            Dim ExcludeSKZ As String
            ExcludeSKZ = ""
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ExcludeSKZ = " iif(Geb is null,0,Geb)"
            Else 'MSSQL
                ExcludeSKZ = " ISNULL(Geb,0)"
            End If
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")

            Return "select sum(" & ExcludeSKZ & ") as MK from " & _
                   "OPMahn inner join R on OPMahn.FID=R.FID where WorkflowID=" & WorkflowID

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Sums only Zins, also under the name MK, so it is read the same way as SummaryMAHNGebValue.
    ''' </summary>
    Public Function SummaryMAHNZinsValue(ByVal WorkflowID As Long) As String
        Try
            Dim ExcludeSKZ As String
            ExcludeSKZ = ""
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ExcludeSKZ = " iif(Zins is null,0,Zins)"
            Else 'MSSQL
                ExcludeSKZ = " ISNULL(Zins,0)"
            End If
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")

            Return "select sum(" & ExcludeSKZ & ") as MK from " & _
                   "OPMahn inner join R on OPMahn.FID=R.FID where WorkflowID=" & WorkflowID

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Lists the workflow's R rows newest first. Brutto is the GesamtPreis minus that of the
    ''' previous R row in the same workflow. For example, FIDs 10 (GesamtPreis 100) and 12
    ''' (GesamtPreis 150) give Brutto 50 for FID 12, and 100 for FID 10, whose missing predecessor
    ''' counts as 0.
    ''' </summary>
    Public Function DetailListR(ByVal WorkflowID As Long) As String
        Try
            Dim ExcludeSKZ As String
            ExcludeSKZ = ""
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ExcludeSKZ = " R.GesamtPreis - iif(PGP is null,0,PGP) as Brutto"
            Else 'MSSQL
                ExcludeSKZ = " R.GesamtPreis - ISNULL(PGP,0) as Brutto"
            End If
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")
            ' RR gives each R row its PVID, the largest FID below it in the same WorkflowID, and
            ' covers only rows with Status<>5 and storniert=0. PRP then supplies that FID's
            ' GesamtPreis as PGP. kPreview is 1 here, while DetailListZE uses 2 and DetailListDUN
            ' uses 3.
            Return "select R.FID, 1 as kPreview, R.Datum, R.GesamtPreis, " & ExcludeSKZ & " from " & _
                   "((R left join (select FID as RRFID, max(ID) as PVID from R " & _
                   "inner join (select FID as ID, WorkflowID as WID from R )as PREV on (R.WorkflowID=PREV.WID and R.FID > ID) where Status<>5 and storniert=0 group by FID) as RR on R.FID=RR.RRFID) " & _
                   "left join (select FID as PFID, GesamtPreis as PGP, MWSTBetrag as PMWST from R) as PRP on RR.PVID=PRP.PFID) where WorkflowID=" & WorkflowID & " order by R.Datum desc"

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Reads only the OPZE rows whose FID is the largest FID among the workflow's R rows. If the
    ''' workflow has no R rows, max is null and the inner join returns nothing.
    ''' </summary>
    Public Function DetailListZE(ByVal WorkflowID As Long) As String
        If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
            Return "select ZID, 2 as kPreview, TZID, OPZE.Datum, Betrag as ZE, Betrag + iif(Skonto is null,0,Skonto) as Betrag, OPZE.MWST, Skonto from OPZE inner join " & _
                   "(select max(FID) as ID from R where WorkflowID=" & WorkflowID & ") as RARF on OPZE.FID=RARF.ID order by OPZE.Datum desc, OPZE.MWST"
        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
            Return "select ZID, 2 as kPreview, TZID, OPZE.Datum, Betrag as ZE, Betrag + ifnull(Skonto,0) as Betrag, OPZE.MWST, Skonto from OPZE inner join " & _
                   "(select max(FID) as ID from R where WorkflowID=" & WorkflowID & ") as RARF on OPZE.FID=RARF.ID order by OPZE.Datum desc, OPZE.MWST"
        Else 'MSSQL
            Return "select ZID, 2 as kPreview, TZID, OPZE.Datum, Betrag as ZE, Betrag + isnull(Skonto ,0) as Betrag, OPZE.MWST, Skonto from OPZE inner join " & _
                  "(select max(FID) as ID from R where WorkflowID=" & WorkflowID & ") as RARF on OPZE.FID=RARF.ID order by OPZE.Datum desc, OPZE.MWST"

        End If
    End Function

    ''' <summary>
    ''' Lists the workflow's OPMahn rows newest first, tagged kPreview 3. MK is Geb plus Zins per
    ''' row, so Geb 5 with Zins null gives 5. The join to R uses OPMahn.FID, while OPMahn.ARFID is
    ''' only selected.
    ''' </summary>
    Public Function DetailListDUN(ByVal WorkflowID As Long) As String
        Try
            Dim ExcludeSKZ As String
            ExcludeSKZ = ""
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ExcludeSKZ = " iif(Geb is null,0,Geb) + iif(Zins is null,0,Zins) as MK"
            Else 'MSSQL
                ExcludeSKZ = " ISNULL(Geb,0) + ISNULL(Zins,0) as MK"
            End If
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")

            Return "select MID, 3 as kPreview, OPMahn.ARFID, OPMahn.FID , OPMahn.Datum, " & ExcludeSKZ & ", Stufe from " & _
                   "OPMahn inner join R on OPMahn.FID=R.FID where WorkflowID=" & WorkflowID & " order by OPMahn.Datum desc"

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function

End Module
End Namespace
