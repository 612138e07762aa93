' Keeps the program configuration in three lazily created objects. Workstation settings are read
' from CFG7.xml in the application data folder. Program-wide settings are rows of StmEinstellungen
' in Stg.cdFaktura's dataset. Settings of the Windows user live in the User table of that same
' client file. Every value crosses as invariant text through ValueToText and the TextTo readers,
' and byte arrays travel as Base64. Client must exist before User, and replacing Client drops
' User. User changes sit in a dictionary until SaveToExit copies them to the client table, and
' only Client.speichern writes the file. Each global setter saves to the database at once.
Imports System.Globalization

''' <summary>
''' Configuration of the program: workstation settings (Client, file CFG7.xml in the data folder),
''' program-wide settings (Globale, rows of table StmEinstellungen in the main database) and the
''' settings and layouts of the Windows user (User, kept in CFG7.xml as well).
''' </summary>
Public Module CFG

    ''' <summary>
    ''' Lists kept as rows of StmEinstellungen; the value is the column K of their rows.
    ''' </summary>
    Public Enum listen
        ''' <summary>
        ''' The value 12 matches none of the typConfiguration values (10, 11 and 100 to 142), so
        ''' rows with this K stay apart from the setting rows.
        ''' </summary>
        Telefonbuch = 12
    End Enum

    ''' <summary>
    ''' Dunning: permanent (lead time after due date) or in intervals (MahnlaufIntervall days).
    ''' </summary>
    Public Enum TypMahnverfahren
        ''' <summary>
        ''' MahnSystem returns this member whenever MahnlaufIntervall is 0 or negative.
        ''' </summary>
        Permanent = 0
        ''' <summary>
        ''' MahnSystem returns this member only when MahnlaufIntervall is above 0.
        ''' </summary>
        Intervall = 1
    End Enum

    ''' <summary>
    ''' All three backing fields start as Nothing and are filled on the first read of their
    ''' property. Assigning Nothing makes the next read build a fresh object.
    ''' </summary>
    Private _Client As clsClientConfiguration = Nothing
    Private _Globale As clsGlobalConfiguration = Nothing
    Private _User As clsUserConfiguration = Nothing

    ''' <summary>
    ''' Workstation settings. Read from CFG7.xml in the data folder on first use.
    ''' </summary>
    Public Property Client() As clsClientConfiguration
        Get
            ' On first use the constructor reads CFG7.xml from Stg.DirectoryApplicationData(). If
            ' the file is missing, it starts with empty tables and IsNew set.
            If IsNothing(_Client) Then _Client = New clsClientConfiguration(Stg.DirectoryApplicationData())
            Return _Client
        End Get
        Set(ByVal value As clsClientConfiguration)
            _Client = value
            ' The user object reads its rows from the client's User table, so it is dropped and
            ' rebuilt from the new client on the next read. Call User.SaveToExit first if the
            ' current user's unsaved values must reach the old client.
            _User = Nothing
        End Set
    End Property

    ''' <summary>
    ''' Program-wide settings of the main database. Nothing resets them, so they are read again
    ''' from the database (after a change of the connection).
    ''' </summary>
    Public Property Globale() As clsGlobalConfiguration
        Get
            ' Creating the object does no I/O. The rows of StmEinstellungen are loaded only when
            ' TBL is first read.
            If IsNothing(_Globale) Then _Globale = New clsGlobalConfiguration
            Return _Globale
        End Get
        Set(ByVal value As clsGlobalConfiguration)
            ' The object held the cached DefaultFormattings, so assigning Nothing drops that cache
            ' too. The next read then loads the formattings from the table again.
            _Globale = value
        End Set
    End Property

    ''' <summary>
    ''' Settings of the current Windows user, kept in the client settings file.
    ''' </summary>
    Public Property User() As clsUserConfiguration
        Get
            ' Reading Client here creates the client settings first if they don't exist yet, so
            ' User never starts before Client.
            If IsNothing(_User) Then _User = New clsUserConfiguration(Client)
            Return _User
        End Get
        Set(ByVal value As clsUserConfiguration)
            _User = value
        End Set
    End Property

#Region "clsConfiguration"
    ''' <summary>
    ''' The class holds only the enums that name application kinds and the K values of
    ''' StmEinstellungen. It has no state.
    ''' </summary>
    Public Class clsConfiguration
        ''' <summary>
        ''' Kind of application.
        ''' </summary>
        Public Enum typAnwendung
            Faktura = 0
            ''' <summary>
            ''' ProgrammTyp falls back to this member (1) when no row or no parsable number is
            ''' stored.
            ''' </summary>
            FakturaGlas = 1
        End Enum

        ''' <summary>
        ''' Column K of the rows of StmEinstellungen. -1 is the record limit of the test version.
        ''' ContactStaus and CostCenterTable are lists (one row per entry); the others hold one
        ''' setting each (one row).
        ''' </summary>
        Public Enum typConfiguration
            ''' <summary>
            ''' List entries share one K, one row per entry. DefaultCostCenter picks the
            ''' CostCenterTable row whose IVal is -1.
            ''' </summary>
            ContactStaus = 10
            CostCenterTable = 11
            ''' <summary>
            ''' From here on each member names a single setting. getRow takes the first row with
            ''' that K, so if duplicate rows exist, the first one wins.
            ''' </summary>
            ProgrammTyp = 100
            MWST = 101
            ZeitraumFenster = 102
            ModulFakturaUseTAB = 103
            DreiTeilbaresMass = 104
            ArticlePosRateUseTriDevider = 105
            ElmeliaOrtsfaktor = 106
            GlasShowKleinstBetragsDialog = 107
            BelegCalcNetto = 108
            textLieferungAusführungAngebot = 109
            textLieferungAusführungAuftrag = 110
            showRechnungsNrIntern = 111
            showFakturaYearIndex = 112
            showAufmass = 113
            showBrutto = 114
            MyCountry = 115
            TaskArchivEnabled = 116
            DefaultFormattings = 117
            BelegNrFormatFaktura = 118
            kontaktDefaultZahlungsZiel = 119
            kontaktDefaultMahnverfahren = 120
            kontaktDefaultKategorie = 121
            AdressPrintingParameter = 122
            MahnVorlaufTage = 123
            MahnlaufIntervall = 124
            MahnVerzugszins = 125
            FinanceDataExportSettings = 126
            CreditorUseContactList = 127
            DefaultPrintingTemplates = 128
            BackupParameter_MSSQL = 129
            DbWartungsIndex = 130
            CostCenterGetProjectID = 131
            KasseBestandschecking = 132
            KasseUseTax = 133
            PhoneEditParamater = 134
            VolumeCalculation = 135
            textArbeitszeitAnteilManuell = 136
            textLaufmeter = 137
            textQuadratmeter = 138
            textMengeneinheit = 139
            captionLieferung = 140
            formatStringDatum = 141
            DefaultPicSize = 142
        End Enum
    End Class
#End Region

#Region "Werte als Text"
    ''' <summary>
    ''' Values are kept as invariant text; byte arrays as Base64.
    ''' </summary>
    Friend Function ValueToText(ByVal value As Object) As String
        ' Nothing and DBNull both give Nothing, which the setValue and setText callers store as
        ' DBNull.
        If IsNothing(value) OrElse IsDBNull(value) Then Return Nothing
        ' The Byte() test comes first so binary payloads become Base64 text, which TextToBytes
        ' turns back into bytes.
        If TypeOf value Is Byte() Then Return Convert.ToBase64String(DirectCast(value, Byte()))
        ' Boolean doesn't implement IFormattable, so without this test it would be written as
        ' "True" or "False". "1" and "0" are written instead, and TextToBoolean reads both.
        If TypeOf value Is Boolean Then Return If(CBool(value), "1", "0")
        ' Date is IFormattable too, so this test must come before the general one to get the
        ' round-trip "o" form instead of a culture-neutral default pattern.
        If TypeOf value Is Date Then Return CDate(value).ToString("o", CultureInfo.InvariantCulture)
        ' Numbers are written with the invariant culture, so 19.5 becomes "19.5" even when the
        ' current culture uses a comma. TextToDouble reads it back the same way.
        If TypeOf value Is IFormattable Then Return DirectCast(value, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
        Return value.ToString
    End Function

    Friend Function TextToBoolean(ByVal s As String, ByVal defaultValue As Boolean) As Boolean
        ' Nothing or an empty string gives the caller's default. A stored "0" gives False, not the
        ' default.
        If String.IsNullOrEmpty(s) Then Return defaultValue
        ' Only "1", "-1" and "True" in any case count as True. Any other text, such as "0",
        ' "false" or "yes", gives False.
        Return s = "1" OrElse s.Equals("True", StringComparison.OrdinalIgnoreCase) OrElse s = "-1"
    End Function

    Friend Function TextToLong(ByVal s As String, ByVal defaultValue As Long) As Long
        Dim n As Long
        ' NumberStyles.Integer allows a sign and surrounding white space, but no decimal point. So
        ' "12" gives 12, while "12.5", "abc" and anything beyond Long range give the default.
        If Not String.IsNullOrEmpty(s) AndAlso Long.TryParse(s, NumberStyles.Integer, CultureInfo.InvariantCulture, n) Then Return n
        Return defaultValue
    End Function

    Friend Function TextToDouble(ByVal s As String, ByVal defaultValue As Double) As Double
        Dim n As Double
        ' Float allows a decimal point, an exponent and a sign, but no thousands separator. So
        ' "1.05" gives 1.05, while "1,000" gives the default.
        If Not String.IsNullOrEmpty(s) AndAlso Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, n) Then Return n
        Return defaultValue
    End Function

    Friend Function TextToBytes(ByVal s As String) As Byte()
        If String.IsNullOrEmpty(s) Then Return Nothing
        ' Text that isn't valid Base64 throws here and is caught. It then counts as missing, so
        ' callers fall back to their defaults.
        Try
            Return Convert.FromBase64String(s)
        Catch
            Return Nothing
        End Try
    End Function
