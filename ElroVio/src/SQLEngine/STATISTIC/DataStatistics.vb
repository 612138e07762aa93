' Builds SQL that sums R amounts per KLID, returned as ID. One family covers rows with Status<>5
' and storniert=0 dated in a year or year range. The other covers rows with Status=5 and
' storniert<>0 whose RStorno.Datum falls in that range. Each amount is the row's GesamtPreis less
' the GesamtPreis of the preceding R row in the same WorkflowID, optionally net of MWSTBetrag on
' both sides. Overloads differ only in the time filter and an optional Customers fragment spliced
' into the WHERE clause.
Namespace SQLEngine.STATISTIC
Module DataStatistics
    ''' <summary>
    ''' Summarize Customer Total or Net by Year
    ''' </summary>
    ''' <returns>SQL Query</returns>
    Public Function CustomerInvoiceValue(ByVal UseNetto As Boolean, _
                                         ByVal YearIndex As Integer) As String
        ' If building the text throws, a message box shows and an empty string is returned instead
        ' of SQL; every function in this module does the same.
        Try
            Dim ExcludeSKZ As String = ""
            ' Net mode subtracts the previous row's net, not its gross. With GesamtPreis 150 and
            ' MWSTBetrag 24 against a predecessor of 100 and 16, Gesamt is (150-24)-(100-16)=42,
            ' while gross mode gives 150-100=50. A row without a predecessor counts PGP and PMWST
            ' as 0.
            If UseNetto Then
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (iif(PGP is null,0,PGP)- iif(PMWST is null,0,PMWST))) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (ISNULL( PGP,0)- ISNULL(PMWST,0))) as Gesamt"
                End If
            Else
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - iif(PGP is null,0,PGP)) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - ISNULL(PGP,0)) as Gesamt"
                End If
            End If
            ' The Replace runs after both branches, so either amount form is converted. It touches
            ' only the upper-case ISNULL( text and leaves sum, the aliases and the spacing as they
            ' are.
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")

            ' RR maps each R row to PVID, the largest FID below it in the same WorkflowID, and
            ' builds that map only from rows with Status<>5 and storniert=0. PRP then supplies PGP
            ' and PMWST for that PVID. The year comes from R's own Datum.
            Return "select KLID as ID, " & ExcludeSKZ & " from " & _
                    "((R left join (select FID as RRFID, max(ID) as PVID from R " & _
                    "inner join (select FID as ID, WorkflowID as WID from R )as PREV on (R.WorkflowID=PREV.WID and R.FID > ID) where Status<>5 and storniert=0  group by FID) as RR on R.FID=RR.RRFID) " & _
                    "left join (select FID as PFID, GesamtPreis as PGP, MWSTBetrag as PMWST from R) as PRP on RR.PVID=PRP.PFID) where year(Datum)=" & YearIndex & " and Status<>5 and storniert=0 group by KLID"

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Mirrors CustomerInvoiceValue for rows with Status=5 and storniert&lt;&gt;0 joined to
    ''' RStorno. A row counts in the year of RStorno.Datum, not of R's own date. The inner join
    ''' drops rows without an RStorno entry, and several RStorno rows for one FID would add that
    ''' row's amount several times.
    ''' </summary>
    Public Function CustomerStornoValue(ByVal UseNetto As Boolean, _
                                        ByVal YearIndex As Integer) As String
        Try
            Dim ExcludeSKZ As String = ""
            If UseNetto Then
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (iif(PGP is null,0,PGP)- iif(PMWST is null,0,PMWST))) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (ISNULL( PGP,0)- ISNULL(PMWST,0))) as Gesamt"
                End If
            Else
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - iif(PGP is null,0,PGP)) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - ISNULL(PGP,0)) as Gesamt"
                End If
            End If
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")

            ' The RR subquery only groups R rows with Status<>5 and storniert=0, so a PVID exists
            ' only for FIDs of such rows. PGP and PMWST are 0 for any row outside that set.
            Return "select KLID as ID, " & ExcludeSKZ & " from " & _
                    "(((R inner join RStorno on R.FID=RStorno.FID) left join (select FID as RRFID, max(ID) as PVID from R " & _
                    "inner join (select FID as ID, WorkflowID as WID from R )as PREV on (R.WorkflowID=PREV.WID and R.FID > ID) where Status<>5 and storniert=0  group by FID) as RR on R.FID=RR.RRFID) " & _
                    "left join (select FID as PFID, GesamtPreis as PGP, MWSTBetrag as PMWST from R) as PRP on RR.PVID=PRP.PFID) where year(RStorno.Datum)=" & YearIndex & " and Status=5 and storniert<>0 group by KLID"

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Summarize Customer Total or Net between Years
    ''' </summary>
    ''' <returns>SQL Query</returns>
    Public Function CustomerInvoiceValue(ByVal UseNetto As Boolean, _
                                         ByVal FromYear As Integer, _
                                         ByVal ToYear As Integer) As String
        Try
            Dim ExcludeSKZ As String = ""
            If UseNetto Then
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (iif(PGP is null,0,PGP)- iif(PMWST is null,0,PMWST))) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (ISNULL( PGP,0)- ISNULL(PMWST,0))) as Gesamt"
                End If
            Else
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - iif(PGP is null,0,PGP)) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - ISNULL(PGP,0)) as Gesamt"
                End If
            End If
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")

            ' between includes both ends. FromYear equal to ToYear behaves like the single-year
            ' overload, and FromYear greater than ToYear matches nothing.
            Return "select KLID as ID, " & ExcludeSKZ & " from " & _
                    "((R left join (select FID as RRFID, max(ID) as PVID from R " & _
                    "inner join (select FID as ID, WorkflowID as WID from R )as PREV on (R.WorkflowID=PREV.WID and R.FID > ID) where Status<>5 and storniert=0  group by FID) as RR on R.FID=RR.RRFID) " & _
                    "left join (select FID as PFID, GesamtPreis as PGP, MWSTBetrag as PMWST from R) as PRP on RR.PVID=PRP.PFID) " & _
                    "where year(Datum) between " & FromYear & " and " & ToYear & " and Status<>5 and storniert=0 group by KLID"

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' This is the range form of the RStorno-dated total. It takes rows whose RStorno.Datum year
    ''' lies between FromYear and ToYear inclusive, using the same netting and status filter.
    ''' </summary>
    Public Function CustomerStornoValue(ByVal UseNetto As Boolean, _
                                        ByVal FromYear As Integer, _
                                        ByVal ToYear As Integer) As String
        Try
            Dim ExcludeSKZ As String = ""
            If UseNetto Then
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (iif(PGP is null,0,PGP)- iif(PMWST is null,0,PMWST))) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (ISNULL( PGP,0)- ISNULL(PMWST,0))) as Gesamt"
                End If
            Else
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - iif(PGP is null,0,PGP)) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - ISNULL(PGP,0)) as Gesamt"
                End If
            End If
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")

            Return "select KLID as ID, " & ExcludeSKZ & " from " & _
                    "(((R inner join RStorno on R.FID=RStorno.FID) left join (select FID as RRFID, max(ID) as PVID from R " & _
                    "inner join (select FID as ID, WorkflowID as WID from R )as PREV on (R.WorkflowID=PREV.WID and R.FID > ID) where Status<>5 and storniert=0  group by FID) as RR on R.FID=RR.RRFID) " & _
                    "left join (select FID as PFID, GesamtPreis as PGP, MWSTBetrag as PMWST from R) as PRP on RR.PVID=PRP.PFID) " & _
                    "where year(RStorno.Datum) between " & FromYear & " and " & ToYear & " and Status=5 and storniert<>0 group by KLID"


        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Summarize Customer Total or Net by Year
    ''' </summary>
    ''' <returns>SQL Query</returns>
    Public Function CustomerInvoiceValue(ByVal UseNetto As Boolean, _
                                         ByVal YearIndex As Integer, _
                                         ByVal Customers As String) As String
        ' Customers is spliced raw between "and " and " Status<>5". It must therefore be empty or
        ' a condition that ends with its own and, such as "KLID in (1,2) and ". Without the
        ' trailing and, the WHERE clause does not parse.
        Try
            Dim ExcludeSKZ As String = ""
            If UseNetto Then
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (iif(PGP is null,0,PGP)- iif(PMWST is null,0,PMWST))) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (ISNULL( PGP,0)- ISNULL(PMWST,0))) as Gesamt"
                End If
            Else
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - iif(PGP is null,0,PGP)) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - ISNULL(PGP,0)) as Gesamt"
                End If
            End If
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")

            Return "select KLID as ID, " & ExcludeSKZ & " from " & _
                    "((R left join (select FID as RRFID, max(ID) as PVID from R " & _
                    "inner join (select FID as ID, WorkflowID as WID from R )as PREV on (R.WorkflowID=PREV.WID and R.FID > ID) where Status<>5 and storniert=0  group by FID) as RR on R.FID=RR.RRFID) " & _
                    "left join (select FID as PFID, GesamtPreis as PGP, MWSTBetrag as PMWST from R) as PRP on RR.PVID=PRP.PFID) where year(Datum)=" & YearIndex & " and " & Customers & " Status<>5 and storniert=0 group by KLID"

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Customers goes in front of Status=5 here and needs the same trailing and form.
    ''' </summary>
    Public Function CustomerStornoValue(ByVal UseNetto As Boolean, _
                                        ByVal YearIndex As Integer, _
                                        ByVal Customers As String) As String
        Try
            Dim ExcludeSKZ As String = ""
            If UseNetto Then
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (iif(PGP is null,0,PGP)- iif(PMWST is null,0,PMWST))) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (ISNULL( PGP,0)- ISNULL(PMWST,0))) as Gesamt"
                End If
            Else
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - iif(PGP is null,0,PGP)) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - ISNULL(PGP,0)) as Gesamt"
                End If
            End If
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")

            Return "select KLID as ID, " & ExcludeSKZ & " from " & _
                    "(((R inner join RStorno on R.FID=RStorno.FID) left join (select FID as RRFID, max(ID) as PVID from R " & _
                    "inner join (select FID as ID, WorkflowID as WID from R )as PREV on (R.WorkflowID=PREV.WID and R.FID > ID) where Status<>5 and storniert=0  group by FID) as RR on R.FID=RR.RRFID) " & _
                    "left join (select FID as PFID, GesamtPreis as PGP, MWSTBetrag as PMWST from R) as PRP on RR.PVID=PRP.PFID) where year(RStorno.Datum)=" & YearIndex & " and " & Customers & " Status=5 and storniert<>0 group by KLID"

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Summarize Customer Total or Net between Years
    ''' </summary>
    ''' <returns>SQL Query</returns>
    Public Function CustomerInvoiceValue(ByVal UseNetto As Boolean, _
                                         ByVal FromYear As Integer, _
                                         ByVal ToYear As Integer, _
                                         ByVal Customers As String) As String
        ' With an empty Customers, this query equals the range overload without Customers, so the
        ' two should change together.
        Try
            Dim ExcludeSKZ As String = ""
            If UseNetto Then
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (iif(PGP is null,0,PGP)- iif(PMWST is null,0,PMWST))) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (ISNULL( PGP,0)- ISNULL(PMWST,0))) as Gesamt"
                End If
            Else
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - iif(PGP is null,0,PGP)) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - ISNULL(PGP,0)) as Gesamt"
                End If
            End If
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")

            Return "select KLID as ID, " & ExcludeSKZ & " from " & _
                    "((R left join (select FID as RRFID, max(ID) as PVID from R " & _
                    "inner join (select FID as ID, WorkflowID as WID from R )as PREV on (R.WorkflowID=PREV.WID and R.FID > ID) where Status<>5 and storniert=0  group by FID) as RR on R.FID=RR.RRFID) " & _
                    "left join (select FID as PFID, GesamtPreis as PGP, MWSTBetrag as PMWST from R) as PRP on RR.PVID=PRP.PFID) " & _
                    "where year(Datum) between " & FromYear & " and " & ToYear & " and " & Customers & " Status<>5 and storniert=0 group by KLID"

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Here Customers sits after "Status=5 and" and before "storniert&lt;&gt;0", a different spot
    ''' from the other overloads. The same trailing and form still applies.
    ''' </summary>
    Public Function CustomerStornoValue(ByVal UseNetto As Boolean, _
                                        ByVal FromYear As Integer, _
                                        ByVal ToYear As Integer, _
                                        ByVal Customers As String) As String
        Try
            Dim ExcludeSKZ As String = ""
            If UseNetto Then
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (iif(PGP is null,0,PGP)- iif(PMWST is null,0,PMWST))) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - MWSTBetrag - (ISNULL( PGP,0)- ISNULL(PMWST,0))) as Gesamt"
                End If
            Else
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ExcludeSKZ = " sum(R.GesamtPreis - iif(PGP is null,0,PGP)) as Gesamt"
                Else 'MSSQL
                    ExcludeSKZ = " sum(R.GesamtPreis - ISNULL(PGP,0)) as Gesamt"
                End If
            End If
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then ExcludeSKZ = ExcludeSKZ.Replace("ISNULL(", "IFNULL(")

            Return "select KLID as ID, " & ExcludeSKZ & " from " & _
                    "(((R inner join RStorno on R.FID=RStorno.FID) left join (select FID as RRFID, max(ID) as PVID from R " & _
                    "inner join (select FID as ID, WorkflowID as WID from R )as PREV on (R.WorkflowID=PREV.WID and R.FID > ID) where Status<>5 and storniert=0  group by FID) as RR on R.FID=RR.RRFID) " & _
                    "left join (select FID as PFID, GesamtPreis as PGP, MWSTBetrag as PMWST from R) as PRP on RR.PVID=PRP.PFID) " & _
                    "where year(RStorno.Datum) between " & FromYear & " and " & ToYear & " and Status=5 and " & Customers & " storniert<>0 group by KLID"

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function

End Module
End Namespace
