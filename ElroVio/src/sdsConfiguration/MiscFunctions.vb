' Manages contact-list groups as rows of the shared table CFG.Globale.TBL, and holds two small
' settings classes. The group methods work only on rows whose K column equals the current
' CFG.listen.Telefonbuch value; each successful change is followed by CFG.Globale.speichern().
' Errors are caught, reported through Stg.sdsMessage and turned into Nothing or 0, so callers
' never see exceptions. The settings classes inherit priveVio.sdsHashTableSerializer and read and
' write their values under short string keys, each with its own default for a missing key.
Option Strict On

#Region "listMisc"

Namespace sdsConfiguration
Public Class PhoneFavoriteHandler
    ''' <summary>
    ''' Returns a fresh view of the groups in the current contact list, sorted by name, or Nothing
    ''' if building it fails.
    ''' </summary>
    Public ReadOnly Property PhoneFavoritGroups() As DataView

        Get
            Try
                ' CInt is applied before widening to Long, so a Telefonbuch value outside the
                ' Integer range throws and ends in the Catch below.
                Dim n As Long = CInt(CFG.listen.Telefonbuch)
                ' A new DataView is used so that the filter and sort here do not change the
                ' table's default view or other views on it.
                Dim newTBL As New DataView(CFG.Globale.TBL)

                With newTBL
                    ' For Telefonbuch 3 the filter becomes "K=3", so only groups of that list are
                    ' shown.
                    .RowFilter = "K=" + n.ToString
                    .Sort = "Bezeichnung"
                End With

                Return newTBL

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Einstellungen: Kontaktlisten")
                ' Callers must handle Nothing as the error result.
                Return Nothing
            End Try

        End Get

    End Property

    ''' <summary>
    ''' Adds a group to the current contact list and returns its ID. It returns 0 both for a
    ''' duplicate name and after an error.
    ''' </summary>
    Public Function AddGroup(ByVal GroupName As String) As Long
        Dim DR As DataRow = Nothing
        Try
            Dim n As Long = CInt(CFG.listen.Telefonbuch)
            Dim s() As DataRow
            ' The duplicate check is limited to the current K. Apostrophes are doubled for the
            ' filter syntax, so O'Neil is searched as 'O''Neil', and Nothing is searched as an
            ' empty name.
            s = CFG.Globale.TBL.Select("K=" + n.ToString + " and Bezeichnung = '" + If(GroupName, "").Replace("'", "''") + "'")
            If s.Length > 0 Then
                Stg.sdsMessage("Ein Objekt mit derselben Bezeichung ist bereits vorhanden.")
                Return 0
            End If

            DR = CFG.Globale.TBL.NewRow
            DR("K") = n
            DR("Bezeichnung") = GroupName
            CFG.Globale.TBL.Rows.Add(DR)
            CFG.Globale.speichern()
            ' The ID is read from the row after it has been added and saved.
            Return CLng(DR("ID"))
        Catch ex As Exception
            ' An unsaved new row is taken out again, so that a failed save leaves no stray group
            ' in memory.
            If DR IsNot Nothing AndAlso DR.RowState = DataRowState.Added Then CFG.Globale.TBL.Rows.Remove(DR)
            Stg.sdsMessage(ex.Message)
            ' Nothing converts to 0 for the Long result, the same value the duplicate case
            ' returns.
            Return Nothing
        End Try

    End Function


    Public Sub RenameGroup(ByVal GroupID As Long, ByVal NewName As String)
        Try

            Dim s() As DataRow
            ' The row is matched by ID alone, across all K values. Unlike AddGroup, there is no
            ' check for a duplicate name.
            s = CFG.Globale.TBL.Select("ID=" + GroupID.ToString)
            If s.Length > 0 Then
                s(0)("Bezeichnung") = NewName
                CFG.Globale.speichern()
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub

    Public Sub RemoveGroup(ByVal GroupID As Long)
        Try

            Dim s() As DataRow
            s = CFG.Globale.TBL.Select("ID=" + GroupID.ToString)
            If s.Length > 0 Then
                ' Only the first match is deleted. Delete marks the row, and the save afterwards
                ' writes out the removal.
                s(0).Delete()
                CFG.Globale.speichern()
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub


End Class
End Namespace
#End Region


#Region "Adresse"

Namespace sdsConfiguration
''' <summary>
''' Address formatting options kept in a serializable hash table. Each getter falls back to a fixed
''' default when its key is absent.
''' </summary>
Public Class AdressParameters
    Inherits priveVio.sdsHashTableSerializer
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal V() As Byte)
        MyBase.New(V)
    End Sub

    Public Property AdressDIN() As Long
        Get
            Try
                ' A missing key yields 2005. After an exception the getter returns 11, which is a
                ' different value.
                Return getLongValue("adin", 2005)
            Catch ex As Exception
                MsgBox(ex.Message)
                Return 11
            End Try
        End Get
        Set(ByVal value As Long)
            Try
                setValue("adin", value)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Set
    End Property




    ''' <summary>
    ''' Defaults to True, while the two flags below default to False.
    ''' </summary>
    Public Property NewLineToName() As Boolean
        Get
            Return getBooleanValue("nlp", True)
        End Get
        Set(ByVal value As Boolean)
            setValue("nlp", value)
        End Set
    End Property


    Public Property NewLineToContactPerson() As Boolean
        Get
            Return getBooleanValue("nlcp", False)
        End Get
        Set(ByVal value As Boolean)
            setValue("nlcp", value)
        End Set
    End Property

    Public Property SupressCompany() As Boolean
        Get
            Return getBooleanValue("spc", False)
        End Get
        Set(ByVal value As Boolean)
            setValue("spc", value)
        End Set
    End Property


End Class
End Namespace
#End Region


#Region "Layoutflags"

Namespace sdsConfiguration
''' <summary>
''' Stores binary layout blobs for three statistics lists. Each Layout property has a matching
''' Exists property.
''' </summary>
Public Class StatistikListenLayout
    Inherits priveVio.sdsHashTableSerializer
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal V() As Byte)
        MyBase.New(V)
    End Sub

    ''' <summary>
    ''' The Layout getters return Nothing when no layout is stored, so this check lets callers tell
    ''' a stored layout apart from none.
    ''' </summary>
    Public ReadOnly Property ExistsOPL() As Boolean
        Get
            Return keyExitsts("OPL")
        End Get
    End Property
    Public Property LayoutOPL() As Byte()
        Get
            Return getByteValue("OPL", Nothing)
        End Get
        Set(ByVal value As Byte())
            setValue("OPL", value)
        End Set
    End Property

    Public ReadOnly Property ExistsRAB() As Boolean
        Get
            Return keyExitsts("RAB")
        End Get
    End Property
    Public Property LayoutRAB() As Byte()
        Get
            Return getByteValue("RAB", Nothing)
        End Get
        Set(ByVal value As Byte())
            setValue("RAB", value)
        End Set
    End Property

    Public ReadOnly Property ExistsStorno() As Boolean
        Get
            Return keyExitsts("Storno")
        End Get
    End Property

    Public Property LayoutStorno() As Byte()
        Get
            Return getByteValue("Storno", Nothing)
        End Get
        Set(ByVal value As Byte())
            setValue("Storno", value)
        End Set
    End Property


End Class
End Namespace
#End Region