#End Region

#Region "Client"
    ''' <summary>
    ''' Workstation settings in the file CFG7.xml of the data folder: table Client (K, Wert), table
    ''' Drucker (the printers per document type) and table User (the user settings, by Benutzer).
    ''' </summary>
    Public Class clsClientConfiguration
        Public Const FileNameCFG As String = "CFG7.xml"

        ''' <summary>
        ''' The dataset holds the three tables Client, Drucker and User. It is written with its
        ''' schema, so the column types come back on the next ReadXml.
        ''' </summary>
        Private DS As New DataSet("CFG7")
        Private _MainDB As clsDbConnector
        Private _Directory As String

        ''' <summary>
        ''' True when no settings file was found (first start in this data folder).
        ''' </summary>
        Public ReadOnly IsNew As Boolean

        Public Sub New(ByVal DataDirectory As String)
            Try
                ' The directory is stored first because FileName, used on the next line, is built
                ' from it.
                _Directory = DataDirectory
                Dim fi As New IO.FileInfo(FileName)
                If fi.Exists Then
                    ' ReadSchema takes the table and column definitions from the schema stored
                    ' inside the file.
                    DS.ReadXml(fi.FullName, XmlReadMode.ReadSchema)
                Else
                    IsNew = True
                End If
                ' This runs after reading so that missing tables are added. A table the file
                ' already had keeps its own columns as they were read.
                checkTables()
                Dim conn As String = getValue("MainDB")
                ' With no stored MainDB value, the connector is built from an empty string, so
                ' MainDB is never Nothing after construction.
                If String.IsNullOrEmpty(conn) Then
                    _MainDB = New clsDbConnector("")
                Else
                    _MainDB = New clsDbConnector(conn)
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Arbeitsplatzeinstellungen laden")
                ' A failure in the middle still leaves a connector. Tables created before the
                ' error stay as they are.
                If IsNothing(_MainDB) Then _MainDB = New clsDbConnector("")
            End Try
        End Sub

        Private Sub checkTables()
            If Not DS.Tables.Contains("Client") Then
                With DS.Tables.Add("Client")
                    .Columns.Add("K", GetType(String))
                    .Columns.Add("Wert", GetType(String))
                End With
            End If
            If Not DS.Tables.Contains("Drucker") Then
                With DS.Tables.Add("Drucker")
                    .Columns.Add("DocType", GetType(String))
                    .Columns.Add("Druck", GetType(Integer))
                    .Columns.Add("IsCopy", GetType(Integer))
                    .Columns.Add("Drucker", GetType(String))
                    .Columns.Add("PZ", GetType(String))
                    .Columns.Add("IPZ", GetType(String))
                    .Columns.Add("PZ2", GetType(String))
                    .Columns.Add("IPZ2", GetType(String))
                End With
            End If
            ' Rows are keyed by Benutzer plus K, so several Windows users can share one file.
            ' clsUserConfiguration selects only the rows of its own user.
            If Not DS.Tables.Contains("User") Then
                With DS.Tables.Add("User")
                    .Columns.Add("Benutzer", GetType(String))
                    .Columns.Add("K", GetType(String))
                    .Columns.Add("Wert", GetType(String))
                End With
            End If
        End Sub

        Public ReadOnly Property FileName() As String
            Get
                Return IO.Path.Combine(_Directory, FileNameCFG)
            End Get
        End Property

        ''' <summary>
        ''' This is Friend so that clsUserConfiguration can read its rows at startup and replace
        ''' them in SaveToExit.
        ''' </summary>
        Friend ReadOnly Property UserTable() As DataTable
            Get
                Return DS.Tables("User")
            End Get
        End Property

        Private Function getValue(ByVal K As String) As String
            ' Single quotes are doubled for the DataTable filter syntax, so a key O'Neil becomes
            ' 'O''Neil'. If several rows share a key, the first one found wins.
            Dim rws() As DataRow = DS.Tables("Client").Select("K='" & K.Replace("'", "''") & "'")
            If rws.Length = 0 OrElse rws(0).IsNull("Wert") Then Return Nothing
            Return CStr(rws(0)("Wert"))
        End Function

        ''' <summary>
        ''' This updates the first row with the key, or adds a row when none exists. A value that
        ''' ValueToText turns into Nothing is stored as DBNull.
        ''' </summary>
        Private Sub setValue(ByVal K As String, ByVal value As Object)
            Dim rws() As DataRow = DS.Tables("Client").Select("K='" & K.Replace("'", "''") & "'")
            Dim txt As String = ValueToText(value)
            If rws.Length = 0 Then
                DS.Tables("Client").Rows.Add(K, If(txt, CObj(DBNull.Value)))
            Else
                rws(0)("Wert") = If(txt, CObj(DBNull.Value))
            End If
        End Sub

        ''' <summary>
        ''' Writes the settings file. False when it could not be written.
        ''' </summary>
        Public Function speichern() As Boolean
            Try
                ' The current connection text is copied into the Client table just before writing,
                ' so the file always holds the connection in use.
                setValue("MainDB", _MainDB.ConnectionDataString)
                Dim di As New IO.DirectoryInfo(_Directory)
                ' The data folder is created if it is missing, because WriteXml doesn't create
                ' folders.
                If Not di.Exists Then di.Create()
                ' AcceptChanges marks every row as unchanged, so the tables in memory and the file
                ' agree after writing.
                DS.AcceptChanges()
                DS.WriteXml(FileName, XmlWriteMode.WriteSchema)
                Return True
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Arbeitsplatzeinstellungen speichern")
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Connection of the main database.
        ''' </summary>
        Public Property MainDB() As clsDbConnector
            Get
                Return _MainDB
            End Get
            Set(ByVal value As clsDbConnector)
                _MainDB = value
            End Set
        End Property

        ''' <summary>
        ''' Customer data of the activation (Nothing until registered).
        ''' </summary>
        Public Property CustomerData() As Byte()
            Get
                ' The bytes round-trip as Base64 text through setValue and TextToBytes. A missing
                ' or malformed value gives Nothing.
                Return TextToBytes(getValue("CustomerData"))
            End Get
            Set(ByVal value As Byte())
                setValue("CustomerData", value)
            End Set
        End Property

        ''' <summary>
        ''' Licence data of the application (Nothing until activated).
        ''' </summary>
        Public Property AppLcData() As Byte()
            Get
                Return TextToBytes(getValue("AppLcData"))
            End Get
            Set(ByVal value As Byte())
                setValue("AppLcData", value)
            End Set
        End Property

        Public Property ActivationUseFTP() As Boolean
            Get
                Return TextToBoolean(getValue("ActivationUseFTP"), False)
            End Get
            Set(ByVal value As Boolean)
                setValue("ActivationUseFTP", value)
            End Set
        End Property

        ''' <summary>
        ''' Folder for the attachments of archived e-mails ("" = not set).
        ''' </summary>
        Public Property DirectoryEmailArchive() As String
            Get
                ' This returns "" rather than Nothing when no value is stored.
                Return If(getValue("DirectoryEmailArchive"), "")
            End Get
            Set(ByVal value As String)
                setValue("DirectoryEmailArchive", value)
            End Set
        End Property

        ''' <summary>
        ''' Shared folder (external price lists *.xart); by default GemeinsameDaten in the data
        ''' folder.
        ''' </summary>
        Public Property DirectoryShared() As String
            Get
                ' The fallback is computed on each read and is never written back. Setting Nothing
                ' or "" makes later reads use the GemeinsameDaten folder again.
                Dim s As String = getValue("DirectoryShared")
                If String.IsNullOrEmpty(s) Then s = IO.Path.Combine(_Directory, "GemeinsameDaten")
                Return s
            End Get
            Set(ByVal value As String)
                setValue("DirectoryShared", value)
            End Set
        End Property

        ''' <summary>
        ''' File of the templates of the payment dialogs.
        ''' </summary>
        Public Property directoryVorlagenZahlungsVerkehr() As String
            Get
                Dim s As String = getValue("directoryVorlagenZahlungsVerkehr")
                ' Like DirectoryShared, this falls back on every read to VorlagenZV.xml in the
                ' data folder while nothing is stored.
                If String.IsNullOrEmpty(s) Then s = IO.Path.Combine(_Directory, "VorlagenZV.xml")
                Return s
            End Get
            Set(ByVal value As String)
                setValue("directoryVorlagenZahlungsVerkehr", value)
            End Set
        End Property

        Public Property dockingWidthFMDI() As Integer
            Get
                ' The fallback is 250. A stored number that parses as a Long but lies outside
                ' Integer range makes CInt throw.
                Return CInt(TextToLong(getValue("dockingWidthFMDI"), 250))
            End Get
            Set(ByVal value As Integer)
                setValue("dockingWidthFMDI", value)
            End Set
        End Property

        ''' <summary>
        ''' The mail database (Access file); by default EMail\EMail.mdb in the data folder.
        ''' </summary>
        Public Property FileNameMailDB() As String
            Get
                Dim s As String = getValue("FileNameMailDB")
                ' Path.Combine is nested, so the fallback is EMail\EMail.mdb under the data
                ' folder.
                If String.IsNullOrEmpty(s) Then s = IO.Path.Combine(IO.Path.Combine(_Directory, "EMail"), "EMail.mdb")
                Return s
            End Get
            Set(ByVal value As String)
                setValue("FileNameMailDB", value)
            End Set
        End Property

        ''' <summary>
        ''' Printers per document type (DocType A, AB, R; Druck = order, the first prints the
        ''' original, the others copies).
        ''' </summary>
        Public Property printerConfiguration() As DataTable
            Get
                ' This returns the live table, so edits on it change the settings in memory at
                ' once. They are written with the next speichern.
                Return DS.Tables("Drucker")
            End Get
            Set(ByVal value As DataTable)
                ' Assigning the same table would otherwise clear it first and then merge an
                ' already empty source.
                If value Is DS.Tables("Drucker") Then Return
                DS.Tables("Drucker").Clear()
                ' Merge copies the rows of the given table. Nothing leaves the printer table
                ' empty.
                If Not IsNothing(value) Then DS.Tables("Drucker").Merge(value)
            End Set
        End Property

        ''' <summary>
        ''' The printers configured for a document type, in print order.
        ''' </summary>
        Public Function getPrintSettings(ByVal doctyp As sdsDeclarations.typDruckBeleg) As DataView
            Try
                Dim key As String = ""
                ' Any document type other than Angebot, Auftrag or Rechnung leaves the key "". The
                ' filter then matches only rows whose DocType is empty.
                Select Case doctyp
                    Case sdsDeclarations.typDruckBeleg.Angebot : key = "A"
                    Case sdsDeclarations.typDruckBeleg.Auftrag : key = "AB"
                    Case sdsDeclarations.typDruckBeleg.Rechnung : key = "R"
                End Select
                Dim dv As New DataView(DS.Tables("Drucker"))
                dv.RowFilter = "DocType='" & key & "'"
                ' The rows are sorted by Druck ascending, so the first row of the view is the
                ' original print and the rest are copies.
                dv.Sort = "Druck"
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Druckereinstellungen")
                ' On failure an empty view over the same table is returned, using the filter
                ' "1=0", so callers can loop over it without a Nothing check.
                Return New DataView(DS.Tables("Drucker"), "1=0", "", DataViewRowState.CurrentRows)
            End Try
        End Function
    End Class
#End Region

#Region "User"
    ''' <summary>
    ''' Settings and layouts of the Windows user. Kept in memory and written to the client settings
    ''' by SaveToExit.
    ''' </summary>
    Public Class clsUserConfiguration
        Private ClientCFG As clsClientConfiguration
        ''' <summary>
        ''' The Windows user name is taken once, at construction. It selects the rows both when
        ''' loading and when saving.
        ''' </summary>
        Private UserName As String
        ''' <summary>
        ''' Holds key to text for this user only. A Nothing value stands for DBNull in the User
        ''' table.
        ''' </summary>
        Private Values As New Dictionary(Of String, String)

        Private _BelegCols As clsBelegCols
        Private _txModes As sdsConfiguration.TextEditModes

        Public Sub New(ByVal ClientConfiguration As clsClientConfiguration)
            Try
                ClientCFG = ClientConfiguration
                UserName = Environment.UserName
                For Each rw As DataRow In ClientCFG.UserTable.Select("Benutzer='" & UserName.Replace("'", "''") & "'")
                    ' Rows with a null K are skipped. If a key appears twice, the later row
                    ' overwrites the earlier one in the dictionary.
                    If Not rw.IsNull("K") Then Values(CStr(rw("K"))) = If(rw.IsNull("Wert"), Nothing, CStr(rw("Wert")))
                Next
                ' BelegCols is built once from the stored values, with defaults 0, True, False and
                ' False. Callers change this object in place, and SaveToExit copies it back.
                _BelegCols = New clsBelegCols
                With _BelegCols
                    .BandHeaderPlacement = CInt(TextToLong(getValue("BelegCols.BandHeaderPlacement"), 0))
                    .AutoBreite = TextToBoolean(getValue("BelegCols.AutoBreite"), True)
                    .PositionsNummer = TextToBoolean(getValue("BelegCols.PositionsNummer"), False)
                    .Arbeitszeit = TextToBoolean(getValue("BelegCols.Arbeitszeit"), False)
                End With
                _txModes = New sdsConfiguration.TextEditModes
                Dim m As String = getValue("txModes")
                ' ModesString is assigned only when text is stored. Otherwise the TextEditModes
                ' object keeps its own defaults.
                If Not String.IsNullOrEmpty(m) Then _txModes.ModesString = m
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Benutzereinstellungen laden")
            End Try
        End Sub

        Private Function getValue(ByVal K As String) As String
            Dim s As String = Nothing
            If Values.TryGetValue(K, s) Then Return s
            Return Nothing
        End Function

        Private Sub setValue(ByVal K As String, ByVal value As Object)
            Values(K) = ValueToText(value)
        End Sub

        ''' <summary>
        ''' Hands the user settings to the client settings (written with CFG.Client.speichern).
        ''' </summary>
        Public Sub SaveToExit()
            Try
                With _BelegCols
                    ' BelegCols and txModes are edited in place and never written on change, so
                    ' their values go into the dictionary here, before the rows are rebuilt.
                    setValue("BelegCols.BandHeaderPlacement", .BandHeaderPlacement)
                    setValue("BelegCols.AutoBreite", .AutoBreite)
                    setValue("BelegCols.PositionsNummer", .PositionsNummer)
                    setValue("BelegCols.Arbeitszeit", .Arbeitszeit)
                End With
                setValue("txModes", _txModes.ModesString)

                Dim TBL As DataTable = ClientCFG.UserTable
                ' All rows of this user are deleted and then re-added from the dictionary. A key
                ' removed from Values therefore disappears from the table.
                For Each rw As DataRow In TBL.Select("Benutzer='" & UserName.Replace("'", "''") & "'")
                    rw.Delete()
                Next
                For Each kv As KeyValuePair(Of String, String) In Values
                    TBL.Rows.Add(UserName, kv.Key, If(kv.Value, CObj(DBNull.Value)))
                Next
                ' AcceptChanges turns the deleted rows into real removals. The file itself is
                ' written only by CFG.Client.speichern.
                TBL.AcceptChanges()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Benutzereinstellungen speichern")
            End Try
        End Sub

        Private Function getLayout(ByVal K As String) As IGGrid.GridLayoutBuffer
            Dim b() As Byte = TextToBytes(getValue(K))
            ' A missing or malformed value gives an empty buffer, never Nothing, so layout readers
            ' need no Nothing check.
            If IsNothing(b) Then Return New IGGrid.GridLayoutBuffer
            Return New IGGrid.GridLayoutBuffer(b)
        End Function

        Private Sub setLayout(ByVal K As String, ByVal value As IGGrid.GridLayoutBuffer)
            ' An empty buffer or Nothing removes the key, so no empty layout is stored and the
            ' next read falls back to an empty buffer.
            If IsNothing(value) OrElse value.IsEmpty Then
                Values.Remove(K)
            Else
                setValue(K, value.ToByte)
            End If
        End Sub

        Private Function getStream(ByVal K As String) As IO.MemoryStream
            Dim b() As Byte = TextToBytes(getValue(K))
            If IsNothing(b) Then Return Nothing
            ' Each read builds a new MemoryStream over the stored bytes, so callers get their own
            ' stream starting at position 0.
            Return New IO.MemoryStream(b)
        End Function

        Private Sub setStream(ByVal K As String, ByVal value As IO.MemoryStream)
            If IsNothing(value) Then
                Values.Remove(K)
            Else
                ' ToArray copies the whole contents whatever the stream's position is, so callers
                ' need not rewind first.
                setValue(K, value.ToArray)
            End If
        End Sub

        ''' <summary>
        ''' This returns the same object each time. Changes made on it reach the file only through
        ''' SaveToExit followed by Client.speichern.
        ''' </summary>
        Public ReadOnly Property BelegCols() As clsBelegCols
            Get
                Return _BelegCols
            End Get
        End Property

        Public ReadOnly Property txModes() As sdsConfiguration.TextEditModes
            Get
                Return _txModes
            End Get
        End Property

        Public Property CalculatorMainCFG() As sdsCalculator.sdsCalculatorConfiguration
            Get
                Dim c As New sdsCalculator.sdsCalculatorConfiguration
                Dim s As String = getValue("CalculatorMainCFG")
                If Not String.IsNullOrEmpty(s) Then
                    ' Six fields are expected, separated by ";", in the order Stil, Design,
                    ' Digits, ValContinue, CalcHeight and CalcWidth. With fewer fields every
                    ' setting keeps its default, and a single unparsable field keeps only its own
                    ' default.
                    Dim p() As String = s.Split(";"c)
                    If p.Length >= 6 Then
                        ' For example, "1;2;3;1;400;300" gives Stil 1, Design 2, Digits 3,
                        ' ValContinue True, CalcHeight 400 and CalcWidth 300.
                        c.Stil = CInt(TextToLong(p(0), c.Stil))
                        c.Design = CInt(TextToLong(p(1), c.Design))
                        c.Digits = CInt(TextToLong(p(2), c.Digits))
                        c.ValContinue = TextToBoolean(p(3), c.ValContinue)
                        c.CalcHeight = CInt(TextToLong(p(4), c.CalcHeight))
                        c.CalcWidth = CInt(TextToLong(p(5), c.CalcWidth))
                    End If
                End If
                Return c
            End Get
            Set(ByVal value As sdsCalculator.sdsCalculatorConfiguration)
                If IsNothing(value) Then Return
                ' The fields are written in the same order that the getter reads them. ValContinue
                ' becomes "1" or "0" through ValueToText.
                setValue("CalculatorMainCFG", String.Join(";", New String() {ValueToText(value.Stil), ValueToText(value.Design), ValueToText(value.Digits), ValueToText(value.ValContinue), ValueToText(value.CalcHeight), ValueToText(value.CalcWidth)}))
            End Set
        End Property

        Public Property DateRangeEditorNavigatorImage() As Integer
            Get
                Return CInt(TextToLong(getValue("DateRangeEditorNavigatorImage"), 0))
            End Get
            Set(ByVal value As Integer)
                setValue("DateRangeEditorNavigatorImage", value)
            End Set
        End Property

        Public Property DesignContctListSettings() As ContactListUserParameter
            Get
                ' A missing or malformed value gives a new, empty ContactListUserParameter instead
                ' of Nothing.
                Dim b() As Byte = TextToBytes(getValue("DesignContctListSettings"))
                If IsNothing(b) Then Return New ContactListUserParameter
                Return New ContactListUserParameter(b)
            End Get
            Set(ByVal value As ContactListUserParameter)
                ' Nothing removes the key, so the next read again yields an empty parameter
                ' object.
                If IsNothing(value) Then Values.Remove("DesignContctListSettings") Else setValue("DesignContctListSettings", value.ToByte)
            End Set
        End Property

        Public Property designStyleApplication() As Integer
            Get
                Return CInt(TextToLong(getValue("designStyleApplication"), 0))
            End Get
            Set(ByVal value As Integer)
                setValue("designStyleApplication", value)
            End Set
        End Property

        Public Property designStyleTabs() As Integer
            Get
                Return CInt(TextToLong(getValue("designStyleTabs"), 0))
            End Get
            Set(ByVal value As Integer)
                setValue("designStyleTabs", value)
            End Set
        End Property

        Public Property EMailKalenderHidden() As Boolean
            Get
                Return TextToBoolean(getValue("EMailKalenderHidden"), False)
            End Get
            Set(ByVal value As Boolean)
                setValue("EMailKalenderHidden", value)
            End Set
        End Property

        Public Property EMailLoadImages() As Boolean
            Get
                Return TextToBoolean(getValue("EMailLoadImages"), False)
            End Get
            Set(ByVal value As Boolean)
                setValue("EMailLoadImages", value)
            End Set
        End Property

        Public Property EMailUseBrowser() As Boolean
            Get
                Return TextToBoolean(getValue("EMailUseBrowser"), False)
            End Get
            Set(ByVal value As Boolean)
                setValue("EMailUseBrowser", value)
            End Set
        End Property

        Public Property FakturaEditParamater() As clsFakturaEditParamater
            Get
                ' A new object is built on every read. Changing the returned object has no effect
                ' until it is assigned back to this property.
                Dim p As New clsFakturaEditParamater
                p.CustomerFilter = TextToBoolean(getValue("FakturaEdit.CustomerFilter"), False)
                p.ExpressByDefault = TextToBoolean(getValue("FakturaEdit.ExpressByDefault"), False)
                p.ExpressCustomerActivated = TextToBoolean(getValue("FakturaEdit.ExpressCustomerActivated"), False)
                ' StartPriceListID stays a Long throughout, so no narrowing happens here.
                p.StartPriceListID = TextToLong(getValue("FakturaEdit.StartPriceListID"), 0)
                Return p
            End Get
            Set(ByVal value As clsFakturaEditParamater)
                If IsNothing(value) Then Return
                setValue("FakturaEdit.CustomerFilter", value.CustomerFilter)
                setValue("FakturaEdit.ExpressByDefault", value.ExpressByDefault)
                setValue("FakturaEdit.ExpressCustomerActivated", value.ExpressCustomerActivated)
                setValue("FakturaEdit.StartPriceListID", value.StartPriceListID)
            End Set
        End Property

        Public Property InfoSpeedFMDI() As Integer
            Get
                ' The fallback is 5 when nothing parsable is stored.
                Return CInt(TextToLong(getValue("InfoSpeedFMDI"), 5))
            End Get
            Set(ByVal value As Integer)
                setValue("InfoSpeedFMDI", value)
            End Set
        End Property

        Public Property KasseSaveByEnterKey() As Boolean
            Get
                Return TextToBoolean(getValue("KasseSaveByEnterKey"), False)
            End Get
            Set(ByVal value As Boolean)
                setValue("KasseSaveByEnterKey", value)
            End Set
        End Property

        Public Property LetterDialogSettings() As sdsConfiguration.ParameterLetterDialog
            Get
                Dim b() As Byte = TextToBytes(getValue("LetterDialogSettings"))
                If IsNothing(b) Then Return New sdsConfiguration.ParameterLetterDialog
                Return New sdsConfiguration.ParameterLetterDialog(b)
            End Get
            Set(ByVal value As sdsConfiguration.ParameterLetterDialog)
                If IsNothing(value) Then Values.Remove("LetterDialogSettings") Else setValue("LetterDialogSettings", value.ToByte)
            End Set
        End Property

        Public Property ParametersDLGZahlungsAusgang() As sdsConfiguration.ParametersDLGZahlung
            Get
                Dim p As New sdsConfiguration.ParametersDLGZahlung
                ' Both payment dialogs use the same built-in parameter text when nothing is stored
                ' for them.
                p.ParameterString = If(getValue("ParametersDLGZahlungsAusgang"), "740,495,0,0,")
                Return p
            End Get
            Set(ByVal value As sdsConfiguration.ParametersDLGZahlung)
                ' Nothing is ignored here, so the stored text can't be removed through this
                ' property.
                If Not IsNothing(value) Then setValue("ParametersDLGZahlungsAusgang", value.ParameterString)
            End Set
        End Property

        Public Property ParametersDLGZahlungsEingang() As sdsConfiguration.ParametersDLGZahlung
            Get
                Dim p As New sdsConfiguration.ParametersDLGZahlung
                p.ParameterString = If(getValue("ParametersDLGZahlungsEingang"), "740,495,0,0,")
                Return p
            End Get
            Set(ByVal value As sdsConfiguration.ParametersDLGZahlung)
                If Not IsNothing(value) Then setValue("ParametersDLGZahlungsEingang", value.ParameterString)
            End Set
        End Property

        Public Property TextverarbeitungZoomFaktor() As Integer
            Get
                ' The fallback is 100.
                Return CInt(TextToLong(getValue("TextverarbeitungZoomFaktor"), 100))
            End Get
            Set(ByVal value As Integer)
                setValue("TextverarbeitungZoomFaktor", value)
            End Set
        End Property

        ''' <summary>
        ''' Layout of the e-mail dock panes (Nothing = none stored).
        ''' </summary>
        Public Property layoutDockManagerEMail() As IO.MemoryStream
            Get
                ' Returns Nothing when no layout is stored, or when the stored text isn't valid
                ' Base64.
                Return getStream("layoutDockManagerEMail")
            End Get
            Set(ByVal value As IO.MemoryStream)
                setStream("layoutDockManagerEMail", value)
            End Set
        End Property

        ''' <summary>
        ''' Layout of the e-mail list (Nothing = none stored).
        ''' </summary>
        Public Property layoutGridEMail() As IO.MemoryStream
            Get
                Return getStream("layoutGridEMail")
            End Get
            Set(ByVal value As IO.MemoryStream)
                setStream("layoutGridEMail", value)
            End Set
        End Property

        ''' <summary>
        ''' Grid layouts go through getLayout and setLayout, so reads never return Nothing and empty
        ''' layouts are not stored.
        ''' </summary>
        Public Property layoutGridFaktura() As IGGrid.GridLayoutBuffer
            Get
                Return getLayout("layoutGridFaktura")
            End Get
            Set(ByVal value As IGGrid.GridLayoutBuffer)
                setLayout("layoutGridFaktura", value)
            End Set
        End Property

        Public Property layoutGridMW() As IGGrid.GridLayoutBuffer
            Get
                Return getLayout("layoutGridMW")
            End Get
            Set(ByVal value As IGGrid.GridLayoutBuffer)
                setLayout("layoutGridMW", value)
            End Set
        End Property

        Public Property layoutGridZA() As IGGrid.GridLayoutBuffer
            Get
                Return getLayout("layoutGridZA")
            End Get
            Set(ByVal value As IGGrid.GridLayoutBuffer)
                setLayout("layoutGridZA", value)
            End Set
        End Property

        Public Property layoutGridZE() As IGGrid.GridLayoutBuffer
            Get
                Return getLayout("layoutGridZE")
            End Get
            Set(ByVal value As IGGrid.GridLayoutBuffer)
                setLayout("layoutGridZE", value)
            End Set
        End Property

        ''' <summary>
        ''' Display column of the bank accounts: "nk" (account - bank) or "kn" (bank - account).
        ''' </summary>
        Public Property showColumnBankkonto() As String
            Get
                ' "nk" is used when nothing is stored. Any other stored text is returned as it is,
                ' without checking.
                Return If(getValue("showColumnBankkonto"), "nk")
            End Get
            Set(ByVal value As String)
                setValue("showColumnBankkonto", value)
            End Set
        End Property

        ''' <summary>
        ''' Display column of the ledger accounts: "nk" or "kn".
        ''' </summary>
        Public Property showColumnSachkonto() As String
            Get
                Return If(getValue("showColumnSachkonto"), "nk")
            End Get
            Set(ByVal value As String)
                setValue("showColumnSachkonto", value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Columns of the document editor.
    ''' </summary>
    Public Class clsBelegCols
        ''' <summary>
        ''' These initial values are the same fallbacks the user settings constructor uses when no
        ''' value is stored.
        ''' </summary>
        Public BandHeaderPlacement As Integer = 0
        Public AutoBreite As Boolean = True
        Public PositionsNummer As Boolean = False
        Public Arbeitszeit As Boolean = False
    End Class

    Public Class clsFakturaEditParamater
        Public CustomerFilter As Boolean = False
        Public ExpressByDefault As Boolean = False
        Public ExpressCustomerActivated As Boolean = False
        Public StartPriceListID As Long = 0
    End Class

    ''' <summary>
    ''' Grid layouts of the contact list by grid name.
    ''' </summary>
    Public Class ContactListUserParameter
        Inherits priveVio.sdsHashTableSerializer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal V() As Byte)
            MyBase.New(V)
        End Sub

        ''' <summary>
        ''' True when a layout is stored for the grid.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal GridName As String) As Boolean
            Get
                ' Because this is the default property, params("Grid") tells whether a layout is
                ' stored under that grid name. It doesn't return the layout.
                Return keyExitsts(GridName)
            End Get
        End Property

        Public Function GetGridLayout(ByVal GridName As String) As Byte()
            ' An empty array is passed as the fallback, so a missing layout is asked for as empty
            ' bytes rather than Nothing.
            Return getByteValue(GridName, New Byte() {})
        End Function

        Public Sub SetGridLayout(ByVal GridName As String, ByVal Layout() As Byte)
            setValue(GridName, Layout)
        End Sub
    End Class
