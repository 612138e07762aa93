' Reads and sets the checked state of a toolbar state button; only the setter catches errors.
Imports Infragistics.Win.UltraWinToolbars
Namespace IGMisc
Public Module IGMiscModule
    Public Function ToolBarStateButtenChecked(ByVal e As StateButtonTool) As Boolean
        Return e.Checked
    End Function
    Public Sub ToolBarStateButtenSetValue(ByVal e As StateButtonTool, ByVal StateValue As Boolean)
        Try
            e.Checked = StateValue
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
End Module
End Namespace
