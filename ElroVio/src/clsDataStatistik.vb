''' <summary>
''' Die Daten einer Auswertung: lädt die Abfrage unter dem Namen "Statistik" und meldet das Ende
''' des Ladens (DataLoaded).
''' </summary>
Public Class clsDataStatistik
    Inherits clsDataOperator

    Public Const TableName As String = "Statistik"

    Public Event DataLoaded(ByVal sender As Object, ByVal e As EventArgs)

    Public Function loadStatistik(ByVal strSQL As String) As Boolean
        Dim ok As Boolean = loadDaten(TableName, strSQL)
        If ok Then RaiseEvent DataLoaded(Me, EventArgs.Empty)
        Return ok
    End Function

    Public ReadOnly Property Tabelle() As DataTable
        Get
            If DataSet1.Tables.Contains(TableName) Then Return DataSet1.Tables(TableName)
            Return Nothing
        End Get
    End Property
End Class