#End Region

#Region "Globale"
    ''' <summary>
    ''' Backup of the SQL Server database.
    ''' </summary>
    Public Class clsBackupParameterMSSQL
        Inherits priveVio.sdsHashTableSerializer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal V() As Byte)
            MyBase.New(V)
        End Sub

        Public ReadOnly Property IsEmpty() As Boolean
            Get
                ' Only the "dir" key decides this. Parameters with just a time or an interval
                ' still count as empty.
                Return Not keyExitsts("dir")
            End Get
        End Property

        Public Property BackupDir() As String
            Get
                Return getStringValue("dir", "")
            End Get
            Set(ByVal value As String)
                setValueString("dir", value)
            End Set
        End Property

        Public Property BackupTime() As String
            Get
                ' When no time is stored, the text "17:00" is returned as it stands. It isn't
                ' parsed here.
                Return getStringValue("time", "17:00")
            End Get
            Set(ByVal value As String)
                setValueString("time", value)
            End Set
        End Property

        ''' <summary>
        ''' Days between reminders (0 = none).
        ''' </summary>
        Public Property Intervall() As Integer
            Get
                ' The default is 1. The value is stored as a Long and narrowed with CInt on
                ' reading.
                Return CInt(getLongValue("intervall", 1))
            End Get
            Set(ByVal value As Integer)
                setValue("intervall", CLng(value))
            End Set
        End Property

        Public Property LastBackup() As Date
            Get
                ' Without a stored value this is Nothing, which for Date is the type's default
                ' value.
                Return getDateValue("last", Nothing)
            End Get
            Set(ByVal value As Date)
                setValue("last", value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Input mask of phone numbers.
    ''' </summary>
    Public Class clsPhoneEditParameter
        Inherits priveVio.sdsHashTableSerializer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal V() As Byte)
            MyBase.New(V)
        End Sub

        Public Property UseMask() As Boolean
            Get
                ' A missing key falls back to False, so no input mask is used until one is
                ' enabled.
                Return getBooleanValue("usemask", False)
            End Get
            Set(ByVal value As Boolean)
                setValue("usemask", value)
            End Set
        End Property

        Public Property MaskString() As String
            Get
                Return getStringValue("mask", "")
            End Get
            Set(ByVal value As String)
                setValueString("mask", value)
            End Set
        End Property

        Public Property IntVorwahl() As String
            Get
                ' The international prefix defaults to "", and UseIntVorwahl separately decides
                ' whether it is used.
                Return getStringValue("intvw", "")
            End Get
            Set(ByVal value As String)
                setValueString("intvw", value)
            End Set
        End Property

        Public Property UseIntVorwahl() As Boolean
            Get
                Return getBooleanValue("useintvw", False)
            End Get
            Set(ByVal value As Boolean)
                setValue("useintvw", value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Program-wide settings: one row of StmEinstellungen per setting (column K =
    ''' clsConfiguration.typConfiguration, value in Wert, objects in BVal). The table is the one of
    ''' Stg.cdFaktura, so Stg.cdFaktura.speichern("StmEinstellungen") stores it as well.
    ''' </summary>
    Public Class clsGlobalConfiguration
        Private Const TableName As String = "StmEinstellungen"
        ''' <summary>
        ''' Holds the cached formattings once read. speichern writes them back, so changes made on
        ''' the object are saved with any later save.
        ''' </summary>
        Private _DefaultFormattings As sdsConfiguration.GlobalFormattings = Nothing

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Stays Nothing until TBL is read without a database connection. After that, the same
        ''' detached table is reused.
        ''' </summary>
        Private NoDatabaseTable As DataTable = Nothing

        ''' <summary>
        ''' The rows of StmEinstellungen (loaded on first use). Without a connection of the main
        ''' database an empty table, so every setting reads its default.
        ''' </summary>
        Public ReadOnly Property TBL() As DataTable
            Get
                ' Without a connection, a detached table with the same column names and types
                ' stands in for the database. Values written there stay in memory only, and
                ' speichern returns False.
                If Not Stg.IsConnected Then
                    If IsNothing(NoDatabaseTable) Then
                        NoDatabaseTable = New DataTable(TableName)
                        For Each c As String In New String() {"ID", "K", "IVal"}
                            NoDatabaseTable.Columns.Add(c, GetType(Integer))
                        Next
                        For Each c As String In New String() {"Bezeichnung", "Wert", "SVal"}
                            NoDatabaseTable.Columns.Add(c, GetType(String))
                        Next
                        NoDatabaseTable.Columns.Add("BVal", GetType(Byte()))
                    End If
                    Return NoDatabaseTable
                End If
                With Stg.cdFaktura.DataSet1
                    ' The table is loaded from the database only the first time it is missing from
                    ' the dataset. Later reads use the rows already in memory.
                    If Not .Tables.Contains(TableName) Then Stg.cdFaktura.loadDaten(TableName)
                    Return .Tables(TableName)
                End With
            End Get
        End Property

        ''' <summary>
        ''' Stores the changed rows.
        ''' </summary>
        Public Function speichern() As Boolean
            Try
                ' save is False here because setBytes with saving would call speichern again and
                ' recurse without end.
                If Not IsNothing(_DefaultFormattings) Then setBytes(clsConfiguration.typConfiguration.DefaultFormattings, _DefaultFormattings.ToByte, False)
                ' Without a connection the formatting row has already been updated in the detached
                ' table, but False is returned and nothing is written.
                If Not Stg.IsConnected Then Return False
                Return Stg.cdFaktura.speichern(TableName)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen speichern")
                Return False
            End Try
        End Function

#Region "Zeilen"
        Private Function getRow(ByVal K As clsConfiguration.typConfiguration) As DataRow
            ' K is compared as a number, so MWST filters "K=101". Only the first matching row is
            ' used.
            Dim rws() As DataRow = TBL.Select("K=" & CInt(K).ToString)
            If rws.Length = 0 Then Return Nothing
            Return rws(0)
        End Function

        Private Function getNewRow(ByVal K As clsConfiguration.typConfiguration) As DataRow
            Dim rw As DataRow = getRow(K)
            If IsNothing(rw) Then
                ' A missing setting gets a new row with K and Bezeichnung set to the member name.
                ' MWST, for example, gets K 101 and Bezeichnung "MWST". All other columns stay
                ' null until they are written.
                rw = TBL.NewRow
                rw("K") = CInt(K)
                rw("Bezeichnung") = K.ToString
                TBL.Rows.Add(rw)
            End If
            Return rw
        End Function

        Private Function getText(ByVal K As clsConfiguration.typConfiguration) As String
            Try
                Dim rw As DataRow = getRow(K)
                If IsNothing(rw) OrElse rw.IsNull("Wert") Then Return Nothing
                Return CStr(rw("Wert"))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen: " & K.ToString)
                Return Nothing
            End Try
        End Function

        Private Sub setText(ByVal K As clsConfiguration.typConfiguration, ByVal value As Object)
            Try
                Dim rw As DataRow = getNewRow(K)
                Dim txt As String = ValueToText(value)
                If IsNothing(txt) Then
                    rw("Wert") = DBNull.Value
                Else
                    rw("Wert") = txt
                End If
                ' Every global setter goes through here and saves right away. Each property
                ' assignment is one save of the whole table, and its result is not checked.
                speichern()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen: " & K.ToString)
            End Try
        End Sub

        Private Function getBytes(ByVal K As clsConfiguration.typConfiguration) As Byte()
            Try
                Dim rw As DataRow = getRow(K)
                If IsNothing(rw) OrElse rw.IsNull("BVal") Then Return Nothing
                ' DirectCast throws when BVal doesn't hold a byte array. The Catch below then
                ' reports the error and returns Nothing.
                Dim b() As Byte = DirectCast(rw("BVal"), Byte())
                ' An empty array counts as missing, so the reader falls back to a new default
                ' object.
                If b.Length = 0 Then Return Nothing
                Return b
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen: " & K.ToString)
                Return Nothing
            End Try
        End Function

        Private Sub setBytes(ByVal K As clsConfiguration.typConfiguration, ByVal value() As Byte, Optional ByVal save As Boolean = True)
            Try
                Dim rw As DataRow = getNewRow(K)
                If IsNothing(value) Then
                    rw("BVal") = DBNull.Value
                Else
                    rw("BVal") = value
                End If
                ' save defaults to True. Only speichern passes False, to avoid calling itself.
                If save Then speichern()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen: " & K.ToString)
            End Try
        End Sub

        Private Function getBoolean(ByVal K As clsConfiguration.typConfiguration, ByVal defaultValue As Boolean) As Boolean
            Return TextToBoolean(getText(K), defaultValue)
        End Function

        Private Function getLong(ByVal K As clsConfiguration.typConfiguration, ByVal defaultValue As Long) As Long
            Return TextToLong(getText(K), defaultValue)
        End Function

        Private Function getDouble(ByVal K As clsConfiguration.typConfiguration, ByVal defaultValue As Double) As Double
            Return TextToDouble(getText(K), defaultValue)
        End Function

        Private Function getString(ByVal K As clsConfiguration.typConfiguration, ByVal defaultValue As String) As String
            Dim s As String = getText(K)
            ' Only a missing row or a null Wert gives the default. A stored "" is returned as "",
            ' so textLaufmeter set to "" stays empty and doesn't return to "lfm".
            If IsNothing(s) Then Return defaultValue
            Return s
        End Function
#End Region

#Region "Programm"
        Public Property ProgrammTyp() As clsConfiguration.typAnwendung
            Get
                ' CType does no range check, so a stored number with no named member comes back as
                ' that plain enum value.
                Return CType(getLong(clsConfiguration.typConfiguration.ProgrammTyp, clsConfiguration.typAnwendung.FakturaGlas), clsConfiguration.typAnwendung)
            End Get
            Set(ByVal value As clsConfiguration.typAnwendung)
                ' The enum is stored as its number, which getLong parses on the next read.
                setText(clsConfiguration.typConfiguration.ProgrammTyp, CInt(value))
            End Set
        End Property

        Public Property ZeitraumFenster() As Integer
            Get
                Return CInt(getLong(clsConfiguration.typConfiguration.ZeitraumFenster, 0))
            End Get
            Set(ByVal value As Integer)
                setText(clsConfiguration.typConfiguration.ZeitraumFenster, value)
            End Set
        End Property

        Public Property ModulFakturaUseTAB() As Boolean
            Get
                Return getBoolean(clsConfiguration.typConfiguration.ModulFakturaUseTAB, False)
            End Get
            Set(ByVal value As Boolean)
                setText(clsConfiguration.typConfiguration.ModulFakturaUseTAB, value)
            End Set
        End Property

        Public Property TaskArchivEnabled() As Boolean
            Get
                Return getBoolean(clsConfiguration.typConfiguration.TaskArchivEnabled, False)
            End Get
            Set(ByVal value As Boolean)
                setText(clsConfiguration.typConfiguration.TaskArchivEnabled, value)
            End Set
        End Property

        Public Property MyCountry() As Long
            Get
                ' The fallback is 1 when nothing is stored.
                Return getLong(clsConfiguration.typConfiguration.MyCountry, 1)
            End Get
            Set(ByVal value As Long)
                setText(clsConfiguration.typConfiguration.MyCountry, value)
            End Set
        End Property

        ''' <summary>
        ''' Counts the starts since the last maintenance of the database.
        ''' </summary>
        Public Property DbWartungsIndex() As Integer
            Get
                ' Read with default 0 and narrowed with CInt, so a stored Long outside Integer
                ' range throws here.
                Return CInt(getLong(clsConfiguration.typConfiguration.DbWartungsIndex, 0))
            End Get
            Set(ByVal value As Integer)
                setText(clsConfiguration.typConfiguration.DbWartungsIndex, value)
            End Set
        End Property

        Public Property BackupParameter_MSSQL() As clsBackupParameterMSSQL
            Get
                Dim b() As Byte = getBytes(clsConfiguration.typConfiguration.BackupParameter_MSSQL)
                If IsNothing(b) Then Return New clsBackupParameterMSSQL
                Return New clsBackupParameterMSSQL(b)
            End Get
            Set(ByVal value As clsBackupParameterMSSQL)
                ' Nothing clears BVal to DBNull. The next read then returns a new default
                ' parameter object.
                setBytes(clsConfiguration.typConfiguration.BackupParameter_MSSQL, If(IsNothing(value), Nothing, value.ToByte))
            End Set
        End Property

        Public ReadOnly Property formatStringDatum() As String
            Get
                ' Read-only here, so this class can't change it. The fallback is "dd.MM.yyyy".
                Return getString(clsConfiguration.typConfiguration.formatStringDatum, "dd.MM.yyyy")
            End Get
        End Property

        Public ReadOnly Property DefaultPicSize() As Long
            Get
                Return getLong(clsConfiguration.typConfiguration.DefaultPicSize, 80)
            End Get
        End Property
