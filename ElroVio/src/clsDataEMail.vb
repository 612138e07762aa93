''' <summary>
''' Keeps an Access mail database: it creates the file and its tables, stores mail settings as keyed
''' rows of stmEinstellungen, and loads accounts, outgoing and incoming mails, recipients and
''' attachments into named tables of the inherited DataSet1. Callers usually get DataViews over
''' those tables, edit rows, and write them back with one of the speichern wrappers. DataSet1 tables
''' are shared state: many members load into the same table name, and several load only when the
''' table is absent, so the call before decides what a view shows. The constructor points the base
''' class at the mail file, and checkMailDB or createMailDB must run before any table is read. Each
''' member catches its own exceptions, shows the message in a box and returns a neutral value such
''' as Nothing, 0, "" or False.
''' </summary>
Public Class clsDataEMail
    Inherits ElroVio.clsAccessOperator

#Region "private Eigenschaften"
    ''' <summary>
    ''' Members refer to these tables only by index: 0 accounts, 1 outgoing mails, 2 outgoing
    ''' attachments, 3 outgoing recipients. Reordering the array silently changes which table each
    ''' of them reads and saves.
    ''' </summary>
    Private MailTables() As String = {"MailKonto", "MailOut", "AnlagenOut", "ToOut"}
#End Region

#Region "Datenbankoperationen"


    ''' <summary>
    ''' Creates the folder, passes the configured path and an embedded resource to
    ''' Fkts.BinaryFileFromByte, creates the attachment folder, and then issues the CREATE TABLE
    ''' commands against that file. The file must exist before the two table helpers run, since
    ''' their commands go to AccessDBFile.
    ''' </summary>
    Public Sub createMailDB()
        Try
            Dim DBFile As New System.IO.FileInfo(CFG.Client.FileNameMailDB)
            Dim aPath As New System.IO.DirectoryInfo(DBFile.Directory.FullName)
            If Not aPath.Exists Then aPath.Create()
            Fkts.BinaryFileFromByte(CFG.Client.FileNameMailDB, My.Resources.Artikel, True)
            ' AttachmentDir is derived from AccessDBFile, not from the configured path; both name
            ' the same file because the constructor copies the configured path into AccessDBFile.
            Dim aDir As New System.IO.DirectoryInfo(AttachmentDir)
            If Not aDir.Exists Then aDir.Create()
            ' Each helper has its own Try, so a failing CREATE skips only the remaining statements
            ' of that helper, and addTableMailData still runs after addTableBasic fails.
            addTableBasic()
            addTableMailData()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Datenbank erstellen")
        End Try
    End Sub
    Private Sub addTableBasic()
        Try
            With Me
                ' stmEinstellungen is a generic key/value store: K holds a CFGMail number and one
                ' of IVal, SVal, DTVal or MVal holds the value. Single settings use one row per K,
                ' while the mail text list stores several rows under K=2.
                .executeCommand("CREATE TABLE stmEinstellungen (id counter primary key, K  long null, IVal long null, SVal varchar(255) with compression null, DTVal date null, MVal memo with compression null)", True)
                ' abruf and usealias default to -1, the Boolean True convention the class also
                ' uses when writing CheckArchiving.
                .executeCommand("CREATE TABLE MailKonto (id counter primary key, konto  varchar(255) with compression null,  absender  varchar(255) with compression null, smtphost  varchar(255) with compression null, pophost  varchar(255) with compression null, benutzer varchar(255) with compression null, pwd  varchar(255) with compression null, ssl short, timeo long null, mport long null, pport long null,abruf short null default -1, usealias short null default -1)", True)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub addTableMailData()
        Try
            With Me
                ' archiv 0 marks an active mail and -1 an archived one, as the queries in
                ' viewMailOut show; gesendet stays null until setMailSendingDate fills it, which
                ' is what separates unsent from sent mails.
                .executeCommand("CREATE TABLE MailOut(id counter primary key, absender  varchar(255) with compression,  subject memo with compression null, body  memo with compression null, bodytext  memo with compression null, ishtml short null, delnot integer null, bdyenc integer null, subenc integer null,  erstellt date null, gesendet date null, archiv short null default 0, dn Integer null)", True)
                ' Recipients link to MailOut through mid and have no key of their own; cc=0 marks
                ' a main recipient, the only kind the list queries join in.
                .executeCommand("CREATE TABLE ToOut (mid long, eadress memo with compression null, ename memo with compression null, cc short null default 0)", True)
                .executeCommand("CREATE TABLE AnlagenOut (id counter primary key, mid long, aname memo with compression null, afile memo with compression null)", True)
                ' The incoming tables mirror the outgoing ones, with isread in place of delnot.
                .executeCommand("CREATE TABLE MailIn(id counter primary key, absender  varchar(255) with compression,  subject memo with compression null, body  memo with compression null, bodytext  memo with compression null, ishtml short null, isread integer null, bdyenc integer null, subenc integer null,  erstellt date null, gesendet date null, archiv short null default 0, dn Integer null)", True)
                .executeCommand("CREATE TABLE ToIn (mid long, eadress memo with compression null, ename memo with compression null, cc short null default 0)", True)
                .executeCommand("CREATE TABLE AnlagenIn (id counter primary key, mid long, aname memo with compression null, afile memo with compression null)", True)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Sub New()
        MyBase.New()
        Try
            ' Every query of this instance runs against this file, so the setter must run before
            ' checkMailDB or any load.
            MyBase.AccessDBFile = CFG.Client.FileNameMailDB
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Konfiguration"

