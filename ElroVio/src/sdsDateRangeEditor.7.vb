Partial Class sdsDateRangeEditor

    ''' <summary>
    ''' Stellt die Statistik-Auswahl beim Öffnen auf den aktuellen Zeitraum: das Jahr des
    ''' Zeitraumendes, bei rollierender Auswahl die Spanne (ohne gewählte Spanne der aktuelle
    ''' Zeitraum), und zeigt die Seite der gewählten Auswahlart.
    ''' </summary>
    Private Sub UltraPopupControlStatistic_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UltraPopupControlStatistic.Opening
        Try
            If ZRSpan.DatumBis <> Nothing Then
                If ZRSpan.DatumBis.Year >= statisticYear.MinValue And ZRSpan.DatumBis.Year <= statisticYear.MaxValue Then statisticYear.Value = ZRSpan.DatumBis.Year
            End If
            If StatisticSpan.DatumBis = Nothing Then StatisticSpan = ZRSpan
            statisticRange.Text = StatisticSpan.yearRangeYearString
            If UltraTabStatisticSelector.Tabs.Count > 1 Then
                If StatistikSelection = 2 Then
                    UltraTabStatisticSelector.Tabs(1).Selected = True
                Else
                    UltraTabStatisticSelector.Tabs(0).Selected = True
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

End Class
