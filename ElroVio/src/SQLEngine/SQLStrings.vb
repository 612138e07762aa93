' Builds SQL statement text and expression fragments as strings; nothing here opens a connection
' or runs a query. Most builders read CFG.Client.MainDB.DBSystem on every call and choose Access,
' MSSQL or MySQL syntax, so switching the configured system changes the text on the next call.
' Several pieces are meant to be combined: OP goes with join_R_ZE_Mahn and group_R_ZE_Mahn,
' MahnValueARF embeds Mahnkosten_Sum, OPZEListeARF embeds TableColumnsOPZE, and the Invoice*ARF
' builders pass their text through getLimitOfRows. Builders wrapped in Try pass the exception
' message to Stg.sdsMessage and return an empty string, so callers get either a statement or an
' empty result.
Option Strict Off
Option Explicit On

Namespace SQLEngine
    ''' <summary>
    ''' All members are Shared by virtue of being in a Module, so callers use them as SQLStrings.X
    ''' or unqualified inside the namespace.
    ''' </summary>
    Module SQLStrings
        ''' <summary>
        ''' Grouping on WgpID, ProID and the product name yields each article group and product
        ''' combination once, together with the product's name from the join.
        ''' </summary>
        Public Const qryArtikelPgp As String = "SELECT Artikel.WgpID as WgpID, Artikel.ProID as ProID, Produkt FROM Artikel INNER JOIN Produkt ON Artikel.ProID = Produkt.ProID GROUP BY Artikel.WgpID, Artikel.ProID, Produkt.Produkt"

        ''' <summary>
        ''' Builds the statement that sets the next auto-number value of column Col in table TBL.
        ''' Example: TBL "Kunden", Col "ID", Value 100 gives "Alter Table Kunden AUTO_INCREMENT=100"
        ''' on MySQL and "DBCC CHECKIDENT('Kunden', RESEED, 100) " on MSSQL.
        ''' </summary>
        Public Function StartwertSetting(ByVal TBL As String, ByVal Col As String, ByVal Value As Long) As String
            Try
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ' Access has no reseed command, so the column is redefined as a counter whose
                    ' start value is Value; Col is only used in this branch.
                    Return ("Alter Table " & TBL.ToString & " Alter column " & Col.ToString & " counter(" & Value.ToString & ")")
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                    ' Only TBL and Value are used for MSSQL; Col is ignored because the reseed
                    ' works on the table's identity column.
                    Return ("DBCC CHECKIDENT('" & TBL & "', RESEED, " & Value & ") ")
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    Return ("Alter Table " & TBL.ToString & " AUTO_INCREMENT=" & Value.ToString)
                Else
                    ' A system other than the three known ones gets an empty statement, the same
                    ' result as the error path below.
                    Return ""
                End If
            Catch ex As Exception
                ' Reached when reading the configured system or building the text throws, for
                ' example when TBL.ToString is called on Nothing in the Access or MySQL branch.
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Returns the name of the current-date function for the configured system, for embedding
        ''' in a statement rather than as a date value.
        ''' </summary>
        Public ReadOnly Property SystemDatum() As String
            Get
                Try
                    If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                        Return "date()"
                    ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                        Return "CURDATE()"
                    ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                        Return "GETDATE()"
                    Else
                        ' Any other system falls back to TODAY().
                        Return "TODAY()"
                    End If
                Catch ex As Exception
                    Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Systemdatum abfragen")
                    Return ""
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Val is inserted verbatim after "=", so the caller must supply quotes for text values or
        ''' pass a column expression. Without a condition the statement updates every row of the
        ''' table. Example: TableName "Artikel", ColName "Preis", Val "0" gives "update Artikel set
        ''' Preis=0".
        ''' </summary>
        Public Function updateTableVal(ByVal TableName As String, ByVal ColName As String, ByVal Val As String) As String
            Try
                Return ("update " & TableName & " set " & ColName & "=" & Val)
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Function
        ''' <summary>
        ''' Same as the overload above, with condition appended after "where" as given; the caller
        ''' writes the whole condition.
        ''' </summary>
        Public Function updateTableVal(ByVal TableName As String, ByVal ColName As String, ByVal Val As String, ByVal condition As String) As String
            Try
                Return ("update " & TableName & " set " & ColName & "=" & Val & " where " & condition)
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Function
        ''' <summary>
        ''' s is everything that follows "select", starting with the column list; it must not
        ''' contain the "select" keyword itself. Example: s "* from X order by Y", maxRows 5 gives
        ''' "select * from X order by Y LIMIT 5" on MySQL, "select TOP(5) * from X order by Y" on
        ''' MSSQL and "select TOP 5 * from X order by Y" otherwise.
        ''' </summary>
        Public Function getLimitOfRows(ByVal s As String, ByVal maxRows As Long) As String
            Try
                If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    ' MySQL takes the limit at the end, so any order by inside s is kept ahead of
                    ' LIMIT as required.
                    Return ("select " & s & " LIMIT " & maxRows.ToString)
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                    Return ("select TOP(" & maxRows.ToString & ") " & s)
                Else
                    ' Access and any other system use the unparenthesised TOP n form.
                    Return ("select TOP " & maxRows.ToString & " " & s)
                End If
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zeilenlimit")
                Return ""
            End Try
        End Function

#Region "Expression"
        ''' <summary>
        ''' Returns a quarter-of-year expression over ColName, a column or expression that is
        ''' inserted unchanged. Example: ColName "R.Datum" gives "quarter(R.Datum)" on MySQL and
        ''' "datepart(q,R.Datum)" on MSSQL.
        ''' </summary>
        Public Function ExpressionDatePartQuarter(ByVal ColName As String) As String
            ' Funktionsbeschreibung: ExpressionDatePartQuarter
            ' --------------------------------------------------------
            ' function determines the Quarter out of a Date Value
            ' --------------------------------------------------------
            ' Einload:  ColName
            ' --------------------------------------------------------
            Try
                If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    Return ("quarter(" & ColName & ")")
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                    Return ("datepart(q," & ColName & ")")
                Else
                    ' The interval is a quoted string here, the form Access uses; MSSQL takes it
                    ' as a bare keyword above.
                    Return ("datepart('q'," & ColName & ")")
                End If
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SQL-Expression")
                Return ""
            End Try
        End Function