#Region "private Enumerationen"
    ''' <summary>
    ''' These numbers are stored in stmEinstellungen.K, so changing one leaves rows already saved
    ''' under the old value unread.
    ''' </summary>
    Private Enum CFGMail As Integer
        DefaultKontoOut = 0
        MailTextListe = 2
        ArchiveCheck = 3
        AttachmenDirSize = 4
        MaxMailRows = 5
        DBWartung = 37
    End Enum
#End Region

#Region "öffentliche Eigenschaften"

#Region "DB-Wartung"
    ''' <summary>
    '''  Index der Datenbank-Wartung
    ''' </summary>
    ''' <value></value>
    ''' <returns>Index der Datenbank-Wartung</returns>
    ''' <remarks></remarks>
    Public Property DBWartungsIndex() As Long
        Get
            Try
                Dim K As Long = CFGMail.DBWartung
                ' Returns the stored IVal for the key; on an exception 0 comes back after the
                ' message.
                Return getExecuteLong("select IVal from stmEinstellungen where K=" & K.ToString, 0, True)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
                Return 0
            End Try

        End Get
        Set(ByVal value As Long)
            Try
                Dim Table As String = "stmEinstellungen"
                Dim K As Long = CFGMail.DBWartung
                ' Setter pattern used by every setting: empty the shared in-memory
                ' stmEinstellungen, load only the rows of this key, then edit the first row or add
                ' one if none exists. Clearing first matters because the same DataSet table also
                ' holds other settings and mail texts; without it, Rows(0) could belong to another
                ' key. When several rows share a key, only the first is updated.
                clear_TableRows(Table)
                loadDaten(Table, "select * from " & Table & " where K=" & K.ToString)
                Dim TB As DataTable = DataSet1.Tables(Table)
                Dim dr As DataRow = Nothing
                If TB.Rows.Count = 0 Then
                    dr = TB.NewRow
                    dr("K") = K
                    TB.Rows.Add(dr)
                Else
                    dr = TB.Rows(0)
                End If
                dr("IVal") = value
                ' Writes the whole in-memory stmEinstellungen table, so the new or changed row
                ' reaches the file here and not earlier.
                Me.speichernEinstellungen()
                TB = Nothing
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
            End Try
        End Set
    End Property
#End Region

#Region "Verzeichnisse"

    Public Property DefaultMailOutKontoID() As Long
        Get
            Try
                Dim K As Long = CFGMail.DefaultKontoOut
                ' Same read as the other settings, with 0 passed where the others pass their own
                ' values; the stored value is meant to be a MailKonto id.
                Return Me.getExecuteLong("select IVal from stmEinstellungen where K=" & K.ToString, 0, True)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
                Return 0
            End Try
        End Get
        Set(ByVal value As Long)
            Try
                Dim Table As String = "stmEinstellungen"
                Dim K As Long = CFGMail.DefaultKontoOut
                clear_TableRows(Table)
                loadDaten(Table, "select * from " & Table & " where K=" & K.ToString)
                Dim TB As DataTable = DataSet1.Tables(Table)
                Dim dr As DataRow = Nothing
                If TB.Rows.Count = 0 Then
                    dr = TB.NewRow
                    dr("K") = K
                    TB.Rows.Add(dr)
                Else
                    dr = TB.Rows(0)
                End If
                dr("IVal") = value
                Me.speichernEinstellungen()
                TB = Nothing
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
            End Try
        End Set
    End Property

    Public Property AttachmentDir() As String
        Get
            Try
                Dim BackupDBFolder As New System.IO.FileInfo(Me.AccessDBFile)
                ' The attachment folder is always the subfolder Anlagen beside the database file,
                ' e.g. a file in D:\Mail gives D:\Mail\Anlagen.
                Return BackupDBFolder.Directory.FullName & "\Anlagen"
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
            End Try
        End Set
    End Property