#End Region

#Region "Faktura"
        Public Property MWST() As Double
            Get
                ' The fallback is 19. A stored value is invariant text such as "7" or "19.5", so
                ' it parses the same under any culture.
                Return getDouble(clsConfiguration.typConfiguration.MWST, 19)
            End Get
            Set(ByVal value As Double)
                setText(clsConfiguration.typConfiguration.MWST, value)
            End Set
        End Property

        Public Property DreiTeilbaresMass() As Boolean
            Get
                Return getBoolean(clsConfiguration.typConfiguration.DreiTeilbaresMass, False)
            End Get
            Set(ByVal value As Boolean)
                setText(clsConfiguration.typConfiguration.DreiTeilbaresMass, value)
            End Set
        End Property

        Public Property ArticlePosRateUseTriDevider() As Boolean
            Get
                Return getBoolean(clsConfiguration.typConfiguration.ArticlePosRateUseTriDevider, False)
            End Get
            Set(ByVal value As Boolean)
                setText(clsConfiguration.typConfiguration.ArticlePosRateUseTriDevider, value)
            End Set
        End Property

        ''' <summary>
        ''' Factor on the prices of the Elmelia price list (1.05 = 5 %).
        ''' </summary>
        Public Property ElmeliaOrtsfaktor() As Double
            Get
                ' The fallback of 1 leaves the prices unchanged. A stored 1.05 raises them by 5 %.
                Return getDouble(clsConfiguration.typConfiguration.ElmeliaOrtsfaktor, 1)
            End Get
            Set(ByVal value As Double)
                setText(clsConfiguration.typConfiguration.ElmeliaOrtsfaktor, value)
            End Set
        End Property

        Public Property GlasShowKleinstBetragsDialog() As Boolean
            Get
                ' The fallback is True, so the dialog shows until it is turned off.
                Return getBoolean(clsConfiguration.typConfiguration.GlasShowKleinstBetragsDialog, True)
            End Get
            Set(ByVal value As Boolean)
                setText(clsConfiguration.typConfiguration.GlasShowKleinstBetragsDialog, value)
            End Set
        End Property

        Public Property BelegCalcNetto() As Boolean
            Get
                ' The fallback is True.
                Return getBoolean(clsConfiguration.typConfiguration.BelegCalcNetto, True)
            End Get
            Set(ByVal value As Boolean)
                setText(clsConfiguration.typConfiguration.BelegCalcNetto, value)
            End Set
        End Property

        Public ReadOnly Property showBrutto() As Boolean
            Get
                Return getBoolean(clsConfiguration.typConfiguration.showBrutto, False)
            End Get
        End Property

        Public Property showRechnungsNrIntern() As Boolean
            Get
                Return getBoolean(clsConfiguration.typConfiguration.showRechnungsNrIntern, False)
            End Get
            Set(ByVal value As Boolean)
                setText(clsConfiguration.typConfiguration.showRechnungsNrIntern, value)
            End Set
        End Property

        Public Property showFakturaYearIndex() As Boolean
            Get
                Return getBoolean(clsConfiguration.typConfiguration.showFakturaYearIndex, False)
            End Get
            Set(ByVal value As Boolean)
                setText(clsConfiguration.typConfiguration.showFakturaYearIndex, value)
            End Set
        End Property

        Public Property showAufmass() As Boolean
            Get
                Return getBoolean(clsConfiguration.typConfiguration.showAufmass, False)
            End Get
            Set(ByVal value As Boolean)
                setText(clsConfiguration.typConfiguration.showAufmass, value)
            End Set
        End Property

        Public Property textLieferungAusführungAngebot() As String
            Get
                Return getString(clsConfiguration.typConfiguration.textLieferungAusführungAngebot, "")
            End Get
            Set(ByVal value As String)
                setText(clsConfiguration.typConfiguration.textLieferungAusführungAngebot, value)
            End Set
        End Property

        Public Property textLieferungAusführungAuftrag() As String
            Get
                Return getString(clsConfiguration.typConfiguration.textLieferungAusführungAuftrag, "")
            End Get
            Set(ByVal value As String)
                setText(clsConfiguration.typConfiguration.textLieferungAusführungAuftrag, value)
            End Set
        End Property

        Public Property textArbeitszeitAnteilManuell() As String
            Get
                Return getString(clsConfiguration.typConfiguration.textArbeitszeitAnteilManuell, "Arbeitszeit")
            End Get
            Set(ByVal value As String)
                setText(clsConfiguration.typConfiguration.textArbeitszeitAnteilManuell, value)
            End Set
        End Property

        Public ReadOnly Property textLaufmeter() As String
            Get
                Return getString(clsConfiguration.typConfiguration.textLaufmeter, "lfm")
            End Get
        End Property

        Public ReadOnly Property textQuadratmeter() As String
            Get
                Return getString(clsConfiguration.typConfiguration.textQuadratmeter, "m²")
            End Get
        End Property

        Public ReadOnly Property textMengeneinheit() As String
            Get
                Return getString(clsConfiguration.typConfiguration.textMengeneinheit, "Stk.")
            End Get
        End Property

        Public ReadOnly Property captionLieferung() As String
            Get
                Return getString(clsConfiguration.typConfiguration.captionLieferung, "Lieferung")
            End Get
        End Property

        Public Property BelegNrFormatFaktura() As sdsConfiguration.InvoiceNumberFormat
            Get
                Dim b() As Byte = getBytes(clsConfiguration.typConfiguration.BelegNrFormatFaktura)
                ' A missing or empty BVal gives a new default format object. Otherwise the object
                ' is rebuilt from the stored bytes.
                If IsNothing(b) Then Return New sdsConfiguration.InvoiceNumberFormat
                Return New sdsConfiguration.InvoiceNumberFormat(b)
            End Get
            Set(ByVal value As sdsConfiguration.InvoiceNumberFormat)
                setBytes(clsConfiguration.typConfiguration.BelegNrFormatFaktura, If(IsNothing(value), Nothing, value.ToByte))
            End Set
        End Property

        ''' <summary>
        ''' Code of the cost centre marked as default (IVal = -1) or the given text when none is.
        ''' </summary>
        Public Function DefaultCostCenter(ByVal NoDefaultText As String) As String
            Try
                ' Picks the CostCenterTable list rows marked with IVal -1. If several are marked,
                ' only the first one found is used.
                Dim rws() As DataRow = TBL.Select("K=" & CInt(clsConfiguration.typConfiguration.CostCenterTable).ToString & " and IVal=-1")
                ' A marked row whose Wert is null is treated like no default and gives
                ' NoDefaultText.
                If rws.Length > 0 AndAlso Not rws(0).IsNull("Wert") Then Return CStr(rws(0)("Wert"))
                Return NoDefaultText
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kostenstelle")
                Return NoDefaultText
            End Try
        End Function

        Public Property CostCenterGetProjectID() As Boolean
            Get
                Return getBoolean(clsConfiguration.typConfiguration.CostCenterGetProjectID, False)
            End Get
            Set(ByVal value As Boolean)
                setText(clsConfiguration.typConfiguration.CostCenterGetProjectID, value)
            End Set
        End Property

        Public Property VolumeCalculation() As sdsConfiguration.ParameterVolumeCalculation
            Get
                Dim b() As Byte = getBytes(clsConfiguration.typConfiguration.VolumeCalculation)
                If IsNothing(b) Then Return New sdsConfiguration.ParameterVolumeCalculation
                Return New sdsConfiguration.ParameterVolumeCalculation(b)
            End Get
            Set(ByVal value As sdsConfiguration.ParameterVolumeCalculation)
                setBytes(clsConfiguration.typConfiguration.VolumeCalculation, If(IsNothing(value), Nothing, value.ToByte))
            End Set
        End Property