#End Region

#Region "Where-Clause"
        ''' <summary>
        ''' Wraps the search text in a quoted '%...%' literal for LIKE, so it matches the text
        ''' anywhere in the value. Example: O'Brien gives '%O''Brien%'. Percent and underscore
        ''' characters in the input stay as they are and therefore keep acting as LIKE wildcards.
        ''' </summary>
        Public Function LikeOperator(ByVal SearchString As String) As String
            ' Funktionsbeschreibung: LikeOperator
            ' ----------------------------------------------------
            ' Einsetzen des Ausdrucks in eine like-Clause
            ' ----------------------------------------------------
            ' Parameter:    SearchString
            ' ----------------------------------------------------
            Try
                ' Nothing is treated as empty text, which yields '%%' and so matches every
                ' non-null value.
                Dim Expression As String = If(SearchString, String.Empty)
                If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    ' MySQL treats a backslash inside a string literal as an escape character by
                    ' default, so each backslash is doubled to keep it literal; the other systems
                    ' take backslashes literally.
                    Expression = Expression.Replace("\", "\\")
                End If
                ' Doubling single quotes keeps the text inside one SQL string literal on every
                ' system.
                Expression = Expression.Replace("'", "''")
                Return "'%" & Expression & "%'"
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Function
#End Region

#Region "Haupttabellen R, A, AB, LR"
        ' Offene Posten R-ZE-Mahn
        Public Function OP() As String
            ' Funktionsbeschreibung: OP
            ' -----------------------------------------
            ' OP-Ausdruck zur Selektion von Rechnungen
            ' -----------------------------------------
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' Open amount per group: GesamtPreis plus summed interest and fees, minus summed
                ' payments and discounts, with each NULL sum part counted as 0. Example:
                ' GesamtPreis 100, Zins 5, Geb 2, Betrag 80, Skonto 3 gives 100 + 5 + 2 - (80 + 3)
                ' = 24. GesamtPreis is not aggregated, so the surrounding query must group by it,
                ' as group_R_ZE_Mahn does.
                Return ("((GesamtPreis + sum(iif(isnull(Zins),0,Zins)) + sum(iif(isnull(Geb),0,Geb))) - (sum(iif(isnull(Betrag),0,Betrag)) + sum(iif(isnull(Skonto),0,Skonto))))")
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Return (" GesamtPreis + sum(isnull(Zins,0)) + sum(isnull(Geb,0)) - (sum(isnull(Betrag,0)) + sum(isnull(Skonto,0))) ")
            Else
                ' The Else branch covers MySQL and any other system, using MySQL's if() in place
                ' of iif().
                Return ("((GesamtPreis + sum(if(isnull(Zins),0,Zins)) + sum(if(isnull(Geb),0,Geb))) - (sum(if(isnull(Betrag),0,Betrag)) + sum(if(isnull(Skonto),0,Skonto))))")
            End If
        End Function

        ''' <summary>
        ''' Net value of an OPZE amount from its gross Betrag and percentage MWST, rounded to 2
        ''' decimals. Example: Betrag 119, MWST 19 gives 119 / 1.19 = 100.
        ''' </summary>
        Public Function OPZE_Netto() As String
            ' Funktionsbeschreibung: OPZE_Netto
            ' -----------------------------------------
            ' Ausdruck zur Selektion von Eingängen und deren Nettopreis
            ' -----------------------------------------
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' MWST = -100 is answered with 0 before the division, because 100 + MWST would be
                ' 0 there and the division would fail.
                Return "iif(MWST=-100, 0, round(Betrag /((100 + MWST)/100),2))"
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Return " CASE WHEN MWST = - 100 THEN 0 ELSE round(Betrag / ((100 + MWST) / 100), 2) END"
            Else
                Return "if(MWST=-100, 0, round(Betrag /((100 + MWST)/100),2))"
            End If
        End Function

        ''' <summary>
        ''' Without a FID this is only the aggregate expression, and it carries no column alias; the
        ''' caller supplies the FROM, WHERE and grouping. MahnValueARF embeds it.
        ''' </summary>
        Public Function Mahnkosten_Sum() As String
            ' ------------------------------------------------------------------------
            ' Bemerkung: aggregierte Funktion, bezieht sich immer auf die Tabelle OPMahn
            ' ------------------------------------------------------------------------
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Return "(sum(iif(isnull(Zins),0,Zins)) + sum(iif(isnull(Geb),0,Geb)))"
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Return "sum(isnull(Zins,0)) + sum(isnull(Geb,0))"
            Else
                Return "(sum(if(isnull(Zins),0,Zins)) + sum(if(isnull(Geb),0,Geb)))"
            End If
        End Function
        ''' <summary>
        ''' Full statement for one FID with the result aliased as MK; when OPMahn has no row for the
        ''' FID, the sums are NULL and so MK is NULL.
        ''' </summary>
        Public Function Mahnkosten_Sum(ByVal FID As Long) As String
            ' ------------------------------------------------------------------------
            ' Bemerkung: aggregierte Funktion, bezieht sich immer auf die Tabelle OPMahn
            ' ------------------------------------------------------------------------
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Return "select (sum(iif(isnull(Zins),0,Zins)) + sum(iif(isnull(Geb),0,Geb))) as MK from OPMahn where FID=" & FID.ToString
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Return "select sum(isnull(Zins,0)) + sum(isnull(Geb,0)) as MK from OPMahn where FID=" & FID.ToString
            Else
                Return ("select (sum(if(isnull(Zins),0,Zins)) + sum(if(isnull(Geb),0,Geb))) as MK from OPMahn where FID=" & FID.ToString)
            End If
        End Function

        ''' <summary>
        ''' Summed payments plus summed discounts with NULLs counted as 0; this is the same
        ''' subtraction part that OP uses.
        ''' </summary>
        Public Function R_Ausgleichsbetrag() As String
            ' ------------------------------------------------------------------------
            ' Bemerkung: aggregierte Funktion, bezieht sich immer auf die Tabelle OPZE
            ' ------------------------------------------------------------------------
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Return "(sum(iif(isnull(Betrag),0,Betrag)) + sum(iif(isnull(Skonto),0,Skonto)))"
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Return "sum(isnull(Betrag,0)) + sum(isnull(Skonto,0))"
            Else
                Return "(sum(if(isnull(Betrag),0,Betrag)) + sum(if(isnull(Skonto),0,Skonto)))"
            End If
        End Function

        ''' <summary>
        ''' The string begins with nested parentheses and is placed directly after FROM; Access
        ''' requires each pair of joined tables to be parenthesised when several joins are chained,
        ''' and the other systems accept the same form.
        ''' </summary>
        Public Function join_R_ZE_Mahn() As String
            ' This join feeds OP(). Left joins keep invoices that have no payments or no dunning
            ' rows, and their NULL amounts are turned into 0 by OP(). Payments and dunning rows
            ' are summed per invoice first, so neither repeats the rows of the other.
            Return "((R left join (select FID, sum(Betrag) as Betrag, sum(Skonto) as Skonto from OPZE group by FID) as qryZE on R.FID=qryZE.FID) left join (select FID, sum(Zins) as Zins, sum(Geb) as Geb from OPMahn group by FID) as qryMahn on R.FID=qryMahn.FID) left join KL on R.KLID=KL.KLID"
        End Function

        ''' <summary>
        ''' The leading space lets the text be appended straight to a statement. Every column the
        ''' caller selects without aggregation must appear in this list, including GesamtPreis,
        ''' which OP uses unaggregated.
        ''' </summary>
        Public Function group_R_ZE_Mahn() As String
            Return " group by M, R.KLID, Kunde, R.FID, GesamtPreis, ZZ, R.Datum, Status, MS"
        End Function

        ''' <summary>
        ''' Betrag+Skonto is added per row before summing, so a row with a NULL in either column
        ''' contributes nothing at all. Rows with TZID 7 are excluded here and are the only rows
        ''' counted by OPZE_SumAusbuchung below, so the two sums split OPZE without overlap.
        ''' </summary>
        Public Function OPZE_Sum(ByVal FID As Long) As String
            Return ("select sum(Betrag+Skonto) as ZE from OPZE where FID=" & FID.ToString & " and not TZID=7")
        End Function
        ''' <summary>
        ''' Only Betrag is summed for the TZID 7 rows, and the result is aliased ZAB; when there are
        ''' no such rows the sum is NULL.
        ''' </summary>
        Public Function OPZE_SumAusbuchung(ByVal FID As Long) As String
            Return ("select sum(Betrag) as ZAB from OPZE where FID=" & FID.ToString & " and TZID=7")
        End Function

        ''' <summary>
        ''' Total open amount over all rows of R with storniert = 0 and Status &lt; 4: GesamtPreis
        ''' minus that row's summed Betrag+Skonto from OPZE, ignoring OPZE rows with TZID 3.
        ''' Example: one row of 100 with 60 paid and one of 50 with no OPZE rows gives 40 + 50 = 90.
        ''' </summary>
        Public Function OP_Sum() As String

            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' Access has no two-argument null replacement, so iif picks the whole GesamtPreis
                ' when no payments joined; the result equals the MSSQL and MySQL forms.
                Return ("select sum(iif(isnull(ZE),GesamtPreis, GesamtPreis-ZE)) as OP " & _
                        " from R " & _
                        " left join (select FID, sum( Betrag+Skonto) as ZE from OPZE where TZID<>3 group by FID) as qryZE " & _
                        " on R.FID=qryZE.FID where storniert = 0 and Status < 4")
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Return ("select sum(GesamtPreis-isnull(ZE,0)) as OP " & _
                        " from R " & _
                        " left join (select FID, sum( Betrag+Skonto) as ZE from OPZE where TZID<>3 group by FID) as qryZE " & _
                        " on R.FID=qryZE.FID where storniert = 0 and Status < 4")
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Return ("select sum(GesamtPreis-ifnull(ZE,0)) as OP " & _
                        " from R " & _
                        " left join (select FID, sum( Betrag+Skonto) as ZE from OPZE where TZID<>3 group by FID) as qryZE " & _
                        " on R.FID=qryZE.FID where storniert = 0 and Status < 4")
            Else
                ' An unknown system gets an empty statement.
                Return String.Empty
            End If
        End Function

        ''' <summary>
        ''' DateFilter is inserted after WHERE unchanged and must be a complete condition for this
        ''' join. The Access/MSSQL text and the MySQL text are identical; only other systems differ,
        ''' by getting an empty string.
        ''' </summary>
        Public Function MahnkostenListe(ByVal DateFilter As String) As String
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Or CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                ' sum(Zins + Geb) adds per row first, so a row with NULL in one of the two drops
                ' out of Gesamt while its other value still counts in Zins or Geb. ZEM.ZE sums
                ' only OPZE rows with TZID 3; because it is not aggregated in the outer query it
                ' must appear in the group by.
                Return "select OPMahn.FID, R.YNR, sum(Zins) as Zins, sum(Geb) as Geb, sum(Zins + Geb) as Gesamt, ZEM.ZE, R.Datum, KLID, Kunde from (OPMahn inner join R on OPMahn.FID=R.FID) left join (select FID, sum(Betrag) as ZE from OPZE where TZID=3 group by FID) as ZEM on OPMahn.FID=ZEM.FID where " & DateFilter & " group by OPMahn.FID, R.YNR, R.Datum, KLID, Kunde, ZEM.ZE"
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Return "select OPMahn.FID, R.YNR, sum(Zins) as Zins, sum(Geb) as Geb, sum(Zins + Geb) as Gesamt, ZEM.ZE, R.Datum, KLID, Kunde from (OPMahn inner join R on OPMahn.FID=R.FID) left join (select FID, sum(Betrag) as ZE from OPZE where TZID=3 group by FID) as ZEM on OPMahn.FID=ZEM.FID where " & DateFilter & " group by OPMahn.FID, R.YNR, R.Datum, KLID, Kunde, ZEM.ZE"
            Else
                Return String.Empty
            End If
        End Function
