' Holds user settings for formatting document numbers, for text editor modes and for one
' letter-dialog parameter. InvoiceNumberFormat and ParameterLetterDialog keep every value in a
' priveVio.sdsHashTableSerializer under short string keys. Building one from bytes and later
' calling ToByte carries the settings through storage. InvoiceNumberFormat formats a running
' number in two ways: NumberToFormattedString produces the text for a single value, and
' ToColumnFormatExpression produces an expression string that pads and prefixes per row from a
' number column and a Datum column. TextEditModes keeps four integer slots in an array, raises
' txModes_Change when a single property is set, and packs the slots into a digit string through
' ModesString.
Imports ElroVio.sdsConfiguration
Namespace sdsConfiguration
    ''' <summary>
    ''' Padding, an optional year prefix and a separator make up the number format, and per-module
    ''' flags decide where it applies; all state lives in HS, so no other field needs saving.
    ''' </summary>
    Public Class InvoiceNumberFormat

        ''' <summary>
        ''' ListFormattingModel picks one of these values, and callers use it to choose how a list
        ''' shows the number column.
        ''' </summary>
        Enum ListFormatting
            NoFormatting
            CalcedColumn
            FormatString
        End Enum

        ''' <summary>
        ''' Backing key-value store for every property; ToByte serializes it and the byte
        ''' constructor reloads it.
        ''' </summary>
        Private HS As priveVio.sdsHashTableSerializer

        Public Sub New()
            Try
                HS = New priveVio.sdsHashTableSerializer
                ' A fresh format pads to five digits; without this line the ZeroFillingLength
                ' getter would fall back to its floor of 4.
                Me.ZeroFillingLength = 5
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        Public Sub New(ByVal bt() As Byte)
            Try
                ' Nothing sets a padding length here, so stored bytes that lack the "ZFL" key read
                ' back as length 4, not 5.
                HS = New priveVio.sdsHashTableSerializer(bt, True)
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' R, A and AB are per-module switches; UseFor maps a module to one of them, and
        ''' IsFormattedNumber needs at least one to be on.
        ''' </summary>
        Public Property R() As Boolean
            Get
                Return HS.getLongValue("use_r", 0) = True
            End Get
            Set(value As Boolean)
                If value Then
                    HS.setValue("use_r", True)
                Else
                    HS.setValue("use_r", False)
                End If
            End Set
        End Property

        Public Property A() As Boolean
            Get
                Return HS.getLongValue("use_a", 0) = True
            End Get
            Set(value As Boolean)
                If value Then
                    HS.setValue("use_a", True)
                Else
                    HS.setValue("use_a", False)
                End If
            End Set
        End Property

        Public Property AB() As Boolean
            Get
                Return HS.getLongValue("use_b", 0) = True
            End Get
            Set(value As Boolean)
                If value Then
                    HS.setValue("use_b", True)
                Else
                    HS.setValue("use_b", False)
                End If
            End Set
        End Property

        Public Property UseInLists() As Boolean
            Get
                Return HS.getLongValue("use_l", 0) = True
            End Get
            Set(value As Boolean)
                If value Then
                    HS.setValue("use_l", True)
                Else
                    HS.setValue("use_l", False)
                End If
            End Set
        End Property


        ''' <summary>
        ''' True only if at least one formatting element (padding or a year component) is set and at
        ''' least one module flag is on; padding alone with every module off still gives False.
        ''' </summary>
        Public ReadOnly Property IsFormattedNumber() As Boolean
            Get
                Try
                    If Me.UseZeroFilling = False And Me.ComponentYear = 0 Then Return False
                    If Me.A = False And Me.AB = False And Me.R = False Then Return False
                    Return True
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, , "Belegnummer-Formatierung")
                    Return False
                End Try
            End Get

        End Property
        ''' <summary>
        ''' Compares settings, not stored bytes: the padding length counts only while padding is on,
        ''' and the separator counts only while a year component is set, so differing unused values
        ''' still compare equal. A Nothing argument throws inside the Try and yields False after a
        ''' message.
        ''' </summary>
        Public Function IsEqualTo(ByVal e As InvoiceNumberFormat) As Boolean
            Try
                If Not e.UseZeroFilling = Me.UseZeroFilling Then Return False
                If e.UseZeroFilling Then
                    If Not e.ZeroFillingLength = Me.ZeroFillingLength Then Return False
                End If
                If Not e.ComponentYear = Me.ComponentYear Then Return False
                If e.ComponentYear > 0 Then
                    If Not e.YearDevider = Me.YearDevider Then Return False
                End If
                If Not e.UseInLists = Me.UseInLists Then Return False
                If Not e.R = Me.R Then Return False
                If Not e.A = Me.A Then Return False
                If Not e.AB = Me.AB Then Return False
                Return True
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Returns Nothing on failure, so callers that store the result must handle a missing byte
        ''' array.
        ''' </summary>
        Public Function ToByte() As Byte()
            Try
                Return Me.HS.ToByte()
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' A and AB map to their own flags; any other module value, including ones added later,
        ''' falls back to R.
        ''' </summary>
        Public Function UseFor(ByVal e As clsFakturaBaseData.TableFakturaModul) As Boolean
            Try
                If e = clsFakturaBaseData.TableFakturaModul.A Then Return Me.A
                If e = clsFakturaBaseData.TableFakturaModul.AB Then Return Me.AB
                Return Me.R
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Verwendung Belegnummernformat")
                Return False
            End Try
        End Function


        ''' <summary>
        ''' A year component takes precedence: with ComponentYear 1 and padding on, the result is
        ''' CalcedColumn, not FormatString. This is because only a computed column can add the year
        ''' from the Datum column.
        ''' </summary>
        Public ReadOnly Property ListFormattingModel() As ListFormatting
            Get
                Try
                    If Me.ComponentYear > 0 Then Return InvoiceNumberFormat.ListFormatting.CalcedColumn
                    If Me.UseZeroFilling Then Return InvoiceNumberFormat.ListFormatting.FormatString
                    Return InvoiceNumberFormat.ListFormatting.NoFormatting
                Catch ex As Exception
                    sdsMessage(ex.Message, , "Belegnummer: Listenanzeigeformat")
                    Return InvoiceNumberFormat.ListFormatting.NoFormatting
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Year mode: 1 prefixes the four-digit year and 2 the two-digit year, in both
        ''' NumberToFormattedString and ExpressionComponentYear. Any other positive value still
        ''' counts as a year component in IsEqualTo and ListFormattingModel but adds no year text.
        ''' </summary>
        Public Property ComponentYear() As Long
            Get
                Return Me.HS.getLongValue("CY", 0)
            End Get
            Set(ByVal value As Long)
                Me.HS.setValue("CY", value)
            End Set
        End Property

        ''' <summary>
        ''' Text placed between the year and the number; an empty value joins them directly.
        ''' </summary>
        Public Property YearDevider() As String
            Get
                Return Me.HS.getStringValue("YD", "")
            End Get
            Set(ByVal value As String)
                Me.HS.setValueString("YD", value)
            End Set
        End Property

        Public Property UseZeroFilling() As Boolean
            Get
                Return Me.HS.getLongValue("ZF", 0) = True
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    Me.HS.setValue("ZF", True)
                Else
                    Me.HS.setValue("ZF", False)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Reads never go below 4: a stored 0, 3 or missing value returns 4, while 6 returns 6.
        ''' Setting a smaller value stores it, but the getter still reports 4.
        ''' </summary>
        Public Property ZeroFillingLength() As Long
            Get
                Dim l As Long = Me.HS.getLongValue("ZFL", 0)
                If l > 4 Then Return l Else Return 4
            End Get
            Set(ByVal value As Long)
                Me.HS.setValue("ZFL", value)
            End Set
        End Property


        ''' <summary>
        ''' One '0' per padding digit, so length 5 gives "00000". Format uses this pattern to
        ''' left-pad in NumberToFormattedString.
        ''' </summary>
        Public ReadOnly Property ZeroFillingFormatString() As String
            Get
                Try
                    Dim r As String = ""
                    For i As Integer = 0 To CInt(Me.ZeroFillingLength - 1)
                        r &= "0"
                    Next
                    Return r
                Catch ex As Exception
                    sdsMessage(ex.Message)
                    Return ""
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Builds a string in DataColumn expression syntax (iif, convert, substring, '+'
        ''' concatenation) that adds zero-padding per row by nested range checks rather than a
        ''' format pattern. The year expression comes first, then the quoted separator if one is
        ''' set, then the number. NumberColumn is inserted verbatim, so it must be a valid column
        ''' reference in that syntax.
        ''' </summary>
        Public Function ToColumnFormatExpression(ByVal NumberColumn As String) As String
            Try
                Dim zerofill As String
                If Me.UseZeroFilling Then
                    Dim sYearDevider As String = Me.YearDevider

                    zerofill = String.Empty

                    ' Lengths 4 to 8 are written out below; longer lengths are built the same way
                    ' in a loop. Example for
                    ' length 5 and a value of 42: it is over 9 but not over 99, so three '0'
                    ' literals are prepended.
                    If Me.ZeroFillingLength = 4 Then
                        zerofill = "iif(" & NumberColumn & ">999," & NumberColumn & ",iif(" & NumberColumn & ">99,'0'+" & NumberColumn & ",iif(" & NumberColumn & ">9,'0'+'0'+" & NumberColumn & ",'0'+'0'+'0'+" & NumberColumn & ")))"
                    ElseIf Me.ZeroFillingLength = 5 Then
                        zerofill = "iif(" & NumberColumn & ">9999," & NumberColumn & ",iif(" & NumberColumn & ">999,'0'+" & NumberColumn & ",iif(" & NumberColumn & ">99,'0'+'0'+" & NumberColumn & ",iif(" & NumberColumn & ">9,'0'+'0'+'0'+" & NumberColumn & ",'0'+'0'+'0'+'0'+" & NumberColumn & "))))"
                    ElseIf Me.ZeroFillingLength = 6 Then
                        zerofill = "iif(" & NumberColumn & ">99999," & NumberColumn & ",iif(" & NumberColumn & ">9999,'0'+" & NumberColumn & ",iif(" & NumberColumn & ">999,'0'+'0'+" & NumberColumn & ",iif(" & NumberColumn & ">99,'0'+'0'+'0'+" & NumberColumn & ",iif(" & NumberColumn & ">9,'0'+'0'+'0'+'0'+" & NumberColumn & ",'0'+'0'+'0'+'0'+'0'+" & NumberColumn & ")))))"
                    ElseIf Me.ZeroFillingLength = 7 Then
                        zerofill = "iif(" & NumberColumn & ">999999," & NumberColumn & ",iif(" & NumberColumn & ">99999,'0'+" & NumberColumn & ",iif(" & NumberColumn & ">9999,'0'+'0'+" & NumberColumn & ",iif(" & NumberColumn & ">999,'0'+'0'+'0'+" & NumberColumn & ",iif(" & NumberColumn & ">99,'0'+'0'+'0'+'0'+" & NumberColumn & ",iif(" & NumberColumn & ">9,'0'+'0'+'0'+'0'+'0'+" & NumberColumn & ",'0'+'0'+'0'+'0'+'0'+'0'+" & NumberColumn & "))))))"
                    ElseIf Me.ZeroFillingLength = 8 Then
                        zerofill = "iif(" & NumberColumn & ">9999999," & NumberColumn & ",iif(" & NumberColumn & ">999999,'0'+" & NumberColumn & ",iif(" & NumberColumn & ">99999,'0'+'0'+" & NumberColumn & ",iif(" & NumberColumn & ">9999,'0'+'0'+'0'+" & NumberColumn & ",iif(" & NumberColumn & ">999,'0'+'0'+'0'+'0'+" & NumberColumn & ",iif(" & NumberColumn & ">99,'0'+'0'+'0'+'0'+'0'+" & NumberColumn & ",iif(" & NumberColumn & ">9,'0'+'0'+'0'+'0'+'0'+'0'+" & NumberColumn & ",'0'+'0'+'0'+'0'+'0'+'0'+'0'+" & NumberColumn & ")))))))"
                    Else
                        ' General case, used for lengths above 8 since the getter never returns
                        ' less than 4. It starts from the innermost branch, length-1 zero literals
                        ' plus the column, for single-digit values.
                        zerofill = New String("0"c, CInt(Me.ZeroFillingLength - 1)).Replace("0", "'0'+") & NumberColumn
                        ' Each pass wraps the previous expression in one more check, so the last
                        ' pass is outermost. For length 9, k=1 tests >9 and prepends seven zeros,
                        ' while k=8 tests >99999999 and prepends none.
                        For k As Integer = 1 To CInt(Me.ZeroFillingLength - 1)
                            zerofill = "iif(" & NumberColumn & ">" & New String("9"c, k) & "," & New String("0"c, CInt(Me.ZeroFillingLength - 1 - k)).Replace("0", "'0'+") & NumberColumn & "," & zerofill & ")"
                        Next
                    End If

                    ' The separator goes in as a quoted string literal; when it is empty, the
                    ' quotes and the extra concatenation are left out entirely.
                    If String.IsNullOrEmpty(sYearDevider) Then
                        Return Me.ExpressionComponentYear & " + " & zerofill
                    Else
                        Return Me.ExpressionComponentYear & " + '" & Me.YearDevider & "' + " & zerofill
                    End If
                Else
                    ' Without padding, the number column is appended as it is, after the same year
                    ' and separator handling.
                    Dim sDevider As String = Me.YearDevider
                    If String.IsNullOrEmpty(sDevider) Then
                        Return Me.ExpressionComponentYear & " + " & NumberColumn
                    Else
                        Return Me.ExpressionComponentYear & " + '" & Me.YearDevider & "' + " & NumberColumn
                    End If
                End If
            Catch ex As Exception
                ' An empty string signals failure to the caller instead of an exception.
                Stg.sdsMessage(ex.Message)
                Return String.Empty
            End Try
        End Function

        ''' <summary>
        ''' Pads first, then prefixes the year. With length 5 and n=42, padding gives "00042".
        ''' ComponentYear 1 with separator "/" then gives the four-digit year of CreatingDate, "/",
        ''' "00042".
        ''' </summary>
        Public Function NumberToFormattedString(ByVal n As Long, ByVal CreatingDate As DateTime) As String
            Try
                Dim r As String = ""
                If UseZeroFilling Then
                    ' Numbers already as long as the padding length, or longer, are kept
                    ' unchanged; for example, 123456 with length 5 stays "123456".
                    If n.ToString.Length < Me.ZeroFillingLength Then
                        r = Format(n, Me.ZeroFillingFormatString)
                    Else
                        r = n.ToString
                    End If
                Else
                    r = n.ToString
                End If

                ' The year comes from CreatingDate, not the current date; ComponentYear 2 uses the
                ' "yy" pattern for the last two digits.
                If Me.ComponentYear = 1 Then
                    Dim y As Integer = CreatingDate.Year
                    r = y.ToString() & Me.YearDevider & r
                ElseIf Me.ComponentYear = 2 Then
                    r = Format(CreatingDate, "yy") & Me.YearDevider & r
                End If

                Return r
            Catch ex As Exception
                ' Any failure returns this fixed text and shows no message, so the result is
                ' always a printable string.
                Return "-Fehler-"
            End Try

        End Function

        ''' <summary>
        ''' Cuts the year out of the Datum column's string form, four characters from position 7 or
        ''' two from position 9. This relies on the year sitting at those positions in that string.
        ''' Year modes other than 1 and 2 give an empty string.
        ''' </summary>
        Private ReadOnly Property ExpressionComponentYear() As String
            Get
                Try
                    If Me.ComponentYear = 2 Then Return "substring(convert(Datum,'System.String'),9,2)"

                    If Me.ComponentYear = 1 Then Return "substring(convert(Datum,'System.String'),7,4)"

                    Return String.Empty
                Catch ex As Exception
                    Return String.Empty
                End Try
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Editor mode settings are held as four integer slots, indexed as the remarks below describe.
    ''' ModesString packs them into a digit string for storage.
    ''' </summary>
    Public Class TextEditModes

        ''' <summary>
        ''' Trdgt die Absatzformatierungsmodes
        ''' </summary>
        ''' <remarks>Mode:0  txModes.Absatzformatierung_berschreiben
        ''' Mode:1  Displayed
        ''' Mode:2  AutoCorrCapitalLetter</remarks>

        Private intM() As Integer = {0, 0, 0, 0}

        ''' <summary>
        ''' Raised after each single property setter stores its value; setting ModesString does not
        ''' raise it.
        ''' </summary>
        Public Event txModes_Change()
        ''' <summary>
        ''' Slot 0 holds 0 for insert mode; any other stored value reads back as overwrite mode.
        ''' </summary>
        Public Property txOverwriteMode() As TXTextControl.InsertionMode
            Get
                Try
                    If intM(0) = 0 Then Return TXTextControl.InsertionMode.InsertMode
                    Return TXTextControl.InsertionMode.OverwriteMode
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, , "Benutzereinstellungen Text")
                    Return Nothing
                End Try

            End Get
            Set(ByVal value As TXTextControl.InsertionMode)
                Try
                    If value = TXTextControl.InsertionMode.InsertMode Then
                        Me.intM(0) = 0
                    Else
                        Me.intM(0) = 1
                    End If
                    RaiseEvent txModes_Change()
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, , "Benutzereinstellungen Text")
                End Try
            End Set
        End Property
        Public Property txControlChars() As Boolean
            Get
                Try
                    Return Me.intM(1) = 1
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, , "Benutzereinstellungen Text")
                    Return False
                End Try

            End Get
            Set(ByVal value As Boolean)
                Try
                    If value = False Then
                        Me.intM(1) = 0
                    Else
                        Me.intM(1) = 1
                    End If
                    RaiseEvent txModes_Change()
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, , "Benutzereinstellungen Text")
                End Try
            End Set
        End Property

        Public Property AutoCorrCapitalLetter() As Boolean
            Get
                Try
                    Return Me.intM(2) = 1
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, , "Benutzereinstellungen Text")
                    Return False
                End Try

            End Get
            Set(ByVal value As Boolean)
                Try
                    If value = False Then
                        Me.intM(2) = 0
                    Else
                        Me.intM(2) = 1
                    End If
                    RaiseEvent txModes_Change()
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, , "Benutzereinstellungen Text")
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Stores any integer in slot 3 as it is, with no range check.
        ''' </summary>
        Public Property txSeitenLayout() As Integer
            Get
                Try
                    Return Me.intM(3)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, , "Benutzereinstellungen Text")
                End Try

            End Get
            Set(ByVal value As Integer)
                Try
                    Me.intM(3) = value
                    RaiseEvent txModes_Change()
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, , "Benutzereinstellungen Text")
                End Try
            End Set
        End Property


        ''' <summary>
        ''' Concatenates the slots, so {1,0,1,3} becomes "1013". Each slot is read back from one
        ''' character, so only single-digit values round-trip.
        ''' </summary>
        Public Property ModesString() As String
            Get
                Try
                    Dim r As String = ""
                    For i As Integer = 0 To Me.intM.Length - 1
                        r &= Me.intM(i).ToString
                    Next
                    Return r
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, , "Benutzereinstellungen Text")
                    Return ""
                End Try

            End Get
            Set(ByVal value As String)
                Try
                    ' Fills slots from the left: a shorter string leaves the later slots
                    ' unchanged, and a fifth character or a non-digit throws. The throw is caught
                    ' after the earlier slots have already been written.
                    For a As Integer = 0 To value.Length - 1
                        Me.intM(a) = CInt(value.Substring(a, 1))
                    Next
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, , "Benutzereinstellungen Text")
                End Try
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Stores settings for a letter dialog in the same serializer as InvoiceNumberFormat, so one
    ''' can be rebuilt from the bytes of ToByte.
    ''' </summary>
    Public Class ParameterLetterDialog

        Private HS As priveVio.sdsHashTableSerializer

        Public Sub New()
            Try
                HS = New priveVio.sdsHashTableSerializer
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub
        Public Sub New(ByVal bt() As Byte)
            Try
                HS = New priveVio.sdsHashTableSerializer(bt, True)
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Defaults to a comma when no value is stored; a Nothing value in the setter throws on
        ''' ToString and is reported, and nothing is stored.
        ''' </summary>
        Public Property ChequeValueDigitSeparator() As String
            Get
                Try
                    Return Me.HS.getStringValue("cheqsep", ",")
                Catch ex As Exception
                    sdsMessage(ex.Message)
                    Return Nothing
                End Try
            End Get
            Set(ByVal value As String)
                Try
                    Me.HS.setValueString("cheqsep", value.ToString)
                Catch ex As Exception
                    sdsMessage(ex.Message)
                End Try
            End Set
        End Property

        Public Function ToByte() As Byte()
            Try
                Return Me.HS.ToByte()
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Function

    End Class

End Namespace
