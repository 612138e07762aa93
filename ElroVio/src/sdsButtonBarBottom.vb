''' <summary>
''' Wraps a group box holding OK, Next and Cancel buttons as a reusable bottom bar. It exposes the
''' buttons' visibility, captions, widths and tooltips as properties, and it re-raises their clicks
''' as three parameterless events. The setters and setDesign catch any exception and pass its
''' message to sdsMessage with an OK-only style, so the error does not reach the caller. The
''' properties work on separate settings, so they can be set in any order without depending on one
''' another.
''' </summary>
Public Class sdsButtonBarBottom


    'show top border
    Public Sub setDesign(Optional ByVal ShowTopBorder As Boolean = True)

        Try
            ' Only the False case changes anything. Passing True, which is the default, leaves the
            ' group box's current border style as it is, so this call cannot bring back a border
            ' once it has been removed.
            If ShowTopBorder = False Then
                ' The integer is cast straight to the GroupBoxBorderStyle enumeration rather than
                ' named.
                Me.UltraGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub


    'next visible
    Public Property cmdNextVisible() As Boolean
        Get
            ' Reads the button's own Visible flag, which also reports False while the bar itself
            ' is hidden, even if True was last assigned.
            Return Me.cmdNext.Visible
        End Get
        Set(ByVal Value As Boolean)
            Try
                Me.cmdNext.Visible = Value
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property
    Public Property cmdNextCaption() As String
        Get
            Return Me.cmdNext.Text
        End Get
        Set(ByVal Value As String)
            Try
                Me.cmdNext.Text = Value
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property
    Public Property cmdCancelCaption() As String
        Get
            Return Me.cmdCancel.Text
        End Get
        Set(ByVal Value As String)
            Try
                Me.cmdCancel.Text = Value
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property
    Public Property cmdOKCaption() As String
        Get
            Return Me.cmdOK.Text
        End Get
        Set(ByVal Value As String)
            Try
                Me.cmdOK.Text = Value
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property
    Public Property cmdNextWidth() As Integer
        Get
            Return Me.cmdNext.Width
        End Get
        Set(ByVal Value As Integer)
            Try
                ' Builds a new Size that keeps the current height, so only the width changes; for
                ' example, setting 120 on a 100x30 button gives 120x30.
                Me.cmdNext.Size = New Size(Value, Me.cmdNext.Height)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property
    Public Property cmdCancelWidth() As Integer
        Get
            Return Me.cmdCancel.Width
        End Get
        Set(ByVal Value As Integer)
            Try
                Me.cmdCancel.Size = New Size(Value, Me.cmdCancel.Height)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property
    Public Property cmdOKWidth() As Integer
        Get
            Return Me.cmdOK.Width
        End Get
        Set(ByVal Value As Integer)
            Try
                Me.cmdOK.Size = New Size(Value, Me.cmdOK.Height)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    Public Property cmdNextTip() As String
        Get
            Dim i As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            ' Reads back the tooltip info registered with the manager for this button, so text set
            ' through cmdNextTip comes back here.
            i = Me.UltraToolTipManager1.GetUltraToolTip(Me.cmdNext)
            Return i.ToolTipText
        End Get
        Set(ByVal Value As String)
            Try
                ' Each set creates a fresh info object that holds only the text, so it replaces
                ' any other tooltip settings registered earlier for the button.
                Dim i As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
                i.ToolTipText = Value
                Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdNext, i)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property
    Public Property cmdOkTip() As String
        Get
            Dim i As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            i = Me.UltraToolTipManager1.GetUltraToolTip(Me.cmdOK)
            Return i.ToolTipText
        End Get
        Set(ByVal Value As String)
            Try
                ' Same replacement rule as cmdNextTip, applied to the OK button.
                Dim i As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
                i.ToolTipText = Value
                Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdOK, i)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    Public Property ButtonPadding() As System.Windows.Forms.Padding
        Get
            ' Copies the four content-padding sides into a new Padding value, so changing the
            ' returned value does not alter the group box.
            Dim p As New System.Windows.Forms.Padding(Me.UltraGroupBox1.ContentPadding.Left, Me.UltraGroupBox1.ContentPadding.Top, Me.UltraGroupBox1.ContentPadding.Right, Me.UltraGroupBox1.ContentPadding.Bottom)
            Return p
        End Get
        Set(ByVal Value As System.Windows.Forms.Padding)
            Try
                ' Writes each side separately onto the group box's content padding rather than
                ' assigning a whole Padding.
                With Me.UltraGroupBox1.ContentPadding
                    .Left = Value.Left
                    .Top = Value.Top
                    .Right = Value.Right
                    .Bottom = Value.Bottom
                End With
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try

        End Set
    End Property


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The event carries no sender or arguments, so a handler knows which button was pressed
        ' only by which event fires.
        RaiseEvent clickedOK()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        RaiseEvent clickedNext()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        RaiseEvent clickedCancel()
    End Sub

    ''' <summary>
    ''' Raised from cmdOK_Click straight after the button's own Click, with no check made first.
    ''' </summary>
    Public Event clickedOK()

    Public Event clickedNext()

    Public Event clickedCancel()
End Class
