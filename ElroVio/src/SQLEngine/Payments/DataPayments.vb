' Builds SQL that lists every OPZE row of one calendar month with columns from R. A
' Kontobezeichnung is chosen from fixed labels for TZID 4, 3, 7 and 20, and otherwise taken from
' the StmKasseSK description of the row's SK.
Namespace SQLEngine.Payments
Module DataPayments
    Public Function ZEMonth(ByVal iMonth As Integer, ByVal iYear As Integer) As String
        Dim ExcludeSKZ As String = ""
        If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
            ExcludeSKZ = "iif(TZID=4,  'Erlös', iif(TZID=3, 'Mahnkosten', iif(TZID=7, 'Forderungsverlust', iif(TZID=20, 'Gutschrift', STMSK.Bezeichnung))))"

        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
            ExcludeSKZ = "case when TZID=4 then 'Erlös' when TZID=3 then 'Mahnkosten' when TZID=7 then 'Forderungsverlust' when TZID=20 then 'Gutschrift' else STMSK.Bezeichnung end"
        ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
            ExcludeSKZ = "case when TZID=4 then 'Erlös' when TZID=3 then 'Mahnkosten' when TZID=7 then 'Forderungsverlust' when TZID=20 then 'Gutschrift' else STMSK.Bezeichnung end"
        End If

        ' Both joins are left joins, so OPZE rows without an R row or without a matching active
        ' account still appear, with null columns. A Konto listed under two descriptions repeats
        ' its payment rows.
        Return "select OPZE.*, RNR, YNR, KLID, Kunde, " & ExcludeSKZ & " as Kontobezeichnung from (OPZE left join R on OPZE.FID=R.FID) " & _
               "left join (select Konto, Bezeichnung from StmKasseSK where aktiv<>0 and Vorgang is null group by Konto, Bezeichnung) as STMSK on opze.SK=STMSK.Konto" & _
               " where month(OPZE.Datum)=" & iMonth & " and year(OPZE.Datum)=" & iYear
    End Function


End Module
End Namespace
