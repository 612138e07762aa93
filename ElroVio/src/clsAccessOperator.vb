''' <summary>
''' Wraps one Jet/Access OLE DB connection and one shared DataSet, DataSet1, which acts as an
''' in-memory cache of tables. loadDaten fills a named table in DataSet1 from a SELECT. The caller
''' edits the rows, then speichern or speichernNoPrimary writes DataSet1's changes for that table
''' back through an adapter with generated commands and raises DataStored. The execute and
''' getExecute methods run single statements directly against the connection. Every public method
''' catches its own exceptions, passes the message to sdsMessage and signals failure through its
''' return value, so callers must check that value rather than wait for an exception.
''' </summary>
Public Class clsAccessOperator

    ''' <summary>
    ''' Created lazily by openConn and then reused, so its connection string is fixed by the path
    ''' and password at that first call; setting DatabasePath later does not change an existing
    ''' connection.
    ''' </summary>
    Private oleCON As System.Data.OleDb.OleDbConnection

    ''' <summary>
    ''' Set by speichern and read by OLEadp_RowUpdated to choose which column receives a new
    ''' autonumber value.
    ''' </summary>
    Private idFeld As String
    ''' <summary>
    ''' Only stored and returned through AutoRefreshIndex; nothing in this class reads it.
    ''' </summary>
    Private iRefresh As Long = 0
    ''' <summary>
    ''' Backing field for both DatabasePath and AccessDBFile, so both properties always report the
    ''' same value.
    ''' </summary>
    Private AccessPfad As String = ""
    Private PWD As String = "<DB_PASSWORD>"

    ''' <summary>
    ''' Every table loaded by loadDaten lives here under the name the caller passed, and speichern
    ''' writes back whatever pending row changes it holds.
    ''' </summary>
    Public DataSet1 As New DataSet("DataSet1")
    ''' <summary>
    ''' When True, speichern and speichernNoPrimary leave the connection open so a run of saves can
    ''' share it; the caller must then call closeConn itself.
    ''' </summary>
    Public multiOperation As Boolean = False

    Public Sub New()

    End Sub

    Public Property DatabasePath() As String
        Get
            Try
                Return AccessPfad
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                AccessPfad = value
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    Public Property DatabasePWD() As String
        Get
            Try
                Return PWD
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                PWD = value
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Returns False instead of throwing, and callers such as loadDaten rely on that value to stop
    ''' early.
    ''' </summary>
    Public Function openConn() As Boolean
        Try

            If oleCON Is Nothing Then
                oleCON = New System.Data.OleDb.OleDbConnection(get_ConnectionString())
            End If
            If Not oleCON.State = ConnectionState.Open Then
                oleCON.Open()
            End If
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message, , "Datenbankverbindung öffnen")
            Return False
        End Try
    End Function

    Public Sub closeConn()
        Try
            oleCON.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, , "Datenverbindung schliessen")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the string by plain concatenation; for a path C:\db\x.mdb the result is
    ''' Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\db\x.mdb;Jet OLEDB:Database Password=
    ''' followed by PWD.
    ''' </summary>
    Public Function get_ConnectionString() As String
        Try
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & AccessPfad & ";Jet OLEDB:Database Password=" & PWD
        Catch ex As Exception
            sdsMessage(ex.Message, , "DB-Verbindung")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' strTBL names the DataTable in DataSet1, while strSQL, if given, is the query that fills it.
    ''' The connection is always closed afterwards, whatever multiOperation says.
    ''' </summary>
    Public Function loadDaten(ByVal strTBL As String, _
        Optional ByVal strSQL As String = "") As Boolean
        Try
            If Not openConn() Then
                Return False
            End If
            With DataSet1
                ' Fill appends to an existing table, so the old rows are cleared first to make the
                ' table hold only this query's result.
                If .Tables.Contains(strTBL) Then .Tables(strTBL).Clear()

            End With
            Dim da As System.Data.OleDb.OleDbDataAdapter
            If strSQL = "" Then
                da = New System.Data.OleDb.OleDbDataAdapter("select * from " & strTBL, oleCON)
                da.Fill(DataSet1, strTBL)
            Else
                da = New System.Data.OleDb.OleDbDataAdapter(strSQL, oleCON)
                da.Fill(DataSet1, strTBL)
            End If
            closeConn()
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message, , "Daten abfragen")
            closeConn()
            Return False
        End Try

    End Function


    ''' <summary>
    ''' OleDbCommandBuilder derives INSERT, UPDATE and DELETE from select *, which needs a primary
    ''' key in the table for updates and deletes. Rows are then sent in DataSet1's pending change
    ''' state.
    ''' </summary>
    Public Function speichern(ByVal strTBL As String, _
                                Optional ByVal IDFeldName As String = "") As Boolean
        Try
            openConn()

            idFeld = IDFeldName
            Dim oleadp As New System.Data.OleDb.OleDbDataAdapter("Select * from " & strTBL, oleCON)
            ' Lets new autonumber values flow back into the inserted DataRows while Update runs,
            ' row by row.
            AddHandler oleadp.RowUpdated, AddressOf OLEadp_RowUpdated

            Dim cmb As New System.Data.OleDb.OleDbCommandBuilder(oleadp)
            ' With OverwriteChanges, the generated WHERE clauses compare only key columns, so a
            ' row changed by someone else since loading is overwritten rather than reported as a
            ' conflict.
            cmb.ConflictOption = ConflictOption.OverwriteChanges


            oleadp.Update(DataSet1, strTBL)

            If Not multiOperation Then
                closeConn()
            End If
            ' Raised only after a successful Update; the failure path returns False without the
            ' event.
            RaiseEvent DataStored(strTBL)
            Return True

        Catch ex As Exception
            sdsMessage(ex.Message & " (" & strTBL & ")", MsgBoxStyle.Exclamation, "Speichern")
            closeConn()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same write-back as speichern but without the RowUpdated handler, so inserted rows keep their
    ''' local ID values instead of the database's autonumber.
    ''' </summary>
    Public Function speichernNoPrimary(ByVal strTBL As String) As Boolean
        Try
            openConn()

            Dim oleadp As New System.Data.OleDb.OleDbDataAdapter("Select * from " & strTBL, oleCON)
            Dim cmb As New System.Data.OleDb.OleDbCommandBuilder(oleadp)
            cmb.ConflictOption = ConflictOption.OverwriteChanges
            oleadp.Update(DataSet1, strTBL)

            If Not multiOperation Then
                closeConn()
            End If
            RaiseEvent DataStored(strTBL)
            Return True

        Catch ex As Exception
            sdsMessage(ex.Message & " (" & strTBL & ")", MsgBoxStyle.Exclamation, "Speichern")
            closeConn()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' ExecuteScalar runs the statement and its result is discarded, so this serves INSERT, UPDATE
    ''' or DELETE; pass closeCon False to keep the connection for further commands.
    ''' </summary>
    Public Function executeCommand(ByVal strCommand As String, _
        Optional ByVal closeCon As Boolean = True) As Boolean
        Try
            openConn()
            Dim olecmd As New System.Data.OleDb.OleDbCommand(strCommand, oleCON)
            olecmd.ExecuteScalar()
            If closeCon Then closeConn()
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message)
            closeConn()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Identical to executeCommand except that the reported error message also contains the failing
    ''' command text.
    ''' </summary>
    Public Function executeCommandOnMessage(ByVal strCommand As String, _
        Optional ByVal closeCon As Boolean = True) As Boolean
        Try
            openConn()
            Dim olecmd As New System.Data.OleDb.OleDbCommand(strCommand, oleCON)
            olecmd.ExecuteScalar()
            If closeCon Then closeConn()
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message & " Befehls-Zeile: " & strCommand)
            closeConn()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the first column of the first row: Nothing when the query returns no rows and
    ''' DBNull.Value when that field is null; an exception yields the Boolean False.
    ''' </summary>
    Public Function getExecuteVal(ByVal strCommand As String, _
        Optional ByVal closeCon As Boolean = True) As Object
        Try
            Dim returnval As Object = 0
            openConn()
            Dim olecmd As New System.Data.OleDb.OleDbCommand(strCommand, oleCON)
            returnval = olecmd.ExecuteScalar
            If closeCon Then closeConn()
            Return returnval
        Catch ex As Exception
            sdsMessage(ex.Message)
            closeConn()
            Return False
        End Try
    End Function


    ''' <summary>
    ''' A result that fails IsNumeric, such as Nothing or DBNull from select max(ID) on an empty
    ''' table, gives DefaultLong; a numeric value such as 12 is converted to Long. An exception
    ''' yields 0 regardless of DefaultLong.
    ''' </summary>
    Public Function getExecuteLong(ByVal strCommand As String, _
        Optional ByVal DefaultLong As Long = 0L, _
        Optional ByVal closeCon As Boolean = True) As Long
        Try
            Dim returnval As Object = 0
            openConn()
            Dim olecmd As New System.Data.OleDb.OleDbCommand(strCommand, oleCON)
            returnval = olecmd.ExecuteScalar
            If closeCon Then closeConn()
            If IsNumeric(returnval) Then
                Return returnval
            Else
                Return DefaultLong
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)
            closeConn()
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Example: TBL R, ColCount *, Condition KID=5 builds select count(*) as M from R where KID=5.
    ''' The result is loaded into a table Anzahl in DataSet1, which stays there and is overwritten
    ''' on the next call.
    ''' </summary>
    Public Function getRowsCount(ByVal TBL As String, ByVal ColCount As String, _
        Optional ByVal Condition As String = "") As Long
        Try
            Dim lCount As Long = 0
            Dim strTmp As String = "select count(" & ColCount & ") as M from " & TBL
            If Not Condition = "" Then
                strTmp = strTmp & " where " & Condition
            End If
            loadDaten("Anzahl", strTmp)
            If DataSet1.Tables("Anzahl").Rows.Count > 0 Then
                If Not DataSet1.Tables("Anzahl").Rows(0).IsNull("M") Then
                    lCount = DataSet1.Tables("Anzahl").Rows(0).Item("M")
                End If
            End If
            Return lCount
        Catch ex As Exception
            sdsMessage(ex.Message, , "Anzahl Zeilen")
            Return 0
        End Try
    End Function

    Public Sub remove_TBL(ByVal TBLName As String)
        Try
            With DataSet1
                If .Tables.Contains(TBLName) Then .Tables.Remove(TBLName)
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub OLEadp_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs)
        Try
            Dim oleIDcmd As New System.Data.OleDb.OleDbCommand("SELECT @@IDENTITY", oleCON)
            Dim newID As Long = 0
            If e.StatementType = StatementType.Insert Then
                newID = oleIDcmd.ExecuteScalar()
                ' Without an ID field name, the first column of the row is assumed to hold the
                ' key.
                If idFeld = "" Then
                    e.Row.Item(0) = newID
                Else
                    e.Row.Item(idFeld) = newID
                End If
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, , "Speichern neu")
            ' Marking the row as failed makes the adapter stop the update on this row.
            e.Errors = ex
            e.Status = UpdateStatus.ErrorsOccurred
        End Try
    End Sub


    ''' <summary>
    ''' Reset removes all tables and relations, so IsEmpty becomes True until loadDaten runs again.
    ''' </summary>
    Public Sub clear_Tables()
        Try
            DataSet1.Reset()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike remove_TBL, this keeps the table and its columns and drops only the rows.
    ''' </summary>
    Public Sub clear_TableRows(ByVal TBLName As String)
        Try
            With DataSet1
                If .Tables.Contains(TBLName) Then
                    .Tables(TBLName).Rows.Clear()

                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, , "Tabelle bereinigen")
        End Try
    End Sub


    Public ReadOnly Property IsEmpty() As Boolean
        Get
            If DataSet1.Tables.Count = 0 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public Property AutoRefreshIndex() As Long
        Get
            Try
                Return iRefresh
            Catch ex As Exception
                sdsMessage(ex.Message, , "Auto-Aktualisierung")
                Return 0
            End Try
        End Get
        Set(ByVal value As Long)
            Try
                iRefresh = value
            Catch ex As Exception
                sdsMessage(ex.Message, , "Auto-Aktualisierung")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Second name for DatabasePath; both read and write AccessPfad.
    ''' </summary>
    Public Property AccessDBFile() As String
        Get
            Try
                Return AccessPfad
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                AccessPfad = Value
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Set
    End Property

    Public Event DataStored(ByVal tablename As String)


End Class
