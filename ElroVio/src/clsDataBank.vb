''' <summary>
''' Wraps the bank master-data table "StmBank". The constructor loads the table through the
''' inherited loader, adds two computed display columns, and reads the user's preferred display
''' column from the config. The two views sort by that column, and one also hides rows whose aktiv
''' is zero. Saving goes through the inherited speichern, keyed on BID. Errors are shown as messages
''' instead of being thrown.
''' </summary>
Public Class clsDataBank
    Inherits clsDataOperator

    Private IDFeld As String = "BID"
    Private TBL As String = "StmBank"
    Private col As String = "nk"

    Public Sub New()
        MyBase.New()
        Try
            loadDaten(TBL, "", False)
            ' The configured value replaces the "nk" default. Both views sort by it, so it must
            ' name an existing column, such as nk or kn added below.
            col = CFG.User.showColumnBankkonto


            With DataSet1.Tables(TBL)

                ' The DataTable computes these expression columns and treats a null Konto as
                ' empty. Konto "123" with Bank "X" gives "123 - X", while a missing Konto gives "-
                ' X" after trimming.
                .Columns.Add("nk", GetType(String), "trim(isnull(Konto,'') + ' - ' + Bank)")
                .Columns.Add("kn", GetType(String), "trim(Bank + ' - ' + isnull(Konto,''))")

            End With


        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Stammdaten laden")
        End Try

    End Sub

    Public ReadOnly Property Tabelle As DataTable
        Get
            Return DataSet1.Tables(TBL)
        End Get
    End Property

    Public ReadOnly Property aktiveDaten() As DataView
        Get
            Dim _view As DataView
            Try
                _view = New DataView(DataSet1.Tables(TBL))
                _view.Sort = col
                _view.RowFilter = "aktiv<>0"

                Return _view

            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try

        End Get
    End Property

    Public ReadOnly Property viewDaten() As DataView
        Get
            Dim _view As DataView
            Try
                _view = New DataView(DataSet1.Tables(TBL))
                _view.Sort = col

                Return _view

            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try

        End Get
    End Property

    Public Property DisplayColumn() As String
        Get
            Try

                Return col

            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                col = value
                ' The choice is also written back to the user config, so the next instance starts
                ' with it.
                CFG.User.showColumnBankkonto = value
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try

        End Set
    End Property


    Public Overloads Function speichern() As Boolean
        Try

            ' Calls the inherited overload with the table name and key field. Any exception shows
            ' a message and returns False.
            Return Me.speichern(TBL, IDFeld, True)

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function

End Class
