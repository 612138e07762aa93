''' <summary>
''' Namen der Tabellen in Stg.cdFaktura.DataSet1.
''' </summary>
Public Module tableNames
    Public Const KL As String = "KL"
    Public Const StmVorlagen As String = "StmVorlagen"
End Module
