' Colours a grid column's text red when a cell value is below zero. It uses a value-based
' appearance built from a copy of the column's cell appearance.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace IGGrid
Public Module ModIGGrid
    Public Sub ValueBasedAppearanceNegativeRed(ByVal col As Infragistics.Win.UltraWinGrid.UltraGridColumn)
        Try
            Dim mVApp As New Infragistics.Win.ConditionValueAppearance
            Dim app As New Infragistics.Win.Appearance
            With col
                ' Cloning keeps the column's other appearance settings and leaves the original
                ' CellAppearance unchanged.
                app = .CellAppearance.Clone
                app.ForeColor = Color.Red
                ' Strictly less than 0: a value of -5 is red, while 0 and positive values keep the
                ' normal appearance.
                mVApp.Add(New OperatorCondition(ConditionOperator.LessThan, 0), app)
                .ValueBasedAppearance = mVApp
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Module
End Namespace
