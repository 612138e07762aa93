' Right-aligns the comboMWST text and, once its grid layout is initialized, formats the MWST
' column of the first band as a right-aligned number with a percent mask; any error is shown
' through sdsMessage instead of propagating.
Imports SDSLC
Imports SDSLC.CvVars
Partial Public Class dlgEinstellungen
    Inherits System.Windows.Forms.Form

    Private Sub comboMWST_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles comboMWST.InitializeLayout
        Try

            comboMWST.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim colEnum As Infragistics.Win.UltraWinGrid.ColumnEnumerator
            Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn

            colEnum = e.Layout.Bands(0).Columns.GetEnumerator

            Do While colEnum.MoveNext
                col = colEnum.Current

                ' Keys are upper-cased before comparing, so "mwst" or "Mwst" also match.
                If col.Key.ToUpper = "MWST" Then
                    col.Format = "N"
                    ' The mask takes up to three integer and two decimal digits, so at most
                    ' 999.99, followed by a literal percent sign.
                    col.MaskInput = "nnn.nn %"
                    col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End If

            Loop

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
