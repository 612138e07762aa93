' Implements the Infragistics calc-engine value converter for a grid. A formula result going back
' into a cell becomes the row's "KID" cell text, followed by the result in parentheses on a new
' line when that result is not empty. Cell values going into the engine are wrapped unchanged.
Namespace priveVio.sdsAdressen
Public Class GridConverterAP
    Implements Infragistics.Win.CalcEngine.IFormulaValueConverter

    Private Function ConvertFromUltraCalcValue(ByVal formulaResult As Infragistics.Win.CalcEngine.UltraCalcValue, ByVal context As Object) As Object Implements Infragistics.Win.CalcEngine.IFormulaValueConverter.ConvertFromUltraCalcValue
        Dim GL As Infragistics.Win.UltraWinGrid.UltraGridCell
        Dim STG As String
        Try
            GL = CType(context, Infragistics.Win.UltraWinGrid.UltraGridCell)
            STG = formulaResult.Value.ToString
            ' An empty formula result shows only the KID text, with no empty parentheses.
            If STG = "" Then Return New Infragistics.Win.CalcEngine.UltraCalcValue(GL.Row.Cells.Item("KID").Text.ToString)
            Return New Infragistics.Win.CalcEngine.UltraCalcValue(GL.Row.Cells.Item("KID").Text.ToString & vbNewLine & "(" & STG & ")")
        Catch ex As Exception
            Return "-Fehler-"
        End Try
    End Function

    Private Function ConvertToUltraCalcValue(ByVal [cellValue] As Object, ByVal context As Object) As Infragistics.Win.CalcEngine.UltraCalcValue Implements Infragistics.Win.CalcEngine.IFormulaValueConverter.ConvertToUltraCalcValue
        Try
            Return New Infragistics.Win.CalcEngine.UltraCalcValue([cellValue])
        Catch ex As Exception
            Return New Infragistics.Win.CalcEngine.UltraCalcValue("-Fehler-")
        End Try
    End Function
End Class
End Namespace
