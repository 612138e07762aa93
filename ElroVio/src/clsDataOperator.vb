' Loads, saves and queries data for the program against whichever database the configuration names
' (Access through OleDb, SQL Server, or MySQL), keeping all loaded tables in one public DataSet
' that derived classes such as the list class read directly. The loadDaten overloads fill a named
' DataTable, callers edit its rows, and the speichern methods write the changed rows back through
' a command builder. During a save, the RowUpdated handlers copy each newly generated identity
' into the inserted row, using the column name that the save left in idFeld. Each call opens the
' connection through Stg and closes it again unless multiOperation is set, so several calls can
' share one open connection. The getExecute helpers run single-value queries and map empty or
' failed results to defaults.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Public Class clsDataOperator
    Implements IDisposable
    Private disposed As Boolean = False

    ''' <summary>
    ''' Name of the column that receives a new identity value after an insert. The speichern
    ''' overloads set it before calling Update and the RowUpdated handlers read it. An empty value
    ''' makes the handlers write to column 0. Because it is a field, a value kept with ResetIDField
    ''' = False, or left by a failed save, also applies to later saves that do not set it.
    ''' </summary>
    Private idFeld As String

    Private iRefresh As Long = 0

    ''' <summary>
    ''' The one store for every loaded table, keyed by the table name passed to the load methods.
    ''' Loading the same name again reuses the existing DataTable, so its columns, including added
    ''' expression columns, persist between loads.
    ''' </summary>
    Public DataSet1 As New DataSet("DataSet1")


    ''' <summary>
    ''' Gibt an ob mehrere Zugriffsoperation gleichzeitig laufen (Variable auf True setzen, diese auch wieder auf False setzen, ansonsten kommt es zu momentanen Sperrauswirkungen)
    ''' </summary>
    Public multiOperation As Boolean = False

    ''' <summary>
    ''' Lädt die Daten aus einem Aufruf in ein Daten-Set (sofern kein SQL-Statement gegeben wird, wird die komplette Tabelle geladen)
    ''' </summary>
    Public Function loadDaten(ByVal strTBL As String, Optional ByVal strSQL As String = "", Optional ByVal merge As Boolean = False) As Boolean
        Try
            ' If no connection can be opened, the method returns before the DataSet is touched, so
            ' any previous rows of strTBL stay as they were.
            If Not Stg.openConn Then
                Return False
            End If

            ' With merge = False the old rows are dropped first, so the result contains only the
            ' new query. With merge = True, Fill adds rows to the existing ones, and rows whose
            ' primary key already exists are refreshed instead of duplicated.
            If Not merge Then
                With DataSet1
                    If .Tables.Contains(strTBL) Then
                        ' Clear removes only the rows and keeps the columns, so computed columns
                        ' added earlier survive a reload, and Fill maps the new rows onto the
                        ' existing schema.
                        .Tables(strTBL).Clear()
                    End If
                End With
            End If


            ' The configured database system chooses the adapter type and which of Stg's
            ' connection objects it uses. All three branches do the same thing with their own
            ' provider.
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' An empty statement loads the whole table, so strTBL is then both the database
                ' table and the DataTable name. With a statement given, strTBL is only the name
                ' the result gets in the DataSet.
                If strSQL = "" Then
                    Dim strOLE_Value As String = "select * from " & strTBL
                    Dim mySQLAdp As New OleDbDataAdapter(strOLE_Value, Stg.oleCON)
                    ' Fill creates the DataTable under strTBL if it does not exist yet, taking its
                    ' columns from the result set.
                    mySQLAdp.Fill(DataSet1, strTBL)
                Else
                    Dim mySQLAdp As New OleDbDataAdapter(strSQL, Stg.oleCON)
                    mySQLAdp.Fill(DataSet1, strTBL)
                End If

            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                If strSQL = "" Then
                    Dim strMSSQL_Value As String = "select * from " & strTBL
                    Dim mySQLAdp As New SqlDataAdapter(strMSSQL_Value, Stg.msSQLCon)
                    mySQLAdp.Fill(DataSet1, strTBL)
                Else
                    Dim mySQLAdp As New SqlDataAdapter(strSQL, Stg.msSQLCon)
                    mySQLAdp.Fill(DataSet1, strTBL)
                End If

            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                If strSQL = "" Then
                    Dim strMySQL_Value As String = "select * from " & strTBL
                    Dim mySQLAdp As New MySqlDataAdapter(strMySQL_Value, Stg.mysqlCon)
                    mySQLAdp.Fill(DataSet1, strTBL)
                Else
                    Dim mySQLAdp As New MySqlDataAdapter(strSQL, Stg.mysqlCon)
                    mySQLAdp.Fill(DataSet1, strTBL)
                End If


            End If

            ' When multiOperation is True the connection stays open for the next call, and the
            ' caller must reset the flag and close it.
            If Not multiOperation Then Stg.closeConn()
            Return True
        Catch ex As Exception
            ' The caller gets False both when no connection could be opened and when the query
            ' failed. Only the failure case shows a message.
            If Not multiOperation Then Stg.closeConn()
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten abfragen")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Lädt die Daten aus einem Aufruf in ein Daten-Set (sofern kein SQL-Statement gegeben wird, wird die komplette Tabelle geladen) und berechnet auch gleich eine neue Spalte gemäss Ausdruck
    ''' </summary>
    ''' <param name="colExpression">Der Ausdruck um die Spalte zu berechnen</param>
    ''' <param name="colName">Name der neuen Spalte</param>
    Public Function loadDaten(ByVal strTBL As String, ByVal colExpression As String, ByVal colName As String, Optional ByVal strSQL As String = "", Optional ByVal strColTyp As String = "System.Double") As Boolean
        Try
            If Not Stg.openConn Then
                Return False
            End If


            ' Unlike the first overload there is no merge option, so the table always starts empty
            ' before the fill.
            With DataSet1
                If .Tables.Contains(strTBL) Then
                    .Tables(strTBL).Clear()
                End If
            End With


            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                If strSQL = "" Then
                    Dim strOLE_Value As String = "select * from " & strTBL
                    Dim mySQLAdp As New OleDbDataAdapter(strOLE_Value, Stg.oleCON)
                    mySQLAdp.Fill(DataSet1, strTBL)
                Else
                    Dim mySQLAdp As New OleDbDataAdapter(strSQL, Stg.oleCON)
                    mySQLAdp.Fill(DataSet1, strTBL)
                End If

            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                If strSQL = "" Then
                    Dim strMSSQL_Value As String = "select * from " & strTBL
                    Dim mySQLAdp As New SqlDataAdapter(strMSSQL_Value, Stg.msSQLCon)
                    mySQLAdp.Fill(DataSet1, strTBL)
                Else
                    Dim mySQLAdp As New SqlDataAdapter(strSQL, Stg.msSQLCon)
                    mySQLAdp.Fill(DataSet1, strTBL)
                End If

            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                If strSQL = "" Then
                    Dim strMySQL_Value As String = "select * from " & strTBL
                    Dim mySQLAdp As New MySqlDataAdapter(strMySQL_Value, Stg.mysqlCon)
                    mySQLAdp.Fill(DataSet1, strTBL)
                Else
                    Dim mySQLAdp As New MySqlDataAdapter(strSQL, Stg.mysqlCon)
                    mySQLAdp.Fill(DataSet1, strTBL)
                End If


            End If

            If Not multiOperation Then Stg.closeConn()

            ' The expression column is added only after Fill, because a column created before the
            ' fill would be overwritten by the schema that Fill reads. For example, with
            ' colExpression "Menge*Preis" and colName "Total", a row with Menge 3 and Preis 2.5
            ' shows 7.5 and updates itself whenever either source column changes.
            With DataSet1.Tables(strTBL)
                ' On a reload the column already exists, because Clear kept the schema, and this
                ' check prevents a duplicate-column exception. If the query itself returns a
                ' column named colName, that column is kept as it is and no expression is applied.
                If Not .Columns.Contains(colName) Then
                    ' The type comes from a type name string, so strColTyp must be a full name
                    ' such as the default "System.Double".
                    .Columns.Add(colName, Type.GetType(strColTyp), colExpression)
                End If
            End With


            Return True
        Catch ex As Exception
            If Not multiOperation Then Stg.closeConn()
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten abfragen")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Speichert die geänderten Zeilen in der angegebenen Tabelle (sofern ID gegeben ist, diese Parameter nutzen)
    ''' </summary>
    Public Function speichern(ByVal strTBL As String) As Boolean
        Try


            Stg.openConn()

            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' This select is used only so that the command builder can derive the INSERT,
                ' UPDATE and DELETE commands. It must return the table's primary key for UPDATE
                ' and DELETE to be generated.
                Dim myOleAdp As New OleDbDataAdapter("Select * from " & strTBL, Stg.oleCON)
                ' The handler is attached to this local adapter only, so it fires just for the
                ' rows of this save.
                AddHandler myOleAdp.RowUpdated, AddressOf OLEadp_RowUpdated
                Dim myOleCommandBuilder As OleDbCommandBuilder = New OleDbCommandBuilder(myOleAdp)
                ' With OverwriteChanges the generated WHERE clauses compare only the key and not
                ' the original values, so the last save of a row wins over concurrent edits.
                myOleCommandBuilder.ConflictOption = ConflictOption.OverwriteChanges
                ' Update sends only rows whose RowState is Added, Modified or Deleted, in row
                ' order, and accepts the changes on each row that succeeds. Unchanged rows cause
                ' no statement.
                myOleAdp.Update(DataSet1, strTBL)
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim myOleAdp As New SqlClient.SqlDataAdapter("Select * from " & strTBL, Stg.msSQLCon)
                AddHandler myOleAdp.RowUpdated, AddressOf SQLadp_RowUpdated
                Dim myOleCommandBuilder As SqlClient.SqlCommandBuilder = New SqlClient.SqlCommandBuilder(myOleAdp)
                myOleCommandBuilder.ConflictOption = ConflictOption.OverwriteChanges
                myOleAdp.Update(DataSet1, strTBL)
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Dim myOleAdp As New MySqlDataAdapter("Select * from " & strTBL, Stg.mysqlCon)
                AddHandler myOleAdp.RowUpdated, AddressOf MySQL_RowUpdated
                Dim myOleCommandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(myOleAdp)
                myOleCommandBuilder.ConflictOption = ConflictOption.OverwriteChanges
                myOleAdp.Update(DataSet1, strTBL)
            End If

            ' The connection is closed only outside multiOperation, the same rule as for the load
            ' methods.
            If Not multiOperation Then Stg.closeConn()

            ' DataStored is raised only after a successful Update, with the DataSet table name, so
            ' listeners can reload dependent views.
            RaiseEvent DataStored(strTBL)
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message & " (" & strTBL & ")", MsgBoxStyle.Exclamation, "Speichern")
            ' On error the connection is closed regardless of multiOperation, so a caller running
            ' several operations has to reopen it.
            Stg.closeConn()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Speichert die geänderten Zeilen in der angegebenen Tabelle (sofern ID gegeben ist, diese Parameter nutzen)
    ''' </summary>
    Public Function speichern(ByVal strTBL As String, ByVal IDFeldName As String, Optional ByVal ResetIDField As Boolean = True) As Boolean
        Try


            Stg.openConn()
            ' idFeld must be set before Update, because the RowUpdated handlers read it while the
            ' rows are being written.
            idFeld = IDFeldName
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim myOleAdp As New OleDbDataAdapter("Select * from " & strTBL, Stg.oleCON)
                AddHandler myOleAdp.RowUpdated, AddressOf OLEadp_RowUpdated
                Dim myOleCommandBuilder As OleDbCommandBuilder = New OleDbCommandBuilder(myOleAdp)
                myOleCommandBuilder.ConflictOption = ConflictOption.OverwriteChanges
                myOleAdp.Update(DataSet1, strTBL)
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim myOleAdp As New SqlClient.SqlDataAdapter("Select * from " & strTBL, Stg.msSQLCon)
                AddHandler myOleAdp.RowUpdated, AddressOf SQLadp_RowUpdated
                Dim myOleCommandBuilder As SqlClient.SqlCommandBuilder = New SqlClient.SqlCommandBuilder(myOleAdp)
                myOleCommandBuilder.ConflictOption = ConflictOption.OverwriteChanges
                myOleAdp.Update(DataSet1, strTBL)
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Dim myOleAdp As New MySqlDataAdapter("Select * from " & strTBL, Stg.mysqlCon)
                AddHandler myOleAdp.RowUpdated, AddressOf MySQL_RowUpdated
                Dim myOleCommandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(myOleAdp)
                myOleCommandBuilder.ConflictOption = ConflictOption.OverwriteChanges
                myOleAdp.Update(DataSet1, strTBL)
            End If

            If Not multiOperation Then Stg.closeConn()
            ' With ResetIDField = False the column name stays set for later saves, including calls
            ' of the one-argument overload, which does not set idFeld itself.
            If ResetIDField Then idFeld = ""
            RaiseEvent DataStored(strTBL)
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message & " (" & strTBL & ")", MsgBoxStyle.Exclamation, "Speichern")
            Stg.closeConn()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Speichert die geänderten Zeilen in der angegebenen Tabelle mit einem eigenem SQL-Statement (sofern ID gegeben ist, diese Parameter nutzen)
    ''' </summary>
    Public Function speichern(ByVal strTBL As String, ByVal strSQL As String, ByVal IDFeldName As String, Optional ByVal ResetIDField As Boolean = True) As Boolean
        Try


            Stg.openConn()
            ' Same flow as the previous overload, except that strSQL replaces the generated select
            ' as the basis for the command builder. It should select from one table and include
            ' its key, or the builder cannot produce the update commands.
            idFeld = IDFeldName

            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim myOleAdp As New OleDbDataAdapter(strSQL, Stg.oleCON)
                AddHandler myOleAdp.RowUpdated, AddressOf OLEadp_RowUpdated
                Dim myOleCommandBuilder As OleDbCommandBuilder = New OleDbCommandBuilder(myOleAdp)
                myOleCommandBuilder.ConflictOption = ConflictOption.OverwriteChanges
                myOleAdp.Update(DataSet1, strTBL)
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim myOleAdp As New SqlClient.SqlDataAdapter(strSQL, Stg.msSQLCon)
                AddHandler myOleAdp.RowUpdated, AddressOf SQLadp_RowUpdated
                Dim myOleCommandBuilder As SqlClient.SqlCommandBuilder = New SqlClient.SqlCommandBuilder(myOleAdp)
                myOleCommandBuilder.ConflictOption = ConflictOption.OverwriteChanges
                myOleAdp.Update(DataSet1, strTBL)
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Dim myOleAdp As New MySqlDataAdapter(strSQL, Stg.mysqlCon)
                AddHandler myOleAdp.RowUpdated, AddressOf MySQL_RowUpdated
                Dim myOleCommandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(myOleAdp)
                myOleCommandBuilder.ConflictOption = ConflictOption.OverwriteChanges
                myOleAdp.Update(DataSet1, strTBL)
            End If

            If Not multiOperation Then Stg.closeConn()
            If ResetIDField Then idFeld = ""
            RaiseEvent DataStored(strTBL)
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message & " (" & strTBL & ")", MsgBoxStyle.Exclamation, "Speichern")
            Stg.closeConn()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Speichert die geänderten Zeilen in der angegebenen Tabelle (SQL Anweisung im ORIGIN überschrieben)
    ''' </summary>
    Public Function speichernAliasTable(ByVal AliasName As String, ByVal OriginName As String) As Boolean
        Try


            Stg.openConn()

            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                ' The commands are derived from the real table OriginName, while the rows come
                ' from the DataSet table AliasName. This lets a table loaded under another name,
                ' for example through loadDaten with its own SQL, be written back. Columns are
                ' matched by name.
                Dim myOleAdp As New OleDbDataAdapter("Select * from " & OriginName, Stg.oleCON)
                AddHandler myOleAdp.RowUpdated, AddressOf OLEadp_RowUpdated
                Dim myOleCommandBuilder As OleDbCommandBuilder = New OleDbCommandBuilder(myOleAdp)
                myOleCommandBuilder.ConflictOption = ConflictOption.OverwriteChanges
                myOleAdp.Update(DataSet1, AliasName)
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim myOleAdp As New SqlClient.SqlDataAdapter("Select * from " & OriginName, Stg.msSQLCon)
                AddHandler myOleAdp.RowUpdated, AddressOf SQLadp_RowUpdated
                Dim myOleCommandBuilder As SqlClient.SqlCommandBuilder = New SqlClient.SqlCommandBuilder(myOleAdp)
                myOleCommandBuilder.ConflictOption = ConflictOption.OverwriteChanges
                myOleAdp.Update(DataSet1, AliasName)
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Dim myOleAdp As New MySqlDataAdapter("Select * from " & OriginName, Stg.mysqlCon)
                AddHandler myOleAdp.RowUpdated, AddressOf MySQL_RowUpdated
                Dim myOleCommandBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(myOleAdp)
                myOleCommandBuilder.ConflictOption = ConflictOption.OverwriteChanges
                myOleAdp.Update(DataSet1, AliasName)
            End If

            If Not multiOperation Then Stg.closeConn()

            ' Listeners receive the alias, which is the name under which the data lives in the
            ' DataSet.
            RaiseEvent DataStored(AliasName)
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message & " (" & AliasName & ")", MsgBoxStyle.Exclamation, "Speichern")
            Stg.closeConn()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Führt ein Befehl aus ohne ein Erfolg zu überprüfen (eine Tabelle löschen, beziehungsweise etwas in der Datenbank verändern)
    ''' </summary>
    Public Function executeCommand(ByVal strCommand As String, Optional ByVal closeCon As Boolean = True) As Boolean
        Try

            Stg.openConn()
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim oleCmd As New OleDbCommand(strCommand, Stg.oleCON)
                ' ExecuteScalar runs the statement and its result is discarded, so any statement
                ' works here: DDL, INSERT, UPDATE or DELETE.
                oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim oleCmd As New SqlClient.SqlCommand(strCommand, Stg.msSQLCon)
                oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Dim oleCmd As New MySqlCommand(strCommand, Stg.mysqlCon)
                oleCmd.ExecuteScalar()
            End If
            ' The connection is closed only when the caller allows it with closeCon and no
            ' multiOperation is running.
            If closeCon AndAlso Not multiOperation Then Stg.closeConn()
            Return True
        Catch ex As Exception
            If closeCon AndAlso Not multiOperation Then Stg.closeConn()
            Stg.sdsMessage(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs a command like executeCommand but shows no message. It returns an empty string on
    ''' success and the exception text on failure, so callers can test the result for emptiness or
    ''' log it.
    ''' </summary>
    Public Function executeCommandIgnoreError(ByVal strCommand As String, Optional ByVal closeCon As Boolean = True) As String
        Try

            Stg.openConn()
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim oleCmd As New OleDbCommand(strCommand, Stg.oleCON)
                oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim oleCmd As New SqlClient.SqlCommand(strCommand, Stg.msSQLCon)
                oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Dim oleCmd As New MySqlCommand(strCommand, Stg.mysqlCon)
                oleCmd.ExecuteScalar()
            End If
            If Not multiOperation Then Stg.closeConn()
            ' Assigning to the function name sets the return value, which here is the empty string
            ' that means success.
            executeCommandIgnoreError = String.Empty
        Catch ex As Exception
            If Not multiOperation Then Stg.closeConn()
            Dim retVal As String = ex.Message
            Return retVal
        End Try
    End Function

    ''' <summary>
    ''' Führt ein Befehl aus um einen Einzel-Wert zurückzuerhalten (z.B. die Summe abfragen)
    ''' </summary>
    Public Function getExecuteVal(ByVal strCommand As String, Optional ByVal closeCon As Boolean = True) As Object
        Try
            ' mR starts at 0, so the caller gets 0 if none of the provider branches runs. A query
            ' without rows yields Nothing, and an SQL NULL yields DBNull.
            Dim mR As Object = 0
            Stg.openConn()
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim oleCmd As New OleDbCommand(strCommand, Stg.oleCON)
                mR = oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim oleCmd As New SqlClient.SqlCommand(strCommand, Stg.msSQLCon)
                mR = oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Dim oleCmd As New MySqlCommand(strCommand, Stg.mysqlCon)
                mR = oleCmd.ExecuteScalar()
            End If
            If Not multiOperation Then Stg.closeConn()

            Return mR
        Catch ex As Exception
            If Not multiOperation Then Stg.closeConn()
            Stg.sdsMessage(ex.Message)
            ' On failure the caller gets the Boolean False in place of a value, after the message
            ' has been shown.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Führt ein Befehl aus um einen Einzel-Wert als Long zurückzuerhalten (z.B. die Summe abfragen)
    ''' </summary>
    Public Function getExecuteLong(ByVal strCommand As String, Optional ByVal DefaultLong As Long = 0, Optional ByVal closeCon As Boolean = True) As Long
        Try
            Dim mR As Object = 0
            Stg.openConn()
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim oleCmd As New OleDbCommand(strCommand, Stg.oleCON)
                mR = oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim oleCmd As New SqlClient.SqlCommand(strCommand, Stg.msSQLCon)
                mR = oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Dim oleCmd As New MySqlCommand(strCommand, Stg.mysqlCon)
                mR = oleCmd.ExecuteScalar()
            End If

            ' This helper closes the connection only when closeCon is set, without checking
            ' multiOperation.
            If closeCon Then Stg.closeConn()

            ' A numeric result is narrowed to Long. For example, a SUM that returns 12.6 becomes
            ' 13. A DBNull result, as from SUM over no rows, or an empty result is not numeric and
            ' returns DefaultLong.
            If IsNumeric(mR) Then
                Return mR
            Else
                Return DefaultLong
            End If
        Catch ex As Exception
            If closeCon Then Stg.closeConn()
            Stg.sdsMessage(ex.Message)
            ' Nothing converted to Long is 0, so on an error the caller gets 0 and not
            ' DefaultLong.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns a single value as text. A missing value or SQL NULL returns DefaultString ("-Leer-"
    ''' unless given), and an exception returns "-Fehler-" after a message. Callers can therefore
    ''' tell no value apart from an error by comparing against these strings.
    ''' </summary>
    Public Function getExecuteString(ByVal strCommand As String, Optional ByVal DefaultString As String = "-Leer-", Optional ByVal closeCon As Boolean = True) As String
        Try
            Dim mR As Object = Nothing
            Stg.openConn()
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim oleCmd As New OleDbCommand(strCommand, Stg.oleCON)
                mR = oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim oleCmd As New SqlClient.SqlCommand(strCommand, Stg.msSQLCon)
                mR = oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Dim oleCmd As New MySqlCommand(strCommand, Stg.mysqlCon)
                mR = oleCmd.ExecuteScalar()
            End If

            If closeCon Then Stg.closeConn()

            ' Nothing occurs when the query returns no row, and DBNull when the first cell is
            ' NULL. Both map to the same default.
            If IsNothing(mR) Then
                Return DefaultString
            ElseIf IsDBNull(mR) Then
                Return DefaultString
            Else
                Return mR.ToString
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return "-Fehler-"
        End Try
    End Function

    ''' <summary>
    ''' Führt ein Befehl aus um einen Einzel-Wert als Double zurückzuerhalten (z.B. die Summe abfragen)
    ''' </summary>
    Public Function getExecuteDouble(ByVal strCommand As String, Optional ByVal DefaultDouble As Double = 0, Optional ByVal closeCon As Boolean = True) As Double
        Try
            Dim mR As Object = 0
            Stg.openConn()
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim oleCmd As New OleDbCommand(strCommand, Stg.oleCON)
                mR = oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim oleCmd As New SqlClient.SqlCommand(strCommand, Stg.msSQLCon)
                mR = oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Dim oleCmd As New MySqlCommand(strCommand, Stg.mysqlCon)
                mR = oleCmd.ExecuteScalar()
            End If

            If closeCon Then Stg.closeConn()

            ' Same mapping as getExecuteLong: a numeric result is converted to Double, and
            ' anything else gives DefaultDouble. An exception returns Nothing, which becomes 0.0.
            If IsNumeric(mR) Then
                Return mR
            Else
                Return DefaultDouble
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Führt ein Befehl aus um einen Einzel-Wert als DateTime zurückzuerhalten
    ''' </summary>
    Public Function getExecuteDate(ByVal strCommand As String, Optional ByVal closeCon As Boolean = True) As GetDateValArgs
        Try
            Dim mR As Object = Nothing
            Stg.openConn()
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim oleCmd As New OleDbCommand(strCommand, Stg.oleCON)
                mR = oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim oleCmd As New SqlClient.SqlCommand(strCommand, Stg.msSQLCon)
                mR = oleCmd.ExecuteScalar()
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Dim oleCmd As New MySqlCommand(strCommand, Stg.mysqlCon)
                mR = oleCmd.ExecuteScalar()
            End If

            If closeCon Then Stg.closeConn()

            ' IsDate also accepts a string that can be read as a date, and the assignment converts
            ' it. If IsValid is False, DateVal keeps the default value of Date and should not be
            ' used.
            If IsDate(mR) Then
                Return New GetDateValArgs() With {.IsValid = True, .DateVal = mR}
            Else
                Return New GetDateValArgs() With {.IsValid = False}
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return New GetDateValArgs() With {.IsValid = False}
        End Try
    End Function

    ''' <summary>
    ''' Gibt die Anzahl der Daten wieder
    ''' </summary>
    ''' <returns>Die Anzahl der Daten</returns>
    Public Function getRowsCount(ByVal TBL As String, ByVal ColCount As String, Optional ByVal Condition As String = "") As Long
        Try
            Dim mR As Long = 0
            ' With ColCount = "*" every row is counted. With a column name, COUNT counts only rows
            ' where that column is not NULL. Condition is appended as a plain WHERE clause, for
            ' example "Ort = 'X'".
            Dim strSQL As String = "select count(" & ColCount & ") as M from " & TBL
            If Condition <> "" Then strSQL &= " where " & Condition
            ' The result goes into the DataSet table "Anzahl". That table is reused by every call
            ' and any earlier table of that name is overwritten. It stays in the DataSet
            ' afterward.
            Call loadDaten("Anzahl", strSQL)

            ' If the load failed and "Anzahl" does not exist, this access throws and the catch
            ' returns 0.
            If DataSet1.Tables("Anzahl").Rows.Count > 0 Then
                If Not DataSet1.Tables("Anzahl").Rows(0).IsNull("M") Then
                    mR = DataSet1.Tables("Anzahl").Rows(0).Item("M")
                End If
            End If


            Return mR
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anzahl Zeilen")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Gibt die Summe der Daten wieder
    ''' </summary>
    ''' <returns>Die Summe der Daten</returns>
    Public Function get_TableSum(ByVal TBL As String, ByVal Col As String, Optional ByVal rnd As Integer = 2) As Double
        Try

            ' Compute works on the rows already loaded in the DataSet, not on the database. Over
            ' an empty table or only NULL values it returns DBNull, which leads to 0.0.
            Dim mR As Object = DataSet1.Tables(TBL).Compute("sum(" & Col & ")", "")
            If IsNumeric(mR) Then
                ' Math.Round uses banker's rounding at the midpoint, so 0.125 rounded to 2 places
                ' gives 0.12. With rnd = 2, a sum of 10.126 gives 10.13.
                Return Math.Round(mR, rnd)
            Else
                Return 0.0
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Summe " & Col)
            Return 0.0
        End Try
    End Function

    ''' <summary>
    ''' Entfernt eine Tabelle aus dem Data-Table
    ''' </summary>
    ''' <param name="TBLName">Name der Tabelle</param>
    Public Sub remove_TBL(ByVal TBLName As String)
        Try
            With DataSet1
                If .Tables.Contains(TBLName) Then
                    ' This removes the table including its schema and added columns, unlike
                    ' clear_TableRows. The Contains check makes an unknown name a no-op.
                    .Tables.Remove(TBLName)
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub OLEadp_RowUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)
        Try
            Dim lastId As Long = 0
            Dim oleCmd As New OleDbCommand("SELECT @@IDENTITY", Stg.oleCON)
            ' Only inserts need a key. ExecuteScalar runs right after the row's INSERT on the same
            ' connection, so @@IDENTITY returns the value generated for this row.
            If e.StatementType = StatementType.Insert Then
                lastId = oleCmd.ExecuteScalar
                If idFeld = "" Then
                    ' The new key goes into the DataTable row, so later updates or deletes of that
                    ' row, and child rows that reference it, use the real database value. With no
                    ' idFeld the first column is assumed to be the key.
                    e.Row(0) = lastId
                Else
                    e.Row(idFeld) = lastId
                End If
            Else
                ' For an UPDATE or DELETE that affected no row, the adapter reports a concurrency
                ' error. Setting Continue discards that error and moves on to the next row, so a
                ' row that was already deleted or left unchanged does not stop the save.
                If e.RecordsAffected = 0 Then
                    e.Status = UpdateStatus.Continue
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Speichern neu")
            ' Passing the exception into e.Errors with ErrorsOccurred makes Update raise it, and
            ' the calling speichern method then reports the failure and returns False.
            e.Errors = ex
            e.Status = UpdateStatus.ErrorsOccurred
        End Try
    End Sub

    ''' <summary>
    ''' The same identity and zero-rows handling as the OleDb handler, run on the SQL Server
    ''' connection for saves that use SqlDataAdapter.
    ''' </summary>
    Private Sub SQLadp_RowUpdated(ByVal sender As Object, ByVal e As SqlRowUpdatedEventArgs)
        Try
            Dim lastId As Long = 0
            Dim oleCmd As New SqlClient.SqlCommand("SELECT @@IDENTITY", Stg.msSQLCon)
            If e.StatementType = StatementType.Insert Then
                lastId = oleCmd.ExecuteScalar
                If idFeld = "" Then
                    e.Row(0) = lastId
                Else
                    e.Row(idFeld) = lastId
                End If
            Else
                If e.RecordsAffected = 0 Then
                    e.Status = UpdateStatus.Continue
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Speichern neu")
            e.Errors = ex
            e.Status = UpdateStatus.ErrorsOccurred
        End Try
    End Sub

    Private Sub MySQL_RowUpdated(ByVal sender As Object, ByVal e As MySqlRowUpdatedEventArgs)
        Try
            Dim lastId As Long = 0
            Dim oleCmd As New MySqlCommand("SELECT @@IDENTITY", Stg.mysqlCon)
            If e.StatementType = StatementType.Insert Then
                lastId = oleCmd.ExecuteScalar
                If idFeld = "" Then
                    e.Row(0) = lastId
                Else
                    e.Row(idFeld) = lastId
                End If
            Else
                If e.RecordsAffected = 0 Then
                    e.Status = UpdateStatus.Continue
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Speichern neu")
            e.Errors = ex
            e.Status = UpdateStatus.ErrorsOccurred
        End Try
    End Sub

    ''' <summary>
    ''' Löscht alle Tabellen aus dem DataSet
    ''' </summary>
    Public Sub clear_Tables()
        Try
            ' Reset removes all tables and relations, after which IsEmpty returns True and every
            ' table has to be loaded again.
            DataSet1.Reset()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabellen entfernen")
        End Try
    End Sub

    ''' <summary>
    ''' Entfernt eine Tabelle aus dem DataSet
    ''' </summary>
    ''' <param name="TBLName">Tabellename, die gelöscht werden soll</param>
    Public Sub clear_Table(ByVal TBLName As String)
        Try
            With DataSet1
                If .Tables.Contains(TBLName) Then
                    .Tables.Remove(TBLName)
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabelle löschen")
        End Try
    End Sub

    ''' <summary>
    ''' Leert eine Tabelle im Dataset
    ''' </summary>
    ''' <param name="TBLName">Name der Tabelle</param>
    Public Sub clear_TableRows(ByVal TBLName As String)
        Try
            With DataSet1
                If .Tables.Contains(TBLName) Then
                    ' This keeps the columns, including computed ones, so a later load fills the
                    ' same schema again.
                    .Tables(TBLName).Rows.Clear()
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabelle bereinigen")
        End Try
    End Sub

    ''' <summary>
    ''' Mit dieser Funktion kann eine berechnete (automatisch wenn Quelle geändert wird) 
    ''' Spalte angefügt werden. Wichtig es sollte nach dem Laden der Tabelle geschehen, da sonst 
    ''' die gelesene Struktur das überschreibt
    ''' </summary>
    ''' <param name="TblName">Tabellen-Name</param>
    ''' <param name="ColName">Spalten-Name</param>
    ''' <param name="ColTyp">Spalten-Typ (form System.Type.GetType("System.Guid"))</param>
    ''' <param name="ColExpression">Spalten Ausdruck (z.B. B+C)</param>
    Public Sub addColumn(ByVal TblName As String, ByVal ColName As String, ByVal ColTyp As Type, Optional ByVal ColExpression As String = "")
        Try
            ' The table must already be loaded. If it is missing, accessing it throws and the
            ' catch shows a message.
            With DataSet1.Tables(TblName)
                If Not .Columns.Contains(ColName) Then
                    ' Without an expression the column is a plain, writable column. With one, for
                    ' example "B+C", the column is read-only and is recalculated whenever a source
                    ' column changes.
                    If ColExpression = "" Then
                        .Columns.Add(ColName, ColTyp)
                    Else
                        .Columns.Add(ColName, ColTyp, ColExpression)
                    End If

                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Berechnete Spalte anfügen")
        End Try
    End Sub


    Public ReadOnly Property IsEmpty() As Boolean
        Get
            ' True only when the DataSet holds no table at all, for example after clear_Tables. A
            ' loaded table with zero rows still counts as not empty.
            Return (DataSet1.Tables.Count = 0)
        End Get
    End Property

    Public Property AutoRefreshIndex() As Long
        Set(value As Long)
            Try
                iRefresh = value

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Auto-Aktualisierung")
            End Try
        End Set
        Get
            Try
                Return iRefresh
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Auto-Aktualisierung")
                Return 0
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Lädt die Daten aus einem Aufruf in ein Daten-Set (um zu prüfen ob eine Tabelle existiert)
    ''' </summary>
    Public Function checkTableExists(ByVal strTBL As String) As Boolean
        Try
            If Not Stg.openConn Then
                Return False
            End If


            With DataSet1
                If .Tables.Contains(strTBL) Then
                    .Tables(strTBL).Clear()
                End If
            End With


            ' The existence check works by loading the whole table. The rows stay in the DataSet
            ' under strTBL afterward, which can be costly for a large table.
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                Dim strOLE_Value As String = "select * from " & strTBL
                Dim mySQLAdp As New OleDbDataAdapter(strOLE_Value, Stg.oleCON)
                mySQLAdp.Fill(DataSet1, strTBL)
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
                Dim strMSSQL_Value As String = "select * from " & strTBL
                Dim mySQLAdp As New SqlDataAdapter(strMSSQL_Value, Stg.msSQLCon)
                mySQLAdp.Fill(DataSet1, strTBL)
            ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                Dim strMySQL_Value As String = "select * from " & strTBL
                Dim mySQLAdp As New MySqlDataAdapter(strMySQL_Value, Stg.mysqlCon)
                mySQLAdp.Fill(DataSet1, strTBL)
            End If

            ' This method always closes the connection, even while multiOperation is set.
            Stg.closeConn()
            Return True
        Catch ex As Exception
            ' Any failure, whether a missing table or a connection problem, returns False without
            ' a message, so this check stays silent.
            Stg.closeConn()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Raised after each successful save with the name of the DataSet table that was written.
    ''' </summary>
    Public Event DataStored(ByVal tablename As String)

    ''' <summary>
    ''' Carries a date result together with a flag. The flag is needed because Date cannot be
    ''' Nothing, and IsValid tells a real value apart from the default.
    ''' </summary>
    Public Structure GetDateValArgs
        Dim IsValid As Boolean
        Dim DateVal As Date
    End Structure

#Region " IDisposable members"

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' The explicit path calls the overridable overload with True and then stops finalization,
        ' since there is nothing left for a finalizer to do.
        Dispose(True) ' Effektive Bereinigung
        GC.SuppressFinalize(Me) ' Unterdrückt Finalisierung in der GC-Queue
    End Sub

    ''' <summary>
    ''' Derived classes override this to release their own resources. Here it only records, on the
    ''' explicit path, that Dispose has run, and it leaves DataSet1 as it is.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not disposed Then
            If disposing Then
                disposed = True
            End If
        End If
    End Sub

#End Region ' IDisposable members    

End Class
