''' <summary>
''' Eingabemasken für Telefonnummern (Spalten Schema, mdata). Die ersten vier Masken haben eine
''' Vorwahl mit variabler Anzahl Teilfelder (dlgWizzard setzt danach UseIntVorwahl).
''' </summary>
Public Class PhoneMaskTable
    Inherits DataTable

    Public Sub New(ByVal WithEmpty As Boolean)
        MyBase.New("PhoneMaskTable")
        Columns.Add("Schema", GetType(String))
        Columns.Add("mdata", GetType(String))
        If WithEmpty Then Rows.Add("(ohne)", "")
        Rows.Add("+49 (0xxx) xxxxxx", "+## (####) ########")
        Rows.Add("+49 xxxx xxxxxx", "+## #### ########")
        Rows.Add("0049 xxxx xxxxxx", "00## #### ########")
        Rows.Add("(0xxx) xxxxxx", "(#####) ########")
        Rows.Add("0xxx/xxxxxx", "#####/########")
        Rows.Add("0xxx-xxxxxx", "#####-########")
    End Sub
End Class