#End Region

#Region "Haupt Invoices Angebot, Auftragsbestätigung, Rechnung"
        Public Function AngebotsListe() As String
            ' Funktionsbeschreibung: AngebotsListe
            ' --------------------------------------------------------
            Try
                Dim sql As String
                ' The trailing space lets callers append a where or order by clause directly.
                sql = "select * from A "
                Return sql
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Function

        Public Function AuftragsListe() As String
            ' Funktionsbeschreibung: AuftragsListe
            ' --------------------------------------------------------
            Try
                Dim sql As String
                ' The trailing space lets callers append further clauses, as in AngebotsListe.
                sql = "select * from AB "
                Return sql
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Function
        ''' <summary>
        ''' Lists OPZE rows of all rows in R that belong to the workflow, restricted to ARFID values
        ''' strictly below FID, keyB 2 or 5 and not cancelled, sorted by payment date and then FID.
        ''' </summary>
        Public Function AbschlagsZahlungsListe(ByVal WorkflowID As Long, ByVal FID As Long) As String
            ' Funktionsbeschreibung: AbschlagsZahlungsListe
            ' --------------------------------------------------------
            ' Liste der Abschlagszahlungen bis Fakturaid = XXXX
            ' --------------------------------------------------------
            Try
                ' A workflow id of 0 or less falls back to a statement with the same OPZE columns
                ' filtered on FID = 0, so callers can still bind the result's structure.
                If WorkflowID > 0 Then
                    ' WorkflowID is appended without ToString; the Long is converted by the &
                    ' operator, giving the same digits.
                    Return ("select ZID, TZID, Betrag, Skonto, MWST, OPZE.Datum as Datum, ARFID, RNR, mData from OPZE inner join R on OPZE.FID=R.FID " & _
                            " where WorkflowID=" & WorkflowID & " and ARFID <" & FID.ToString & " and (R.keyB=5 or R.keyB=2) and storniert=0" & _
                            " order by OPZE.Datum, OPZE.FID")
                Else
                    Return ("select * from OPZE where FID=0")
                End If
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SQL-Übergabe")
                Return ""
            End Try
        End Function
