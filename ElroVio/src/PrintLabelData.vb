''' <summary>
''' Die Texte der Etiketten für den Etikettendruck (Spalte LabelText, eine Zeile je Etikett).
''' </summary>
Public Class PrintLabelData
    Inherits DataTable

    Public Sub New()
        MyBase.New("PrintLabelData")
        Columns.Add("LabelText", GetType(String))
    End Sub

    Public Sub addPlainText(ByVal Text As String)
        Rows.Add(Text)
    End Sub
End Class