#End Region


#Region "Mailtexte Standard"

    ''' <summary>
    '''   Static text table
    ''' </summary>
    ''' <value></value>
    ''' <returns>DataTable for emailtexte</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property stmTableMailTexte() As DataTable
        Get
            Try
                Dim K As Long
                Dim Table As String = "stmEinstellungen"
                K = CFGMail.MailTextListe
                ' Returns the shared DataTable itself, holding every K=2 row with all columns
                ' including MVal; a later setting setter clears these rows, so callers should not
                ' keep the table across such calls.
                clear_TableRows(Table)
                loadDaten(Table, "select * from " & Table & " where K=" & K.ToString)
                Return DataSet1.Tables(Table)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property stmViewMailTextListe(ByVal refresh As Boolean) As DataView
        Get
            Try
                Dim K As Long
                Dim Table As String = "stmEinstellungen"
                K = CFGMail.MailTextListe
                ' Without refresh the view wraps whatever rows stmEinstellungen holds at that
                ' moment, which can be rows left by another member; pass True to reload exactly
                ' the mail text rows with id, IVal and SVal.
                If refresh Then Me.clear_TableRows("stmEinstellungen")
                If Not (DataSet1.Tables.Contains("stmEinstellungen")) Or refresh Then
                    Me.loadDaten(Table, "select id, IVal, SVal from " & Table & " where K=" & K.ToString)
                End If
                Dim dv As New DataView(DataSet1.Tables(Table))
                Fkts.lockDataview(dv)
                dv.Sort = "SVal"
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Looks a text up by row id rather than by key; a missing row or a null MVal both give "".
    ''' </summary>
    Public Function getStmMailTtext(ByVal id As Long) As String
        Try
            Dim o As Object = Me.getExecuteVal("select MVal from stmEinstellungen where id=" & id.ToString, True)
            If Not IsNothing(o) Then
                If Not IsDBNull(o) Then Return CType(o, String)
            End If
            Return ""
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return ""
        End Try
    End Function
    Public Function getDefaultMailTtext() As String
        Try
            ' The default text is the K=2 row whose IVal is non-zero; when several rows are
            ' flagged, the query does not fix which one comes back.
            Dim o As Object = Me.getExecuteVal("select MVal from stmEinstellungen where K=2 and IVal<>0", True)
            If Not IsNothing(o) Then
                If Not IsDBNull(o) Then Return CType(o, String)
            End If
            Return ""
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return ""
        End Try
    End Function
