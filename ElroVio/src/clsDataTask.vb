''' <summary>
''' Die Korrespondenz und Notizen (Tabelle TSK): TPTSK = Art (TypTask), TPVZ = Eigentümer-Art
''' (typTaskOwner), IDVZ = Eigentümer-ID, Bezeichnung, BT = Dokument, Erstellt.
''' Ohne Eigentümer ist es das Archiv (alle Einträge, optional in einem Zeitraum).
''' </summary>
Public Class clsDataTask
    Inherits clsDataOperator

    ''' <summary>
    ''' Stored as an integer in column TPTSK.
    ''' </summary>
    Public Enum TypTask
        Brief = 0
        Notiz = 1
        Anlage = 2
    End Enum

    ''' <summary>
    ''' Stored as an integer in TPVZ. Archiv (0) means the entry has no owner, so name and contact
    ''' lookups return "Archiv" or an empty combination.
    ''' </summary>
    Public Enum typTaskOwner
        Archiv = 0
        Kontakt = 1
        Angebot = 2
        Auftrag = 3
        Rechnung = 4
        Projekt = 5
    End Enum

    ''' <summary>
    ''' Used both as the key of the table in DataSet1 and in the queries.
    ''' </summary>
    Private Const TBL As String = "TSK"

    ''' <summary>Das Archiv (alle Einträge)</summary>
    Public Sub New()
        ' An empty condition loads every row of TSK.
        load("")
    End Sub

    ''' <summary>Das Archiv in einem Zeitraum (SQL-Bedingung auf Erstellt)</summary>
    Public Sub New(ByVal Zeitraum As String)
        ' Zeitraum is appended verbatim after "where", so it must be a complete SQL condition on
        ' the columns. It is not bound as a parameter.
        load(Zeitraum)
    End Sub

    ''' <summary>Die Einträge eines Eigentümers</summary>
    Public Sub New(ByVal OwnerType As typTaskOwner, ByVal OwnerID As Long)
        ' Owner type and owner ID bind to @p0 and @p1 in that order.
        load("TPVZ=@p0 and IDVZ=@p1", CInt(OwnerType), OwnerID)
    End Sub

    ''' <summary>
    ''' Appends the WHERE clause only when a condition is given. With values the query goes through
    ''' fillParam, without them through loadDaten, and both fill DataSet1 under the name TSK.
    ''' </summary>
    Private Sub load(ByVal Condition As String, ByVal ParamArray values() As Object)
        Dim strSQL As String = "select * from TSK"
        If Condition <> "" Then strSQL &= " where " & Condition
        If values.Length > 0 Then modFaktura.fillParam(DataSet1, TBL, strSQL, values) Else loadDaten(TBL, strSQL)
    End Sub

    ''' <summary>
    ''' This is the default property, so it can be called as obj("Erstellt DESC"). Each call returns
    ''' a new unfiltered view of the current rows, or Nothing if no TSK table was loaded.
    ''' </summary>
    Default Public ReadOnly Property Data(ByVal Sort As String) As DataView
        Get
            If Not DataSet1.Tables.Contains(TBL) Then Return Nothing
            Return New DataView(DataSet1.Tables(TBL), "", Sort, DataViewRowState.CurrentRows)
        End Get
    End Property

    ''' <summary>
    ''' Writes the changes of the loaded TSK table back through the base class overload.
    ''' </summary>
    Public Overloads Function speichern() As Boolean
        Return speichern(TBL)
    End Function

    ''' <summary>Der Anzeigename eines Eigentümers (z.B. "Rechnung 12" oder der Kontaktname)</summary>
    Friend Shared Function getOwnerName(ByVal OwnerType As typTaskOwner, ByVal OwnerID As Long) As String
        ' Any exception, for example from the address lookup, yields an empty string.
        Try
            Select Case OwnerType
                Case typTaskOwner.Kontakt
                    ' Only contacts are resolved from the database. Every other owner type is its
                    ' label plus the ID, so Rechnung with ID 12 gives "Rechnung 12".
                    Return New clsAdress(OwnerID).KurzBezeichung(True)
                Case typTaskOwner.Angebot
                    Return "Angebot " & OwnerID.ToString
                Case typTaskOwner.Auftrag
                    Return "Auftrag " & OwnerID.ToString
                Case typTaskOwner.Rechnung
                    Return "Rechnung " & OwnerID.ToString
                Case typTaskOwner.Projekt
                    Return "Projekt " & OwnerID.ToString
                Case Else
                    ' Covers Archiv and any integer outside the named owner types.
                    Return "Archiv"
            End Select
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>Die Eigentümer-Arten als ValueList für Grid-Spalten (TPVZ)</summary>
    Public Class TypTaskOwnerValueList
        Inherits Infragistics.Win.ValueList

        ''' <summary>
        ''' The data values are the enum members and the display texts the German labels, one for
        ''' each of the six owner types.
        ''' </summary>
        Public Sub New(ByVal Key As String)
            MyBase.New(Key)
            ValueListItems.Add(typTaskOwner.Archiv, "Archiv")
            ValueListItems.Add(typTaskOwner.Kontakt, "Kontakt")
            ValueListItems.Add(typTaskOwner.Angebot, "Angebot")
            ValueListItems.Add(typTaskOwner.Auftrag, "Auftrag")
            ValueListItems.Add(typTaskOwner.Rechnung, "Rechnung")
            ValueListItems.Add(typTaskOwner.Projekt, "Projekt")
        End Sub
    End Class

    ''' <summary>Ein Eintrag (neu oder aus einer Grid-Zeile), der sein Dokument speichert</summary>
    Public Class clsTaskItem
        ''' <summary>
        ''' Zero marks an entry not yet stored. speichern sets the real id after the first insert.
        ''' </summary>
        Private _taskID As Long = 0
        Private _type As TypTask
        Private _ownerID As Long
        Private _ownerType As typTaskOwner

        Public Class NewTaskRowAddedEventArgs
            Inherits EventArgs
            Public NewID As Long
            Public Sub New(ByVal ID As Long)
                NewID = ID
            End Sub
        End Class

        Public Event NewTaskRowAdded(ByVal sender As Object, ByVal e As NewTaskRowAddedEventArgs)

        ''' <summary>
        ''' Creates an unsaved entry, and TaskID stays 0 until speichern succeeds.
        ''' </summary>
        Public Sub New(ByVal Typ As TypTask, ByVal OwnerID As Long, ByVal OwnerType As typTaskOwner)
            _type = Typ
            _ownerID = OwnerID
            _ownerType = OwnerType
        End Sub

        ''' <summary>
        ''' Reads an existing entry from a grid row, which must contain the cells id, TPTSK, TPVZ
        ''' and IDVZ.
        ''' </summary>
        Public Sub New(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
            _taskID = CLng(modFaktura.toDouble(rw.Cells("id").Value))
            _type = CType(CInt(modFaktura.toDouble(rw.Cells("TPTSK").Value)), TypTask)
            _ownerType = CType(CInt(modFaktura.toDouble(rw.Cells("TPVZ").Value)), typTaskOwner)
            _ownerID = CLng(modFaktura.toDouble(rw.Cells("IDVZ").Value))
        End Sub

        Public ReadOnly Property TaskID() As Long
            Get
                Return _taskID
            End Get
        End Property

        Public ReadOnly Property TaskType() As TypTask
            Get
                Return _type
            End Get
        End Property

        Public ReadOnly Property OwnerID() As Long
            Get
                Return _ownerID
            End Get
        End Property

        Public ReadOnly Property OwnerType() As typTaskOwner
            Get
                Return _ownerType
            End Get
        End Property

        Public ReadOnly Property OwnerName() As String
            Get
                ' Computed on each access, so for a contact owner it reads the address every time.
                Return getOwnerName(_ownerType, _ownerID)
            End Get
        End Property

        ''' <summary>Speichert das Dokument (neu oder überschreibend); ein neuer Eintrag meldet seine ID</summary>
        Public Function speichern(ByVal Bezeichnung As String, ByVal Data As Byte()) As Boolean
            ' A separate clsDataOperator loads only the one row being written, independent of any
            ' list loaded by clsDataTask.
            Try
                Dim op As New clsDataOperator
                If _taskID > 0 Then
                    ' An existing entry is loaded by id. If no row comes back, the code below
                    ' inserts a new one with this object's type and owner.
                    modFaktura.fillParam(op.DataSet1, TBL, "select * from TSK where id=@p0", _taskID)
                Else
                    ' The query asks for id -1, so the table gets the TSK columns to add a new row
                    ' to.
                    op.loadDaten(TBL, "select * from TSK where id=-1")
                End If
                Dim t As DataTable = op.DataSet1.Tables(TBL)
                Dim rw As DataRow
                ' Insert or update is decided by whether a row was loaded, not by _taskID alone.
                Dim isNew As Boolean = (t.Rows.Count = 0)
                If isNew Then
                    rw = t.NewRow
                    rw("TPTSK") = CInt(_type)
                    rw("TPVZ") = CInt(_ownerType)
                    rw("IDVZ") = _ownerID
                    ' Type, owner and creation time are set only on insert. An update keeps the
                    ' stored values and replaces just the name and the document.
                    rw("Erstellt") = Now
                    t.Rows.Add(rw)
                Else
                    rw = t.Rows(0)
                End If
                rw("Bezeichnung") = Bezeichnung
                rw("BT") = Data
                ' On a failed save, no event is raised and _taskID keeps its old value.
                If Not op.speichern(TBL) Then Return False
                If isNew Then
                    ' The id is read from the saved row and kept, so a second call on the same
                    ' object updates that row instead of inserting another.
                    _taskID = CLng(rw("id"))
                    RaiseEvent NewTaskRowAdded(Me, New NewTaskRowAddedEventArgs(_taskID))
                End If
                Return True
            Catch ex As Exception
                ' Errors are shown to the user and reported as False.
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Archiv speichern")
                Return False
            End Try
        End Function
    End Class

    ''' <summary>Liest einen gespeicherten Eintrag</summary>
    Public Class clsTaskReader
        ''' <summary>
        ''' Nothing when the id does not exist or loading failed, which TaskExists reports.
        ''' </summary>
        Private rw As DataRow = Nothing

        Public Sub New(ByVal TaskID As Long)
            Try
                Dim t As DataTable = modFaktura.tableParam(TBL, "select * from TSK where id=@p0", TaskID)
                If t.Rows.Count > 0 Then rw = t.Rows(0)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Archiv lesen")
            End Try
        End Sub

        Public ReadOnly Property TaskExists() As Boolean
            Get
                Return Not IsNothing(rw)
            End Get
        End Property

        Public ReadOnly Property TaskType() As TypTask
            Get
                ' Without a row the type falls back to Brief, so callers need TaskExists to tell a
                ' missing entry from a letter.
                If IsNothing(rw) Then Return TypTask.Brief
                Return CType(CInt(modFaktura.toDouble(rw("TPTSK"))), TypTask)
            End Get
        End Property

        Public ReadOnly Property Name() As String
            Get
                If IsNothing(rw) Then Return ""
                Return rw("Bezeichnung").ToString
            End Get
        End Property

        Public ReadOnly Property ContentValue() As Byte()
            Get
                ' A missing row or a DBNull document gives an empty array rather than Nothing.
                If IsNothing(rw) OrElse IsDBNull(rw("BT")) Then Return New Byte() {}
                Return CType(rw("BT"), Byte())
            End Get
        End Property

        ''' <summary>Der Kontakt des Eigentümers (bei Belegen und Projekten deren Kunde und Ansprechpartner)</summary>
        Public ReadOnly Property ContactData() As priveVio.sdsAdressen.AdressCombination
            Get
                ' Starts empty and is returned unchanged whenever the owner cannot be resolved.
                Dim ac As New priveVio.sdsAdressen.AdressCombination
                Try
                    If IsNothing(rw) Then Return ac
                    Dim id As Long = CLng(modFaktura.toDouble(rw("IDVZ")))
                    Dim tbl As String = ""
                    ' A contact owner is the contact itself, and a project is looked up in
                    ' Projekte by ID. The three document types each pick a table whose row is
                    ' found by FID below.
                    Select Case CType(CInt(modFaktura.toDouble(rw("TPVZ"))), typTaskOwner)
                        Case typTaskOwner.Kontakt
                            ac.ID = id
                            Return ac
                        Case typTaskOwner.Angebot
                            tbl = "A"
                        Case typTaskOwner.Auftrag
                            tbl = "AB"
                        Case typTaskOwner.Rechnung
                            tbl = "R"
                        Case typTaskOwner.Projekt
                            Dim p As DataTable = modFaktura.tableParam("P", "select KLID, KLPID from Projekte where ID=@p0", id)
                            If p.Rows.Count > 0 Then
                                ac.ID = CLng(modFaktura.toDouble(p.Rows(0)("KLID")))
                                ac.AnsprechpartnerID = CLng(modFaktura.toDouble(p.Rows(0)("KLPID")))
                            End If
                            Return ac
                        Case Else
                            Return ac
                    End Select
                    ' tbl can only be one of the three fixed names set above. The owner ID binds
                    ' to @p0.
                    Dim b As DataTable = modFaktura.tableParam("B", "select KLID, KLPID from " & tbl & " where FID=@p0", id)
                    If b.Rows.Count > 0 Then
                        ac.ID = CLng(modFaktura.toDouble(b.Rows(0)("KLID")))
                        ac.AnsprechpartnerID = CLng(modFaktura.toDouble(b.Rows(0)("KLPID")))
                    End If
                Catch ex As Exception
                End Try
                ' Any exception is swallowed, so the caller gets whatever fields were set before
                ' it occurred.
                Return ac
            End Get
        End Property
    End Class

End Class
