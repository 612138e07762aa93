''' <summary>
''' Keeps a database connection's settings as rows of a two-column DataTable held in a DataSet, and
''' turns them into provider connection strings. The row index picks the setting and column 1 holds
''' its value. Each property reads or writes one row. The settings travel as XML, with the schema
''' included, through ConnectionDataString or ConnectionDataByte. Those read paths replace both the
''' DataSet and the table, and the write paths serialize the DataSet. The class also runs SQL Server
''' BACKUP and RESTORE statements through clsDataOperator. Every member catches its own errors,
''' shows them through Stg.sdsMessage and returns an empty or default value.
''' </summary>
Public Class clsDbConnector



    ''' <summary>
    ''' Rows by index: 0 database system, 1 database file path, 2 server, 3 user, 4 password, 5
    ''' server database, 6 Ace12 flag.
    ''' </summary>
    Dim TBL As DataTable
    ''' <summary>
    ''' Owns TBL. The serializers write this DataSet rather than their table argument, so TBL must
    ''' always be a table of ds.
    ''' </summary>
    Dim ds As New DataSet("DataSet1")

    Sub New(Optional ByVal ConnData As String = "")
        Try
            ' An empty string means no saved settings, so a blank table with default rows is
            ' built.
            If ConnData = "" Then
                TBL = New DataTable("dbdata")
                With TBL
                    .Columns.Add("K", GetType(Long))
                    ' TVal is given no type, so the DataColumn stores strings. Numeric settings
                    ' are written as text and converted back with CInt or CStr.
                    .Columns.Add("TVal")
                    ' Rows.Add(i) fills only column K, so the rows get keys 0 to 5 and every TVal
                    ' stays null. Each getter below turns a null into its own default.
                    For i = 0 To 5
                        .Rows.Add(i)
                    Next
                    .AcceptChanges()
                End With


                ' Without this the serializers would write an empty DataSet and lose the table.
                ds.Tables.Add(TBL)

            Else
                ' Expects text produced by ConnectionDataString. Reading it replaces ds as well.
                TBL = XMLTblFromString(ConnData)
            End If
        Catch ex As Exception
            ' After a failed parse TBL can be Nothing. Later property calls then fail inside their
            ' own Try blocks and show a message.
            Stg.sdsMessage(ex.Message)

        End Try


    End Sub
#Region "Datenbanktyp"

    Public Property DBSystem() As typDatenbank
        Get
            Try
                ' A null value counts as Access, which is what a freshly built table gives.
                If TBL.Rows.Item(0).IsNull(1) Then Return typDatenbank.Access
                ' The setter stores CLng(value), which the string column keeps as text. CInt
                ' converts the text back to the enum's number.
                Return CInt(TBL.Rows.Item(0).Item(1))
            Catch ex As Exception
                ' After the message the Get ends without a Return, so the property yields
                ' typDatenbank's zero value.
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter")
            End Try

        End Get
        Set(ByVal value As typDatenbank)
            Try
                TBL.Rows.Item(0).Item(1) = CLng(value)
                TBL.AcceptChanges()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter speichern")
            End Try

        End Set
    End Property
#End Region
#Region "Servername"
    Public Property ServerName() As String
        Get
            Try
                ' Rows 2 to 5 follow the same pattern: null gives "", and an error shows a message
                ' and gives "".
                If TBL.Rows.Item(2).IsNull(1) Then Return ""
                Return CStr(TBL.Rows.Item(2).Item(1))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter")
                Return ""
            End Try

        End Get
        Set(ByVal value As String)
            Try
                TBL.Rows.Item(2).Item(1) = value
                TBL.AcceptChanges()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter speichern")
            End Try
        End Set
    End Property
#End Region
#Region "Datenbankname des Servers"
    Public Property ServerDatenbank() As String
        Get
            Try
                If TBL.Rows.Item(5).IsNull(1) Then Return ""
                Return CStr(TBL.Rows.Item(5).Item(1))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter")
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                TBL.Rows.Item(5).Item(1) = value
                TBL.AcceptChanges()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter speichern")
            End Try
        End Set
    End Property
#End Region
#Region "UserID auf dem Server"
    Public Property ServerUser() As String
        Get
            Try
                If TBL.Rows.Item(3).IsNull(1) Then Return ""
                Return CStr(TBL.Rows.Item(3).Item(1))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter")
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                TBL.Rows.Item(3).Item(1) = value
                TBL.AcceptChanges()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter speichern")
            End Try
        End Set
    End Property
#End Region
#Region "Passwort des Users auf dem Server"
    Public Property ServerPWD() As String
        Get
            Try
                If TBL.Rows.Item(4).IsNull(1) Then Return ""
                Return CStr(TBL.Rows.Item(4).Item(1))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter")
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                TBL.Rows.Item(4).Item(1) = value
                TBL.AcceptChanges()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter speichern")
            End Try
        End Set
    End Property
#End Region

#Region "Datenbankdateipfad-Accessdatenbank"

    Public Property DatabaseDirectory() As String
        Get
            Try
                ' A null or whitespace-only path falls back to a file named ProgrammName plus
                ' ".mdb". It is joined to DirectoryApplicationData by plain concatenation, with no
                ' separator added.
                If TBL.Rows.Item(1).IsNull(1) Then Return Stg.DirectoryApplicationData() & Stg.ProgrammName & ".mdb"
                If String.IsNullOrEmpty(Trim(TBL.Rows.Item(1).Item(1).ToString)) Then Return Stg.DirectoryApplicationData() & Stg.ProgrammName & ".mdb"
                Return CStr(TBL.Rows.Item(1).Item(1))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter")
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                TBL.Rows.Item(1).Item(1) = value
                TBL.AcceptChanges()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter speichern")
            End Try
        End Set
    End Property
    ''' <summary>ACE12 DB-Engine nutzen</summary>
    Public Property UseAce12() As Boolean
        Get
            Try
                ' Row 6 was not part of the six rows the constructor creates. Padding the table to
                ' seven rows first keeps Item(6) from throwing on older settings.
                checkTableRowsCount()
                ' Nothing converted to Boolean is False.
                If TBL.Rows.Item(6).IsNull(1) Then Return Nothing
                Return CInt(TBL.Rows.Item(6).Item(1)) <> 0
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter")
                Return False
            End Try

        End Get
        Set(ByVal value As Boolean)
            Try
                checkTableRowsCount()
                If value Then
                    ' True is stored as -1 and False as 0, both as text. The getter treats any
                    ' nonzero CInt result as True, so "-1" reads back True.
                    TBL.Rows.Item(6).Item(1) = -1
                Else
                    TBL.Rows.Item(6).Item(1) = 0
                End If

                TBL.AcceptChanges()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anmeldeparameter speichern")
            End Try

        End Set
    End Property

