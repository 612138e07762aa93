' A user control wrapping an Infragistics date editor, a calendar-info object and a button.
' Opening the editor's drop-down activates the editor's current date in UltraCalendarInfo1 and
' sets a flag. While that flag is set, activating a calendar day or clicking the button writes
' that day (or today) into the editor and refocuses it. Closing the drop-down clears the flag. The
' editor's key and value-change events are re-raised as this control's own events, and a few
' editor properties are passed through. Every handler and accessor catches exceptions and passes
' the message to sdsMessage instead of letting them propagate.
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinEditors

Public Class sdsDateEditor
    ''' <summary>
    ''' True only between BeforeEditorButtonDropDown and AfterEditorButtonCloseUp; it keeps calendar
    ''' activity outside an open drop-down from overwriting the editor's value.
    ''' </summary>
    Dim IsDropped As Boolean

    Private Sub UltraDateTimeEditor1_AfterEditorButtonCloseUp(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles UltraDateTimeEditor1.AfterEditorButtonCloseUp
        Try
            IsDropped = False
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraDateTimeEditor1_BeforeEditorButtonDropDown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.BeforeEditorButtonDropDownEventArgs) Handles UltraDateTimeEditor1.BeforeEditorButtonDropDown
        Try
            With UltraDateTimeEditor1
                ' IsDate skips activation when the value is empty or not a date, so a null editor
                ' opens without a preselected day.
                If IsDate(.Value) Then UltraCalendarInfo1.GetDay(CDate(.Value), True).Activated = True
            End With
            ' The flag is raised only after the day is activated, so a day change caused by that
            ' activation still finds it False and does not write back into the editor.
            IsDropped = True
        Catch ex As Exception
            sdsMessage(ex.Message, , "Datum auswählen")
        End Try
    End Sub

    Private Sub UltraCalendarInfo1_AfterActiveDayChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AfterActiveDayChangedEventArgs) Handles UltraCalendarInfo1.AfterActiveDayChanged
        Try
            If IsDropped Then
                With UltraDateTimeEditor1
                    ' Only the date part of the activated day is written, so any time previously
                    ' held in the editor is replaced.
                    .Value = e.Day.Date
                    .Focus()
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, , "Datum auswählen")
        End Try
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Try
            If IsDropped Then
                With UltraDateTimeEditor1
                    ' Today carries a midnight time, matching what a calendar pick writes.
                    .Value = Today
                    .Focus()
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, , "Datum auswählen")
        End Try
    End Sub

    Private Sub UltraDateTimeEditor1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraDateTimeEditor1.KeyDown
        Try
            ' The inner editor's sender is forwarded unchanged, so subscribers receive
            ' UltraDateTimeEditor1 rather than this control as sender.
            RaiseEvent KeyDown(sender, e)
        Catch ex As Exception
            sdsMessage(ex.Message, , "Datum auswählen")
        End Try
    End Sub

    Private Sub UltraDateTimeEditor1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraDateTimeEditor1.KeyUp
        Try
            RaiseEvent KeyUp(sender, e)
        Catch ex As Exception
            sdsMessage(ex.Message, , "Datum auswählen")
        End Try
    End Sub

    Private Sub UltraDateTimeEditor1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraDateTimeEditor1.ValueChanged
        Try
            RaiseEvent ValueChanged(sender, e)
        Catch ex As Exception
            sdsMessage(ex.Message, , "Datum auswählen")
        End Try
    End Sub

    Public ReadOnly Property IsInEditMode() As Boolean
        Get
            Try
                Return UltraDateTimeEditor1.IsInEditMode
            Catch ex As Exception
                sdsMessage(ex.Message, , "Datum auswählen")
                ' A failure reads as not editing rather than raising.
                Return False
            End Try
        End Get
    End Property

    Public ReadOnly Property IsDateValid() As Boolean
        Get
            Try
                Return UltraDateTimeEditor1.IsDateValid
            Catch ex As Exception
                sdsMessage(ex.Message, , "Datum auswählen")
                ' A failure reads as an invalid date.
                Return False
            End Try
        End Get
    End Property

    Public Property Nullable() As Boolean
        Get
            Try
                Return UltraDateTimeEditor1.Nullable
            Catch ex As Exception
                sdsMessage(ex.Message, , "Datum auswählen")
                Return False
            End Try

        End Get
        Set(ByVal value As Boolean)
            Try
                UltraDateTimeEditor1.Nullable = value
            Catch ex As Exception
                sdsMessage(ex.Message, , "Datum auswählen")
            End Try
        End Set
    End Property

    Public Property Value() As Object
        Get
            Try
                Return UltraDateTimeEditor1.Value
            Catch ex As Exception
                sdsMessage(ex.Message, , "Datum auswählen")
                ' On failure the getter returns today's date, which callers cannot tell apart from
                ' a real value of today.
                Return Today
            End Try
        End Get
        Set(ByVal value As Object)
            Try
                UltraDateTimeEditor1.Value = value
            Catch ex As Exception
                sdsMessage(ex.Message, , "Datum auswählen")
            End Try
        End Set
    End Property

    Public Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
    Public Event KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)

End Class