#End Region

    Public Function speichernEinstellungen() As Boolean
        Try
            ' Persists pending changes of the in-memory stmEinstellungen table, including edits
            ' made through stmTableMailTexte.
            Return speichern("stmEinstellungen", "")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
            Return False
        End Try
    End Function

    ''' <summary>
    '''  Archivieren checked
    ''' </summary>
    ''' <value></value>
    ''' <returns>True, wenn Archivieren mit Verschieben alter Datensätze checked</returns>
    ''' <remarks></remarks>
    Public Property CheckArchiving() As Boolean
        Get
            Try
                Dim K As Integer = CFGMail.ArchiveCheck
                ' With -1 passed here and the check against 0 below, only a stored IVal of exactly
                ' 0 gives False; IVal -1 or 5 both give True, as does no stored row.
                Dim Value As Long = Me.getExecuteLong("select IVal from stmEinstellungen where K=" & K.ToString, -1, True)
                If Value = 0 Then Return False Else Return True
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
                Return False
            End Try
        End Get

        Set(ByVal value As Boolean)

            Try
                Dim Table As String = "stmEinstellungen"
                Dim K As Long = CFGMail.ArchiveCheck
                Me.clear_TableRows(Table)
                Me.loadDaten(Table, "select * from " & Table & " where K=" & K.ToString)
                Dim TB As DataTable = DataSet1.Tables(Table)
                Dim dr As DataRow = Nothing
                If TB.Rows.Count = 0 Then
                    dr = TB.NewRow
                    dr("K") = K
                    TB.Rows.Add(dr)
                Else
                    dr = TB.Rows(0)
                End If
                ' Stores -1 for True and 0 for False, matching the getter's zero test.
                If value Then dr("IVal") = -1 Else dr("IVal") = 0
                Me.speichernEinstellungen()
                TB = Nothing
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
            End Try


        End Set
    End Property
    Public Property MaxAttachmentDirectorySize() As Long
        Get
            Try
                Dim K As Long = CFGMail.AttachmenDirSize
                ' 500 is passed where the other settings pass 0 or -1; the Catch branch returns 0,
                ' not 500.
                Return getExecuteLong("select IVal from stmEinstellungen where K=" & K.ToString, 500, True)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
                Return 0
            End Try
        End Get
        Set(ByVal value As Long)

            Try
                Dim Table As String = "stmEinstellungen"
                Dim K As Long = CFGMail.AttachmenDirSize
                Me.clear_TableRows(Table)
                Me.loadDaten(Table, "select * from " & Table & " where K=" & K.ToString)
                Dim TB As DataTable = DataSet1.Tables(Table)
                Dim dr As DataRow = Nothing
                If TB.Rows.Count = 0 Then
                    dr = TB.NewRow
                    dr("K") = K
                    TB.Rows.Add(dr)
                Else
                    dr = TB.Rows(0)
                End If
                dr("IVal") = value
                Me.speichernEinstellungen()
                TB = Nothing
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
            End Try

        End Set
    End Property
    Public Property MaxEmailRows() As Long
        Get
            Try
                Dim K As Long = CFGMail.MaxMailRows
                ' Read by RowsOverCount as the limit of active outgoing mails; 1000 is passed
                ' here, the Catch branch returns 0.
                Return getExecuteLong("select IVal from stmEinstellungen where K=" & K.ToString, 1000, True)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
                Return 0
            End Try
        End Get
        Set(ByVal value As Long)

            Try
                Dim Table As String = "stmEinstellungen"
                Dim K As Long = CFGMail.MaxMailRows
                Me.clear_TableRows(Table)
                Me.loadDaten(Table, "select * from " & Table & " where K=" & K.ToString)
                Dim TB As DataTable = DataSet1.Tables(Table)
                Dim dr As DataRow = Nothing
                If TB.Rows.Count = 0 Then
                    dr = TB.NewRow
                    dr("K") = K
                    TB.Rows.Add(dr)
                Else
                    dr = TB.Rows(0)
                End If
                dr("IVal") = value
                Me.speichernEinstellungen()
                TB = Nothing
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Email Einstellungen")
            End Try

        End Set
    End Property
    Public Function checkMailDB(ByVal create As Boolean) As Boolean
        Try
            ' With create True a missing file is built first; with create False a missing file
            ' returns False and nothing else is checked.
            Dim DBFile As New System.IO.FileInfo(Me.AccessDBFile)
            If create Then
                If Not DBFile.Exists Then
                    Me.createMailDB()
                End If
            ElseIf Not DBFile.Exists Then
                Return False
            End If
            Dim TB As String = "MailIn"
            ' The id=0 filter loads the column layout of MailIn without reading its mail rows.
            Me.loadDaten(TB, "select * from " & TB & " where id=0")
            ' Upgrade step: only MailIn is inspected, and when it lacks dn the column is added to
            ' both MailIn (as text) and MailOut (as Integer).
            If Not DataSet1.Tables(TB).Columns.Contains("dn") Then
                Me.executeCommand("alter table " & TB & " add dn varchar(255) with compression null", True)
                Me.executeCommand("alter table MailOut add dn Integer null", True)
            End If
            ' The schema-only table is removed because loadIncomingMails loads only when no MailIn
            ' table exists; leaving it would make that load skip and show an empty inbox.
            DataSet1.Tables(TB).Dispose()
            DataSet1.Tables.Remove(TB)

            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function
#End Region

#End Region

#Region "Userkonfiguration"