#End Region

#Region "Kontakte"
        Public Property kontaktDefaultZahlungsZiel() As Long
            Get
                ' The fallback is 1 for the default payment term. The two settings that follow use
                ' 1 as well.
                Return getLong(clsConfiguration.typConfiguration.kontaktDefaultZahlungsZiel, 1)
            End Get
            Set(ByVal value As Long)
                setText(clsConfiguration.typConfiguration.kontaktDefaultZahlungsZiel, value)
            End Set
        End Property

        Public Property kontaktDefaultMahnverfahren() As Long
            Get
                Return getLong(clsConfiguration.typConfiguration.kontaktDefaultMahnverfahren, 1)
            End Get
            Set(ByVal value As Long)
                setText(clsConfiguration.typConfiguration.kontaktDefaultMahnverfahren, value)
            End Set
        End Property

        Public Property kontaktDefaultKategorie() As Long
            Get
                Return getLong(clsConfiguration.typConfiguration.kontaktDefaultKategorie, 1)
            End Get
            Set(ByVal value As Long)
                setText(clsConfiguration.typConfiguration.kontaktDefaultKategorie, value)
            End Set
        End Property

        Public Property AdressPrintingParameter() As sdsConfiguration.AdressParameters
            Get
                Dim b() As Byte = getBytes(clsConfiguration.typConfiguration.AdressPrintingParameter)
                If IsNothing(b) Then Return New sdsConfiguration.AdressParameters
                Return New sdsConfiguration.AdressParameters(b)
            End Get
            Set(ByVal value As sdsConfiguration.AdressParameters)
                setBytes(clsConfiguration.typConfiguration.AdressPrintingParameter, If(IsNothing(value), Nothing, value.ToByte))
            End Set
        End Property

        Public Property PhoneEditParamater() As clsPhoneEditParameter
            Get
                Dim b() As Byte = getBytes(clsConfiguration.typConfiguration.PhoneEditParamater)
                If IsNothing(b) Then Return New clsPhoneEditParameter
                Return New clsPhoneEditParameter(b)
            End Get
            Set(ByVal value As clsPhoneEditParameter)
                setBytes(clsConfiguration.typConfiguration.PhoneEditParamater, If(IsNothing(value), Nothing, value.ToByte))
            End Set
        End Property

        Public ReadOnly Property PhoneFavoriteListing() As sdsConfiguration.PhoneFavoriteHandler
            Get
                ' Returns a new handler on every read. Nothing is read from or written to
                ' StmEinstellungen here.
                Return New sdsConfiguration.PhoneFavoriteHandler
            End Get
        End Property
