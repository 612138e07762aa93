' Drives the interactive parts of a date-range picker control: a seven-entry scrolling list of
' ranges, quarter buttons, a free from/to range, and a statistic selector offering a year or a
' rolling year. Scrolling shifts the shared collZR list by one entry at either end, and
' readRangeLabels rewrites the seven texts. Timer handlers repeat a scroll step while a button is
' held, sharing doScroll and goForward. Each selection path sets typZR, updates a span or calls
' gotoDateRange, and closes its popup; the quarter, free and rolling-year paths also raise
' DateRangeChanged with the chosen span. Every handler catches exceptions and shows only the
' message through Stg.sdsMessage.
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinScrollBar
Imports Infragistics.Win.UltraWinTabControl
Imports System.ComponentModel.Design
Imports System.Drawing.Design
Partial Public Class sdsDateRangeEditor
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Copies the seven entries of collZR, in order, into the Text of r0 through r6. The
    ''' rolling-year type uses yearRangeYearString and every other type uses longRangeString. collZR
    ''' must hold at least seven entries; otherwise the index throws partway, the texts already
    ''' written stay, and only the message is shown.
    ''' </summary>
    Private Sub readRangeLabels()
        
        Try

            If typZR = TypeDateRange.rollJahr Then
                r0.Text = collZR(0).yearRangeYearString
                r1.Text = collZR(1).yearRangeYearString
                r2.Text = collZR(2).yearRangeYearString
                r3.Text = collZR(3).yearRangeYearString
                r4.Text = collZR(4).yearRangeYearString
                r5.Text = collZR(5).yearRangeYearString
                r6.Text = collZR(6).yearRangeYearString
            Else
                r0.Text = collZR(0).longRangeString
                r1.Text = collZR(1).longRangeString
                r2.Text = collZR(2).longRangeString
                r3.Text = collZR(3).longRangeString
                r4.Text = collZR(4).longRangeString
                r5.Text = collZR(5).longRangeString
                r6.Text = collZR(6).longRangeString

            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Slides the seven-entry window by one step. Forward builds a new span from entry 0, inserts
    ''' it at the front and drops entry 6. Backward builds one from entry 6, appends it and drops
    ''' entry 0. The step is one rolling year for rollJahr; otherwise RangeValue, as set by the
    ''' DateRangeType setter, is passed to getNextSpan.
    ''' </summary>
    Private Sub movedateRangeCollection()
        ' zeigt einen Monat weiter in Collection

        Try
            Dim mmoNew As sdsDateRange = Nothing

            If goForward Then ' eine Zeile vorwaerts
                If DateRangeType = TypeDateRange.rollJahr Then
                    mmoNew = collZR(0).getNextRollYearSpan(1)
                Else
                    mmoNew = collZR(0).getNextSpan(RangeValue)
                End If

                ' The step happens only if the new span stays inside mYear's year limits. With
                ' MaxValue 2030 and a new DatumBis in 2031, the list and texts stay unchanged, so
                ' holding the button at the edge does nothing.
                If mmoNew.DatumBis.Year <= mYear.MaxValue Then
                    ' Removing before inserting keeps the count at seven, and index 6 still refers
                    ' to the old last entry.
                    collZR.RemoveAt(6)
                    collZR.Insert(0, mmoNew)
                    readRangeLabels()
                End If
            Else ' eine Zeile rueckwaerts
                If DateRangeType = TypeDateRange.rollJahr Then
                    mmoNew = collZR(6).getNextRollYearSpan(-1)
                Else
                    mmoNew = collZR(6).getNextSpan(-RangeValue)
                End If

                If mmoNew.DatumVon.Year >= mYear.MinValue Then
                    ' After Add the list briefly holds eight entries; removing index 0 brings it
                    ' back to seven.
                    collZR.Add(mmoNew)
                    collZR.RemoveAt(0)
                    readRangeLabels()
                End If
            End If
            ' Resets the panel to a fixed size after every step, whether or not the list moved.
            UltraPanelRange.Size = New Size(364, 162)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' The first tick with doScroll at 0 only counts up, and every later tick moves the list one
    ''' step. doScroll is shared with statisticTimer_Tick, and statisticCMD_MouseUp resets it to 0.
    ''' </summary>
    Private Sub mRangeTimer_Tick( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) _
                Handles mRangeTimer.Tick
        Try
            ' bis zur zweiten wiederholung halten
            If doScroll = 0 Then
                doScroll += 1
            Else
                movedateRangeCollection()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves four buttons. The sender's Tag chooses the quarter, which is passed
    ''' together with mYear.Value to getQuarterSpan. typZR is written directly rather than through
    ''' DateRangeType, so the setter's hot-tracking and panel refresh do not run here. RangeValue 3
    ''' matches what that setter would assign for Quartal.
    ''' </summary>
    Private Sub cmdQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles Q1.Click, Q2.Click, Q3.Click, Q4.Click
        Try
            typZR = TypeDateRange.Quartal
            RangeValue = 3

            ' Implicit conversion from Object; a sender of another type throws and ends in the
            ' Catch block.
            Dim btn As Infragistics.Win.Misc.UltraButton = sender
            ZRSpan = ZRSpan.getQuarterSpan(mYear.Value, btn.Tag)

            readDateRange()
            UltraPopupControlSelector.Close()
            ' The display is refreshed and the popup closed before the event is raised, so
            ' subscribers see the selector already gone.
            Dim ea As New sdsDateRangeEventArgs
            ea.DateSpan = ZRSpan
            RaiseEvent DateRangeChanged(ea)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub




    Private Sub cmdFreeOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles cmdFreeOK.Click
        Try
            SelectFreeRange()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the OK button and by Enter in either editor. When the from date is later than the
    ''' to date, the two are swapped into FreeSpan and written back to the editors. For example,
    ''' from the 20th to the 10th becomes the 10th to the 20th. The caption then takes
    ''' FreeSpan.completeRangeString and the event carries FreeSpan.
    ''' </summary>
    Private Sub SelectFreeRange()
        Try
            typZR = TypeDateRange.byDatum
            If UltraDateTimeVon.Value > UltraDateTimeBis.Value Then
                ' Vertauschung
                FreeSpan.DatumVon = UltraDateTimeBis.Value
                FreeSpan.DatumBis = UltraDateTimeVon.Value
                ' und Editoren updaten
                UltraDateTimeBis.Value = FreeSpan.DatumBis
                UltraDateTimeVon.Value = FreeSpan.DatumVon
                ' Only the swap branch rebuilds the label here; in the other branch it already
                ' matches the editors through the ValueChanged handlers.
                ReadFreeSpanLabel()
            Else
                FreeSpan.DatumVon = UltraDateTimeVon.Value
                FreeSpan.DatumBis = UltraDateTimeBis.Value
            End If
            UltraPopupControlSelector.Close()
            Dim ea As New sdsDateRangeEventArgs
            ea.DateSpan = FreeSpan
            DateRangeCaption.Text = FreeSpan.completeRangeString

            RaiseEvent DateRangeChanged(ea)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the label as weekday name, then "dd. MMMM yyyy", for each editor, joined by " - ".
    ''' VB's Format uses the current culture, so weekday and month names follow it.
    ''' </summary>
    Private Sub ReadFreeSpanLabel()
        Try
            LabelFreeRange.Text = Format(UltraDateTimeVon.Value, "dddd") & " " & _
                    Format(UltraDateTimeVon.Value, "dd. MMMM yyyy") & " - " & _
                    Format(UltraDateTimeBis.Value, "dddd") & " " & _
                    Format(UltraDateTimeBis.Value, "dd. MMMM yyyy")

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The label follows the from editor only during user editing and only while the typed date is
    ''' valid, so partial input leaves the last valid text. Writes made outside edit mode do not
    ''' reach this update, which is why the swap branch in SelectFreeRange calls ReadFreeSpanLabel
    ''' itself.
    ''' </summary>
    Private Sub UltraDateTimeVon_ValueChanged( _
          ByVal sender As Object, ByVal e As System.EventArgs) _
          Handles UltraDateTimeVon.ValueChanged

        Try
            With UltraDateTimeVon
                If Not .IsInEditMode Then Exit Sub
                If Not .IsDateValid Then Exit Sub

                ReadFreeSpanLabel()
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handles KeyDown for both editors; Enter confirms the free range the
    ''' same way the OK button does.
    ''' </summary>
    Private Sub UltraDateTimeBis_KeyDown(ByVal sender As Object, _
                ByVal e As System.Windows.Forms.KeyEventArgs) _
                Handles UltraDateTimeVon.KeyDown, UltraDateTimeBis.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelectFreeRange()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as the from editor: the label is rebuilt only while the user edits a valid date.
    ''' </summary>
    Private Sub UltraDateTimeBis_ValueChanged(ByVal sender As Object, _
                ByVal e As System.EventArgs) _
                Handles UltraDateTimeBis.ValueChanged
        Try
            With UltraDateTimeBis
                If Not .IsInEditMode Then Exit Sub
                If Not .IsDateValid Then Exit Sub

                ReadFreeSpanLabel()
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdStatisticOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles cmdStatisticOK.Click
        Try
            SelectStatisticRange()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Reacts only to tools in category "opt1". The tool's Tag becomes StatistikSelection (0, 1 or
    ''' 2 in SelectStatisticRange). Value 2 selects the second tab and any other value selects the
    ''' first.
    ''' </summary>
    Private Sub UltraToolbarsManager2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
            Handles UltraToolbarsManager2.ToolClick
        Try
            If e.Tool.SharedProps.Category = "opt1" Then
                StatistikSelection = e.Tool.SharedProps.Tag
                If UltraTabStatisticSelector.Tabs.Count > 0 Then
                    If StatistikSelection = 2 Then
                        UltraTabStatisticSelector.Tabs(1).Selected = True
                    Else
                        UltraTabStatisticSelector.Tabs(0).Selected = True
                    End If
                End If
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Selection 2 copies StatisticSpan into ZRSpan as a rolling year, redisplays it and raises the
    ''' event. Selection 0 lists year months and any other value lists year quarters, both switching
    ''' to the Jahr type through gotoDateRange. The popup is closed after either path; if something
    ''' throws first, it stays open.
    ''' </summary>
    Private Sub SelectStatisticRange()

        Try
            If StatistikSelection = 2 Then
                'Rollierend
                typZR = TypeDateRange.rollJahr
                ZRSpan.DatumVon = StatisticSpan.DatumVon
                ZRSpan.DatumBis = StatisticSpan.DatumBis
                readDateRange()

                Dim ea As New sdsDateRangeEventArgs
                ea.DateSpan = ZRSpan
                RaiseEvent DateRangeChanged(ea)
            Else
                ' Listung nach Jahres-Monaten
                If StatistikSelection = 0 Then
                    StatisticSequence = TypeStatisticSequence.YearMonths
                Else
                    StatisticSequence = TypeStatisticSequence.YearQuarters
                End If

                typZR = TypeDateRange.Jahr
                ' The chosen statistic year is passed as its last day, 31 December.
                gotoDateRange(New Date(statisticYear.Value, 12, 31))


            End If
            UltraPopupControlStatistic.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' In rolling mode this moves StatisticSpan back one rolling year and shows its text. Otherwise
    ''' it lowers statisticYear by one, stopping at MinValue.
    ''' </summary>
    Private Sub statisticPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles statisticPrev.Click
        Try
            If StatistikSelection = 2 Then
                ' Rollierend
                StatisticSpan = StatisticSpan.getNextRollYearSpan(-1)
                statisticRange.Text = StatisticSpan.yearRangeYearString
            Else
                If statisticYear.Value > statisticYear.MinValue Then statisticYear.Value -= 1
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' A double click on either statistic editor confirms the selection, like the OK button.
    ''' </summary>
    Private Sub statisticEditor_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles statisticRange.DoubleClick, statisticYear.DoubleClick
        Try
            SelectStatisticRange()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in either statistic editor confirms the selection.
    ''' </summary>
    Private Sub statisticEditor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
                Handles statisticRange.KeyDown, statisticYear.KeyDown
        Try

            ' Select Range
            If e.KeyCode = Keys.Enter Then
                SelectStatisticRange()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A positive wheel delta raises the year and a negative or zero delta lowers it, each within
    ''' the editor's limits.
    ''' </summary>
    Private Sub statisticYear_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                Handles statisticYear.MouseWheel
        Try
            If e.Delta > 0 Then
                If statisticYear.Value < statisticYear.MaxValue Then statisticYear.Value += 1
            Else
                If statisticYear.Value > statisticYear.MinValue Then statisticYear.Value -= 1
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The direction is the reverse of statisticYear: wheeling down (negative Delta) moves forward
    ''' one rolling year. SelectAll keeps the new text highlighted.
    ''' </summary>
    Private Sub statisticRange_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                    Handles statisticRange.MouseWheel
        Try
            If e.Delta < 0 Then
                StatisticSpan = StatisticSpan.getNextRollYearSpan(1)
            Else
                StatisticSpan = StatisticSpan.getNextRollYearSpan(-1)
            End If
            statisticRange.Text = StatisticSpan.yearRangeYearString
            statisticRange.SelectAll()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of statisticPrev_Click: one rolling year forward, or the year up by one, stopping at
    ''' MaxValue.
    ''' </summary>
    Private Sub statisticNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles statisticNext.Click
        Try
            If StatistikSelection = 2 Then
                ' Rollierend
                StatisticSpan = StatisticSpan.getNextRollYearSpan(1)
                statisticRange.Text = StatisticSpan.yearRangeYearString
            Else
                If statisticYear.Value < statisticYear.MaxValue Then statisticYear.Value += 1
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The direction comes from whether the sender is statisticNext, and the repeat timer starts.
    ''' The Click event still gives the first step. Because the first tick only counts, a press
    ''' shorter than two timer intervals moves exactly once.
    ''' </summary>
    Private Sub statisticCMD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                Handles statisticNext.MouseDown, statisticPrev.MouseDown
        Try
            With statisticTimer
                goForward = (sender Is statisticNext)
                .Enabled = True
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stops repeating and resets doScroll, so the next press again waits one idle tick.
    ''' </summary>
    Private Sub statisticCMD_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                Handles statisticNext.MouseUp, statisticPrev.MouseUp
        Try
            statisticTimer.Enabled = False
            doScroll = 0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the Prev/Next step on every tick after the first. It uses goForward from MouseDown
    ''' and follows the same rolling or year rule as the Click handlers, including the year limits.
    ''' </summary>
    Private Sub statisticTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles statisticTimer.Tick
        Try
            If doScroll = 0 Then
                doScroll += 1
            Else

                If StatistikSelection = 2 Then
                    If Not goForward Then
                        ' Rollierend
                        StatisticSpan = StatisticSpan.getNextRollYearSpan(-1)
                    Else
                        StatisticSpan = StatisticSpan.getNextRollYearSpan(1)
                    End If

                    statisticRange.Text = StatisticSpan.yearRangeYearString

                Else
                    If Not goForward Then

                        If statisticYear.Value > statisticYear.MinValue Then statisticYear.Value -= 1
                    Else
                        If statisticYear.Value < statisticYear.MaxValue Then statisticYear.Value += 1
                    End If

                End If
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub


