''' <summary>
''' Die Liste der verfügbaren Auswertungen (Spalten ID, Bezeichnung, Beschreibung).
''' </summary>
Public Class clsStatistikList
    Inherits DataTable

    Public Sub New()
        MyBase.New("StatistikList")
        Columns.Add("ID", GetType(Integer))
        Columns.Add("Bezeichnung", GetType(String))
        Columns.Add("Beschreibung", GetType(String))
    End Sub

    Public Sub addStatistik(ByVal ID As Integer, ByVal Bezeichnung As String, Optional ByVal Beschreibung As String = "")
        Rows.Add(ID, Bezeichnung, Beschreibung)
    End Sub
End Class
