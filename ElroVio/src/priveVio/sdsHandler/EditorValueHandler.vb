' Moves values between Infragistics editor controls and plain objects in both directions. Each
' setControlVal overload writes a value into one control type, and each getControlVal overload
' reads it back, with the overload chosen at compile time by the control's declared type. Every
' method catches its own exceptions and shows the message through Stg.sdsMessage, captioned "Daten
' einlesen" for writes and "Daten speichern" for reads, and never rethrows. Failed reads return
' DBNull.Value, except the check editor, which returns 0.
Imports ElroVio.priveVio
Namespace priveVio.sdsHandler
    Public Class EditorValueHandler
        Public Overloads Sub setControlVal(ByVal c As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal val As Object)
            Try
                ' The value is handed to the editor unchanged; if the control rejects it, only the
                ' message is shown and the call returns normally.
                c.Value = val
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten einlesen")
            End Try
        End Sub
        'Write the sds Ultra Text control to screen
        Public Overloads Sub setControlVal(ByVal c As sdsUltraTextEditor, ByVal val As Object)
            Try
                ' Nothing and DBNull both clear the text, so an empty database field shows as an
                ' empty box; any other value goes through VB's implicit conversion to String.
                If IsNothing(val) Then
                    c.Text = ""
                ElseIf IsDBNull(val) Then
                    c.Text = ""
                Else
                    c.Text = val
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten einlesen")
            End Try
        End Sub
        Public Overloads Sub setControlVal(ByVal c As Infragistics.Win.UltraWinEditors.UltraNumericEditor, ByVal val As Object)
            Try
                c.Value = val
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten einlesen")
            End Try
        End Sub
        Public Overloads Sub setControlVal(ByVal c As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor, ByVal val As Object)
            Try
                c.Value = val
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten einlesen")
            End Try
        End Sub
        Public Overloads Sub setControlVal(ByVal c As Infragistics.Win.UltraWinEditors.UltraCheckEditor, ByVal val As Object)
            Try
                ' DBNull gives unchecked. Any other value is compared numerically with 0, so 0
                ' gives unchecked and a nonzero number such as -1 or 1 gives checked. A value that
                ' can't be converted to a number throws, and only the message is shown.
                If val Is DBNull.Value Then
                    c.Checked = False
                Else
                    If val = 0 Then
                        c.Checked = False
                    Else
                        c.Checked = True
                    End If

                End If

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten einlesen")
            End Try
        End Sub
        Public Overloads Sub setControlVal(ByVal c As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal val As Object)
            Try
                c.Value = val
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten einlesen")
            End Try
        End Sub
        Public Overloads Function getControlVal(ByVal c As Infragistics.Win.UltraWinEditors.UltraTextEditor) As Object
            Try
                Return c.Value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten speichern")
                Return DBNull.Value
            End Try
        End Function
        Public Overloads Function getControlVal(ByVal c As sdsUltraTextEditor) As Object
            Try
                ' Returns the text itself, so a box cleared by the setter comes back as an empty
                ' string, not DBNull.
                Return c.Text
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten speichern")
                Return DBNull.Value
            End Try
        End Function
        Public Overloads Function getControlVal(ByVal c As Infragistics.Win.UltraWinEditors.UltraNumericEditor) As Object
            Try
                Return c.Value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten speichern")
                Return DBNull.Value
            End Try
        End Function
        Public Overloads Function getControlVal(ByVal c As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor) As Object
            Try
                Return c.Value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten speichern")
                Return DBNull.Value
            End Try
        End Function
        Public Overloads Function getControlVal(ByVal c As Infragistics.Win.UltraWinGrid.UltraCombo) As Object
            Try
                ' An empty combo selection is returned as DBNull.Value, the database null, rather
                ' than Nothing.
                If c.Value Is Nothing Then
                    Return DBNull.Value
                Else
                    Return c.Value
                End If

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten speichern")
                Return DBNull.Value
            End Try
        End Function
        Public Overloads Function getControlVal(ByVal c As Infragistics.Win.UltraWinEditors.UltraCheckEditor) As Integer
            Try
                ' Checked maps to -1, the integer value of VB's True, and unchecked maps to 0. The
                ' check editor setter turns -1 back into checked, so the pair round-trips.
                If c.Checked Then
                    Return -1
                Else
                    Return 0
                End If

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Daten speichern")
                ' On failure this overload returns 0, which reads as unchecked, rather than
                ' DBNull.
                Return 0
            End Try
        End Function
    End Class
End Namespace