#Region "Designer Properties"

    ''' <summary>
    ''' Hidden from the designer property grid. The setter stores keyStatistik and redisplays the
    ''' range at once.
    ''' </summary>
    <Browsable(False)> Public Property UseStatisticSequence() As Boolean
        Get
            Return keyStatistik
        End Get
        Set(ByVal value As Boolean)
            Try
                keyStatistik = value
                readDateRange()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' The setter maps the type to the scroll step RangeValue: Monat 1, Quartal 3, rollJahr 60, and
    ''' any other type 12. byDatum instead shows a placeholder caption, opens the drop-down and
    ''' leaves RangeValue unchanged. Hot tracking is off for Jahr, rollJahr and Quartal. Panels are
    ''' refreshed for every type. The getter falls back to Monat if reading fails.
    ''' </summary>
    Public Property DateRangeType() As TypeDateRange
        Get
            Try
                Return typZR
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return TypeDateRange.Monat
            End Try
        End Get
        Set(ByVal value As TypeDateRange)
            Try

                typZR = value


                If value = TypeDateRange.byDatum Then
                    ' Freie Spanne
                    DateRangeCaption.Text = "... von - bis ..."
                    showDropDownSelector()
                Else
                    If value = TypeDateRange.Monat Then
                        RangeValue = 1
                    ElseIf value = TypeDateRange.rollJahr Then
                        RangeValue = 60
                    ElseIf value = TypeDateRange.Quartal Then
                        RangeValue = 3
                    Else
                        RangeValue = 12
                    End If

                    If value = TypeDateRange.Jahr Or value = TypeDateRange.rollJahr Or value = TypeDateRange.Quartal Then
                        DateRangeCaption.UseHotTracking = DefaultableBoolean.False
                    Else
                        DateRangeCaption.UseHotTracking = DefaultableBoolean.True
                    End If

                    refreshDateRange()

                End If

                RefreshRangeSelectorPanels()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try

        End Set


    End Property

    ''' <summary>
    ''' This and the next three properties forward a flag to SupportedRangeTypes and rebuild the
    ''' toolbar so it reflects the allowed range types.
    ''' </summary>
    Public Property SupportYear() As Boolean
        Get
            Return SupportedRangeTypes.SupportYear
        End Get
        Set(ByVal value As Boolean)
            Try
                SupportedRangeTypes.SupportYear = value
                RefreshToolBar()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try

        End Set
    End Property
    Public Property SupportMonth() As Boolean
        Get
            Return SupportedRangeTypes.SupportMonth
        End Get
        Set(ByVal value As Boolean)
            Try
                SupportedRangeTypes.SupportMonth = value
                RefreshToolBar()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try

        End Set
    End Property
    Public Property SupportQuarter() As Boolean
        Get
            Return SupportedRangeTypes.SupportQuarter
        End Get
        Set(ByVal value As Boolean)
            Try
                SupportedRangeTypes.SupportQuarter = value
                RefreshToolBar()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try

        End Set
    End Property

    Public Property SupportFreeRange() As Boolean
        Get
            Return SupportedRangeTypes.SupportFreeRange
        End Get
        Set(ByVal value As Boolean)
            Try
                SupportedRangeTypes.SupportFreeRange = value
                RefreshToolBar()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Stored as ToolBarIndex: True becomes 1 and False becomes 0; the getter reports True for any
    ''' nonzero index. Unlike the other properties it has no Try, so an error in RefreshToolBar
    ''' reaches the caller.
    ''' </summary>
    Public Property ToolBarUseDropDown() As Boolean

        Get
            If ToolBarIndex = 0 Then Return False
            Return True
        End Get


        Set(ByVal value As Boolean)

            If value = True Then
                ToolBarIndex = 1
            Else
                ToolBarIndex = 0
            End If

            RefreshToolBar()
        End Set

    End Property

    ''' <summary>
    ''' The setter sizes both the caption and cmdWheel, while the getter reads only the caption and
    ''' returns 8.25 if that read fails.
    ''' </summary>
    Public Property CaptionFontSize() As Single

        Get
            Try
                Return DateRangeCaption.Appearance.FontData.SizeInPoints

            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return 8.25
            End Try
        End Get
        Set(ByVal value As Single)
            Try
                DateRangeCaption.Appearance.FontData.SizeInPoints = value
                cmdWheel.Appearance.FontData.SizeInPoints = value

            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property

#End Region

End Class
