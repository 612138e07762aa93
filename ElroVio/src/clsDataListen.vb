''' <summary>
''' Die Listen der Auswertungen: lädt eine Liste (SQL) unter einem Tabellennamen und gibt sie als
''' Ansicht zurück.
''' </summary>
Public Class clsDataListen
    Inherits clsDataOperator

    Public Function Liste(ByVal TableName As String, ByVal strSQL As String, ByVal ParamArray values() As Object) As DataView
        If values.Length > 0 Then
            modFaktura.fillParam(DataSet1, TableName, strSQL, values)
        ElseIf Not loadDaten(TableName, strSQL) Then
            Return Nothing
        End If
        Return New DataView(DataSet1.Tables(TableName))
    End Function

    Public ReadOnly Property Tabelle(ByVal TableName As String) As DataTable
        Get
            If DataSet1.Tables.Contains(TableName) Then Return DataSet1.Tables(TableName)
            Return Nothing
        End Get
    End Property
End Class
