' A WinForms Timer that makes a text editor or a grid cell proxy flash by switching its background
' between the original color and PowderBlue. At the end it restores the color and focuses the
' target. DoStart stores the target and its original color, attaches the tick handler for that
' target type and starts the timer. Each tick toggles the color and counts up to maxIndex. The
' final tick restores the color, stops the timer, detaches the handler and resets the counters, so
' the instance can be started again. The target, color and counters are kept in fields shared by
' all ticks, so one instance runs one animation at a time.
Imports System
Imports System.Windows.Forms
Imports System.Drawing

Namespace priveVio.sdsHandler
''' <summary>
''' Handler zur Anzeige einer Editorvalidiereung
''' </summary>
Public Class EditorValidationAnimator
    Inherits Timer

    'Zaeher
    Private index As Int32 = 0
    ''' <summary>
    ''' Number of toggling ticks before the restoring tick; with 6 the colors run original, blue,
    ''' original, blue, original, blue, then the seventh tick restores, about 1.75 seconds at 250
    ''' ms.
    ''' </summary>
    Private maxIndex As Int32 = 6
    'Das zu faerbende Objekt
    Private EditOBJ As Object
    'Backcolor
    Private High As Boolean = False
    Private BackColorOrigin As Color = Color.White

    Public Sub New(Optional ByVal max As Int32 = 6)
        Try
            With Me
                .Enabled = False
                ' Each tick is 250 ms, and the timer stays off until DoStart.
                .Interval = 250
            End With
            maxIndex = max
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Animation")
        End Try
    End Sub

    ''' <summary>
    ''' Startet die Animation
    ''' </summary>
    ''' <param name="TE">Editor</param>
    Public Overloads Sub DoStart(ByVal TE As Infragistics.Win.UltraWinEditors.UltraTextEditor)
        Try
            EditOBJ = TE
            ' Read before the first tick, so the end of the animation returns the editor's own
            ' color rather than a fixed one.
            BackColorOrigin = TE.Appearance.BackColor
            AddHandler Me.Tick, AddressOf EditorValidationAnimator_TickTexteditor
            MyBase.Start()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Animation")
        End Try
    End Sub
    Public Overloads Sub DoStart(ByVal TE As Infragistics.Win.UltraWinGrid.UltraGridCellProxy)
        Try
            EditOBJ = TE
            BackColorOrigin = TE.Appearance.BackColor
            AddHandler Me.Tick, AddressOf EditorValidationAnimator_GridCellProxy
            MyBase.Start()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Animation")
        End Try
    End Sub


    Private Sub EditorValidationAnimator_GridCellProxy(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim TE As Infragistics.Win.UltraWinGrid.UltraGridCellProxy
        Try
            TE = CType(EditOBJ, Infragistics.Win.UltraWinGrid.UltraGridCellProxy)
            ' With max 0 the first tick restores and stops at once, with no flash.
            If index = maxIndex Then
                TE.Appearance.BackColor = BackColorOrigin
                TE.UseAppStyling = True
                Me.Stop()
                RemoveHandler Me.Tick, AddressOf EditorValidationAnimator_GridCellProxy
                High = False
                ' High and index go back to their start values, so a later DoStart repeats the
                ' same sequence.
                index = 0
                TE.Focus()
            Else
                If Not High Then
                    TE.Appearance.BackColor = BackColorOrigin
                    TE.UseAppStyling = True
                Else
                    TE.Appearance.BackColor = Color.PowderBlue
                    ' App styling is off only while the highlight is shown, which lets the
                    ' PowderBlue appearance show; it is switched back on for the original color.
                    TE.UseAppStyling = False
                End If
                High = Not High
                index += 1
            End If
            TE.Refresh()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Animation")
        End Try
    End Sub

    Private Sub EditorValidationAnimator_TickTexteditor(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim TE As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Try
            TE = CType(EditOBJ, Infragistics.Win.UltraWinEditors.UltraTextEditor)
            If index = maxIndex Then
                TE.Appearance.BackColor = BackColorOrigin
                TE.UseAppStyling = True
                Me.Stop()
                RemoveHandler Me.Tick, AddressOf EditorValidationAnimator_TickTexteditor
                High = False
                index = 0
                TE.Focus()
                ' Unlike the grid cell variant, the text editor also gets its whole text selected,
                ' ready to be typed over.
                TE.SelectAll()
            Else
                If Not High Then
                    TE.Appearance.BackColor = BackColorOrigin
                    TE.UseAppStyling = True
                Else
                    TE.Appearance.BackColor = Color.PowderBlue
                    TE.UseAppStyling = False
                End If
                High = Not High
                index += 1
            End If
            TE.Refresh()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Animation")
        End Try
    End Sub

End Class
End Namespace
