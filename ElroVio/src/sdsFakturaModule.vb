''' <summary>
''' Maps a Boolean array of module flags to a product edition and to per-module on/off switches. The
''' constructor stores the array, and ApplicationType picks the edition from the first set flag
''' among indexes 0 to 3, with a missing array meaning the test version. Most feature properties are
''' then derived from ApplicationType, while DATEV and ServerConnection read their own flags at
''' indexes 6 and 5. The test version turns on every module except the server connection. Most
''' getters pass exception text to sdsMessage and report False.
''' </summary>
Public Class sdsFakturaModule


    ''' <summary>
    ''' Leaves the flag array as Nothing, which every property reads as the test version.
    ''' </summary>
    Sub New()
        Try
            _ModulConfig = Nothing
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Stores a reference to the caller's array, not a copy, so later changes to its elements
    ''' change the reported edition and modules.
    ''' </summary>
    Sub New(ByVal value As Boolean())
        Try
            _ModulConfig = value
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Flags by position: 0 to 3 choose the edition, 5 is the server connection and 6 is DATEV
    ''' export.
    ''' </summary>
    Private _ModulConfig() As Boolean

    'Applikation Typ 
    Public Enum TypeSDSFaktura As Integer

        ElroVio = 0
        Enterprise = 1
        Business = 2
        Basic = 3
        SinglePlace = 4
        TestVersion = 5

    End Enum

    Public ReadOnly Property ApplicationType() As TypeSDSFaktura
        Get
            Try

                ' Checked before any element is read, so no index access happens on a missing
                ' array.
                If IsNothing(_ModulConfig) Then Return TypeSDSFaktura.TestVersion

                ' The order sets the priority, so the first True among indexes 0 to 3 wins. For
                ' example, {False, True, True} gives Enterprise even though index 2 is also set.
                ' Indexes 0 and 1 are read directly, while 2 and 3 go through GetModulValue, which
                ' gives False past the end. With none set, the result is SinglePlace.
                If _ModulConfig(0) Then Return TypeSDSFaktura.ElroVio
                If _ModulConfig(1) Then Return TypeSDSFaktura.Enterprise
                If GetModulValue(2) Then Return TypeSDSFaktura.Business
                If GetModulValue(3) Then Return TypeSDSFaktura.Basic

                Return TypeSDSFaktura.SinglePlace

            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Get
    End Property
    Public ReadOnly Property VersionName() As String
        Get
            Try

                ' ElroVio shows no edition name.
                If ApplicationType = TypeSDSFaktura.ElroVio Then Return ""
                If ApplicationType = TypeSDSFaktura.SinglePlace Then Return "Single Edition"
                If ApplicationType = TypeSDSFaktura.TestVersion Then Return "Testversion"


                ' Enterprise, Business and Basic are shown by their enum member name, e.g.
                ' "Business".
                Return ApplicationType.ToString

            Catch
                ' Any failure returns the literal "-Fehler-" without calling sdsMessage.
                Return "-Fehler-"
            End Try
        End Get
    End Property

    'Modul Angebotsbearbeitung
    Public ReadOnly Property OfferProcessing() As Boolean
        Get
            Try
                If ApplicationType = TypeSDSFaktura.TestVersion Then Return True
                ' Offer processing is off only for Basic and SinglePlace.
                If ApplicationType = TypeSDSFaktura.Basic Or _
                   ApplicationType = TypeSDSFaktura.SinglePlace Then Return False

                Return True
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property

    'Modul erweiterte Kalkulation
    Public ReadOnly Property ExtendedCalculation() As Boolean
        Get
            Try
                If ApplicationType = TypeSDSFaktura.TestVersion Then Return True
                ' Only Enterprise and ElroVio get extended calculation, besides the test version.
                If ApplicationType = TypeSDSFaktura.Enterprise Or _
                   ApplicationType = TypeSDSFaktura.ElroVio Then Return True

                Return False

            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property


    'Modul Projecktverlauf
    Public ReadOnly Property Projects() As Boolean
        Get
            Try
                If ApplicationType = TypeSDSFaktura.TestVersion Then Return True
                ' Projects uses the same edition set as ExtendedCalculation.
                If ApplicationType = TypeSDSFaktura.Enterprise Or _
                   ApplicationType = TypeSDSFaktura.ElroVio Then Return True

                Return False
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property

    'Modul Kassenbuch
    Public ReadOnly Property CashJournal() As Boolean
        Get
            Try
                If ApplicationType = TypeSDSFaktura.TestVersion Then Return True
                ' The cash journal is limited to Enterprise and ElroVio.
                If ApplicationType = TypeSDSFaktura.Enterprise Or _
                   ApplicationType = TypeSDSFaktura.ElroVio Then Return True

                Return False
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property

    'Modul EMail
    Public ReadOnly Property EMail() As Boolean
        Get
            Try
                If ApplicationType = TypeSDSFaktura.TestVersion Then Return True
                ' EMail is the only module whose list adds Business to Enterprise and ElroVio.
                If ApplicationType = TypeSDSFaktura.Enterprise Or _
                   ApplicationType = TypeSDSFaktura.Business Or _
                   ApplicationType = TypeSDSFaktura.ElroVio Then Return True

                Return False
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property

    'Modul Schrifftverkerh
    Public ReadOnly Property Correspondence() As Boolean
        Get
            Try
                If ApplicationType = TypeSDSFaktura.TestVersion Then Return True
                ' Correspondence follows the Enterprise/ElroVio rule.
                If ApplicationType = TypeSDSFaktura.Enterprise Or _
                   ApplicationType = TypeSDSFaktura.ElroVio Then Return True

                Return False
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property

    'Modul Marketing 
    Public ReadOnly Property Marketing() As Boolean
        Get
            Try
                If ApplicationType = TypeSDSFaktura.TestVersion Then Return True
                ' Marketing is off only for SinglePlace.
                If ApplicationType = TypeSDSFaktura.SinglePlace Then Return False

                Return True
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property

    'Modul DATEV Export
    Public ReadOnly Property DATEV() As Boolean
        Get
            Try
                If ApplicationType = TypeSDSFaktura.TestVersion Then Return True
                ' The test check comes first, so a Nothing array returns True before Length is
                ' read. Otherwise an array with six or fewer elements yields False.
                If _ModulConfig.Length > 6 Then Return _ModulConfig(6)

                Return False

            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property

    'Modul Server Verbindung
    Public ReadOnly Property ServerConnection() As Boolean
        Get
            Try
                ' Unlike the other modules, the test version gets no server connection, so the
                ' null check returns False first.
                If IsNothing(_ModulConfig) Then Return False
                If _ModulConfig.Length > 5 Then Return _ModulConfig(5)

                Return False

            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return False
            End Try
        End Get
    End Property


    ''' <summary>
    ''' Bounds-checked read where an index at or beyond Length gives False instead of an exception.
    ''' The caller must ensure the array exists, as ApplicationType does.
    ''' </summary>
    Private Function GetModulValue(ByVal index As Integer) As Boolean
        Try
            If _ModulConfig.Length > index Then Return _ModulConfig(index)

            Return False

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try

    End Function

    Public ReadOnly Property IsTestVersion() As Boolean
        Get
            Try
                ' Matches the first check in ApplicationType without going through the edition
                ' logic.
                Return IsNothing(_ModulConfig)

            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return True
            End Try
        End Get
    End Property


End Class
