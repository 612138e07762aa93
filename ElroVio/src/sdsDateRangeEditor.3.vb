' Handles user interaction for a date-range picker control. Toolbar tools and a next button change
' which range selector is active. A wheel popup lets the mouse wheel step a preview span
' (wheelSpan), which is committed with Enter or OK. A year/month popup picks a year or a single
' month, and a range popup lists seven consecutive spans. The committed span ZRSpan is shared by
' all these paths, together with typZR, RangeValue, collZR and the goForward/doScroll flags used
' by both auto-repeat timers. Each committing path sets ZRSpan, calls readDateRange, closes its
' popup and raises DateRangeChanged with ZRSpan, and every handler shows its exceptions through
' Stg.sdsMessage instead of rethrowing them.
Imports System.Collections.ObjectModel

Partial Public Class sdsDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised with an sdsDateRangeEventArgs whose DateSpan is ZRSpan, after the wheel, year, month,
    ''' range-label or now paths commit a new span.
    ''' </summary>
    Public Event DateRangeChanged As DateRangeChangedEventHandler

    Private Sub cmdMenuNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMenuNext.Click
        Try
            ' SupportedRangeTypes decides which type follows the current one; panels and the
            ' dropdown caption are then redrawn so both show the new selector.
            ActiveRangeSelector = SupportedRangeTypes.NextSupportedType(ActiveRangeSelector)

            RefreshRangeSelectorPanels()
            RefreshToolBarDropDownCaption()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Zeitraumnavigator")
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try
            ' The tool category picks the behaviour: "select" only redraws the panels, while
            ' "selectp" also updates the dropdown caption. The Tag must hold a TypeDateRange, and
            ' a Tag that cannot be converted throws into the catch.
            Select Case e.Tool.SharedProps.Category
                Case "select" 'small Panels
                    ActiveRangeSelector = CType(e.Tool.SharedProps.Tag, TypeDateRange)
                    RefreshRangeSelectorPanels()

                Case "selectp" 'Panel Tools
                    ActiveRangeSelector = CType(e.Tool.SharedProps.Tag, TypeDateRange)
                    RefreshRangeSelectorPanels()
                    RefreshToolBarDropDownCaption()

            End Select
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Zeitraumnavigator")
        End Try
    End Sub

    Private Sub UltraToolbarsManager_BeforeDisplayCustomizeDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager2.BeforeDisplayCustomizeDialog, UltraToolbarsManager1.BeforeDisplayCustomizeDialog
        Try
            ' Cancelling here stops the customize dialog from opening for both toolbar managers,
            ' since this one handler serves both.
            e.Cancel = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdWheel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdWheel.KeyDown
        Try
            ' Enter commits the preview by copying its two dates into ZRSpan. readDateRange runs
            ' before the event, and the popup is closed before DateRangeChanged is raised.
            If e.KeyCode = Keys.Enter Then
                With Me
                    .ZRSpan.DatumVon = .wheelSpan.DatumVon
                    .ZRSpan.DatumBis = .wheelSpan.DatumBis
                    .readDateRange()

                    Dim myEvent As New sdsDateRangeEventArgs

                    myEvent.DateSpan = .ZRSpan
                    .UltraPopupControlWheel.Close()

                    RaiseEvent DateRangeChanged(myEvent)

                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdWheel_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdWheel.MouseWheel
        Try
            ' A negative Delta (wheel down) moves the preview forward by RangeValue, and wheel up
            ' moves it back by the same amount. For example, with RangeValue 1 one notch down
            ' calls getNextSpan(1). ZRSpan is not touched until the preview is confirmed.
            If e.Delta < 0 Then
                wheelSpan = wheelSpan.getNextSpan(CInt(RangeValue))
            Else
                wheelSpan = wheelSpan.getNextSpan(CInt(0 - RangeValue))
            End If

            ' Only Monat and rollMonat rewrite the editor text. With other types wheelSpan still
            ' moves but the displayed text stays as it was.
            If typZR = TypeDateRange.Monat Then
                cmdWheel.Text = Format(wheelSpan.DatumVon, "MMMM yyyy")
            ElseIf typZR = TypeDateRange.rollMonat Then
                cmdWheel.Text = wheelSpan.shortRangeString
            End If
            cmdWheel.SelectAll()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdWheelExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWheelExit.Click
        Try
            ' Closes the popup without copying wheelSpan, so ZRSpan stays unchanged and no event
            ' is raised.
            Me.UltraPopupControlWheel.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdWheelOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWheelOK.Click
        Try

            With Me
                .ZRSpan.DatumVon = .wheelSpan.DatumVon
                .ZRSpan.DatumBis = .wheelSpan.DatumBis

                .readDateRange()
                Dim myEvent As New sdsDateRangeEventArgs
                myEvent.DateSpan = .ZRSpan
                .UltraPopupControlWheel.Close()
                RaiseEvent DateRangeChanged(myEvent)
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraPopupControlWheel_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UltraPopupControlWheel.Opening
        Try
            With Me

                ' Monat gets a narrower editor and panel (240/285) with both buttons shifted left.
                ' All other types get the wider layout (282/338). The Y positions and heights are
                ' kept in every case.
                If .typZR = TypeDateRange.Monat Then
                    Me.cmdWheel.Size = New Size(240, .cmdWheel.Height)
                    .UltraPanelWheel.Size = New Size(285, .UltraPanelWheel.Height)
                    Me.cmdWheelOK.Location = New Point(182, .cmdWheelOK.Location.Y)
                    .cmdWheelExit.Location = New Point(258, .cmdWheelExit.Location.Y)
                Else
                    Me.cmdWheel.Size = New Size(282, .cmdWheel.Height)
                    .UltraPanelWheel.Size = New Size(338, .UltraPanelWheel.Height)
                    Me.cmdWheelOK.Location = New Point(234, .cmdWheelOK.Location.Y)
                    .cmdWheelExit.Location = New Point(315, .cmdWheelExit.Location.Y)
                End If

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdYearOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYearOK.Click
        Try
            SelectRangeYear()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub mYear_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mYear.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then SelectRangeYear()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub mYear_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mYear.DoubleClick
        Try
            SelectRangeYear()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the year shown in mYear. For Monat or Quartal with the year selector active, and for
    ''' every other type, it switches to a year range ending on 31 December of that year. Otherwise
    ''' it keeps the type and moves ZRSpan into the chosen year. The selector popup is closed unless
    ''' an exception occurs first.
    ''' </summary>
    Private Sub SelectRangeYear()

        Try

            If typZR = TypeDateRange.Monat Or typZR = TypeDateRange.Quartal Then
                If ActiveRangeSelector = TypeDateRange.Jahr Then
                    typZR = TypeDateRange.Jahr
                    RangeValue = 12
                    ' This path hands over to gotoDateRange and raises no event in this method
                    ' itself.
                    gotoDateRange(New Date(mYear.Value, 12, 31))
                Else

                    ' The year is compared with DatumVon, but the new start date uses the month of
                    ' DatumBis. For example, with ZRSpan in March 2023 and mYear 2025,
                    ' getSpanFromDate gets 1 March 2025 with RangeValue. The event is raised only
                    ' when the year actually differs.
                    If mYear.Value <> ZRSpan.DatumVon.Year Then
                        ZRSpan = ZRSpan.getSpanFromDate(New Date(mYear.Value, ZRSpan.DatumBis.Month, 1), CInt(RangeValue))
                        readDateRange()

                        Dim myEvent As New sdsDateRangeEventArgs
                        myEvent.DateSpan = ZRSpan

                        RaiseEvent DateRangeChanged(myEvent)

                    End If

                End If


            Else 'going to year
                typZR = TypeDateRange.Jahr
                RangeValue = 12
                gotoDateRange(New Date(mYear.Value, 12, 31))
            End If

            UltraPopupControlSelector.Close()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub

    Private Sub mY_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mYNext.MouseDown, mYPrev.MouseDown
        Try
            With Me.mYearTimer
                ' The button that was pressed sets the direction. goForward is also used by the
                ' range arrows.
                goForward = (sender Is Me.mYNext)
                .Enabled = True
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub mY_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mYNext.MouseUp, mYPrev.MouseUp
        Try
            ' Resetting doScroll makes the next hold skip its first tick again.
            mYearTimer.Enabled = False
            doScroll = 0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub mYearTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mYearTimer.Tick
        Try

            ' The first tick after a press only marks doScroll, which gives a delay before
            ' auto-repeat starts. Each later tick steps the year by one, kept within MinValue and
            ' MaxValue.
            If doScroll = 0 Then
                doScroll += 1
            Else

                If Not goForward Then

                    If mYear.Value > mYear.MinValue Then
                        mYear.Value -= 1
                    End If

                Else

                    If mYear.Value < mYear.MaxValue Then
                        mYear.Value += 1
                    End If

                End If

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub mYPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mYPrev.Click
        Try
            ' A plain click steps one year, clamped at MinValue the same way the timer is.
            If mYear.Value > mYear.MinValue Then
                mYear.Value -= 1
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub mYNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mYNext.Click
        Try
            If mYear.Value < mYear.MaxValue Then
                mYear.Value += 1
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub mYear_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mYear.MouseWheel
        Try
            ' Wheel up here increases the year, which is the opposite of the wheel editor, where
            ' wheel up moves back.
            If e.Delta > 0 Then
                If mYear.Value < mYear.MaxValue Then
                    mYear.Value += 1
                End If
            ElseIf mYear.Value > mYear.MinValue Then
                mYear.Value -= 1
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub mYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mYear.ValueChanged
        Try
            ' Keeps the year button caption in step with every change, including the timer steps.
            Me.cmdYearSelect.Text = CType(mYear.Value, String)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdYearSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYearSelect.Click
        Try
            SelectRangeYear()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all twelve month buttons. Each button's Tag holds its month number, and
    ''' the click switches to Monat with RangeValue 1. For example, Tag 4 with mYear 2024 builds 1
    ''' April 2024 and commits that one-month span.
    ''' </summary>
    Private Sub m12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m1.Click, m10.Click, m11.Click, m12.Click, m2.Click, m3.Click, m4.Click, m5.Click, m6.Click, m7.Click, m8.Click, m9.Click

        Try

            typZR = TypeDateRange.Monat
            RangeValue = 1

            Dim mybtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Dim sdt As New Date(mYear.Value, CType(mybtn.Tag, Integer), 1)

            ZRSpan = ZRSpan.getSpanFromDate(sdt, 1)
            readDateRange()
            UltraPopupControlSelector.Close()

            Dim myEvent As New sdsDateRangeEventArgs
            myEvent.DateSpan = ZRSpan
            RaiseEvent DateRangeChanged(myEvent)


        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub

    Private Sub rangeUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rangeUp.Click
        Try
            ' rangeUp sets the backward direction and rangeDown the forward one before calling
            ' movedateRangeCollection, so the flag is always set before the move.
            goForward = False
            movedateRangeCollection()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub rangeUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rangeUp.MouseDown
        Try
            ' Holding the button starts mRangeTimer with the same direction that the click uses.
            goForward = False
            mRangeTimer.Enabled = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub range_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rangeDown.MouseUp, rangeUp.MouseUp
        Try
            ' Stops the range auto-repeat and resets the doScroll counter it shares with the year
            ' arrows.
            mRangeTimer.Enabled = False
            doScroll = 0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub rangeDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rangeDown.Click
        Try
            goForward = True
            movedateRangeCollection()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub rangeDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rangeDown.MouseDown
        Try
            goForward = True
            mRangeTimer.Enabled = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub rangeLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles r0.Click, r1.Click, r2.Click, r3.Click, r4.Click, r5.Click, r6.Click
        Try

            ' Each label's Tag is an index into collZR. getDateRangeCollection fills collZR with
            ' seven entries, which match r0 to r6, and an index outside the list throws into the
            ' catch.
            Dim myLabel As Infragistics.Win.Misc.UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)
            Dim doSelect As Integer = CType(myLabel.Tag, Integer)

            ZRSpan = collZR.Item(doSelect)
            readDateRange()
            UltraPopupControlRange.Close()

            Dim myEvent As New sdsDateRangeEventArgs
            myEvent.DateSpan = ZRSpan
            RaiseEvent DateRangeChanged(myEvent)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdRangeNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRangeNow.Click
        Try
            ' resetDateRange sets ZRSpan first, and only then is the event raised with it.
            resetDateRange()
            UltraPopupControlRange.Close()

            Dim myEvent As New sdsDateRangeEventArgs
            myEvent.DateSpan = ZRSpan
            RaiseEvent DateRangeChanged(myEvent)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the seven spans shown by r0 to r6. Entry 0 is ZRSpan, and each later entry is
    ''' derived from the one before it: rollJahr uses getNextRollYearSpan(-1), and all other types
    ''' use getNextSpan(-RangeValue). For example, with RangeValue 1 entries 1 to 6 each step -1
    ''' from their predecessor.
    ''' </summary>
    Private Sub getDateRangeCollection()

        Try
            ' The label alignment is set before the list is filled, so it matches typZR.
            setAppearanceRangeLabels()

            collZR.Clear()

            ' A new sdsDateRange is built so that entry 0 is a separate object from ZRSpan itself.
            Dim z As New sdsDateRange
            z.DatumBis = Me.ZRSpan.DatumBis
            z.DatumVon = Me.ZRSpan.DatumVon

            collZR.Add(z)

            If typZR = TypeDateRange.rollJahr Then
                For i As Integer = 0 To 5
                    collZR.Add(collZR.Item(i).getNextRollYearSpan(-1))
                Next
            Else
                For i As Integer = 0 To 5
                    collZR.Add(collZR.Item(i).getNextSpan(CInt(0 - RangeValue)))
                Next
            End If

            ' The labels are filled only after all seven entries exist.
            readRangeLabels()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub setAppearanceRangeLabels()
        Try
            Dim xAlign As Infragistics.Win.HAlign = Infragistics.Win.HAlign.Left
            ' Rolling-year labels are centred, and every other type is left-aligned.
            If typZR = TypeDateRange.rollJahr Then xAlign = Infragistics.Win.HAlign.Center

            r0.Appearance.TextHAlign = xAlign
            r1.Appearance.TextHAlign = xAlign
            r2.Appearance.TextHAlign = xAlign
            r3.Appearance.TextHAlign = xAlign
            r4.Appearance.TextHAlign = xAlign
            r5.Appearance.TextHAlign = xAlign
            r6.Appearance.TextHAlign = xAlign

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub

End Class
