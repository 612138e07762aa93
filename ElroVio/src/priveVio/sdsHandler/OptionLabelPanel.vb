' Turns a panel of UltraLabels into a single-choice selector: each label's Tag holds its integer
' value, the selected label wears the checked appearance and the others wear the normal one. The
' constructor takes both appearance pairs from the labels themselves and routes every label's
' Click to one handler. That handler, like the ValueInteger setter, restyles all labels and raises
' Value_Changed when the value really changes, while LabelButton_Clicked fires on every click.
Namespace priveVio.sdsHandler
    Public Class OptionLabelPanel
        Private ValueInt As Integer = 0
        Private AppNormal As Infragistics.Win.Appearance
        Private AppHot As Infragistics.Win.Appearance
        Private AppChecked As New Infragistics.Win.Appearance
        Private AppCheckedHot As New Infragistics.Win.Appearance
        Private Pan As Windows.Forms.Panel
        Public Sub New(ByVal LabelContainer As System.Windows.Forms.Panel, Optional ByVal StartInt As Integer = 0)
            Try
                Pan = LabelContainer
                ValueInt = StartInt
                ' Every child of the panel is cast to UltraLabel; any other control throws, is
                ' reported, and leaves the remaining labels unwired.
                For Each l As Infragistics.Win.Misc.UltraLabel In LabelContainer.Controls
                    l.UseAppStyling = False
                    ' The label whose Tag equals StartInt supplies the checked look, and the first
                    ' other label supplies the normal look. If no Tag matches, the checked look
                    ' stays a blank Appearance; if there is no other label, AppNormal stays
                    ' Nothing.
                    If l.Tag = StartInt Then
                        AppChecked = l.Appearance.Clone
                        AppCheckedHot = l.HotTrackAppearance.Clone
                    Else
                        If IsNothing(AppNormal) = True Then
                            AppNormal = New Infragistics.Win.Appearance
                            AppNormal = l.Appearance.Clone
                            AppHot = New Infragistics.Win.Appearance
                            AppHot = l.HotTrackAppearance.Clone
                        End If

                    End If

                    AddHandler l.Click, AddressOf Me.UltraLabel_Click
                Next
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Option Labels")
            End Try
        End Sub
        Private Sub UltraLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            Try
                Dim laCh As Infragistics.Win.Misc.UltraLabel = sender
                ' Clicking the already selected label restyles nothing and raises no
                ' Value_Changed, but LabelButton_Clicked still fires. Example with Tags 0, 1 and 2
                ' and value 0: clicking Tag 2 sets the value to 2, styles that label checked and
                ' labels 0 and 1 normal, then raises Value_Changed(2, its text).
                If laCh.Tag <> ValueInt Then
                    ValueInt = laCh.Tag
                    For Each l As Infragistics.Win.Misc.UltraLabel In Pan.Controls
                        If l Is laCh Then
                            l.Appearance = AppChecked
                            l.HotTrackAppearance = AppCheckedHot
                        Else
                            l.Appearance = AppNormal
                            l.HotTrackAppearance = AppHot
                        End If
                    Next

                    RaiseEvent Value_Changed(ValueInt, laCh.Text.ToString)
                End If

                RaiseEvent LabelButton_Clicked(sender)

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Option Labels")
            End Try
        End Sub
        Public Property ValueInteger As Integer
            Get
                Return ValueInt
            End Get
            Set(ByVal value As Integer)
                Try
                    If value <> ValueInt Then
                        ValueInt = value
                        For Each l As Infragistics.Win.Misc.UltraLabel In Pan.Controls
                            ' The event is raised inside the loop for each label whose Tag equals
                            ' the new value. If no Tag matches, the value still changes, every
                            ' label is styled normal, and no event is raised.
                            If l.Tag = value Then
                                l.Appearance = AppChecked
                                l.HotTrackAppearance = AppCheckedHot
                                RaiseEvent Value_Changed(ValueInt, l.Text.ToString)
                            Else
                                l.Appearance = AppNormal
                                l.HotTrackAppearance = AppHot
                            End If
                        Next
                    End If
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Option Labels")
                End Try
            End Set
        End Property
        Public Event Value_Changed(ByVal newValue As Integer, ByVal newText As String)
        Public Event LabelButton_Clicked(ByVal sender As Infragistics.Win.Misc.UltraLabel)

    End Class
End Namespace
