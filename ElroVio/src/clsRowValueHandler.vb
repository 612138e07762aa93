' Copies values between editor controls and DataRow columns in both directions and resets controls
' to empty defaults, with one overload per control type. Read overloads fill a control from the
' row, clear overloads reset it, and store overloads write it back. By default the column is the
' control's Name, so names must match column names; overloads taking a field name or Spalte read
' or write a different column. Every method catches any exception and shows it through
' Stg.sdsMessage with a German caption, so errors never reach the caller, and a failed call leaves
' the row or control as it was at the point of failure.
Imports SDSLC.v1_1
''' <summary>
''' Holds no state, so one instance can serve every form; each call works only on the control and
''' row passed in.
''' </summary>
Public Class clsRowValueHandler


#Region "read RowValues"

    Public Sub read_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal rw As DataRow)
        Try

            ' Conversion of the cell to text, including a DBNull cell, is left to
            ' Fkts.get_DataRow_Text.
            ct.Text = Fkts.get_DataRow_Text(rw, ct.Name.ToString)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Text einlesen")
        End Try
    End Sub
    Public Sub read_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraNumericEditor, ByVal rw As DataRow)
        Try

            ' The editor's NumericType picks the helper, so a Double column on an Integer-typed
            ' editor is read through get_DataRow_Long.
            If ct.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double Then
                ct.Value = Fkts.get_DataRow_Double(rw, ct.Name.ToString)
            Else
                ct.Value = Fkts.get_DataRow_Long(rw, ct.Name.ToString)
                ' Only the integer branch maps zero to blank: a cell of 0 shows empty on a
                ' Nullable editor and 0 otherwise, while a Double editor always shows 0.0.
                If ct.Value = 0 Then

                    If ct.Nullable Then ct.Value = DBNull.Value
                End If
            End If
            
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert einlesen")
        End Try
    End Sub
    Public Sub read_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraCheckEditor, ByVal rw As DataRow)
        Try

            Dim ergeb As Integer

            ' The value is read as a Long into an Integer, so a value outside the Integer range
            ' raises an overflow that the Catch reports.
            ergeb = Fkts.get_DataRow_Long(rw, ct.Name.ToString)
            ' False converts to 0 in this comparison, so any nonzero value checks the box: -1 as
            ' written by store_ControlVal, and also 1.
            If ergeb = False Then
                ct.Checked = False
            Else
                ct.Checked = True
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert einlesen")
        End Try
    End Sub
    Public Sub read_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor, ByVal rw As DataRow)
        Try

            ' The raw cell object is assigned without a helper, so a DBNull cell reaches the
            ' editor unchanged.
            ct.Value = rw(ct.Name.ToString)


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datum einlesen")
        End Try
    End Sub


    Public Sub read_ControlVal(ByVal ct As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal rw As DataRow)
        Try

            ' And does not short-circuit, so the cell is read even when the style is not
            ' DropDownList, and a missing column throws in every case. A DBNull cell is not
            ' numeric and takes the Text path.
            If ct.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList And IsNumeric(rw(ct.Name.ToString)) Then
                ' In DropDownList style a numeric cell sets Value, so the combo selects by value
                ' rather than by display text.
                ct.Value = rw(ct.Name.ToString)
            Else
                ct.Text = Fkts.get_DataRow_Text(rw, ct.Name.ToString)
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert einlesen")
        End Try
    End Sub
    ''' <summary>
    ''' Same selection as the Name-based overload, but reads FieldName, so the combo's Name need not
    ''' match the column.
    ''' </summary>
    Public Sub read_ControlVal(ByVal ct As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal rw As DataRow, ByVal FieldName As String)
        Try

            If ct.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList And IsNumeric(rw(FieldName)) Then
                ct.Value = rw(FieldName)
            Else
                ct.Text = Fkts.get_DataRow_Text(rw, FieldName)
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert einlesen")
        End Try
    End Sub
    Public Sub read_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal rw As DataRow)
        Try

            ' Same rule as for UltraCombo, tested against the editors' DropDownStyle enum instead
            ' of UltraComboStyle.
            If ct.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList And IsNumeric(rw(ct.Name.ToString)) Then
                ct.Value = rw(ct.Name.ToString)
            Else
                ct.Text = Fkts.get_DataRow_Text(rw, ct.Name.ToString)
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert einlesen")
        End Try
    End Sub
    Public Sub read_ControlVal(ByVal ct As System.Windows.Forms.RichTextBox, ByVal rw As DataRow)
        Try

            ct.Text = Fkts.get_DataRow_Text(rw, ct.Name.ToString)
         
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Text einlesen")
        End Try
    End Sub

    Public Sub read_ControlVal(ByVal ct As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo, ByVal rw As DataRow)
        Try

            ' As with the date editor, the cell object is passed straight to Value, so DBNull is
            ' handed to the control unchanged.
            ct.Value = rw(ct.Name.ToString)


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datum einlesen")
        End Try
    End Sub
