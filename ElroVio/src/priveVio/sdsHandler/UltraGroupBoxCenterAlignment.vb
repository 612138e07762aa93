' Keeps a group box's children horizontally centered by widening its left content padding, both on
' construction and on every Resize.
Namespace priveVio.sdsHandler
    Public Class UltraGroupBoxCenterAlignment
        Dim cl As Long = 0
        Dim minL As Long = 0
        Public Sub New(ByVal GroupBx As Infragistics.Win.Misc.UltraGroupBox)
            Try
                For Each c As System.Windows.Forms.Control In GroupBx.Controls
                    ' Child widths are summed only once, here, so controls added or resized later
                    ' are not counted.
                    cl += c.Width
                Next
                minL = GroupBx.ContentPadding.Left
                cl += GroupBx.ContentPadding.Right
                performCenterAlignment(GroupBx)
                AddHandler GroupBx.Resize, AddressOf UltraGroupBox1_Resize
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Layout mittig anordnen")
            End Try
        End Sub

        Private Sub UltraGroupBox1_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
            Try
                performCenterAlignment(sender)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Layout mittig anordnen")
            End Try
        End Sub
        Private Sub performCenterAlignment(ByVal e As Infragistics.Win.Misc.UltraGroupBox)
            Try

                ' Example: a width of 500 and a cl of 260 (children of 100 and 150 plus a right
                ' padding of 10) give a diff of 120. When the half-gap falls below the original
                ' left padding, the last value set is kept.
                Dim diff As Long = (e.Width - cl) / 2.0
                If diff >= minL Then
                    e.ContentPadding.Left = diff
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Layout mittig anordnen")
            End Try
        End Sub
    End Class
End Namespace
