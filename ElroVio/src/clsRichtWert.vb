''' <summary>
''' Looks up one row by ID in the ArtikelRWP table of the shared article dataset and exposes its
''' description, VAT and net value. When no row matches, or the lookup fails, the properties return
''' an empty string or zero instead of raising an error.
''' </summary>
Public Class clsRichtWert
    ''' <summary>
    ''' Stays Nothing when no row matches; each property checks for this first.
    ''' </summary>
    Dim R As DataRow = Nothing
    Public Sub New(ByVal ID As Long)
        Try
            ' Builds the filter from the numeric ID, and only the first match is kept.
            Dim rws() As DataRow = Stg.cdArtikel.DataSet1.Tables("ArtikelRWP").Select("ID=" & ID.ToString)
            If (rws.Length > 0) Then R = rws(0)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    Public ReadOnly Property Bezeichnung() As String
        Get
            Try
                If (Not IsNothing(R)) Then
                    Return R("Bezeichnung").ToString
                Else
                    Return String.Empty
                End If
            Catch ex As Exception
                ' Reached, for example, when the row lacks the Bezeichnung column.
                Return "-Fehler-"
            End Try
        End Get
    End Property
    Public ReadOnly Property MWST() As Double
        Get
            Try
                If (Not IsNothing(R)) Then
                    ' Any failure inside the helper ends in the catch below and yields 0.
                    Return Fkts.get_DataRow_Double(R, "MWST")
                Else
                    Return 0.0
                End If
            Catch ex As Exception
                Return 0.0
            End Try
        End Get
    End Property
    Public ReadOnly Property Netto() As Double
        Get
            Try
                If (Not IsNothing(R)) Then
                    Return Fkts.get_DataRow_Double(R, "Netto")
                Else
                    Return 0.0
                End If
            Catch ex As Exception
                Return 0.0
            End Try
        End Get
    End Property
End Class