#End Region

#Region "clear RowValues"

    Public Sub clear_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraTextEditor)
        Try

            ct.Text = ""

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert zurücksetzen")
        End Try
    End Sub
    Public Sub clear_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        Try

            ' Nullable editors are blanked with DBNull; others fall back to 0, the same value a
            ' Nullable integer editor shows as blank on read.
            If ct.Nullable = True Then
                ct.Value = DBNull.Value
            Else
                ct.Value = 0
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert zurücksetzen")
        End Try
    End Sub
    Public Sub clear_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraCheckEditor)
        Try

            ' Tag = 1 marks a box whose default is checked; a Tag of Nothing compares as 0 and
            ' leaves the box unchecked.
            If ct.Tag = 1 Then
                ct.Checked = True
            Else
                ct.Checked = False
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert zurücksetzen")
        End Try
    End Sub
    Public Sub clear_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor)
        Try

            ' Non-nullable editors get Today(), the current date at midnight, because they cannot
            ' show an empty value.
            If ct.Nullable = True Then
                ct.Value = DBNull.Value
            Else
                ct.Value = Today()
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert zurücksetzen")
        End Try
    End Sub


    Public Sub clear_ControlVal(ByVal ct As Infragistics.Win.UltraWinGrid.UltraCombo)
        Try

            ' Sets Value to 0 rather than clearing Text, so the combo shows whatever item has
            ' value 0, if any.
            ct.Value = 0

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert zurücksetzen")
        End Try
    End Sub
    Public Sub clear_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Try

            ct.Value = 0

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert zurücksetzen")
        End Try
    End Sub
    Public Sub clear_ControlVal(ByVal ct As System.Windows.Forms.RichTextBox)
        Try

            ct.Text = ""


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert zurücksetzen")
        End Try
    End Sub

    Public Sub clear_ControlVal(ByVal ct As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo)
        Try

            ' The calendar combo uses AllowNull, not Nullable, to decide between DBNull and the
            ' current date.
            If ct.AllowNull = True Then
                ct.Value = DBNull.Value
            Else
                ct.Value = Today()
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert zurücksetzen")
        End Try
    End Sub

#End Region

