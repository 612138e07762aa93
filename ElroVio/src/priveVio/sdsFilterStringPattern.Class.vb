Namespace priveVio
''' <summary>
''' Filter-Muster aufbauen oder prüfen
''' </summary>
Public Class sdsFilterStringPattern
    'Soll das Filter-Muster sein
    ''' <summary>
    ''' Soll das Filter-Muster sein
    ''' </summary>
    Dim s As String = ""
#Region "Konstruktor"
    'Konstruktor
    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    Public Sub New()
        'gern leer....
    End Sub
    Public Sub New(ByVal InitialFilter As String)
        Try
            ' Stored as given; Nothing is allowed and is treated as empty by the members below.
            s = InitialFilter
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region
#Region "Properties"
    ''' <summary>
    ''' Eigentlicher Wert ansprechen wie mit Lesen=True und Schreiben=True
    ''' </summary>
    Public Property SingleFilter As String
        Get
            Return s
        End Get
        Set(value As String)
            s = value
        End Set
    End Property
    ''' <summary>
    ''' Gibt den Initialen Filter mit " And " oder leer zurück
    ''' </summary>
    Public ReadOnly Property FirstFilterMember As String
        Get
            ' Used in front of further conditions: "a=1" gives "a=1 and ". An empty or Nothing
            ' filter gives "", so no dangling "and" is produced.
            Try
                If String.IsNullOrEmpty(s) Then
                    Return ""
                Else
                    Return s & " and "
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try

        End Get
    End Property
    ''' <summary>
    ''' Gibt einen Filter mit " and "  oder leer zurück
    ''' </summary>
    Public ReadOnly Property NextFilterMember As String
        Get
            ' Used after an existing condition: "a=1" gives " and a=1". An empty filter adds
            ' nothing, so "x=2" & NextFilterMember stays "x=2".
            Try
                If String.IsNullOrEmpty(s) Then
                    Return ""
                Else
                    Return " and " & s
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
    End Property
#End Region
End Class
End Namespace
