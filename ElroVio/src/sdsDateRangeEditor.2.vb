' Drives the navigation and popup behaviour of a date range editor control. Four arrow picture
' boxes fade in on hover and step the range on click. Holding the previous or next arrow enables a
' timer that keeps calling moveDateRange in the direction held in goForward until MouseUp stops it
' and raises DateRangeChanged. Clicking the caption or the dropdown button opens one of several
' popups, chosen by typZR, the statistic mode and the mouse-wheel flag. Opening the selector popup
' loads ActiveRangeSelector, the toolbar state, the tab panels and the date fields from ZRSpan and
' FreeSpan.
Partial Public Class sdsDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    Public Sub setDesign()

    End Sub

    ''' <summary>
    ''' One handler serves all four arrows. The arrow is shown at alpha 120 while the pointer is
    ''' over it, and the MouseLeave handler sets it back to 0.
    ''' </summary>
    Private Sub EditorRange_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mYNext.MouseEnter, mYPrev.MouseEnter, prevRange.MouseEnter, nextRange.MouseEnter
        Try
            ' The sender is assigned from Object without a cast. A sender that is not an
            ' UltraPictureBox throws an InvalidCastException here, which the Catch reports as a
            ' message.
            Dim rangeArrow As Infragistics.Win.UltraWinEditors.UltraPictureBox = sender
            rangeArrow.Appearance.AlphaLevel = 120
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub EditorRange_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mYNext.MouseLeave, mYPrev.MouseLeave, prevRange.MouseLeave, nextRange.MouseLeave
        Try
            Dim rangeArrow As Infragistics.Win.UltraWinEditors.UltraPictureBox = sender
            rangeArrow.Appearance.AlphaLevel = 0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub EditorTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditorTimer.Tick
        Try
            ' The first tick after MouseDown only sets doScroll to 1, so a short press never
            ' repeats a step. Each later tick steps once. For example, a press that lasts three
            ' ticks gives tick 1 no step, then one step each on ticks 2 and 3.
            If doScroll = 0 Then
                doScroll += 1
            Else
                moveDateRange()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