#Region "store RowValues"
    'rowControlestore
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal rw As DataRow)
        Try

            ' Empty text becomes DBNull only when MaxLength exceeds 255. For example, MaxLength 50
            ' with empty text stores "", while MaxLength 1000 stores DBNull.
            If ct.MaxLength > 255 And ct.Text = "" Then
                rw(ct.Name.ToString) = DBNull.Value
            Else
                rw(ct.Name.ToString) = ct.Text
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Text speichern")
        End Try
    End Sub
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraNumericEditor, ByVal rw As DataRow)
        Try

            ' Value is written as is, so a DBNull from a cleared Nullable editor is stored as
            ' DBNull.
            rw(ct.Name.ToString) = ct.Value


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert speichern")
        End Try
    End Sub
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraCheckEditor, ByVal rw As DataRow)
        Try

            ' Checked stores -1 and unchecked stores 0, which read_ControlVal maps back because it
            ' treats any nonzero value as checked.
            If ct.Checked Then
                rw(ct.Name.ToString) = -1
            Else
                rw(ct.Name.ToString) = 0
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert speichern")
        End Try
    End Sub
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor, ByVal rw As DataRow)
        Try

            ' Only Nothing is mapped to DBNull here; any other Value, including DBNull, is
            ' assigned directly.
            If ct.Value Is Nothing Then
                rw(ct.Name.ToString) = DBNull.Value
            Else
                rw(ct.Name.ToString) = ct.Value
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datum speichern")
        End Try
    End Sub

    ''' <summary>
    ''' setEmptyNUll decides whether empty input becomes DBNull; isNumVal decides whether a
    ''' DropDownList combo must hold a numeric Value. For example, DropDownList with isNumVal True
    ''' and Value 7 stores 7. With nothing selected, Value is not numeric, so it stores DBNull when
    ''' setEmptyNUll is True and otherwise falls back to Text, often "".
    ''' </summary>
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal rw As DataRow, Optional ByVal setEmptyNUll As Boolean = False, Optional ByVal isNumVal As Boolean = True)
        Try

            If ct.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList Then
                If isNumVal Then
                    If IsNumeric(ct.Value) Then
                        rw(ct.Name.ToString) = ct.Value
                    Else
                        If setEmptyNUll Then
                            rw(ct.Name.ToString) = DBNull.Value
                        Else
                            rw(ct.Name.ToString) = ct.Text
                        End If
                    End If
                Else
                    ' With isNumVal False, a non-numeric key such as a code string is stored from
                    ' Value; only empty Text with setEmptyNUll set becomes DBNull.
                    If ct.Text = "" And setEmptyNUll Then
                        rw(ct.Name.ToString) = DBNull.Value
                    Else
                        rw(ct.Name.ToString) = ct.Value
                    End If
                End If
            Else
                ' Outside DropDownList the typed Text is stored, not Value, because free entry may
                ' match no list item.
                If ct.Text = "" And setEmptyNUll Then
                    rw(ct.Name.ToString) = DBNull.Value
                Else
                    rw(ct.Name.ToString) = ct.Text
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert speichern")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the UltraCombo overload, no setEmptyNUll flag exists: a non-numeric Value in
    ''' DropDownList style always becomes DBNull.
    ''' </summary>
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal rw As DataRow, Optional ByVal isNumVal As Boolean = True)
        Try
            If ct.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList Then
                If isNumVal Then
                    If IsNumeric(ct.Value) Then
                        rw(ct.Name.ToString) = ct.Value
                    Else
                        rw(ct.Name.ToString) = DBNull.Value
                    End If
                Else
                    ' With isNumVal False, empty Text stores DBNull and otherwise Value is stored,
                    ' so a selected item's value is written rather than its display text.
                    If ct.Text = "" Then
                        rw(ct.Name.ToString) = DBNull.Value
                    Else
                        rw(ct.Name.ToString) = ct.Value
                    End If
                End If
            Else
                ' In editable styles Text is stored even when empty, so an empty combo writes ""
                ' and never DBNull.
                rw(ct.Name.ToString) = ct.Text
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert speichern")
        End Try
    End Sub
    Public Sub store_ControlVal(ByVal ct As System.Windows.Forms.RichTextBox, ByVal rw As DataRow)
        Try

            ' Empty text always becomes DBNull here, unlike the UltraTextEditor overload, which
            ' applies the MaxLength test.
            If ct.Text = "" Then
                rw(ct.Name.ToString) = DBNull.Value
            Else
                rw(ct.Name.ToString) = ct.Text
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Text speichern")
        End Try
    End Sub
#End Region