#End Region

#Region "Mahnwesen"
        ''' <summary>
        ''' Days after the due date before dunning starts.
        ''' </summary>
        Public Property MahnVorlaufTage() As Integer
            Get
                ' The fallback is 0, so dunning can start right at the due date.
                Return CInt(getLong(clsConfiguration.typConfiguration.MahnVorlaufTage, 0))
            End Get
            Set(ByVal value As Integer)
                setText(clsConfiguration.typConfiguration.MahnVorlaufTage, value)
            End Set
        End Property

        ''' <summary>
        ''' Days between two dunning runs; 0 = permanent dunning.
        ''' </summary>
        Public Property MahnlaufIntervall() As Integer
            Get
                Return CInt(getLong(clsConfiguration.typConfiguration.MahnlaufIntervall, 0))
            End Get
            Set(ByVal value As Integer)
                setText(clsConfiguration.typConfiguration.MahnlaufIntervall, value)
            End Set
        End Property

        Public Property MahnVerzugszins() As Double
            Get
                Return getDouble(clsConfiguration.typConfiguration.MahnVerzugszins, 0)
            End Get
            Set(ByVal value As Double)
                setText(clsConfiguration.typConfiguration.MahnVerzugszins, value)
            End Set
        End Property

        Public ReadOnly Property MahnSystem() As TypMahnverfahren
            Get
                If MahnlaufIntervall > 0 Then Return TypMahnverfahren.Intervall
                Return TypMahnverfahren.Permanent
            End Get
        End Property

        ''' <summary>
        ''' Filter appended to the dunning proposals: in interval mode only invoices whose last
        ''' reminder (MLF = days since) is at least one interval ago.
        ''' </summary>
        Public ReadOnly Property MahnlaufFristRowfilter() As String
            Get
                Dim n As Integer = MahnlaufIntervall
                ' For example, an interval of 30 gives " and (MLF is null or MLF >= 30)". The
                ' leading " and " lets it be appended to an existing filter. Invoices never dunned
                ' (MLF null) always pass, and in permanent mode nothing is added.
                If n > 0 Then Return " and (MLF is null or MLF >= " & n.ToString & ")"
                Return ""
            End Get
        End Property