#Region "SMTP-Host-Zugangsdaten - (Konto)"

    ''' <summary>
    ''' Loads the account table only once per instance with an empty query string; later calls reuse
    ''' the cached rows, including unsaved edits.
    ''' </summary>
    Public Sub loadKonten()
        Try
            With DataSet1
                If Not .Tables.Contains(MailTables(0)) Then
                    Me.loadDaten(MailTables(0), "")
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "E-Mail Konten laden")
        End Try
    End Sub
    ''' <summary>
    ''' One flag turns delete, edit and insert on or off together, so an editable grid can add and
    ''' remove accounts before speichernKonten.
    ''' </summary>
    Public ReadOnly Property viewKonten(Optional ByVal toEdit As Boolean = False) As DataView
        Get
            Try
                Call Me.loadKonten()
                Dim dv As New DataView(Me.DataSet1.Tables(MailTables(0)))
                With dv
                    .Sort = "konto, absender, smtphost, benutzer"
                    .AllowDelete = toEdit
                    .AllowEdit = toEdit
                    .AllowNew = toEdit
                End With
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Konten")
                Return Nothing
            End Try
        End Get
    End Property
    Public Function speichernKonten() As Boolean
        Try
            Return speichern(MailTables(0), "")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Konten speichern")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Searches only the cached account table and does not load it, so loadKonten or viewKonten
    ''' must have run first.
    ''' </summary>
    Public ReadOnly Property rowKonto(ByVal id As Long) As DataRow
        Get
            Try
                Dim dv As New DataView(Me.DataSet1.Tables(MailTables(0)))
                dv.RowFilter = "id=" & id.ToString
                If dv.Count > 0 Then Return dv(0).Row Else Return Nothing
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Matches the sender address exactly and returns the first matching account row, or Nothing
    ''' when none matches.
    ''' </summary>
    Public ReadOnly Property rowKontoFromName(ByVal absender As String) As DataRow
        Get
            Try
                Dim dv As New DataView(Me.DataSet1.Tables(MailTables(0)))
                dv.RowFilter = "absender='" & absender & "'"
                If dv.Count > 0 Then Return dv(0).Row Else Return Nothing
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Same lookup as rowKontoFromName, returning the id instead of the row; 0 means no account
    ''' matched.
    ''' </summary>
    Public Function KontoIdFromAbsender(ByVal absender As String) As Long
        Try
            Dim dv As New DataView(Me.DataSet1.Tables(MailTables(0)))
            dv.RowFilter = "absender='" & absender & "'"
            If dv.Count > 0 Then Return CLng(dv(0)("id")) Else Return 0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return 0
        End Try
    End Function

#End Region