#Region "store RowValues individual Spalte"
    'rowControleStore individual Spalte
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal rw As DataRow, ByVal Spalte As String)
        ' Overloads in this region follow the same rules as their Name-based versions but write to
        ' the column Spalte, so one control can fill a differently named column.
        Try

            ' As in the Name-based version, DBNull for empty text applies only when MaxLength
            ' exceeds 255.
            If ct.MaxLength > 255 And ct.Text = "" Then
                rw(Spalte) = DBNull.Value
            Else
                rw(Spalte) = ct.Text
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Text speichern")
        End Try
    End Sub
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraNumericEditor, ByVal rw As DataRow, ByVal Spalte As String)
        Try

            ' The editor's Value, including DBNull, goes unchanged into Spalte.
            rw(Spalte) = ct.Value


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert speichern")
        End Try
    End Sub
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraCheckEditor, ByVal rw As DataRow, ByVal Spalte As String)
        Try

            If ct.Checked Then
                ' The same -1/0 encoding as the Name-based overload, so read_ControlVal on that
                ' column restores the box.
                rw(Spalte) = -1
            Else
                rw(Spalte) = 0
            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert speichern")
        End Try
    End Sub
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor, ByVal rw As DataRow, ByVal Spalte As String)
        Try

            ' Only Nothing becomes DBNull; every other Value is stored as is.
            If ct.Value Is Nothing Then
                rw(Spalte) = DBNull.Value
            Else
                rw(Spalte) = ct.Value
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datum speichern")
        End Try
    End Sub

    ''' <summary>
    ''' Both flags are required here, while the Name-based overload makes them optional with
    ''' defaults False and True.
    ''' </summary>
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal rw As DataRow, ByVal Spalte As String, ByVal setEmptyNUll As Boolean, ByVal isNumVal As Boolean)
        Try

            If ct.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList Then
                If isNumVal Then
                    ' For example, DropDownList, isNumVal True, nothing selected and setEmptyNUll
                    ' False store the combo's Text, which may be "".
                    If IsNumeric(ct.Value) Then
                        rw(Spalte) = ct.Value
                    Else
                        If setEmptyNUll Then
                            rw(Spalte) = DBNull.Value
                        Else
                            rw(Spalte) = ct.Text
                        End If
                    End If
                Else
                    If ct.Text = "" And setEmptyNUll Then
                        rw(Spalte) = DBNull.Value
                    Else
                        rw(Spalte) = ct.Value
                    End If
                End If
            Else
                ' Editable styles store Text, or DBNull when it is empty and setEmptyNUll is set.
                If ct.Text = "" And setEmptyNUll Then
                    rw(Spalte) = DBNull.Value
                Else
                    rw(Spalte) = ct.Text
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert speichern")
        End Try
    End Sub
    ''' <summary>
    ''' Same decisions as the Name-based UltraComboEditor overload, with isNumVal still optional and
    ''' defaulting to True.
    ''' </summary>
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal rw As DataRow, ByVal Spalte As String, Optional ByVal isNumVal As Boolean = True)
        Try
            If ct.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList Then
                If isNumVal Then
                    If IsNumeric(ct.Value) Then
                        rw(Spalte) = ct.Value
                    Else
                        ' A non-numeric Value in a numeric DropDownList always becomes DBNull,
                        ' since no flag can keep the text.
                        rw(Spalte) = DBNull.Value
                    End If
                Else
                    If ct.Text = "" Then
                        rw(Spalte) = DBNull.Value
                    Else
                        rw(Spalte) = ct.Value
                    End If
                End If
            Else
                ' Editable styles write Text unconditionally, so empty input stores "".
                rw(Spalte) = ct.Text
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert speichern")
        End Try
    End Sub
    Public Sub store_ControlVal(ByVal ct As System.Windows.Forms.RichTextBox, ByVal rw As DataRow, ByVal Spalte As String)
        Try

            ' Empty text always becomes DBNull, with no length test.
            If ct.Text = "" Then
                rw(Spalte) = DBNull.Value
            Else
                rw(Spalte) = ct.Text
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Text speichern")
        End Try
    End Sub


    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo, ByVal rw As DataRow, ByVal Spalte As String)
        Try

            ' IsNothing is true only for Nothing; a DBNull Value is not Nothing and takes the Else
            ' branch, which stores DBNull anyway.
            If IsNothing(ct.Value) Then
                rw(Spalte) = DBNull.Value
            Else
                rw(Spalte) = ct.Value
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datum speichern")
        End Try
    End Sub

    ''' <summary>
    ''' The Name-based calendar overload sits in this region, but it behaves as the one above,
    ''' writing to the column named by the control.
    ''' </summary>
    Public Sub store_ControlVal(ByVal ct As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo, ByVal rw As DataRow)
        Try

            ' The same Nothing test as the Spalte overload: an empty calendar combo stores DBNull
            ' either way.
            If IsNothing(ct.Value) Then
                rw(ct.Name.ToString) = DBNull.Value
            Else
                rw(ct.Name.ToString) = ct.Value
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datum speichern")
        End Try
    End Sub
#End Region

End Class
