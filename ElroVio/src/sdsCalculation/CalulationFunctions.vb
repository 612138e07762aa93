' Small numeric helpers for megabyte display and filter expressions.
Imports ElroVio.sdsExceptions
Namespace sdsCalculation
Public Module CalulationFunctions

#Region "Calculation Bytes"
    ' Umwandlung der Byte in Megabyte
    Function ToMegaByte(ByVal ByteLength As Long _
                        , Optional ByVal RoundTo As Integer = 1) As Double
        Try
            ' Divides by 1,048,576; 1,500,000 bytes gives 1.43..., rounded to one decimal 1.4.
            Return Math.Round(ByteLength / 1024 ^ 2, RoundTo)
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return 0
        End Try
    End Function
#End Region

#Region "Filterausdruck"
    Function DoubleToFilterExpression(d As Double) As String
        Try
            ' Under a comma culture 2.5 prints as 2,5; the dot makes it usable in a DataTable
            ' filter.
            Return d.ToString.Replace(",", ".")
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
#End Region

End Module
End Namespace