#Region "Mail in Product-Database medelData"

    ''' <summary>
    ''' Prefers the newest archived sent date of MailOut, falls back to MailIn, and otherwise uses
    ''' the year before the current one. Example: if the newest archived outgoing mail was sent in
    ''' year Y, Y is returned without looking at MailIn.
    ''' </summary>
    Public Function ArchiveLastYear() As Integer
        Try
            Dim datum As Object = Me.getExecuteVal("select max(gesendet) from MailOut where archiv<>0", True)
            If IsDate(datum) Then Return Year(CDate(datum))
            datum = Me.getExecuteVal("select max(gesendet) from MailIn where archiv<>0", True)
            If IsDate(datum) Then Return Year(CDate(datum))
            Return Year(Today) - 1
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Function
    Public ReadOnly Property RowsOverCount() As Boolean
        Get
            Try


                ' Counts only active outgoing mails (archiv=0), not incoming ones or archived
                ' ones.
                Dim ArchiveCount As Long = getExecuteLong("select count(id) from MailOut where archiv=0", 0, True)
                Dim maxRows As Long = Me.MaxEmailRows
                If ArchiveCount < maxRows Then
                    ArchiveCount = getExecuteLong("select count(id) from MailOut where archiv=0", 0, True)
                End If
                ' True only when the count is strictly above the limit: with MaxEmailRows 1000,
                ' 1000 active mails give False and 1001 give True.
                Return ArchiveCount > maxRows
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property

    Public Function viewMailOut(Optional ByVal gesendet As Boolean = True) As DataView
        Dim tb As String = MailTables(1)
        Dim SQL As String
        Try
            With DataSet1
                ' Loads the active outgoing mails once per instance; later calls only build a new
                ' view, so rows added by getMailoutRow stay visible.
                If Not .Tables.Contains(tb) Then
                    SQL = "select id, absender, an, subject, body, bodytext, ishtml, delnot, bdyenc, subenc, erstellt, gesendet, dn, archiv " & _
                    "from MailOut left join (select mid, first(eadress) as an from ToOut group by mid, cc  having cc=0) as MTO on MailOut.id=MTO.mid where archiv=0"
                    Me.loadDaten(tb, SQL)
                    If Not .Tables(tb).Columns.Contains("outok") Then
                        ' outok is 0 when gesendet is null and the text length of the date
                        ' otherwise, so non-zero marks a sent mail; the expression column is added
                        ' only once.
                        .Tables(tb).Columns.Add("outok", GetType(Integer), "isnull(len(convert(gesendet,'System.String')),0)")
                    End If
                End If
            End With
            Dim dv As New DataView(Me.DataSet1.Tables(tb))
            With dv
                If gesendet Then
                    .RowFilter = "outok<>0"
                    ' Sent mails are ordered by send date, unsent ones by creation date, each
                    ' newest first with the subject as tie-breaker.
                    .Sort = "gesendet desc, erstellt desc, subject"
                Else
                    .RowFilter = "outok=0"
                    .Sort = "erstellt desc, subject"
                End If
            End With
            dv.AllowEdit = False
            Return dv
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Ausgang")
            Return Nothing
        End Try
    End Function
    Public Function viewMailOut(ByVal ArchivYear As Integer, Optional ByVal gesendet As Boolean = True) As DataView
        Dim tb As String = MailTables(1)
        Dim SQL As String
        Try
            With DataSet1
                ' Always drops the cached MailOut table and loads only the archived mails sent in
                ' ArchivYear; a later call of the first overload then reuses this archived set
                ' until the table is removed.
                If .Tables.Contains(tb) Then .Tables.Remove(tb)
                SQL = "select id, absender, an, subject, body, bodytext, ishtml, delnot, bdyenc, subenc, erstellt, gesendet, dn, archiv " & _
                "from MailOut left join (select mid, first(eadress) as an from ToOut group by mid, cc  having cc=0) as MTO on MailOut.id=MTO.mid where archiv=-1 and year(gesendet)=" & ArchivYear.ToString
                Me.loadDaten(tb, SQL)
                If Not .Tables(tb).Columns.Contains("outok") Then
                    .Tables(tb).Columns.Add("outok", GetType(Integer), "isnull(len(convert(gesendet,'System.String')),0)")
                End If
            End With
            Dim dv As New DataView(Me.DataSet1.Tables(tb))
            With dv
                If gesendet Then
                    .RowFilter = "outok<>0"
                    .Sort = "gesendet desc, erstellt desc, subject"
                Else
                    .RowFilter = "outok=0"
                    .Sort = "erstellt desc, subject"
                End If
            End With
            dv.AllowEdit = False
            Return dv
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Ausgang")
            Return Nothing
        End Try
    End Function
    Public Sub addAttachmentByteCol()
        Try
            ' Adds the in-memory column abt for attachment bytes to the loaded AnlagenOut table;
            ' it needs that table to be loaded and fails on a second call, since the column then
            ' exists.
            DataSet1.Tables(MailTables(2)).Columns.Add("abt", GetType(Byte()))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Function getMailoutRow(ByVal ID As Long) As DataRow
        Try
            ' The row search goes through the cached active MailOut table, so mails loaded only by
            ' the archive overload are the ones found after that overload ran.
            Dim dv As DataView = Me.viewMailOut(True)
            dv.AllowEdit = True
            ' ID 0 means a new mail: a row with erstellt set to Now is added to the cached table;
            ' it has no gesendet, so outok is 0 and the sent-mail view hides it until it is sent.
            If ID = 0 Then
                Dim ta As DataTable = dv.Table
                Dim dr As DataRow = ta.NewRow
                dr("erstellt") = Now
                ta.Rows.Add(dr)
                Return dr
            Else
                ' Replacing the sent-only filter with an id filter lets unsent mails be found too;
                ' the returned row is the table's own row, so edits persist through
                ' speichernMailOut.
                dv.RowFilter = "id=" & ID.ToString
                If dv.Count > 0 Then
                    Return dv(0).Row
                Else
                    Return Nothing
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail speichern")
            Return Nothing
        End Try
    End Function
    Public Function speichernMailOut() As Boolean
        Try
            Return speichern(MailTables(1), "")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mailverzeichnis speichern")
            Return False
        End Try
    End Function
    Public ReadOnly Property MailOutAttachmentsPreview(ByVal ID As Long) As DataView
        Get
            Try
                ' Loads only id and aname of one mail's attachments into AnlagenOut, the same
                ' table that MailOutAttachments and MailOutAttachmentIdList fill, so the columns
                ' present depend on which of them ran last.
                Me.loadDaten(MailTables(2), "select id, aname from " & MailTables(2) & " where mid=" & ID.ToString)
                Dim dv As New DataView(DataSet1.Tables(MailTables(2)))
                dv.Sort = "aname"
                Fkts.lockDataview(dv)
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Daten")
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property MailOutAttachments(ByVal ID As Long) As DataView
        Get
            Try
                ' Loads all attachment columns of one mail into the shared AnlagenOut table,
                ' giving an editable view whose changes are saved by speichernAttachment.
                Me.loadDaten(MailTables(2), "select * from " & MailTables(2) & " where mid=" & ID.ToString)
                Dim dv As New DataView(DataSet1.Tables(MailTables(2)))
                dv.Sort = "aname"
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Daten")
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property MailOutTo(ByVal ID As Long) As DataView
        Get
            Try
                ' Loads every recipient row of the given mail, main and cc alike, into the shared
                ' ToOut table.
                Me.loadDaten(MailTables(3), "select * from " & MailTables(3) & " where mid=" & ID.ToString)
                Dim dv As New DataView(DataSet1.Tables(MailTables(3)))
                dv.Sort = "ename, eadress"
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Daten")
                Return Nothing
            End Try
        End Get
    End Property
    Public Sub deleteMailOutTo(ByVal MailID As Long)
        Try
            ' Deletes straight in the file; a ToOut table already loaded into DataSet1 still holds
            ' the old rows until it is reloaded.
            Me.executeCommand("delete from " & MailTables(3) & " where mid=" & MailID.ToString, True)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Empfänger bereinigen")
        End Try
    End Sub
    Public ReadOnly Property MailOutAttachmentIdList(ByVal ID As Long) As DataTable
        Get
            Try
                ' Loads only the id column of one mail's attachments into the shared AnlagenOut
                ' table and returns that table.
                Me.loadDaten(MailTables(2), "select id from " & MailTables(2) & " where mid=" & ID.ToString)
                Return DataSet1.Tables(MailTables(2))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Daten")
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' The table name parameter lets the same save serve AnlagenIn as well as the default
    ''' AnlagenOut.
    ''' </summary>
    Public Function speichernAttachment(Optional ByVal AttachmentTable As String = "AnlagenOut") As Boolean
        Try
            Return speichern(AttachmentTable, "")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mailverzeichnis speichern")
            Return False
        End Try
    End Function
    Public Function getNewAttachmentRow(ByVal MailID As Long, Optional ByVal AttachmentTable As String = "AnlagenOut") As DataRow
        Try
            ' Loads only when the table is absent, so an already loaded table, possibly holding
            ' another mail's attachments, is reused and the new row is appended to it.
            If Not DataSet1.Tables.Contains(AttachmentTable) Then
                Me.loadDaten(AttachmentTable, "select * from " & AttachmentTable & " where mid=" & MailID.ToString)
            End If
            With DataSet1.Tables(AttachmentTable)
                Dim dr As DataRow = .NewRow
                ' Only mid is set here; the caller fills aname and afile and then saves through
                ' speichernAttachment.
                dr("mid") = MailID
                .Rows.Add(dr)
                Return dr
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail speichern")
            Return Nothing
        End Try
    End Function
    Public Sub setMailSendingDate(ByVal id As Long)
        Try
            ' If the mail is in the cached MailOut table, the date is set there and saved, so the
            ' view shows it as sent without a reload.
            Dim dv As DataView = Me.viewMailOut(True)
            dv.AllowEdit = True
            dv.RowFilter = "id=" & id.ToString
            If dv.Count > 0 Then
                dv(0)("gesendet") = Now
                speichernMailOut()
            Else
                ' Builds an Access date literal in month/day/year order; Format treats "/" as the
                ' culture's date separator, so a German culture yields dots, which Replace turns
                ' back into slashes.
                Dim DTST As String = Format(Now, "MM/dd/yyyy HH:mm:ss").Replace(".", "/")
                executeCommand("update MailOut set gesendet=#" & DTST & "# where id=" & id.ToString, True)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Mail in Product-Database medelDataIn"

    Public Sub loadIncomingMails()
        Try
            With DataSet1
                ' Loads the active incoming mails once, with the first main recipient joined in as
                ' an, as the outgoing list does.
                If Not .Tables.Contains("MailIn") Then
                    Dim SQL As String = "select id, absender, an, subject, body, bodytext, ishtml, isread, bdyenc, subenc, erstellt, gesendet, dn, archiv " & _
                        "from MailIn left join (select mid, first(eadress) as an from ToIn group by mid, cc  having cc=0) as MTO on MailIn.id=MTO.mid where archiv=0"
                    Me.loadDaten("MailIn", SQL)
                    With DataSet1.Tables("MailIn").Columns
                        If Not .Contains("dodn") Then
                            ' dodn is -1 when dn holds a value and null otherwise, giving a
                            ' Boolean-style flag for display.
                            .Add("dodn", GetType(Short), "iif(dn is null,null,-1)")
                        End If
                    End With
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Sub loadIncomingMails(ByVal ArchivYear As Integer)
        Try
            With DataSet1
                ' Unlike the outgoing archive overload, this one does not remove an existing
                ' MailIn table before loading the archived mails of ArchivYear, and it adds no
                ' dodn column itself.
                Dim SQL As String = "select id, absender, an, subject, body, bodytext, ishtml, isread, bdyenc, subenc, erstellt, gesendet, dn, archiv " & _
                    "from MailIn left join (select mid, first(eadress) as an from ToIn group by mid, cc  having cc=0) as MTO on MailIn.id=MTO.mid where archiv=-1 and year(gesendet)=" & ArchivYear.ToString
                Me.loadDaten("MailIn", SQL)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public ReadOnly Property viewMailIn(Optional ByVal gesendet As Boolean = True) As DataView
        Get
            Try
                ' Wraps whatever MailIn currently holds, so one of the loadIncomingMails overloads
                ' must run first; the view lists the newest sent date first and is read-only.
                Dim dv As New DataView(DataSet1.Tables("MailIn"))
                dv.Sort = "gesendet desc"
                dv.AllowEdit = False
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Eingang")
                Return Nothing
            End Try
        End Get
    End Property
    Public Function speichernMailIn() As Boolean
        Try
            Return speichern("MailIn", "")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mailverzeichnis speichern")
            Return False
        End Try
    End Function
    Public ReadOnly Property MailInTo(ByVal ID As Long) As DataView
        Get
            Try
                ' Loads every recipient of the given incoming mail into the shared ToIn table,
                ' which GetMailInToAddress also fills.
                Me.loadDaten("ToIn", "select * from ToIn where mid=" & ID.ToString)
                Dim dv As New DataView(DataSet1.Tables("ToIn"))
                dv.Sort = "ename, eadress"
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Daten")
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property MailInAttachmentsPreview(ByVal ID As Long) As DataView
        Get
            Try
                ' Loads only id and aname of one incoming mail's attachments into AnlagenIn and
                ' locks the view through Fkts.lockDataview.
                Me.loadDaten("AnlagenIn", "select id, aname from AnlagenIn where mid=" & ID.ToString)
                Dim dv As New DataView(DataSet1.Tables("AnlagenIn"))
                dv.Sort = "aname"
                Fkts.lockDataview(dv)
                Return (dv)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mail-Daten")
                Return Nothing
            End Try
        End Get
    End Property
    Public Function GetMailInToAddress(ByVal idMailIn As Long) As Long
        Try
            Call Me.loadKonten()

            ' Loads the recipients of this incoming mail, then walks the accounts in table order
            ' and returns the id of the first account whose benutzer equals one recipient address
            ' exactly, cc or not. Example: if accounts 3 and 7 both match, 3 is returned when its
            ' row comes first; with no recipients or no match the result is 0.
            Me.loadDaten("ToIn", "select * from ToIn where mid=" & idMailIn.ToString)
            Dim dt As DataTable = Me.DataSet1.Tables("ToIn")
            If dt.Rows.Count > 0 Then
                For Each dr As DataRow In Me.DataSet1.Tables(MailTables(0)).Rows
                    Dim drs() As DataRow = dt.Select("eadress='" & dr("benutzer") & "'")
                    If drs.Length > 0 Then
                        Return CType(dr("id"), Long)
                    End If
                Next
            End If
            Return 0
        Catch ex As Exception
            MsgBox(ex.Message)
            Return 0
        End Try
    End Function

#End Region

#End Region

End Class