#End Region

#Region "ARF"
        ''' <summary>
        ''' Payment rows used for the workflow calculation. Unlike AbschlagsZahlungsListe, the bound
        ''' here is R.FID &lt;= FID, so the given FID's own payments are included.
        ''' </summary>
        Public Function OPZEListeARF(ByVal WorkflowID As Long, ByVal FID As Long) As String
            ' Funktionsbeschreibung: OPZEListeARF
            ' --------------------------------------------------------
            ' Liste der relevanten Zahlungsereignisse für ARF
            ' i.d.T. werden ZE-Events bis zum Stichtag als Datenbasis
            ' der Berechnung verwendet.
            ' --------------------------------------------------------
            ' Einlad: FID, WorkflowID
            ' --------------------------------------------------------
            Try
                If WorkflowID > 0 Then
                    ' Columns come from TableColumnsOPZE plus keyB, the date of the joined row of
                    ' R as RDatum, and RNR; callers reading these names depend on both lists
                    ' staying in step.
                    Return ("select R.keyB, " & TableColumnsOPZE & ", R.Datum as RDatum, RNR from OPZE inner join R on OPZE.FID=R.FID " & _
                    " where WorkflowID=" & WorkflowID & " and R.FID <=" & FID.ToString & " and (R.keyB=5 or R.keyB=2) and storniert=0" & _
                    " order by OPZE.Datum, OPZE.FID")
                Else
                    ' Without a workflow only OPZE rows of the given FID are returned, without the
                    ' join, so keyB, RDatum and RNR are absent from this result.
                    Return ("select * from OPZE where FID=" & FID.ToString)
                End If
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SQL-Übergabe")
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Dunning rows of the workflow up to and including FID, with the same keyB and storniert
        ''' filters as OPZEListeARF, ordered by dunning date and then FID.
        ''' </summary>
        Public Function MahnListeARF(ByVal WorkflowID As Long, ByVal FID As Long) As String
            ' Funktionsbeschreibung: MahnListeARF
            Try
                If WorkflowID > 0 Then
                    Return "select OPMahn.*, keyB, R.Datum as RDatum, RNR from OPMahn inner join R on OPMahn.FID=R.FID " & _
                            " where WorkflowID=" & WorkflowID & " and R.FID <=" & FID.ToString & " and (R.keyB=5 or R.keyB=2) and storniert=0" & _
                            " order by OPMahn.Datum, OPMahn.FID"
                Else
                    ' Without a workflow the join is kept so the columns match the workflow
                    ' branch, but the keyB and storniert filters are dropped.
                    Return "select OPMahn.*, keyB, R.Datum as RDatum, RNR from OPMahn inner join R on OPMahn.FID=R.FID " & _
                            " where R.FID =" & FID.ToString & _
                            " order by OPMahn.Datum, OPMahn.FID"
                End If
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SQL-Übergabe")
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Sums Betrag of OPZE rows with TZID 4; the workflow branch accepts keyB 2 or 5 up to and
        ''' including FID. The result is NULL when no row matches.
        ''' </summary>
        Public Function OPZEValueCompleteARF(ByVal WorkflowID As Long, ByVal FID As Long) As String
            ' Funktionsbeschreibung: OPZEValueCompleteARF
            Try
                If WorkflowID > 0 Then
                    Return "select sum(Betrag) as val from OPZE inner join R on OPZE.FID=R.FID " & _
                            " where OPZE.TZID=4 and WorkflowID=" & WorkflowID & " and R.FID <=" & FID.ToString & " and (R.keyB=5 or R.keyB=2) and storniert=0"
                Else
                    Return "select sum(Betrag) as val from OPZE inner join R on OPZE.FID=R.FID " & _
                            " where OPZE.TZID=4 and R.FID =" & FID.ToString
                End If
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SQL-Übergabe")
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Sums Skonto of TZID 4 rows; unlike OPZEValueCompleteARF, the workflow branch accepts
        ''' only keyB 5.
        ''' </summary>
        Public Function OPZEValueSkontoARF(ByVal WorkflowID As Long, ByVal FID As Long) As String
            ' Funktionsbeschreibung: OPZEValueSkontoARF
            Try
                If WorkflowID > 0 Then
                    Return "select sum(Skonto) as val from OPZE inner join R on OPZE.FID=R.FID " & _
                            " where OPZE.TZID=4 and WorkflowID=" & WorkflowID & " and R.FID <=" & FID.ToString & " and R.keyB=5 and storniert=0"
                Else
                    Return "select sum(Skonto) as val from OPZE inner join R on OPZE.FID=R.FID " & _
                            " where OPZE.TZID=4 and R.FID =" & FID.ToString
                End If
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SQL-Übergabe")
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Sums Betrag of TZID 7 rows, with the same keyB 5 restriction as OPZEValueSkontoARF in
        ''' the workflow branch.
        ''' </summary>
        Public Function OPZEAusbuchungValueARF(ByVal WorkflowID As Long, ByVal FID As Long) As String
            ' Funktionsbeschreibung: OPZEAusbuchungValueARF
            Try
                If WorkflowID > 0 Then
                    Return "select sum(Betrag) as val from OPZE inner join R on OPZE.FID=R.FID " & _
                            " where OPZE.TZID=7 and WorkflowID=" & WorkflowID & " and R.FID <=" & FID.ToString & " and R.keyB=5 and storniert=0"
                Else
                    Return "select sum(Betrag) as val from OPZE inner join R on OPZE.FID=R.FID " & _
                            " where OPZE.TZID=7 and R.FID =" & FID.ToString
                End If
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SQL-Übergabe")
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Embeds the unaliased Mahnkosten_Sum expression, so the single result column has no name
        ''' and is read by position.
        ''' </summary>
        Public Function MahnValueARF(ByVal WorkflowID As Long, ByVal FID As Long) As String
            ' Funktionsbeschreibung: MahnValueARF
            Try
                If WorkflowID > 0 Then
                    Return "select " & Mahnkosten_Sum() & " from OPMahn inner join R on OPMahn.FID=R.FID " & _
                            " where WorkflowID=" & WorkflowID & " and R.FID <=" & FID.ToString & " and R.keyB=5 and storniert=0"
                Else
                    Return "select " & Mahnkosten_Sum() & " from OPMahn inner join R on OPMahn.FID=R.FID " & _
                           " where R.FID =" & FID.ToString
                End If
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SQL-Übergabe")
                Return ""
            End Try
        End Function
