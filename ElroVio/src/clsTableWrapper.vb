''' <summary>
''' Hält eine geladene Tabelle und gibt sie als Tabelle oder Ansicht weiter.
''' </summary>
Public Class clsTableWrapper
    Private tbl As DataTable

    Public Sub New(ByVal t As DataTable)
        tbl = t
    End Sub

    Public ReadOnly Property Table() As DataTable
        Get
            Return tbl
        End Get
    End Property

    Public ReadOnly Property View() As DataView
        Get
            Return New DataView(tbl)
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            If IsNothing(tbl) Then Return 0
            Return tbl.Rows.Count
        End Get
    End Property
End Class