#End Region

#Region "Kasse"
        Public Property KasseBestandschecking() As typBestandsprüfung
            Get
                ' Falls back to typBestandsprüfung.aus when nothing is stored. CType does no range
                ' check on a stored number.
                Return CType(getLong(clsConfiguration.typConfiguration.KasseBestandschecking, typBestandsprüfung.aus), typBestandsprüfung)
            End Get
            Set(ByVal value As typBestandsprüfung)
                setText(clsConfiguration.typConfiguration.KasseBestandschecking, CInt(value))
            End Set
        End Property

        Public Property KasseUseTax() As Boolean
            Get
                Return getBoolean(clsConfiguration.typConfiguration.KasseUseTax, False)
            End Get
            Set(ByVal value As Boolean)
                setText(clsConfiguration.typConfiguration.KasseUseTax, value)
            End Set
        End Property
#End Region

#Region "Finanzexport"
        Public Property FinanceDataExportSettings() As sdsConfiguration.ParameterFinanceDataExport
            Get
                ' A missing or empty BVal gives a new default export parameter object.
                Dim b() As Byte = getBytes(clsConfiguration.typConfiguration.FinanceDataExportSettings)
                If IsNothing(b) Then Return New sdsConfiguration.ParameterFinanceDataExport
                Return New sdsConfiguration.ParameterFinanceDataExport(b)
            End Get
            Set(ByVal value As sdsConfiguration.ParameterFinanceDataExport)
                setBytes(clsConfiguration.typConfiguration.FinanceDataExportSettings, If(IsNothing(value), Nothing, value.ToByte))
            End Set
        End Property

        Public Property CreditorUseContactList() As Boolean
            Get
                Return getBoolean(clsConfiguration.typConfiguration.CreditorUseContactList, False)
            End Get
            Set(ByVal value As Boolean)
                setText(clsConfiguration.typConfiguration.CreditorUseContactList, value)
            End Set
        End Property
