' Wraps one of three database backends (Access through OLE DB, SQL Server or MySQL), selected by
' the connector's DBSystem, behind one shared DataSet. Read methods open the matching connection,
' fill a named DataTable in DataSet1 and close again unless multiOperation is set. Save methods
' build an adapter plus command builder from a select over the same table and push DataSet1's
' pending row changes back, raising DataStored on success. During a save, the RowUpdated handlers
' copy each newly generated identity into its inserted row. Errors are shown through
' Stg.sdsMessage and turned into False, Nothing or 0 instead of being thrown.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Public Class clsDbDataOperator
    ''' <summary>
    ''' Supplies DBSystem and ConnectionString; for a given DBSystem only the matching one of the
    ''' three connection fields below is ever created.
    ''' </summary>
    Private thisDB As clsDbConnector
    ''' <summary>
    ''' The connection objects are created lazily by openConn and reused across calls; closeConn
    ''' only closes them, while clearCon and a failed open set them back to Nothing.
    ''' </summary>
    Private oleCON As OleDb.OleDbConnection
    Private msSQLCon As System.Data.SqlClient.SqlConnection
    Private mysqlCon As MySql.Data.MySqlClient.MySqlConnection

    ''' <summary>
    ''' Key column that the RowUpdated handlers write new identity values into. Only the speichern
    ''' overloads with IDFeldName set it, and it keeps its value afterwards, so a later one-argument
    ''' speichern reuses the last name; while it is Nothing or empty, the handlers write to column
    ''' 0.
    ''' </summary>
    Private idFeld As String
    ''' <summary>
    ''' Backing value of AutoRefreshIndex; this class only stores it.
    ''' </summary>
    Private iRefresh As Long = 0
    ''' <summary>
    ''' Every loaded table lives here under its logical name; save methods read their pending
    ''' changes from the table of the same name.
    ''' </summary>
    Public DataSet1 As New DataSet("DataSet1")
    ''' <summary>
    ''' When True, loadDaten, getExecuteVal and a successful speichern leave the connection open, so
    ''' several calls share one connection until closeConn is called.
    ''' </summary>
    Public multiOperation As Boolean = False

    ''' <summary>
    ''' Raised only after a speichern call has completed Update without an exception, carrying the
    ''' DataTable name.
    ''' </summary>
    Public Event DataStored(ByVal tablename As String)


    ''' <summary>
    ''' Only stores the connector; no connection is opened until the first operation needs one.
    ''' </summary>
    Public Sub New(ByVal dbConnector As clsDbConnector)
        Try
            thisDB = dbConnector
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Makes at most two passes. If the first pass throws, all three connection fields are dropped,
    ''' so the second pass builds a fresh connection from the connection string. Only a failure on
    ''' the second pass is shown to the user and returns False. A DBSystem that matches none of the
    ''' three branches opens nothing but still returns True.
    ''' </summary>
    Public Function openConn() As Boolean
        Try
            For i As Integer = 0 To 1
                Try
                    If thisDB.DBSystem = typDatenbank.Access Then
                        If IsNothing(oleCON) = True Then oleCON = New OleDb.OleDbConnection(thisDB.ConnectionString)
                        If oleCON.State <> ConnectionState.Open Then oleCON.Open()
                    ElseIf thisDB.DBSystem = typDatenbank.MySQL Then
                        If IsNothing(mysqlCon) = True Then mysqlCon = New MySql.Data.MySqlClient.MySqlConnection(thisDB.ConnectionString)
                        If mysqlCon.State <> ConnectionState.Open Then mysqlCon.Open()
                    ElseIf thisDB.DBSystem = typDatenbank.MSSQL Then
                        If IsNothing(msSQLCon) = True Then msSQLCon = New System.Data.SqlClient.SqlConnection(thisDB.ConnectionString)
                        If msSQLCon.State <> ConnectionState.Open Then msSQLCon.Open()
                    End If
                    i = 2
                    Return True
                Catch ex As Exception
                    ' Clearing all three makes the next pass, or the next call, construct a new
                    ' connection object instead of retrying the broken one.
                    msSQLCon = Nothing
                    mysqlCon = Nothing
                    oleCON = Nothing
                    ' Only the second pass (i = 1) reports; a first-pass failure falls through
                    ' silently to the retry.
                    If i > 0 Then
                        Stg.sdsMessage(ex.Message, , "Datenbankverbindung öffnen")
                        Return False
                    End If
                End Try
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Datenbankverbindung vorbereiten")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Closes whichever connections exist but keeps the objects, so openConn can reopen them with
    ''' the same connection string.
    ''' </summary>
    Public Sub closeConn()
        Try
            If Not IsNothing(oleCON) Then
                oleCON.Close()
            End If
            If Not IsNothing(msSQLCon) Then
                msSQLCon.Close()
            End If
            If Not IsNothing(mysqlCon) Then
                mysqlCon.Close()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Datenverbindung schliessen")
        End Try
    End Sub


    ''' <summary>
    ''' Besides closing, it drops the objects, so the next openConn builds them from the connector's
    ''' current ConnectionString.
    ''' </summary>
    Public Sub clearCon()
        Try
            closeConn()
            oleCON = Nothing
            msSQLCon = Nothing
            mysqlCon = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Datenbankverbindung schliessen")
        End Try
    End Sub


    'fügt DataTable ein, oder überschreibt, wenn bereits vorhanden
    'strTBL = virtueller Tabellenname
    'strSQL = Abfrage
    Public Function loadDaten(ByVal strTBL As String, Optional ByVal strSQL As String = "") As Boolean
        ' Works together with getTable and the speichern overloads: the table filled here under
        ' strTBL is the one later saved by name. With an empty strSQL it reads "select * from
        ' strTBL", so strTBL must then also be a real table name.
        Dim oleAdp As OleDb.OleDbDataAdapter    'Datenhandler Access
        Dim sqlAdp As SqlClient.SqlDataAdapter  'Datenhandler MS SQL
        Dim mysqlAdp As MySql.Data.MySqlClient.MySqlDataAdapter 'Datenhandler MySQL

        Try
            ' openConn has already shown its own message, so this simply returns False.
            If Not openConn() Then Return False
            With DataSet1
                ' Clears rows rather than removing the table, so the same DataTable object, its
                ' bindings and any computed column added by the other overload survive a reload.
                If .Tables.Contains(strTBL) Then .Tables(strTBL).Clear()
            End With
            If thisDB.DBSystem = typDatenbank.Access Then
                If strSQL = "" Then
                    oleAdp = New OleDb.OleDbDataAdapter("select * from " & strTBL, oleCON)
                    oleAdp.Fill(DataSet1, strTBL)
                Else
                    oleAdp = New OleDb.OleDbDataAdapter(strSQL, oleCON)
                    oleAdp.Fill(DataSet1, strTBL)
                End If
            ElseIf thisDB.DBSystem = typDatenbank.MSSQL Then
                If strSQL = "" Then
                    sqlAdp = New SqlClient.SqlDataAdapter("select * from " & strTBL, msSQLCon)
                    sqlAdp.Fill(DataSet1, strTBL)
                Else
                    sqlAdp = New SqlClient.SqlDataAdapter(strSQL, msSQLCon)
                    sqlAdp.Fill(DataSet1, strTBL)
                End If
            ElseIf thisDB.DBSystem = typDatenbank.MySQL Then
                If strSQL = "" Then
                    mysqlAdp = New MySql.Data.MySqlClient.MySqlDataAdapter("select * from " & strTBL, mysqlCon)
                    mysqlAdp.Fill(DataSet1, strTBL)
                Else
                    mysqlAdp = New MySql.Data.MySqlClient.MySqlDataAdapter(strSQL, mysqlCon)
                    mysqlAdp.Fill(DataSet1, strTBL)
                End If
            End If
            ' A failed Fill also closes in the catch below, under the same multiOperation rule.
            If Not multiOperation Then closeConn()
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Daten abfragen")
            If Not multiOperation Then closeConn()
            Return False
        End Try
    End Function


    'fügt einen DataTable mit berechneter Spalte ein
    'strTBL: logischer Name für die Tabelle
    'strSQL: SQL-String
    'colExpression: Berechnungsformel
    'colName: Name für neue Spalte
    'strColTyp: Typen-String System.Double
    Public Function loadDaten(ByVal strTBL As String, ByVal colExpression As String, ByVal colName As String, Optional ByVal strSQL As String = "", Optional ByVal strColTyp As String = "System.Double") As Boolean
        ' Same loading path as the first overload, followed by adding an in-memory computed column
        ' to the resulting DataTable. Example: colExpression "Menge * Preis" with colName "Summe"
        ' gives a System.Double column that the DataTable recalculates for every row.
        Dim oleAdp As OleDb.OleDbDataAdapter    'Datenhandler Access
        Dim sqlAdp As SqlClient.SqlDataAdapter  'Datenhandler MS SQL
        Dim mysqlAdp As MySql.Data.MySqlClient.MySqlDataAdapter 'Datenhandler MySQL
        Dim tbl As DataTable

        Try
            If Not openConn() Then Return False
            With DataSet1
                If .Tables.Contains(strTBL) Then .Tables(strTBL).Clear()
            End With
            If thisDB.DBSystem = typDatenbank.Access Then
                If strSQL = "" Then
                    oleAdp = New OleDb.OleDbDataAdapter("select * from " & strTBL, oleCON)
                    oleAdp.Fill(DataSet1, strTBL)
                Else
                    oleAdp = New OleDb.OleDbDataAdapter(strSQL, oleCON)
                    oleAdp.Fill(DataSet1, strTBL)
                End If
            ElseIf thisDB.DBSystem = typDatenbank.MSSQL Then
                If strSQL = "" Then
                    sqlAdp = New SqlClient.SqlDataAdapter("select * from " & strTBL, msSQLCon)
                    sqlAdp.Fill(DataSet1, strTBL)
                Else
                    sqlAdp = New SqlClient.SqlDataAdapter(strSQL, msSQLCon)
                    sqlAdp.Fill(DataSet1, strTBL)
                End If
            ElseIf thisDB.DBSystem = typDatenbank.MySQL Then
                If strSQL = "" Then
                    mysqlAdp = New MySql.Data.MySqlClient.MySqlDataAdapter("select * from " & strTBL, mysqlCon)
                    mysqlAdp.Fill(DataSet1, strTBL)
                Else
                    mysqlAdp = New MySql.Data.MySqlClient.MySqlDataAdapter(strSQL, mysqlCon)
                    mysqlAdp.Fill(DataSet1, strTBL)
                End If
            End If
            ' The connection can close before the column is added because the expression is
            ' evaluated locally by the DataTable, not by the database.
            If Not multiOperation Then closeConn()
            'Spalte zum DataTable hinzufügen
            tbl = DataSet1.Tables(strTBL)
            ' The existing rows are cleared but the table is kept, so the column survives reloads;
            ' the Contains check stops a second Add with the same name from throwing.
            If Not tbl.Columns.Contains(colName) Then tbl.Columns.Add(colName, System.Type.GetType(strColTyp), colExpression)
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Daten abfragen")
            If Not multiOperation Then closeConn()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds an adapter on "Select * from strTBL". The command builder derives the insert, update
    ''' and delete commands from that select's schema, and Update then sends every Added, Modified
    ''' or Deleted row of DataSet1's table with the same name. This overload leaves idFeld
    ''' untouched, so new identities go to the last remembered key column, or to column 0.
    ''' </summary>
    Public Function speichern(ByVal strTBL As String) As Boolean
        Dim oleAdp As OleDb.OleDbDataAdapter
        Dim msSqlAdp As SqlClient.SqlDataAdapter
        Dim mysqlAdp As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim msSqlCommBuild As SqlClient.SqlCommandBuilder
        Dim oleCommBuild As OleDb.OleDbCommandBuilder
        Dim mysqlCommBuild As MySql.Data.MySqlClient.MySqlCommandBuilder
        Try
            If Not openConn() Then Return False
            'DataAdapter füllen
            If thisDB.DBSystem = typDatenbank.Access Then
                oleAdp = New OleDbDataAdapter("Select * from " & strTBL, oleCON)
                ' The handler is attached before Update so that it sees every inserted row and can
                ' write back its generated key.
                AddHandler oleAdp.RowUpdated, AddressOf OLEadp_RowUpdated
                ' The builder is not referenced again; constructing it with the adapter is enough
                ' for it to supply the commands when Update runs.
                oleCommBuild = New OleDbCommandBuilder(oleAdp)
                oleAdp.Update(DataSet1, strTBL)
            ElseIf thisDB.DBSystem = typDatenbank.MSSQL Then
                msSqlAdp = New SqlDataAdapter("Select * from " & strTBL, msSQLCon)
                AddHandler msSqlAdp.RowUpdated, AddressOf SQLadp_RowUpdated
                msSqlCommBuild = New SqlCommandBuilder(msSqlAdp)
                msSqlAdp.Update(DataSet1, strTBL)
            ElseIf thisDB.DBSystem = typDatenbank.MySQL Then
                mysqlAdp = New MySqlDataAdapter("Select * from " & strTBL, mysqlCon)
                AddHandler mysqlAdp.RowUpdated, AddressOf MySQL_RowUpdated
                mysqlCommBuild = New MySqlCommandBuilder(mysqlAdp)
                mysqlAdp.Update(DataSet1, strTBL)
            End If
            ' DataStored is raised after the optional close, so listeners see the data already
            ' committed.
            If Not multiOperation Then closeConn()
            RaiseEvent DataStored(strTBL)
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message & " (" & strTBL & ")", MsgBoxStyle.Exclamation, "Speichern")
            ' The failure path closes the connection regardless of multiOperation.
            closeConn()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same save path as the one-argument overload, but it first records IDFeldName, so the
    ''' RowUpdated handlers store each new identity in that column rather than in column 0.
    ''' </summary>
    Public Function speichern(ByVal strTBL As String, ByVal IDFeldName As String) As Boolean
        Dim oleAdp As OleDb.OleDbDataAdapter
        Dim msSqlAdp As SqlClient.SqlDataAdapter
        Dim mysqlAdp As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim msSqlCommBuild As SqlClient.SqlCommandBuilder
        Dim oleCommBuild As OleDb.OleDbCommandBuilder
        Dim mysqlCommBuild As MySql.Data.MySqlClient.MySqlCommandBuilder
        Try
            If Not openConn() Then Return False
            'DataAdapter füllen
            idFeld = IDFeldName
            If thisDB.DBSystem = typDatenbank.Access Then
                oleAdp = New OleDbDataAdapter("Select * from " & strTBL, oleCON)
                AddHandler oleAdp.RowUpdated, AddressOf OLEadp_RowUpdated
                oleCommBuild = New OleDbCommandBuilder(oleAdp)
                oleAdp.Update(DataSet1, strTBL)
            ElseIf thisDB.DBSystem = typDatenbank.MSSQL Then
                msSqlAdp = New SqlDataAdapter("Select * from " & strTBL, msSQLCon)
                AddHandler msSqlAdp.RowUpdated, AddressOf SQLadp_RowUpdated
                msSqlCommBuild = New SqlCommandBuilder(msSqlAdp)
                msSqlAdp.Update(DataSet1, strTBL)
            ElseIf thisDB.DBSystem = typDatenbank.MySQL Then
                mysqlAdp = New MySqlDataAdapter("Select * from " & strTBL, mysqlCon)
                AddHandler mysqlAdp.RowUpdated, AddressOf MySQL_RowUpdated
                mysqlCommBuild = New MySqlCommandBuilder(mysqlAdp)
                mysqlAdp.Update(DataSet1, strTBL)
            End If
            If Not multiOperation Then closeConn()
            RaiseEvent DataStored(strTBL)
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message & " (" & strTBL & ")", MsgBoxStyle.Exclamation, "Speichern")
            closeConn()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Here strSQL replaces the generated select as the adapter's source, so the command builder
    ''' derives its commands from that query; strTBL only names the DataTable in DataSet1 whose
    ''' changes are sent.
    ''' </summary>
    Public Function speichern(ByVal strTBL As String, ByVal strSQL As String, ByVal IDFeldName As String) As Boolean
        Dim oleAdp As OleDb.OleDbDataAdapter
        Dim msSqlAdp As SqlClient.SqlDataAdapter
        Dim mysqlAdp As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim msSqlCommBuild As SqlClient.SqlCommandBuilder
        Dim oleCommBuild As OleDb.OleDbCommandBuilder
        Dim mysqlCommBuild As MySql.Data.MySqlClient.MySqlCommandBuilder
        Try
            If Not openConn() Then Return False
            'DataAdapter füllen
            idFeld = IDFeldName
            If thisDB.DBSystem = typDatenbank.Access Then
                oleAdp = New OleDbDataAdapter(strSQL, oleCON)
                AddHandler oleAdp.RowUpdated, AddressOf OLEadp_RowUpdated
                oleCommBuild = New OleDbCommandBuilder(oleAdp)
                oleAdp.Update(DataSet1, strTBL)
            ElseIf thisDB.DBSystem = typDatenbank.MSSQL Then
                msSqlAdp = New SqlDataAdapter(strSQL, msSQLCon)
                AddHandler msSqlAdp.RowUpdated, AddressOf SQLadp_RowUpdated
                msSqlCommBuild = New SqlCommandBuilder(msSqlAdp)
                msSqlAdp.Update(DataSet1, strTBL)
            ElseIf thisDB.DBSystem = typDatenbank.MySQL Then
                mysqlAdp = New MySqlDataAdapter(strSQL, mysqlCon)
                AddHandler mysqlAdp.RowUpdated, AddressOf MySQL_RowUpdated
                mysqlCommBuild = New MySqlCommandBuilder(mysqlAdp)
                mysqlAdp.Update(DataSet1, strTBL)
            End If
            If Not multiOperation Then closeConn()
            RaiseEvent DataStored(strTBL)
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message & " (" & strTBL & ")", MsgBoxStyle.Exclamation, "Speichern")
            closeConn()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Looks up the table by the enum member's name. The DataTableCollection indexer returns
    ''' Nothing for an unknown name, so a table that was never loaded comes back as Nothing without
    ''' a message.
    ''' </summary>
    Public Function getTable(ByVal key As clsFakturaBaseData.TableFakturaModul) As DataTable
        Try
            Return DataSet1.Tables(key.ToString)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Tabelle abrufen: " & key.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Tables.Remove throws for an unknown name, so unlike remove_TBL a missing table produces a
    ''' message here.
    ''' </summary>
    Public Sub removeTable(ByVal key As clsFakturaBaseData.TableFakturaModul)
        Try
            DataSet1.Tables.Remove(key.ToString)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Tabelle entfernen: " & key.ToString)
        End Try
    End Sub

    'Datensatz OHNE -> ausführen
    'strCommand: SQL-Anweisung
    Public Function executeCommand(ByVal strCommand As String, Optional ByVal closeCon As Boolean = True) As Boolean
        Dim OLEcom As OleDb.OleDbCommand
        Dim SQLcom As SqlClient.SqlCommand
        Dim mysqlcom As MySql.Data.MySqlClient.MySqlCommand
        Try
            ' The result of openConn is not checked. If it fails, the connection field has been
            ' set to Nothing, so the command call throws and the catch returns False.
            openConn()
            If thisDB.DBSystem = typDatenbank.Access Then
                OLEcom = New OleDbCommand(strCommand, oleCON)
                ' ExecuteScalar is used for statements without a result; any returned value is
                ' discarded.
                OLEcom.ExecuteScalar()
            ElseIf thisDB.DBSystem = typDatenbank.MSSQL Then
                SQLcom = New SqlCommand(strCommand, msSQLCon)
                SQLcom.ExecuteScalar()
            ElseIf thisDB.DBSystem = typDatenbank.MySQL Then
                mysqlcom = New MySqlCommand(strCommand, mysqlCon)
                mysqlcom.ExecuteScalar()
            End If
            ' This method is governed by the closeCon argument, not by multiOperation.
            If closeCon Then closeConn()
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            If closeCon Then closeConn()
            Return False
        End Try
    End Function

    'Datensatz MIT Wert zurückliefern
    'strCommand: SQL-Anweisung
    Public Function getExecuteVal(ByVal strCommand As String, Optional ByVal closeCon As Boolean = True) As Object
        ' Returns the first column of the first row. ExecuteScalar yields Nothing when there are
        ' no rows and DBNull for a null value. res starts at 0, which is returned when DBSystem
        ' matches none of the branches, and Nothing is returned on error. Closing follows
        ' multiOperation; the closeCon argument is not consulted.
        Dim OLEcom As OleDb.OleDbCommand
        Dim SQLcom As SqlClient.SqlCommand
        Dim mysqlcom As MySql.Data.MySqlClient.MySqlCommand
        Dim res As Object = 0
        Try
            openConn()
            If thisDB.DBSystem = typDatenbank.Access Then
                OLEcom = New OleDbCommand(strCommand, oleCON)
                res = OLEcom.ExecuteScalar
            ElseIf thisDB.DBSystem = typDatenbank.MSSQL Then
                SQLcom = New SqlCommand(strCommand, msSQLCon)
                res = SQLcom.ExecuteScalar
            ElseIf thisDB.DBSystem = typDatenbank.MySQL Then
                mysqlcom = New MySqlCommand(strCommand, mysqlCon)
                res = mysqlcom.ExecuteScalar
            End If
            If Not multiOperation Then closeConn()
            Return res
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            If Not multiOperation Then closeConn()
            Return Nothing
        End Try
    End Function

    ' ermittelt die Zeilenanzahl einer Tabelle
    Public Function getRowsCount(ByVal TBL As String, ByVal ColCount As String, Optional ByVal Condition As String = "") As Long
        ' Builds the count query and loads it into the DataTable "Anzahl", replacing its previous
        ' rows. Example: TBL "Kunden", ColCount "*", Condition "Ort='X'" gives "select count(*) as
        ' M from Kunden where Ort='X'". The "Anzahl" table stays in DataSet1 afterwards.
        Dim lngRows As Long = 0
        Dim strSQL As String
        Try
            strSQL = "select count(" & ColCount & ") as M from " & TBL
            If Condition <> "" Then strSQL &= " where " & Condition
            ' The Boolean result is ignored. On a failed load the table is either missing, so the
            ' next line throws and 0 is returned, or it was just cleared, so Rows.Count is 0 and 0
            ' is returned.
            Call loadDaten("Anzahl", strSQL)
            If DataSet1.Tables("Anzahl").Rows.Count > 0 Then
                ' count over a named column skips nulls; the IsNull check only guards against a
                ' DBNull result before the implicit conversion to Long.
                If Not DataSet1.Tables("Anzahl").Rows(0).IsNull("M") Then lngRows = DataSet1.Tables("Anzahl").Rows(0)("M")
            End If
            Return lngRows
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Anzahl Zeilen")
            Return 0
        End Try
    End Function

    'Spaltensumme aufsummieren
    'setzt voraus, dass DataSet1 gefüllt ist (erzeugt also keine zusätzlichen UserTables)
    'TBL = Tabellenname
    'Col = gewünschte Spalte
    'rnd = Rundungsangabe
    Public Function get_TableSum(ByVal TBL As String, ByVal Col As String, Optional ByVal rnd As Integer = 2) As Double
        Dim tblSum As Object
        Try
            ' An empty filter sums all rows of the in-memory table. Over no rows, or only nulls,
            ' Compute returns DBNull, which IsNumeric rejects, so 0 is returned. A table that is
            ' not loaded throws, gets reported and also gives 0. Example: values 10.1234 and
            ' 2.2222 sum to 12.3456, which rnd = 2 rounds to 12.35.
            tblSum = DataSet1.Tables(TBL).Compute("sum(" & Col & ")", "")
            If IsNumeric(tblSum) Then
                Return Math.Round(tblSum, rnd)
            Else
                Return 0
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Summe " & Col)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Removes the table only if it is present, so an unknown name is silently ignored.
    ''' </summary>
    Public Sub remove_TBL(ByVal TBLName As String)
        Try
            With DataSet1
                If .Tables.Contains(TBLName) Then .Tables.Remove(TBLName)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub OLEadp_RowUpdated(ByVal sender As Object, ByVal e As OleDb.OleDbRowUpdatedEventArgs)
        Dim autoCom As OleDb.OleDbCommand
        Dim lid As Long = 0
        Try
            autoCom = New OleDb.OleDbCommand("SELECT @@IDENTITY", oleCON)
            If e.StatementType = StatementType.Insert Then
                ' The implicit conversion to Long throws if the scalar is DBNull, which lands in
                ' the catch below.
                lid = autoCom.ExecuteScalar
                If idFeld = "" Then   'Wegwerf-Datentabellen
                    e.Row.Item(0) = lid
                Else
                    e.Row.Item(idFeld) = lid
                End If
            Else
                ' For an update or delete that touched no record, the status is set to Continue,
                ' telling the adapter to proceed with the next row.
                If e.RecordsAffected = 0 Then e.Status = UpdateStatus.Continue
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Speichern neu")
            ' Flagging ErrorsOccurred with the exception makes Update throw it, so the calling
            ' speichern reports it a second time and returns False.
            e.Errors = ex
            e.Status = UpdateStatus.ErrorsOccurred
        End Try
    End Sub

    ''' <summary>
    ''' SQL Server counterpart of OLEadp_RowUpdated, with the same identity write-back, column
    ''' choice and error flagging.
    ''' </summary>
    Private Sub SQLadp_RowUpdated(ByVal sender As Object, ByVal e As SqlClient.SqlRowUpdatedEventArgs)
        Dim autoCom As SqlClient.SqlCommand
        Dim lid As Long = 0
        Try
            autoCom = New SqlCommand("SELECT @@IDENTITY", msSQLCon)
            If e.StatementType = StatementType.Insert Then
                lid = autoCom.ExecuteScalar
                If idFeld = "" Then   'Wegwerf-Datentabellen
                    e.Row.Item(0) = lid
                Else
                    e.Row.Item(idFeld) = lid
                End If
            Else
                If e.RecordsAffected = 0 Then e.Status = UpdateStatus.Continue
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Speichern neu")
            e.Errors = ex
            e.Status = UpdateStatus.ErrorsOccurred
        End Try
    End Sub

    Private Sub MySQL_RowUpdated(ByVal sender As Object, ByVal e As MySql.Data.MySqlClient.MySqlRowUpdatedEventArgs)
        Dim autoCom As MySql.Data.MySqlClient.MySqlCommand
        Dim lid As Long = 0
        Try
            autoCom = New MySql.Data.MySqlClient.MySqlCommand("SELECT @@IDENTITY", mysqlCon)
            If e.StatementType = StatementType.Insert Then
                lid = autoCom.ExecuteScalar
                If idFeld = "" Then   'Wegwerf-Datentabellen
                    e.Row.Item(0) = lid
                Else
                    e.Row.Item(idFeld) = lid
                End If
            Else
                If e.RecordsAffected = 0 Then e.Status = UpdateStatus.Continue
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Speichern neu")
            e.Errors = ex
            e.Status = UpdateStatus.ErrorsOccurred
        End Try
    End Sub

    Public Sub clear_Tables()
        Try
            ' Reset removes every table, relation and computed column, so IsEmpty becomes True and
            ' the next loadDaten creates its tables from scratch.
            DataSet1.Reset()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Tabellen entfernen")
        End Try
    End Sub

    'löscht eine UserTable anhand des Namens
    Public Sub clear_Table(ByVal TBLName As String)
        ' Behaves like remove_TBL: it removes the table if present and ignores unknown names.
        Try
            With DataSet1
                If .Tables.Contains(TBLName) Then .Tables.Remove(TBLName)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Tabelle löschen")
        End Try
    End Sub

    'löscht die Datensätze einer UserTable anhand des Tabellennamens
    Public Sub clear_TableRows(ByVal TBLName As String)
        ' Keeps the table and its columns. The rows are removed outright rather than marked
        ' Deleted, so a following speichern sends no deletes for them.
        Try
            With DataSet1
                If .Tables.Contains(TBLName) Then .Tables(TBLName).Rows.Clear()
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Tabelle bereinigen")
        End Try
    End Sub

    'Zurückliefern, ob DataSet1 leer ist
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            ' Counts tables, not rows, so a table with zero rows, such as an emptied "Anzahl",
            ' still makes this False.
            Return (DataSet1.Tables.Count = 0)
        End Get
    End Property

    ''' <summary>
    ''' Only stores and returns the value; nothing in this class reads it.
    ''' </summary>
    Public Property AutoRefreshIndex() As Long
        Get
            Try
                Return iRefresh
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Auto-Aktualisierung")
                Return 0
            End Try
        End Get
        Set(ByVal value As Long)
            Try
                iRefresh = value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Auto-Aktualisierung")
            End Try
        End Set
    End Property


End Class