#End Region

#Region "Fakturastabellen"
        ''' <summary>
        ''' TBL names the table to read and is inserted unchanged; the statement returns KLID of the
        ''' row whose ID equals the given value.
        ''' </summary>
        Public Function FakturaCustomer(ByVal TBL As String, ByVal ID As Long) As String
            ' Funktionsbeschreibung: FakturaCustomer
            Return "select KLID from " & TBL & " where ID=" & ID.ToString
        End Function

        ''' <summary>
        ''' Same lookup as FakturaCustomer but returns KLPID.
        ''' </summary>
        Public Function FakturaCustomerContact(ByVal TBL As String, ByVal ID As Long) As String
            ' Funktionsbeschreibung: FakturaCustomerContact
            Return "select KLPID from " & TBL & " where ID=" & ID.ToString
        End Function

        ''' <summary>
        ''' Returns each KLID and KLPID combination once from FromTable, limited to rows joined to
        ''' KL with KzAktiv &lt;&gt; 0 and to the condition SQLDate.Zeitraum builds for the
        ''' unqualified column Datum from FromDate and ToDate.
        ''' </summary>
        Public Function FakturaCustomerList(ByVal FromTable As String, ByVal FromDate As Date, ByVal ToDate As Date) As String
            Try
                Return "select distinct " & FromTable & ".KLID, KLPID from " & FromTable & " inner join KL on " & FromTable & ".KLID=KL.KLID " & _
                        " where " & SQLDate.Zeitraum("Datum", FromDate, ToDate, False) & " and KzAktiv<>0"
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try

        End Function

        ''' <summary>
        ''' Table names are built by suffixing FromTable, so FromTable "R" reads RPosition and
        ''' RArtikel.
        ''' </summary>
        Public Function InvoiceArticleToClone(ByVal FID As Long, ByVal FromTable As String, ByVal Chaptered As Boolean) As String
            If Chaptered Then
                ' The left join keeps positions that have no article rows, with NULL article
                ' columns, and the ordering keeps articles grouped under their position number.
                Return ("select " & FromTable & "Position.Nr, RID, " & FromTable & "Artikel.* from " & FromTable & "Position left join " & FromTable & "Artikel on " & FromTable & "Position.PID=" & FromTable & "Artikel.PID where " & FromTable & "Position.RID=" & FID.ToString & " order by " & FromTable & "Position.Nr, " & FromTable & "Artikel.Nr")
            Else
                ' Without chapters the articles are read directly by FNr and ordered by their own
                ' Nr.
                Return ("select * from " & FromTable & "Artikel where FNr=" & FID.ToString & " order by Nr")
            End If
        End Function