#End Region
    Property ConnectionDataByte() As Byte()

        Get
            Try
                ' Serializes all of ds with its schema, so the bytes can be fed back through the
                ' setter.
                Return XMLTblToByte(TBL)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try

        End Get
        Set(ByVal value As Byte())
            Try
                ' A failed read returns Nothing, which leaves TBL empty for later calls.
                TBL = XMLTblFromByte(value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try

        End Set
    End Property
    Property ConnectionDataString() As String
        Get
            Try
                ' Text form of the same XML. The constructor accepts this string as ConnData.
                Return XMLTblToString(TBL)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try

        End Get
        Set(ByVal value As String)
            Try
                TBL = XMLTblFromString(value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try

        End Set
    End Property


    ReadOnly Property ConnectionString() As String
        Get
            Try
                ' Each comparison reads DBSystem again, and each read converts the stored text
                ' anew.
                If Me.DBSystem = typDatenbank.Access Then
                    If Me.DatabaseDirectory = "" Then
                        Dim dlg As New SDSFileDialogManager
                        If dlg.showOpenFileDialog(SDSFileExplorerDialog.SDSTypeFile.mdb) = Windows.Forms.DialogResult.OK Then
                            Me.DatabaseDirectory = dlg.FileName

                        End If
                    End If

                    ' Checks that the file exists before building a Jet string. A missing file
                    ' gives a message and "" instead of a string that would fail on open.
                    Dim fiMdb As New System.IO.FileInfo(Me.DatabaseDirectory)
                    If fiMdb.Exists = True Then
                        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Me.DatabaseDirectory.ToString & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
                    Else
                        Stg.sdsMessage("Datenbankdatei nicht gefunden: " & Me.DatabaseDirectory.ToString)
                        Return ""
                    End If

                ElseIf Me.DBSystem = typDatenbank.MySQL Then
                    ' The builder is seeded with the server and then given each property. It
                    ' quotes values containing ';' or '=', so a value cannot add extra keywords.
                    Dim _myb As New MySql.Data.MySqlClient.MySqlConnectionStringBuilder("Data Source=" & Me.ServerName)
                    _myb.Database = Me.ServerDatenbank
                    _myb.UserID = Me.ServerUser
                    _myb.Password = Me.ServerPWD
                    Return _myb.ConnectionString

                ElseIf Me.DBSystem = typDatenbank.MSSQL Then
                    Dim _sb As New System.Data.SqlClient.SqlConnectionStringBuilder("data source=" & Me.ServerName)
                    _sb.UserID = Me.ServerUser
                    _sb.Password = Me.ServerPWD
                    _sb.InitialCatalog = Me.ServerDatenbank
                    ' Timeout in seconds.
                    _sb.ConnectTimeout = 30
                    Return _sb.ConnectionString

                ElseIf Me.DBSystem = typDatenbank.XML Then
                    ' For XML storage the file path itself serves as the connection string.
                    Return Me.DatabaseDirectory
                Else

                    ' Any other system yields no connection string.
                    Return ""
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "DB-Verbindung")
                Return ""
            End Try

        End Get
    End Property
    'gibt den servernamen oder Datenbanknamen zurück
    ReadOnly Property ConnectionCaption() As String
        Get
            Try
                If Me.DBSystem = typDatenbank.MySQL Then
                    ' Server "srv" and database "db" give the caption "srv\db". MySQL and MSSQL
                    ' use the same format.
                    Return Me.ServerName & "\" & Me.ServerDatenbank

                ElseIf Me.DBSystem = typDatenbank.MSSQL Then
                    Return Me.ServerName & "\" & Me.ServerDatenbank
                Else
                    Return Me.DatabaseDirectory
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "DB-Verbindung")
                Return "-Fehler Datenbankverbindung-"
            End Try

        End Get
    End Property
    'erstellt ein Sicherungsdatei der Sql Server Datenbank
    Public Function BackupSQLDatabase(ByVal BackupDir As String) As Boolean
        Try
            Dim dt As New clsDataOperator
            ' Brackets in the name are doubled to quote the identifier, and quotes in the path are
            ' doubled for the string literal. With directory "D:\bak" and database "Kasse" the
            ' target is 'D:\bak\Kasse.bak'. WITH INIT overwrites any backup sets already in that
            ' file.
            Return dt.executeCommand("BACKUP DATABASE  [" & Replace(Me.ServerDatenbank, "]", "]]") & "] TO DISK = '" & Replace(BackupDir & "\" & Me.ServerDatenbank, "'", "''") & ".bak'  WITH INIT", True)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SDS - SQL Server Sicherung")
            Return False
        End Try
    End Function
    'stellt die Datenbank wieder her
    Public Function RestoreSQLDatabase(ByVal BackupDir As String) As Boolean
        Try
            Dim FIL As String = BackupDir & "\" & Me.ServerDatenbank & ".bak"
            Dim dt As New clsDataOperator
            ' The result of this ALTER is ignored, so the restore runs even if switching the
            ' recovery model fails.
            dt.executeCommand("ALTER DATABASE [" & Replace(Me.ServerDatenbank, "]", "]]") & "] SET RECOVERY SIMPLE", True)
            ' FILE=1 restores the first backup set in the file. A file written by
            ' BackupSQLDatabase holds one set because of WITH INIT. RECOVERY brings the database
            ' back online.
            Return dt.executeCommand("RESTORE DATABASE  [" & Replace(Me.ServerDatenbank, "]", "]]") & "] FROM DISK = '" & Replace(FIL, "'", "''") & "'  WITH FILE=1, RECOVERY", True)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SDS - SQL Server Sicherung")
            Return False
        End Try
    End Function
    'stellt die Datenbank wieder her
    Public Function RestoreSQLDatabase(ByVal DataBaseName As String, ByVal BackUpFile As String) As Boolean
        Try
            Dim dt As New clsDataOperator
            ' Same steps as the other overload, but with an explicit database name and backup file
            ' instead of ones built from the settings.
            dt.executeCommand("ALTER DATABASE [" & Replace(DataBaseName, "]", "]]") & "] SET RECOVERY SIMPLE", True)
            Return dt.executeCommand("RESTORE DATABASE  [" & Replace(DataBaseName, "]", "]]") & "] FROM DISK = '" & Replace(BackUpFile, "'", "''") & "'  WITH FILE=1, RECOVERY", True)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SDS - SQL Server Sicherung")
            Return False
        End Try
    End Function
    Private Function XMLTblFromString(ByVal S As String, Optional ByVal TableName As String = "dbdata") As DataTable
        Try
            ' Encoding.Default must match the encoding used by XMLTblToString, or non-ASCII values
            ' would not survive the round trip.
            Dim B() As Byte = System.Text.Encoding.Default.GetBytes(S)
            ' Replacing ds drops the previous DataSet, so the next write contains only what was
            ' just read.
            ds = New System.Data.DataSet("DataSet1")
            Dim MS As New System.IO.MemoryStream

            MS.Position = 0
            MS.Write(B, 0, B.Length)
            MS.Position = 0
            ' DTDs are prohibited and no resolver is set, so reading never fetches external
            ' entities.
            ds.ReadXml(System.Xml.XmlReader.Create(MS, New System.Xml.XmlReaderSettings With {.DtdProcessing = System.Xml.DtdProcessing.Prohibit, .XmlResolver = Nothing}))

            ' If no table with that name is in the XML, the indexer gives Nothing, which the
            ' caller stores in TBL.
            Return ds.Tables.Item(TableName)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "XML")
            Return Nothing
        End Try
    End Function
    Private Function XMLTblToString(ByVal T As DataTable) As String
        Try
            Dim SS As String = ""
            Dim MS As New System.IO.MemoryStream
            MS.Position = 0
            ' WriteSchema keeps the table name "dbdata" and the column types, which
            ' XMLTblFromString needs to find the table again.
            ds.WriteXml(MS, XmlWriteMode.WriteSchema)
            MS.Position = 0
            ' MS.Length - 1 is the upper bound, so the array holds just the stream's bytes.
            Dim B(MS.Length - 1) As Byte
            MS.Read(B, 0, MS.Length)
            MS.Position = 0
            ' Decodes with the same Encoding.Default that XMLTblFromString uses to encode.
            SS = System.Text.Encoding.Default.GetString(B)
            Return SS
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "XML")
            Return ""
        End Try
    End Function
    Private Function XMLTblFromByte(ByVal bt() As Byte, Optional ByVal TableName As String = "dbdata") As DataTable
        Try

            ds = New System.Data.DataSet("DataSet1")
            Dim MS As New System.IO.MemoryStream

            MS.Position = 0
            MS.Write(bt, 0, bt.Length)
            MS.Position = 0
            ds.ReadXml(System.Xml.XmlReader.Create(MS, New System.Xml.XmlReaderSettings With {.DtdProcessing = System.Xml.DtdProcessing.Prohibit, .XmlResolver = Nothing}))

            Return ds.Tables.Item(TableName)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "XML")
            Return Nothing
        End Try
    End Function
    Private Function XMLTblToByte(ByVal T As DataTable) As Byte()
        Try
            Dim MS As New System.IO.MemoryStream
            MS.Position = 0
            ' Same serialization as XMLTblToString, but the bytes are returned without being
            ' decoded to text.
            ds.WriteXml(MS, XmlWriteMode.WriteSchema)
            MS.Position = 0
            Dim B(MS.Length - 1) As Byte
            MS.Read(B, 0, MS.Length)
            MS.Position = 0
            Return (B)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "XML")
            Return Nothing
        End Try
    End Function

    Private Sub checkTableRowsCount()
        Try
            Dim NeeddRowsCount As Integer = 7
            With TBL
                If .Rows.Count < NeeddRowsCount Then
                    ' Adds only the missing rows, with K equal to the row index. A six-row table
                    ' gets one row with K = 6, and an empty table gets rows 0 to 6.
                    For i = .Rows.Count To NeeddRowsCount - 1
                        .Rows.Add(i)
                    Next
                    .AcceptChanges()
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "DB-Verbindung: Tabelle Einstellungen")
        End Try


    End Sub

End Class
