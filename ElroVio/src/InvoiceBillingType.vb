''' <summary>
''' Die Rechnungsarten (typeInvoice) als Tabelle für Combos (Spalten id, Bezeichnung; R.keyB).
''' Mit StatisticData kommen Einträge für die Auswertung dazu (alle, nur Abschläge).
''' </summary>
Public Class InvoiceBillingType
    Inherits DataTable

    Public Sub New(ByVal StatisticData As Boolean)
        MyBase.New("InvoiceBillingType")
        Columns.Add("id", GetType(Integer))
        Columns.Add("Bezeichnung", GetType(String))
        Rows.Add(typeInvoice.Rechnung, "Rechnung")
        Rows.Add(typeInvoice.Abschlagsrechnung, "Abschlagsrechnung")
        Rows.Add(typeInvoice.Schlussrechnung, "Schlussrechnung")
        Rows.Add(typeInvoice.Vorausrechnung, "Vorausrechnung")
        Rows.Add(typeInvoice.AbschlagsrechnungPauschal, "Abschlagsrechnung pauschal")
        Rows.Add(typeInvoice.AbschlagsrechnungProgressiv, "Abschlagsrechnung progressiv")
        Rows.Add(typeInvoice.Teilrechnung, "Teilrechnung")
        If StatisticData Then
            Rows.Add(-1, "Alle Rechnungsarten")
        End If
    End Sub
End Class