#End Region

#Region "Faktura-Verarbeitung"
        ''' <summary>
        ''' Picks the table from the list type and returns its row for the given FID.
        ''' </summary>
        Public Function InvoiceSingleRow(ByVal ID As Long, ByVal e As InvoiceListType) As String
            ' Funktionsbeschreibung: InvoiceSingleRow
            Try
                Dim sql As String
                Dim FakturaTable As String

                ' R is the default, so any InvoiceListType other than Angebot and Auftrag reads
                ' from R.
                FakturaTable = "R"
                If e = InvoiceListType.Angebot Then
                    FakturaTable = "A"
                ElseIf e = InvoiceListType.Auftrag Then
                    FakturaTable = "AB"
                End If

                sql = "select * from " & FakturaTable & " where FID=" & ID.ToString
                Return sql
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Function

        ''' <summary>
        ''' Yields the highest FID in the workflow, or NULL when the workflow has no rows in R.
        ''' </summary>
        Public Function InvoiceLastARFID(ByVal WorkflowID As Long) As String
            ' Funktionsbeschreibung: InvoiceLastARFID
            Return "select max(FID) from R where WorkflowID=" & WorkflowID
        End Function

        ''' <summary>
        ''' Highest FID in the workflow strictly below the given FID; NULL when FID is the first
        ''' one.
        ''' </summary>
        Public Function InvoicePreviousARFID(ByVal FID As Long, ByVal WorkflowID As Long) As String
            ' Funktionsbeschreibung: InvoicePreviousARFID
            Return "select max(FID) from R where WorkflowID=" & WorkflowID & " and FID<" & FID
        End Function

        ''' <summary>
        ''' Ordering by FID descending and keeping one row returns the whole row with the highest
        ''' FID. Example on MSSQL with WorkflowID 7: "select TOP(1) R.* from R where WorkflowID=7
        ''' order by FID desc".
        ''' </summary>
        Public Function InvoiceLastARF(ByVal WorkflowID As Long) As String
            ' Funktionsbeschreibung: InvoiceLastARF
            Return getLimitOfRows("R.* from R where WorkflowID=" & WorkflowID & " order by FID desc", 1)
        End Function

        ''' <summary>
        ''' The row just before FID in the workflow, found the same way as InvoiceLastARF with an
        ''' extra FID &lt; bound.
        ''' </summary>
        Public Function InvoicePreviousARF(ByVal FID As Long, ByVal WorkflowID As Long) As String
            ' Funktionsbeschreibung: InvoicePreviousARF
            Return getLimitOfRows("R.* from R where WorkflowID=" & WorkflowID & " and FID<" & FID & " order by FID desc", 1)
        End Function
        ''' <summary>
        ''' Cols replaces R.* and must be a valid column list for R, since getLimitOfRows places it
        ''' directly after "select".
        ''' </summary>
        Public Function InvoicePreviousARF(ByVal FID As Long, ByVal WorkflowID As Long, ByVal Cols As String) As String
            ' Funktionsbeschreibung: InvoicePreviousARF
            Return getLimitOfRows(Cols & " from R where WorkflowID=" & WorkflowID & " and FID<" & FID & " order by FID desc", 1)
        End Function
#End Region

#Region "Projekte"
        ''' <summary>
        ''' Returns KLID of the Projekte row with the given ID.
        ''' </summary>
        Public Function ProjectCustomer(ByVal ID As Long) As String
            ' Funktionsbeschreibung: ProjectCustomer
            Return "select KLID from Projekte where ID=" & ID.ToString
        End Function

        ''' <summary>
        ''' Returns KLPID of the Projekte row with the given ID.
        ''' </summary>
        Public Function ProjectCustomerContact(ByVal ID As Long) As String
            ' Funktionsbeschreibung: ProjectCustomerContact
            Return "select KLPID from Projekte where ID=" & ID.ToString
        End Function
#End Region

#Region "Produktgruppen"
        ''' <summary>
        ''' Lists each product with its text fields and the number of articles referencing it; the
        ''' left join gives products without articles a countA of 0, since count(AID) skips NULLs.
        ''' </summary>
        Public ReadOnly Property ProduktGruppen() As String
            Get
                ' Funktionsbeschreibung: ProduktGruppen
                Try
                    ' The MySQL text differs only by backquoting the alias keyS; the other systems
                    ' get the unquoted alias on the next line.
                    If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then Return "select Produkt.ProID, Produkt, Zusatztext, Gruppe, Produkt.keyS as `keyS`, count(AID) as countA from Produkt left join Artikel on Produkt.ProID=Artikel.ProID group by Produkt.ProID, Produkt, Zusatztext, Gruppe, Produkt.keyS"
                    Return "select Produkt.ProID, Produkt, Zusatztext, Gruppe, Produkt.keyS as keyS, count(AID) as countA from Produkt left join Artikel on Produkt.ProID=Artikel.ProID group by Produkt.ProID, Produkt, Zusatztext, Gruppe, Produkt.keyS"
                Catch ex As Exception
                    Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    Return ""
                End Try
            End Get
        End Property
#End Region

#Region "E-Mail"
        Public Function EMailArchivingAttachmentIn(ByVal SmallerThan As Date) As String
            Try
                ' Every e-mail builder writes the cut-off as a #month/day/year# literal, the
                ' hash-delimited date form of Access, whatever system is configured. The time of
                ' day is dropped, so the comparison is against the start of that day. This one
                ' selects attachments of MailIn rows with archiv = 0 received before the cut-off.
                Return "select AnlagenIn.id as id from MailIn inner join AnlagenIn on MailIn.id=AnlagenIn.mid where archiv=0 and gesendet<" & _
                       "#" & DatePart(DateInterval.Month, SmallerThan).ToString & "/" & DatePart(DateInterval.Day, SmallerThan).ToString & "/" & DatePart(DateInterval.Year, SmallerThan).ToString & "#"
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Function

        Public Function EMailArchivingAttachmentOut(ByVal SmallerThan As Date) As String
            Try
                ' Same selection for attachments of sent MailOut rows, filtered on gesendet.
                Return "select AnlagenOut.id as id from MailOut inner join AnlagenOut on MailOut.id=AnlagenOut.mid where archiv=0 and gesendet<" & _
                       "#" & DatePart(DateInterval.Month, SmallerThan).ToString & "/" & DatePart(DateInterval.Day, SmallerThan).ToString & "/" & DatePart(DateInterval.Year, SmallerThan).ToString & "#"
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Function

        Public Function EMailArchivingAttachmentInWork(ByVal SmallerThan As Date) As String
            Try
                ' Attachments of MailOut rows that were never sent (gesendet is NULL), filtered by
                ' creation date erstellt instead of gesendet.
                Return "select AnlagenOut.id as id from MailOut inner join AnlagenOut on MailOut.id=AnlagenOut.mid where archiv=0 and gesendet is null and erstellt<" & _
                       "#" & DatePart(DateInterval.Month, SmallerThan).ToString & "/" & DatePart(DateInterval.Day, SmallerThan).ToString & "/" & DatePart(DateInterval.Year, SmallerThan).ToString & "#"
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Function

        Public Function EMailArchivingSetFlagMailIn(ByVal SmallerThan As Date) As String
            Try
                ' Sets archiv to -1, the value Access stores for True. Once this runs, those rows
                ' no longer match archiv=0, so the attachment selects and the deletes below no
                ' longer find them.
                Return "update MailIn set archiv=-1 where archiv=0 and gesendet<" & _
                       "#" & DatePart(DateInterval.Month, SmallerThan).ToString & "/" & DatePart(DateInterval.Day, SmallerThan).ToString & "/" & DatePart(DateInterval.Year, SmallerThan).ToString & "#"
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Function
        Public Function EMailArchivingSetFlagMailOut(ByVal SmallerThan As Date) As String
            Try
                ' Same flagging for sent rows of MailOut.
                Return "update MailOut set archiv=-1 where archiv=0 and gesendet<" & _
                       "#" & DatePart(DateInterval.Month, SmallerThan).ToString & "/" & DatePart(DateInterval.Day, SmallerThan).ToString & "/" & DatePart(DateInterval.Year, SmallerThan).ToString & "#"
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Function

        Public Function EMailArchivingDeleteMailIn(ByVal SmallerThan As Date) As String
            Try
                ' Deletes MailIn rows that are still unflagged and older than the cut-off;
                ' attachment rows are not touched by this statement.
                Return "delete from MailIn where archiv=0 and gesendet<" & _
                       "#" & DatePart(DateInterval.Month, SmallerThan).ToString & "/" & DatePart(DateInterval.Day, SmallerThan).ToString & "/" & DatePart(DateInterval.Year, SmallerThan).ToString & "#"
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Function
        Public Function EMailArchivingDeleteMailOut(ByVal SmallerThan As Date) As String
            Try
                ' Deletes sent MailOut rows that are unflagged and older than the cut-off.
                Return "delete from MailOut where archiv=0 and gesendet<" & _
                       "#" & DatePart(DateInterval.Month, SmallerThan).ToString & "/" & DatePart(DateInterval.Day, SmallerThan).ToString & "/" & DatePart(DateInterval.Year, SmallerThan).ToString & "#"
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Function

        Public Function EMailArchivingDeleteInWork(ByVal SmallerThan As Date) As String
            Try
                ' Deletes unsent MailOut rows by creation date, the counterpart of
                ' EMailArchivingAttachmentInWork.
                Return "delete from MailOut where archiv=0 and gesendet is null and erstellt<" & _
                       "#" & DatePart(DateInterval.Month, SmallerThan).ToString & "/" & DatePart(DateInterval.Day, SmallerThan).ToString & "/" & DatePart(DateInterval.Year, SmallerThan).ToString & "#"
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Function

#End Region

#Region "Kasse"
        ''' <summary>
        ''' Cash balance as total Einnahme minus total Ausgabe over all Kasse rows dated strictly
        ''' before VorDatum. When either column is NULL in every row, its sum is NULL and so is the
        ''' balance.
        ''' </summary>
        Public Function KassenBestand(ByVal VorDatum As Date) As String
            Dim DateTarget As String
            Dim m, d, y As Integer
            ' m, d and y are only filled and used for the Access literal.
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                m = VorDatum.Month
                d = VorDatum.Day
                y = VorDatum.Year
                DateTarget = "#" & m.ToString & "/" & d.ToString & "/" & y.ToString & "#"
                Return "select (sum(Einnahme) - sum(Ausgabe)) as Betrag from Kasse where Datum<" & DateTarget
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                ' The unseparated yyyyMMdd form is read the same way by SQL Server under any
                ' language setting, and InvariantCulture keeps the digits and colons fixed; unlike
                ' the Access and MySQL forms, the time part of VorDatum is kept.
                Return "select (sum(Einnahme) - sum(Ausgabe)) as Betrag from Kasse where Datum<'" & VorDatum.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                ' Only the date part goes into the MySQL literal, so the bound is the start of
                ' that day.
                Return "select (sum(Einnahme) - sum(Ausgabe)) as Betrag from Kasse where Datum<'" & Format(VorDatum, "yyyy-MM-dd") & "'"
            Else
                Return ""
            End If
        End Function

        ''' <summary>
        ''' Grouping by Datum returns each booking date from AbDatum onward once, AbDatum included.
        ''' </summary>
        Public Function KasseBuchungsTage(ByVal AbDatum As Date) As String

            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' The text from Fkts.convertDatumSQL is placed between the # delimiters of an
                ' Access date literal.
                Return "select Datum from Kasse where Datum>=#" & Fkts.convertDatumSQL(AbDatum) & "# group by Datum"
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Return "select Datum from Kasse where Datum>='" & AbDatum.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' group by Datum"
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Return "select Datum from Kasse where Datum>='" & Format(AbDatum, "yyyy-MM-dd") & "' group by Datum"
            Else
                Return ""
            End If
        End Function

        ''' <summary>
        ''' Adds one KasseUser row named after the local machine per call; repeated calls add
        ''' duplicate rows for the same name.
        ''' </summary>
        Public Function KasseUserLogin() As String
            Try
                Return "insert into KasseUser (uname) values('" & My.Computer.Name & "')"
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Function

        ''' <summary>
        ''' Removes exactly one KasseUser row for this machine, so each login row needs its own
        ''' logout call.
        ''' </summary>
        Public Function KasseUserLogOut() As String
            Try
                If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                    ' Access cannot limit a DELETE directly, so the row is taken from a TOP 1
                    ' subquery and deleted through it.
                    Return "DELETE KasseTop.uname, * FROM (SELECT TOP 1 KasseUser.uname FROM KasseUser WHERE (KasseUser.uname='" & My.Computer.Name & "')) as KasseTop"
                ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    ' Only this branch uses the placeholder @p0; the caller must bind the machine
                    ' name to it, while the other branches inline the name.
                    Return "DELETE from KasseUser where uname=@p0 LIMIT 1"
                Else
                    ' MSSQL and any other system use DELETE TOP(1).
                    Return "DELETE top(1) from KasseUser where uname='" & My.Computer.Name & "'"
                End If
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return String.Empty
            End Try
        End Function

#End Region

#Region "Tabellenspalten definieren"
        ' Funktionsbeschreibung: Tabellenspalten OPZE
        Public ReadOnly Property TableColumnsOPZE() As String
            Get
                ' OPZEListeARF embeds this list after "select R.keyB,". Skonto and ARFID are
                ' written without the OPZE prefix, while the other columns are qualified.
                Return "OPZE.ZID, OPZE.TZID, OPZE.FID, OPZE.Konto, OPZE.Betrag, OPZE.SK, Skonto, OPZE.Datum, OPZE.MWST, OPZE.Vermerk, OPZE.ErstDat, ARFID"
            End Get
        End Property
#End Region

    End Module

End Namespace
