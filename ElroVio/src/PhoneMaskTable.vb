''' <summary>
''' Eingabemasken für Telefonnummern (Spalten Schema, mdata). Jede Maske endet auf die Durchwahl " - ####" (sdsProxyPhones
''' nimmt für Mobilnummern die Maske ohne ihre letzten 7 Zeichen und speichert ohne leeres " - "). Die ersten vier Masken
''' beginnen mit den 4 Stellen der internationalen Vorwahl und 2 festen Zeichen (dlgWizzard setzt für sie UseIntVorwahl,
''' sdsProxyPhones trägt die Vorwahl ein und setzt die Einfügemarke auf Stelle 6); sie unterscheiden sich in der Länge der Ortsvorwahl.
''' </summary>
Public Class PhoneMaskTable
    Inherits DataTable

    Public Sub New(ByVal WithEmpty As Boolean)
        MyBase.New("PhoneMaskTable")
        Columns.Add("Schema", GetType(String))
        Columns.Add("mdata", GetType(String))
        If WithEmpty Then Rows.Add("(ohne)", "")
        Rows.Add("0049 (xx) xxxxxxxx - xx", "#### (##) ######## - ####")
        Rows.Add("0049 (xxx) xxxxxxx - xx", "#### (###) ######## - ####")
        Rows.Add("0049 (xxxx) xxxxxx - xx", "#### (####) ######## - ####")
        Rows.Add("0049 (xxxxx) xxxxx - xx", "#### (#####) ######## - ####")
        Rows.Add("(0xxx) xxxxxx - xx", "(####) ######## - ####")
        Rows.Add("0xxx/xxxxxx - xx", "####/######## - ####")
    End Sub
End Class
