''' <summary>
''' Picks the date format of a grid column: a list of formats shown with today's date.
''' Format_Selected hands over the format, the column width it needs and the alignment;
''' Exit_Clicked cancels.
''' </summary>
Public Class sdsDateFormatPicker

    ''' <summary>
    ''' Immutable result of a selection. The values are fixed in the constructor and exposed
    ''' read-only.
    ''' </summary>
    Public Class sdsDateFormatArgs
        Private _DateFormatString As String
        Private _preferredColumnSize As Integer
        Private _AlignLeft As Boolean
        Public Sub New(ByVal DateFormatString As String, ByVal preferredColumnSize As Integer, ByVal AlignLeft As Boolean)
            _DateFormatString = DateFormatString
            _preferredColumnSize = preferredColumnSize
            _AlignLeft = AlignLeft
        End Sub
        Public ReadOnly Property DateFormatString() As String
            Get
                Return _DateFormatString
            End Get
        End Property
        ''' <summary>Width in pixels that shows the longest date in this format.</summary>
        Public ReadOnly Property preferredColumnSize() As Integer
            Get
                Return _preferredColumnSize
            End Get
        End Property
        Public ReadOnly Property AlignLeft() As Boolean
            Get
                Return _AlignLeft
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The list box shows each item's ToString, so the user sees a date formatted in that pattern,
    ''' while Format keeps the pattern itself.
    ''' </summary>
    Private Class FormatItem
        Public Format As String
        Public Sub New(ByVal f As String)
            Format = f
        End Sub
        Public Overrides Function ToString() As String
            ' Now is read on every call, so the shown text reflects the time at the moment the
            ' list draws.
            Return Now.ToString(Format)
        End Function
    End Class

    Public Event Exit_Clicked()
    Public Event Format_Selected(ByVal e As sdsDateFormatArgs)

    ''' <summary>
    ''' The list order is the display order, and entry 0 becomes the default selection. Day and
    ''' month names follow the current culture.
    ''' </summary>
    Private Shared DateFormats() As String = {"dd.MM.yyyy", "dd.MM.yy", "dd.MM.yyyy HH:mm", "dd.MM.yy HH:mm", "ddd, dd.MM.yyyy", "dddd, dd.MM.yyyy", "dd. MMM yyyy", "dd. MMMM yyyy", "MMMM yyyy", "HH:mm"}

    Public Sub New()
        Me.InitializeComponent()
        Try
            For Each f As String In DateFormats
                ListFormats.Items.Add(New FormatItem(f))
            Next
            ' Preselecting the first format lets OK work without the user clicking an entry.
            ListFormats.SelectedIndex = 0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub setDesign()
        Try
            Me.BackColor = Color.Transparent
            ListFormats.BackColor = Color.White
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub selectFormat()
        ' With nothing selected, no Format_Selected is raised.
        If ListFormats.SelectedIndex < 0 Then Exit Sub
        Dim f As String = CType(ListFormats.SelectedItem, FormatItem).Format
        ' Breite für das längste Datum (Mittwoch im September) plus Rand
        Dim sample As String = New Date(2000, 9, 27, 23, 59, 0).ToString(f)
        ' The width is the sample's measured width in this control's font plus 16 pixels. For
        ' "HH:mm" the measured sample is "23:59".
        Dim w As Integer = TextRenderer.MeasureText(sample, Me.Font).Width + 16
        ' AlignLeft is read from the checkbox at the moment of selection.
        RaiseEvent Format_Selected(New sdsDateFormatArgs(f, w, checkAlignLeft.Checked))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' OK and a double-click both go through selectFormat, so they raise the same event.
            selectFormat()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub ListFormats_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListFormats.DoubleClick
        Try
            selectFormat()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Try
            ' Exit_Clicked carries no data. Closing the picker is left to the handler.
            RaiseEvent Exit_Clicked()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