#Region "Range Navigator"

    ''' <summary>
    ''' The direction must be set before moveDateRange, because moveDateRange and the timer both
    ''' read goForward.
    ''' </summary>
    Private Sub prevRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prevRange.Click
        Try
            goForward = False
            moveDateRange()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Enabling the timer starts the repeat cycle from the Tick handler. doScroll is still 0 here,
    ''' so the first tick only arms the repeat.
    ''' </summary>
    Private Sub prevRange_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles prevRange.MouseDown
        Try
            goForward = False
            EditorTimer.Enabled = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub nextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextRange.Click
        Try
            goForward = True
            moveDateRange()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub nextRange_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nextRange.MouseDown
        Try
            goForward = True
            EditorTimer.Enabled = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Stopping the timer here ends the repeat for both arrows.
    ''' </summary>
    Private Sub EditorRange_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles prevRange.MouseUp, nextRange.MouseUp
        Try
            EditorTimer.Enabled = False

            ' DateRangeChanged is raised here only when at least one tick armed the repeat. A
            ' quick click with no tick leaves doScroll at 0 and raises nothing from this handler.
            ' Resetting doScroll to 0 makes the next press start again with an arming tick.
            If doScroll <> 0 Then
                doScroll = 0
                Dim args As New sdsDateRangeEventArgs
                args.DateSpan = ZRSpan
                RaiseEvent DateRangeChanged(args)
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

#End Region


#Region "Dropdown Selector Panel"
    Private Sub dropDownSelector_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dropDownSelector.Click
        Try
            showDropDownSelector()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub DateRangeCaption_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateRangeCaption.Click
        Try

            ' In month mode and rolling-month mode, when the mouse wheel is enabled, ZRSpan's
            ' bounds are copied into wheelSpan and the wheel popup opens instead of the selector.
            ' Month mode captions the button with the full month name and a four-digit year.
            ' Rolling-month mode uses the span's short range string.
            If typZR = TypeDateRange.Monat And isMouseWheelEnabled Then
                wheelSpan.DatumVon = ZRSpan.DatumVon
                wheelSpan.DatumBis = ZRSpan.DatumBis

                cmdWheel.Text = Format(wheelSpan.DatumVon, "MMMM yyyy")
                showDropDownMouseWheel()
            ElseIf typZR = TypeDateRange.rollMonat And isMouseWheelEnabled Then
                wheelSpan.DatumVon = ZRSpan.DatumVon
                wheelSpan.DatumBis = ZRSpan.DatumBis

                cmdWheel.Text = wheelSpan.shortRangeString
                showDropDownMouseWheel()
            Else
                showDropDownSelector()
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Private Sub showDropDownSelector()
        Try
            ' The screen position of the control's top-left corner is used to place each popup
            ' just below the control's bottom edge.
            Dim scrPoint As New Point(Me.PointToScreen(Point.Empty))

            If UseStatisticSequence Then
                UltraPopupControlStatistic.Show(New Point(scrPoint.X, scrPoint.Y + Me.Height))

                ' In statistic mode, a StatistikSelection below 2 puts focus on the year field,
                ' and any other value puts it on the range field.
                If StatistikSelection < 2 Then
                    statisticYear.Focus()
                Else
                    statisticRange.Focus()
                End If
            Else

                ' Rolling month and rolling year open the range popup, with no focus set. All
                ' other types open the selector and focus the year field.
                If typZR = TypeDateRange.rollMonat Or typZR = TypeDateRange.rollJahr Then
                    UltraPopupControlRange.Show(New Point(scrPoint.X, scrPoint.Y + Me.Height))
                Else
                    UltraPopupControlSelector.Show(New Point(scrPoint.X, scrPoint.Y + Me.Height))
                    mYear.Focus()
                End If
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub showDropDownMouseWheel()
        Try
            Dim scrPoint As New Point(Me.PointToScreen(Point.Empty))


            ' The wheel popup is shifted 30 pixels right of the control's left edge.
            UltraPopupControlWheel.Show(New Point(scrPoint.X + 30, scrPoint.Y + Me.Height))
            cmdWheel.Focus()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraPopupControlRange_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UltraPopupControlRange.Opening
        Try
            ' The range collection is rebuilt every time the range popup opens.
            getDateRangeCollection()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraPopupControlSelector_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles UltraPopupControlSelector.Opening

        Try

            ' Both rolling types are shown on the year selector. Every other type selects its own
            ' page.
            If typZR = TypeDateRange.rollJahr Or typZR = TypeDateRange.rollMonat Then
                ActiveRangeSelector = TypeDateRange.Jahr
            Else
                ActiveRangeSelector = typZR
            End If


            If ToolBarUseDropDown Then
                'use dropdownmenu, fitting toolbar style... need to set the buttons' caption 
                RefreshToolBarDropDownCaption()
            Else
                'set the associated state different on the toolbar buttons
                Dim gotoTool As Infragistics.Win.UltraWinToolbars.StateButtonTool

                ' Any type other than byDatum, Jahr or Quartal falls through to the "month"
                ' button.
                If ActiveRangeSelector = TypeDateRange.byDatum Then
                    gotoTool = UltraToolbarsManager1.Tools("range")
                ElseIf ActiveRangeSelector = TypeDateRange.Jahr Then
                    gotoTool = UltraToolbarsManager1.Tools("year")
                ElseIf ActiveRangeSelector = TypeDateRange.Quartal Then
                    gotoTool = UltraToolbarsManager1.Tools("quarter")
                Else
                    gotoTool = UltraToolbarsManager1.Tools("month")
                End If

                gotoTool.Checked = True
            End If

            'configure the visibility of the range selector controls, depending on included TypeDateRanges
            RefreshRangeSelectorPanels()

            ' The year field takes the start year of ZRSpan. The two free date pickers take the
            ' bounds of FreeSpan, not of ZRSpan.
            mYear.Value = ZRSpan.DatumVon.Year
            UltraDateTimeVon.Value = FreeSpan.DatumVon
            UltraDateTimeBis.Value = FreeSpan.DatumBis

            ReadFreeSpanLabel()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub RefreshRangeSelectorPanels()
        Try

            ' When the year selector is active and the type selection is hidden, the tab control
            ' is hidden and the year panel keeps only its own border style.
            If ActiveRangeSelector = TypeDateRange.Jahr And Not SupportedRangeTypes.TypeSelectionVisible Then
                '-> only the year selection
                UltraTabControl1.Visible = False
                PanelYear.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
            Else

                UltraTabControl1.Visible = True
                PanelYear.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)

                With UltraTabControl2
                    ' UltraTabControl2 performs a different tab action for the free date range
                    ' than for the other types.
                    If ActiveRangeSelector = TypeDateRange.byDatum Then
                        .PerformAction(CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlAction))
                    Else
                        .PerformAction(CType(11, Infragistics.Win.UltraWinTabControl.UltraTabControlAction))
                    End If
                End With

                With UltraTabControl1
                    .Tabs(SupportedRangeTypes.RangeTypeToSelectorTabIndex(ActiveRangeSelector)).Selected = True
                End With

            End If

            ' The selector panel is sized to the container plus 2 pixels in each direction, and
            ' the popup's drop-down size copies it. For example, a 300x200 container gives
            ' 302x202.
            UltraPanelSelector.Size = New System.Drawing.Size(PanelSelectorContainer.Width + 2, PanelSelectorContainer.Height + 2)
            UltraPopupControlSelector.PreferredDropDownSize = UltraPanelSelector.Size

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Showing and at once closing the selector runs its Opening handler. That recomputes the
    ''' panels and the popup's preferred size without leaving the popup open.
    ''' </summary>
    Public Sub RefreshRangeSelectorAutosize()
        Try
            With UltraPopupControlSelector
                .Show()
                .Close()
            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub RefreshToolBar()

        Try

            Dim buttonsVisible As Boolean

            ' Both conditions need a visible type selection. ToolBarIndex 1 shows the panel menu
            ' with its arrow buttons, and ToolBarIndex 0 shows toolbar 0 as the main menu bar. Any
            ' other index hides both.
            buttonsVisible = SupportedRangeTypes.TypeSelectionVisible And ToolBarIndex = 1
            With UltraToolbarsManager1

                ' Each supported type shows or hides two tools: its plain key and its "p"-prefixed
                ' counterpart.
                .Tools("year").SharedProps.Visible = SupportYear
                .Tools("month").SharedProps.Visible = SupportMonth
                .Tools("quarter").SharedProps.Visible = SupportQuarter
                .Tools("range").SharedProps.Visible = SupportFreeRange

                .Tools("pyear").SharedProps.Visible = SupportYear
                .Tools("pmonth").SharedProps.Visible = SupportMonth
                .Tools("pquarter").SharedProps.Visible = SupportQuarter
                .Tools("prange").SharedProps.Visible = SupportFreeRange
            End With

            PanelMenu.Visible = buttonsVisible
            cmdMenuNext.Visible = buttonsVisible
            cmdMenuPrev.Visible = buttonsVisible

            With UltraToolbarsManager1.Toolbars(0)

                If SupportedRangeTypes.TypeSelectionVisible And ToolBarIndex = 0 Then
                    .Visible = True
                    .IsMainMenuBar = True
                Else
                    .IsMainMenuBar = False
                    .Visible = False
                End If
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Zeitraumnavigator")
        End Try
    End Sub

    Private Sub RefreshToolBarDropDownCaption()
        Try
            ' The caption follows ActiveRangeSelector, so it must be refreshed after every change
            ' to that value.
            DropDownRangeType.Text = SupportedRangeTypes.RangeTypeToCaption(ActiveRangeSelector)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdMenuPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMenuPrev.Click
        Try

            ' This steps to the previous supported type, then refreshes the panels and the caption
            ' in the same order the Opening handler uses.
            ActiveRangeSelector = SupportedRangeTypes.PreviousSupportedType(ActiveRangeSelector)
            RefreshRangeSelectorPanels()
            RefreshToolBarDropDownCaption()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Zeitraumnavigator")
        End Try
    End Sub

#End Region


End Class
