' Lets the user pick a range of mail-merge letters by start and end number and passes each chosen
' range to a listener through the PrintRange event. The constructor caps both editors at the total
' and presets the first batch. Each print click raises the event and then moves both editors on to
' the next batch of the same size. Once a printed range ends at the last letter, the dialog
' closes.
#Region "Imports"
Imports SDSLC.Components
#End Region

Public Class dlgMailMerge

#Region "Variables-Declararation"
    ''' <summary>
    ''' Carries the start and end rows of one range; they are stored exactly as given, with no
    ''' checks.
    ''' </summary>
    Public Class MailmergePrintRangeEventArgs
        Inherits EventArgs

        Private SR As Integer
        Private ER As Integer

        Public Sub New(ByVal StartRow As Integer, ByVal EndRow As Integer)
            Try
                SR = StartRow
                ER = EndRow
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

        Public ReadOnly Property StartRow() As Integer
            Get
                Return SR
            End Get
        End Property

        Public ReadOnly Property EndRow() As Integer
            Get
                Return ER
            End Get
        End Property
    End Class
#End Region

#Region "Constructors"
    Public Sub New(ByVal RowsCount As Integer)
        InitializeComponent()
        Try
            ' Both editors share the same bounds, 1 to RowsCount, so either value can be set
            ' anywhere in the full list.
            UltraNumericEditor1.MaxValue = RowsCount
            UltraNumericEditor2.MaxValue = RowsCount
            UltraNumericEditor1.Value = 1
            ' The first batch holds at most 50 letters.
            If RowsCount > 50 Then
                UltraNumericEditor2.Value = 50
            Else
                UltraNumericEditor2.Value = RowsCount
            End If
            UltraNumericEditor1.MinValue = 1
            UltraNumericEditor2.MinValue = 1
            LabelRowsCount.Text = "von insgesamt " & RowsCount.ToString()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Events"
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            With UltraNumericEditor2
                ' A descending range raises no event and leaves both values unchanged.
                If .Value < UltraNumericEditor1.Value Then
                    sdsMessage("Bitte wählen Sie den Bereich aufsteigend: von ... bis...", MsgBoxStyle.Exclamation, Nothing)
                Else
                    ' The editors count letters from 1, but the event reports zero-based rows, so
                    ' letters 1 to 50 are raised as rows 0 to 49.
                    RaiseEvent PrintRange(Me, New MailmergePrintRangeEventArgs(UltraNumericEditor1.Value - 1, UltraNumericEditor2.Value - 1))
                    ' Next range of the same size
                    Dim d As Integer = .MaxValue - .Value
                    ' Example with 120 letters and the range 1 to 50: d = 70 and a = 50, so the
                    ' next range is 51 to 100. After that, d = 20, so the range becomes 101 to
                    ' 120. A third print gives d = 0 and closes the dialog.
                    Dim a As Integer = .Value - UltraNumericEditor1.Value + 1

                    ' A zero remainder means the range just raised ended at the last letter.
                    If d = 0 Then
                        Me.Close()
                    Else
                        UltraNumericEditor1.Value = .Value + 1
                        ' Clamp the new end so it never passes the total.
                        If d > a Then
                            .Value += a
                        Else
                            .Value += d
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Custom-Events"
    ''' <summary>
    ''' Raised once for each valid print click, with the dialog itself as sender.
    ''' </summary>
    Public Event PrintRange(ByVal sender As Object, ByVal e As dlgMailMerge.MailmergePrintRangeEventArgs)
#End Region

End Class