#End Region

#Region "Druck"
        ''' <summary>
        ''' Formattings of the text editor; the object stays the same until the next assignment, so
        ''' changes made on it are stored with the next speichern.
        ''' </summary>
        Public Property DefaultFormattings() As sdsConfiguration.GlobalFormattings
            Get
                ' Loaded from BVal only on the first read. Later reads return the cached object,
                ' even if the table row changes in the meantime.
                If IsNothing(_DefaultFormattings) Then
                    Dim b() As Byte = getBytes(clsConfiguration.typConfiguration.DefaultFormattings)
                    If IsNothing(b) Then
                        _DefaultFormattings = New sdsConfiguration.GlobalFormattings
                    Else
                        _DefaultFormattings = New sdsConfiguration.GlobalFormattings(b)
                    End If
                End If
                Return _DefaultFormattings
            End Get
            Set(ByVal value As sdsConfiguration.GlobalFormattings)
                _DefaultFormattings = value
                ' Nothing clears the stored bytes and saves. The next read then builds a new
                ' default object, since BVal is DBNull.
                If IsNothing(value) Then
                    setBytes(clsConfiguration.typConfiguration.DefaultFormattings, Nothing)
                Else
                    ' For any other value, speichern writes the new object's bytes through its
                    ' first step, so no separate setBytes call is needed.
                    speichern()
                End If
            End Set
        End Property

        ''' <summary>
        ''' Default print templates per document.
        ''' </summary>
        Public ReadOnly Property DefaultPrintingTemplates() As sdsConfiguration.ParameterDruckVorlagen
            Get
                ' Builds a new object from the stored bytes on every read, so changes made on it
                ' are lost unless they are passed to setDefaultPrintingTemplates.
                Return getDefaultPrintingTemplates()
            End Get
        End Property

        Public Function getDefaultPrintingTemplates() As sdsConfiguration.ParameterDruckVorlagen
            Dim b() As Byte = getBytes(clsConfiguration.typConfiguration.DefaultPrintingTemplates)
            If IsNothing(b) Then Return New sdsConfiguration.ParameterDruckVorlagen
            Return New sdsConfiguration.ParameterDruckVorlagen(b)
        End Function

        Public Sub setDefaultPrintingTemplates(ByVal value() As Byte)
            ' Stores the raw bytes and saves at once. Nothing clears the setting, so later reads
            ' return a new default object.
            setBytes(clsConfiguration.typConfiguration.DefaultPrintingTemplates, value)
        End Sub
#End Region
    End Class
#End Region

End Module

''' <summary>
''' The configuration reached as ElroVio.Configuration (Imports CFG = ElroVio.Configuration): the
''' same objects as module CFG.
''' </summary>
Public NotInheritable Class Configuration
    ''' <summary>
    ''' The private constructor prevents instances. Only the shared properties below are used.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Client() As CFG.clsClientConfiguration
        Get
            ' These pass straight through to module CFG, so the same lazy creation and the reset
            ' of User after a change of Client apply here as well.
            Return CFG.Client
        End Get
    End Property

    Public Shared ReadOnly Property Globale() As CFG.clsGlobalConfiguration
        Get
            Return CFG.Globale
        End Get
    End Property

    Public Shared ReadOnly Property User() As CFG.clsUserConfiguration
        Get
            Return CFG.User
        End Get
    End Property

    ''' <summary>
    ''' Adds nothing of its own. It gives CFG.clsConfiguration a home under the Configuration class
    ''' name.
    ''' </summary>
    Public Class clsConfiguration
        Inherits CFG.clsConfiguration
    End Class
End Class
