' Builds parameterized commands for the database type chosen in the client configuration (Access
' through OleDb, SQL Server, otherwise MySQL). Each helper opens the shared connection, runs one
' command and closes the connection again. checkStatusRechnung uses these helpers to recompute an
' invoice's open amount from R, OPZE and OPMahn, and it writes a new status only when that status
' differs from the stored one. InvoiceInfo takes an invoice's key values from a data row or a grid
' row and queries payment totals, treating all invoices of a workflow as one. MergeMWST adds up
' tax and gross per rate, and metaInvoiceAccount stores a list index and a payment list as XML
' bytes with an inline schema.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
''' <summary>
''' Rechnungs-Hilfen: Angaben zu einer Rechnung (InvoiceInfo), MWST-Aufteilungen zusammenführen
''' (MergeMWST), die Abrechnungs-Metadaten progressiver Abschlagsrechnungen (metaInvoiceAccount)
''' und die Statusprüfung einer Rechnung nach Zahlungen und Mahnungen (checkStatusRechnung).
''' </summary>
Public Module modFaktura

#Region "Parameter-SQL"
    ''' <summary>
    ''' Ein Befehl mit Parametern @p0, @p1 … über die gemeinsame Verbindung (Access bindet sie der Reihe nach).
    ''' </summary>
    Friend Function createCommand(ByVal strSQL As String, ByVal values() As Object) As IDbCommand
        ' The concrete command type follows the same DBSystem switch as fillParam, which later
        ' casts the command back to that type. Callers otherwise see only IDbCommand.
        Dim cmd As IDbCommand
        Select Case CFG.Client.MainDB.DBSystem
            Case typDatenbank.Access
                cmd = New OleDbCommand(strSQL, Stg.oleCON)
            Case typDatenbank.MSSQL
                cmd = New SqlCommand(strSQL, Stg.msSQLCon)
            Case Else
                cmd = New MySqlCommand(strSQL, Stg.mysqlCon)
        End Select
        ' The i-th value becomes @p{i}, so parameters are numbered in argument order. A ParamArray
        ' call with no values gives an empty array and a command without parameters.
        For i As Integer = 0 To values.Length - 1
            Dim p As IDbDataParameter = cmd.CreateParameter
            p.ParameterName = "@p" & i.ToString
            ' Nothing is turned into DBNull.Value so that it reaches the database as SQL NULL.
            If IsNothing(values(i)) Then p.Value = DBNull.Value Else p.Value = values(i)
            cmd.Parameters.Add(p)
        Next
        Return cmd
    End Function

    Friend Function executeParam(ByVal strSQL As String, ByVal ParamArray values() As Object) As Integer
        ' The Finally block closes the connection even when the command throws. The exception
        ' still propagates to the caller.
        Try
            Stg.openConn()
            Return createCommand(strSQL, values).ExecuteNonQuery()
        Finally
            Stg.closeConn()
        End Try
    End Function

    Friend Function scalarParam(ByVal strSQL As String, ByVal ParamArray values() As Object) As Object
        Try
            Stg.openConn()
            Return createCommand(strSQL, values).ExecuteScalar()
        Finally
            Stg.closeConn()
        End Try
    End Function

    Friend Function tableParam(ByVal TableName As String, ByVal strSQL As String, ByVal ParamArray values() As Object) As DataTable
        Dim t As New DataTable(TableName)
        Try
            Stg.openConn()
            ' Load reads the reader to the end. The Using block disposes the reader before Finally
            ' closes the connection.
            Using rd As IDataReader = createCommand(strSQL, values).ExecuteReader()
                t.Load(rd)
            End Using
        Finally
            Stg.closeConn()
        End Try
        Return t
    End Function

    ''' <summary>Wie loadDaten: leert die Tabelle TableName im DataSet und füllt sie über einen Befehl mit Parametern @p0, @p1 …</summary>
    Friend Function fillParam(ByVal ds As DataSet, ByVal TableName As String, ByVal strSQL As String, ByVal ParamArray values() As Object) As Boolean
        Try
            Stg.openConn()
            ' Clearing first stops Fill from appending to rows left over from an earlier load. The
            ' function returns True or throws; it never returns False.
            If ds.Tables.Contains(TableName) Then ds.Tables(TableName).Clear()
            Dim cmd As IDbCommand = createCommand(strSQL, values)
            Select Case CFG.Client.MainDB.DBSystem
                ' Each adapter needs the concrete command type, so this cast relies on
                ' createCommand having built the command for the same DBSystem.
                Case typDatenbank.Access : Call New OleDbDataAdapter(CType(cmd, OleDbCommand)).Fill(ds, TableName)
                Case typDatenbank.MSSQL : Call New SqlDataAdapter(CType(cmd, SqlCommand)).Fill(ds, TableName)
                Case Else : Call New MySqlDataAdapter(CType(cmd, MySqlCommand)).Fill(ds, TableName)
            End Select
            Return True
        Finally
            Stg.closeConn()
        End Try
    End Function

    Friend Function toDouble(ByVal o As Object) As Double
        ' Nothing, DBNull and anything IsNumeric rejects all give 0, for example a text such as
        ' "abc". Other values are converted with CDbl.
        If IsNothing(o) OrElse IsDBNull(o) OrElse Not IsNumeric(o) Then Return 0
        Return CDbl(o)
    End Function
#End Region

    ''' <summary>
    ''' Prüft den Status einer Rechnung nach Zahlungen (OPZE) und Mahnungen (OPMahn) und setzt ihn neu:
    ''' ausgeglichen = Zahlung, gemahnt = Mahnung, teilweise bezahlt = Teilzahlung, sonst offen.
    ''' Gibt einen Hinweis zurück, wenn sich der Status geändert hat (sonst leer).
    ''' </summary>
    Public Function checkStatusRechnung(ByVal FID As Object) As String
        Try
            ' A non-numeric FID returns an empty string without querying the database.
            If Not IsNumeric(FID) Then Return ""
            Dim lFID As Long = CLng(FID)
            Dim r As DataTable = tableParam("R", "select FID, GesamtPreis, Status, storniert from R where FID=@p0", lFID)
            If r.Rows.Count = 0 Then Return ""
            Dim rw As DataRow = r.Rows(0)
            ' A cancelled invoice (storniert not zero) keeps its status and gives an empty result.
            If toDouble(rw("storniert")) <> 0 Then Return ""

            Dim brutto As Double = toDouble(rw("GesamtPreis"))
            ' Skonto counts as paid here. Rows with TZID 3 are left out of this sum and are added
            ' up separately below, using Betrag only.
            Dim ze As Double = toDouble(scalarParam("select sum(Betrag+Skonto) from OPZE where FID=@p0 and TZID<>3", lFID))
            Dim zeMahn As Double = toDouble(scalarParam("select sum(Betrag) from OPZE where FID=@p0 and TZID=3", lFID))
            Dim mk As Double = toDouble(scalarParam("select sum(Zins+Geb) from OPMahn where FID=@p0", lFID))
            Dim anzMahn As Double = toDouble(scalarParam("select count(*) from OPMahn where FID=@p0", lFID))

            ' Example: brutto 1000, mk 15, ze 980 (970 paid plus 10 Skonto) and zeMahn 0 give op
            ' 35. With one OPMahn row the status becomes Mahnung. Once op drops to 0 or below, the
            ' status is Zahlung.
            Dim op As Double = Math.Round(brutto + mk - ze - zeMahn, 2)
            Dim neu As sdsDeclarations.typeStateInvoice
            ' The order sets the priority: settled beats Mahnung, and Mahnung beats Teilzahlung.
            ' Teilzahlung depends on ze only, so payments with TZID 3 alone leave the status
            ' Offen.
            If op <= 0 Then
                neu = sdsDeclarations.typeStateInvoice.Zahlung
            ElseIf anzMahn > 0 Then
                neu = sdsDeclarations.typeStateInvoice.Mahnung
            ElseIf ze > 0 Then
                neu = sdsDeclarations.typeStateInvoice.Teilzahlung
            Else
                neu = sdsDeclarations.typeStateInvoice.Offen
            End If

            Dim alt As Integer = CInt(toDouble(rw("Status")))
            ' The database is written only when the status changes, so repeated calls cause no
            ' further updates. A text is returned only for a change to Zahlung; every other change
            ' returns an empty string.
            If alt <> CInt(neu) Then
                executeParam("update R set Status=@p0 where FID=@p1", CInt(neu), lFID)
                If neu = sdsDeclarations.typeStateInvoice.Zahlung Then
                    Return "Die Rechnung ist vollständig ausgeglichen."
                End If
            End If
            Return ""
        Catch ex As Exception
            ' An error is shown to the user and returns an empty string, just like "no change".
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Rechnungsstatus")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Angaben zu einer Rechnung aus einer Daten- oder Grid-Zeile: FID, Art (keyB), Projekt,
    ''' Workflow (progressive Abschlagsrechnungen) und Status.
    ''' </summary>
    Public Class InvoiceInfo
        ''' <summary>
        ''' These defaults remain when the row is Nothing. If a read fails part-way, the fields
        ''' assigned before the failure keep their values.
        ''' </summary>
        Private _FID As Long = 0
        Private _class As typeInvoice = typeInvoice.Rechnung
        Private _PRID As Long = 0
        Private _WorkflowID As Long = 0
        Private _Status As Integer = 0
        Private _Brutto As Double = 0

        ''' <summary>Zahlungsstand einer Rechnung (bei Workflows des ganzen Workflows)</summary>
        Public Structure InvoicePaymentInfo
            Dim OP As Double
            Dim ZE As Double
            Dim InvoiceBrutto As Double
        End Structure

        Public Sub New()
        End Sub

        Public Sub New(ByVal rw As DataRow)
            Try
                If IsNothing(rw) Then Exit Sub
                ' Every value is read as a Double and converted on assignment. A column missing
                ' from the table gives 0, so a row without WorkflowID produces an invoice without
                ' a workflow.
                _FID = getValue(rw, "FID")
                _class = CType(CInt(getValue(rw, "keyB")), typeInvoice)
                _PRID = getValue(rw, "PRID")
                _WorkflowID = getValue(rw, "WorkflowID")
                _Status = getValue(rw, "Status")
                _Brutto = getValue(rw, "GesamtPreis")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Rechnungsinfo")
            End Try
        End Sub

        Public Sub New(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
            Try
                If IsNothing(rw) Then Exit Sub
                ' Same order as the DataRow constructor. getCell returns 0 both for a missing
                ' column and for a failing cell access.
                _FID = getCell(rw, "FID")
                _class = CType(CInt(getCell(rw, "keyB")), typeInvoice)
                _PRID = getCell(rw, "PRID")
                _WorkflowID = getCell(rw, "WorkflowID")
                _Status = getCell(rw, "Status")
                _Brutto = getCell(rw, "GesamtPreis")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Rechnungsinfo")
            End Try
        End Sub

        Private Shared Function getValue(ByVal rw As DataRow, ByVal col As String) As Double
            ' The Contains check turns a column absent from the table into 0 instead of an
            ' exception.
            If Not rw.Table.Columns.Contains(col) Then Return 0
            Return toDouble(rw(col))
        End Function

        Private Shared Function getCell(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal col As String) As Double
            Try
                Return toDouble(rw.Cells(col).Value)
            Catch ex As Exception
                Return 0
            End Try
        End Function

        Public ReadOnly Property FID() As Long
            Get
                Return _FID
            End Get
        End Property

        Public ReadOnly Property InvoiceClass() As typeInvoice
            Get
                Return _class
            End Get
        End Property

        Public ReadOnly Property ProjectID() As Long
            Get
                Return _PRID
            End Get
        End Property

        Public ReadOnly Property WorkflowID() As Long
            Get
                Return _WorkflowID
            End Get
        End Property

        Public ReadOnly Property Status() As Integer
            Get
                Return _Status
            End Get
        End Property

        ''' <summary>Die aktuelle (letzte, nicht stornierte) Rechnung des Workflows; ohne Workflow die Rechnung selbst</summary>
        Public ReadOnly Property CurrentInvoiceID() As Long
            Get
                Try
                    ' This is the highest FID among the non-cancelled invoices of the workflow. If
                    ' there are none, max returns NULL, IsNumeric rejects it and the invoice's own
                    ' FID is used; a query error also falls back to that FID.
                    If _WorkflowID <= 0 Then Return _FID
                    Dim o As Object = scalarParam("select max(FID) from R where WorkflowID=@p0 and storniert=0", _WorkflowID)
                    If IsNumeric(o) Then Return CLng(o)
                    Return _FID
                Catch ex As Exception
                    Return _FID
                End Try
            End Get
        End Property

        ''' <summary>Brutto, Zahlungen (ohne Mahngebühren) und offener Betrag</summary>
        Public ReadOnly Property getInvoicePaymentInfo() As InvoicePaymentInfo
            Get
                Dim pi As New InvoicePaymentInfo
                Try
                    ' In a workflow, the gross comes from the current invoice, while payments are
                    ' summed over every invoice of the workflow (the subquery does not filter on
                    ' storniert). Example: invoice 10 paid 1000, current invoice 11 with gross
                    ' 2500 paid 800, so OP = 2500 − 1800 = 700.
                    If _WorkflowID > 0 Then
                        Dim cur As Long = CurrentInvoiceID
                        pi.InvoiceBrutto = toDouble(scalarParam("select GesamtPreis from R where FID=@p0", cur))
                        pi.ZE = toDouble(scalarParam("select sum(Betrag+Skonto) from OPZE where TZID<>3 and FID in (select FID from R where WorkflowID=@p0)", _WorkflowID))
                    Else
                        pi.InvoiceBrutto = toDouble(scalarParam("select GesamtPreis from R where FID=@p0", _FID))
                        pi.ZE = toDouble(scalarParam("select sum(Betrag+Skonto) from OPZE where TZID<>3 and FID=@p0", _FID))
                    End If
                    ' OPMahn amounts are not included, unlike in checkStatusRechnung.
                    pi.OP = Math.Round(pi.InvoiceBrutto - pi.ZE, 2)
                Catch ex As Exception
                    ' After an error, the structure is returned with whatever was filled before
                    ' the failure and 0 in the rest.
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zahlungsinfo")
                End Try
                Return pi
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Führt MWST-Beträge nach Sätzen zusammen (Spalten Satz, MWST, Brutto); Tabellen können
    ''' addiert oder abgezogen werden.
    ''' </summary>
    Public Class MergeMWST
        ''' <summary>
        ''' Holds one row per distinct Satz. The rows are built up only through add.
        ''' </summary>
        Private tbl As DataTable

        Public Sub New()
            tbl = New DataTable("MergeMWST")
            tbl.Columns.Add("Satz", GetType(Double))
            tbl.Columns.Add("MWST", GetType(Double))
            tbl.Columns.Add("Brutto", GetType(Double))
        End Sub

        Private Sub add(ByVal Satz As Double, ByVal MWST As Double, ByVal Brutto As Double)
            ' Formatting with the invariant culture keeps a decimal point in the filter expression
            ' (7.7 stays "Satz=7.7"). Matching is exact, so 7.7 and 7.70001 end up in separate
            ' rows.
            Dim found() As DataRow = tbl.Select("Satz=" & Satz.ToString(Globalization.CultureInfo.InvariantCulture))
            If found.Length > 0 Then
                ' The sum is rounded to 2 decimals after each addition, so rounding happens step
                ' by step.
                found(0)("MWST") = Math.Round(CDbl(found(0)("MWST")) + MWST, 2)
                found(0)("Brutto") = Math.Round(CDbl(found(0)("Brutto")) + Brutto, 2)
            Else
                tbl.Rows.Add(Satz, Math.Round(MWST, 2), Math.Round(Brutto, 2))
            End If
        End Sub

        ''' <summary>Eine Tabelle mit Satz und MWST (und Brutto) hinzufügen oder abziehen</summary>
        Public Sub addMergTableMWST(ByVal t As DataTable, ByVal Subtract As Boolean)
            If IsNothing(t) Then Exit Sub
            ' Subtract flips the sign of both MWST and Brutto. Example: the merged row 8/120 minus
            ' a row with Satz 8 and MWST 80 leaves MWST 40.
            Dim f As Double = If(Subtract, -1, 1)
            For Each rw As DataRow In t.Rows
                ' Deleted rows are skipped because reading their values would throw.
                If rw.RowState = DataRowState.Deleted Then Continue For
                Dim b As Double = 0
                ' Brutto is optional; without that column, 0 is added, but the row for the Satz is
                ' still created. Missing Satz or MWST columns throw to the caller.
                If t.Columns.Contains("Brutto") Then b = toDouble(rw("Brutto"))
                add(toDouble(rw("Satz")), f * toDouble(rw("MWST")), f * b)
            Next
        End Sub

        ''' <summary>Eine Tabelle mit Bruttobeträgen hinzufügen oder abziehen; die MWST wird je Satz herausgerechnet</summary>
        Public Sub addMergTableFromBrutto(ByVal t As DataTable, ByVal SatzColumn As String, ByVal BruttoColumn As String, ByVal Subtract As Boolean)
            If IsNothing(t) Then Exit Sub
            Dim f As Double = If(Subtract, -1, 1)
            For Each rw As DataRow In t.Rows
                If rw.RowState = DataRowState.Deleted Then Continue For
                Dim satz As Double = toDouble(rw(SatzColumn))
                Dim b As Double = toDouble(rw(BruttoColumn))
                ' The tax share is computed from the rate and the gross by
                ' calcMWST_Anteil_fromBrutto, and it gets the same sign as the gross.
                add(satz, f * Fkts.calcMWST_Anteil_fromBrutto(satz, b), f * b)
            Next
        End Sub

        Public ReadOnly Property MergedTable() As DataTable
            Get
                ' This returns the live table, so changes made by the caller also change SumWST.
                Return tbl
            End Get
        End Property

        Public ReadOnly Property SumWST() As Double
            Get
                Dim o As Object = tbl.Compute("sum(MWST)", "")
                Return Math.Round(toDouble(o), 2)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Abrechnungs-Metadaten einer progressiven Abschlags- oder Schlussrechnung (Spalte R.mData):
    ''' die laufende Nummer in der Folge (ListIndex) und die bereits abgerechneten Zahlungen (ListZE).
    ''' Gespeichert als XML-Bytes.
    ''' </summary>
    Public Class metaInvoiceAccount
        Private _index As Integer = 0
        ''' <summary>
        ''' Both constructors create this table before anything else, so ListZE is never Nothing.
        ''' </summary>
        Private _ze As DataTable

        Public Sub New()
            _ze = newZE()
        End Sub

        Public Sub New(ByVal Data As Object)
            _ze = newZE()
            Try
                ' Nothing, DBNull and an empty array give an empty account. Data that is not a
                ' Byte() makes the cast throw, which shows a message and keeps the defaults.
                If IsNothing(Data) OrElse IsDBNull(Data) Then Exit Sub
                Dim bt() As Byte = CType(Data, Byte())
                If bt.Length = 0 Then Exit Sub
                Dim ds As New DataSet("metaInvoiceAccount")
                Using ms As New IO.MemoryStream(bt)
                    ' ReadSchema uses the inline schema that ToByte writes, so the column types
                    ' are restored.
                    ds.ReadXml(ms, XmlReadMode.ReadSchema)
                End Using
                If ds.Tables.Contains("Info") AndAlso ds.Tables("Info").Rows.Count > 0 Then
                    ' A missing or empty ListIndex value reads as 0.
                    _index = CInt(toDouble(ds.Tables("Info").Rows(0)("ListIndex")))
                End If
                If ds.Tables.Contains("ListZE") Then
                    ' The copy frees the table from the temporary DataSet. A DataTable can belong
                    ' to only one DataSet.
                    _ze = ds.Tables("ListZE").Copy
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Abrechnungsdaten lesen")
            End Try
        End Sub

        ''' <summary>
        ''' This layout applies only to new accounts. A ListZE read from stored data replaces it
        ''' with the columns from its stored schema.
        ''' </summary>
        Private Shared Function newZE() As DataTable
            Dim t As New DataTable("ListZE")
            t.Columns.Add("FID", GetType(Long))
            t.Columns.Add("RNR", GetType(String))
            t.Columns.Add("Datum", GetType(Date))
            t.Columns.Add("Betrag", GetType(Double))
            t.Columns.Add("MWST", GetType(Double))
            t.Columns.Add("Skonto", GetType(Double))
            t.Columns.Add("Text", GetType(String))
            Return t
        End Function

        Public Property ListIndex() As Integer
            Get
                Return _index
            End Get
            Set(ByVal value As Integer)
                _index = value
            End Set
        End Property

        Public ReadOnly Property ListZE() As DataTable
            Get
                Return _ze
            End Get
        End Property

        Public ReadOnly Property ContainsData() As Boolean
            Get
                ' A negative index with no payment rows counts as empty.
                Return _index > 0 OrElse _ze.Rows.Count > 0
            End Get
        End Property

        Public ReadOnly Property ToByte() As Byte()
            Get
                Dim ds As New DataSet("metaInvoiceAccount")
                Dim info As New DataTable("Info")
                info.Columns.Add("ListIndex", GetType(Integer))
                ' The Info table holds exactly one row; the Data constructor reads only the first
                ' row.
                info.Rows.Add(_index)
                ds.Tables.Add(info)
                ' A copy is added so that _ze itself never joins this DataSet and ToByte can be
                ' called again.
                ds.Tables.Add(_ze.Copy)
                Using ms As New IO.MemoryStream
                    ds.WriteXml(ms, XmlWriteMode.WriteSchema)
                    Return ms.ToArray
                End Using
            End Get
        End Property
    End Class

End Module
