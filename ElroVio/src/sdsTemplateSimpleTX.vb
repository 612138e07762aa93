''' <summary>
''' Small text editor for an article text: plain text or formatted text (TX internal format in
''' TextBT). The host reads getValuePlainText / getValueByte. ClickedSave is raised by the OK
''' buttons, ClickedExit by OK+close and close, ClickedEscTextEditor by ESC in the text,
''' AfterTextTypeChanged when the user switches between plain and formatted text.
''' </summary>
Public Class sdsTemplateSimpleTX

    ''' <summary>Which parts of the editor are shown (set by the designer of the host).</summary>
    <System.ComponentModel.TypeConverter(GetType(System.ComponentModel.ExpandableObjectConverter))> _
    Public Class sdsTemplateSimpleTXProperties
        Public Property CloseButtonVisible As Boolean = True
        Public Property CommandBarBottomVisible As Boolean = True
        Public Property CommandBarFormattingVisible As Boolean = True
        ''' <summary>
        ''' Read into _PlainText only when a whole object is assigned through TemplateSettings.
        ''' Changing this or any other property on the object already held takes effect only at the
        ''' next applySettings call, which comes from assigning TemplateSettings or changing
        ''' PlainTextSeleted.
        ''' </summary>
        Public Property IsTypePlainText As Boolean = False
        Public Property OK_CloseButtonVisible As Boolean = True
        Public Property OkButtonVisible As Boolean = False
        Public Property TextButtonVisible As Boolean = True
    End Class

    ''' <summary>
    ''' Carries the mode in force after a switch. For example, going from formatted to plain raises
    ''' IsTypePlainText = True.
    ''' </summary>
    Public Class sdsTemplateSimpleTXEventArgs
        Inherits EventArgs
        Private _IsTypePlainText As Boolean
        Public Sub New(ByVal IsTypePlainText As Boolean)
            _IsTypePlainText = IsTypePlainText
        End Sub
        Public ReadOnly Property IsTypePlainText() As Boolean
            Get
                Return _IsTypePlainText
            End Get
        End Property
    End Class

    Public Event ClickedSave(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event ClickedExit(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event ClickedEscTextEditor(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event AfterTextTypeChanged(ByVal sender As Object, ByVal e As sdsTemplateSimpleTXEventArgs)

    ''' <summary>
    ''' Starts as a default object so that the constructor's applySettings has settings to read.
    ''' PlainTextSeleted changes only _PlainText, so _Settings.IsTypePlainText keeps the value it
    ''' was assigned with.
    ''' </summary>
    Private _Settings As New sdsTemplateSimpleTXProperties
    Private _PlainText As Boolean = False
    Private _UseTabStopp As Boolean = False

    Public Sub New()
        Me.InitializeComponent()
        ' Runs after InitializeComponent because it sets the designer's panels and buttons.
        applySettings()
    End Sub

#Region "Eigenschaften"

    Public Property TemplateSettings() As sdsTemplateSimpleTXProperties
        Get
            Return _Settings
        End Get
        Set(ByVal value As sdsTemplateSimpleTXProperties)
            ' Nothing is replaced by a default object, so applySettings never reads a missing
            ' settings object.
            If IsNothing(value) Then value = New sdsTemplateSimpleTXProperties
            _Settings = value
            _PlainText = value.IsTypePlainText
            applySettings()
        End Set
    End Property

    ''' <summary>True: plain text (no formatting, TextBT is not used).</summary>
    Public Property PlainTextSeleted() As Boolean
        Get
            Return _PlainText
        End Get
        Set(ByVal value As Boolean)
            ' An unchanged value leaves the text and its formatting untouched.
            If value = _PlainText Then Exit Property
            _PlainText = value
            ' Only the switch to plain text changes the content. Switching back to formatted keeps
            ' the current unformatted text, and applySettings just re-enables the formatting
            ' buttons.
            If value Then
                ' Formatierungen verwerfen, der Text bleibt
                Dim t As String = TextControl1.Text
                TextControl1.Clear()
                TextControl1.Text = t
            End If
            applySettings()
        End Set
    End Property

    ''' <summary>True: TAB writes a tab into the text; ESC then moves on (ClickedEscTextEditor).</summary>
    Public Property UseTabStopp() As Boolean
        Get
            Return _UseTabStopp
        End Get
        Set(ByVal value As Boolean)
            ' The value is also stored in _UseTabStopp, so the getter does not read it back from
            ' the control.
            _UseTabStopp = value
            TextControl1.AcceptsTab = value
        End Set
    End Property

    Public ReadOnly Property getValuePlainText() As String
        Get
            Try
                ' Used in both modes. In formatted mode this gives the characters without their
                ' formatting.
                Return TextControl1.Text
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>The formatted text in TX internal format (as stored in TextBT).</summary>
    Public ReadOnly Property getValueByte() As Byte()
        Get
            Try
                ' Save fills b through its argument. The format must match the one Load uses in
                ' setValue so the bytes can be loaded again.
                Dim b() As Byte = Nothing
                TextControl1.Save(b, TXTextControl.BinaryStreamType.InternalUnicodeFormat)
                Return b
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                ' After an error, the host gets Nothing rather than an empty array and has to test
                ' for it.
                Return Nothing
            End Try
        End Get
    End Property

#End Region

#Region "Methoden"

    ''' <summary>
    ''' Loads the text: bytes are formatted text (TextBT), a string is plain text, DBNull or
    ''' Nothing empties the editor.
    ''' </summary>
    Public Sub setValue(ByVal Value As Object)
        Try
            ' Clearing first means Nothing or DBNull leaves an empty editor, and a load that fails
            ' also leaves it empty.
            TextControl1.Clear()
            If IsNothing(Value) OrElse IsDBNull(Value) Then Exit Sub
            ' Bytes are loaded as formatted text. Any other value goes through ToString, so the
            ' number 42 becomes the text "42". The plain-text mode is not changed here.
            If TypeOf Value Is Byte() Then
                TextControl1.Load(CType(Value, Byte()), TXTextControl.BinaryStreamType.InternalUnicodeFormat)
            Else
                TextControl1.Text = Value.ToString
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub SelectAll()
        Try
            ' Focus is set before selecting, so the selection is made in the editor that has the
            ' caret.
            TextControl1.Focus()
            TextControl1.SelectAll()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub setDesign()
        Try
            Me.BackColor = Color.White
            PanelFormatting.BackColor = Color.FromArgb(221, 236, 254)
            PanelBottom.BackColor = Color.FromArgb(221, 236, 254)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Visibility comes from _Settings, and the formatting state comes from _PlainText. The caption
    ''' of cmdTextType names the current mode, not the one a click switches to.
    ''' </summary>
    Private Sub applySettings()
        With _Settings
            PanelFormatting.Visible = .CommandBarFormattingVisible
            PanelBottom.Visible = .CommandBarBottomVisible
            cmdClose.Visible = .CloseButtonVisible
            cmdOKClose.Visible = .OK_CloseButtonVisible
            cmdOK.Visible = .OkButtonVisible
            cmdTextType.Visible = .TextButtonVisible
        End With
        ' In plain-text mode the three formatting buttons are disabled.
        cmdBold.Enabled = Not _PlainText
        cmdItalic.Enabled = Not _PlainText
        cmdUnderline.Enabled = Not _PlainText
        cmdTextType.Text = If(_PlainText, "unformatierter Text", "formatierter Text")
    End Sub

#End Region

#Region "Ereignisse"

    Private Sub cmdBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBold.Click
        Try
            ' Toggles based on the current state of the selection. Focus goes back to the text
            ' afterwards so typing can continue.
            TextControl1.Selection.Bold = Not TextControl1.Selection.Bold
            TextControl1.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdItalic.Click
        Try
            TextControl1.Selection.Italic = Not TextControl1.Selection.Italic
            TextControl1.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnderline.Click
        Try
            With TextControl1.Selection
                ' Any underline style other than None counts as underlined and is removed. Only
                ' None becomes Single.
                If .Underline = TXTextControl.FontUnderlineStyle.None Then
                    .Underline = TXTextControl.FontUnderlineStyle.Single
                Else
                    .Underline = TXTextControl.FontUnderlineStyle.None
                End If
            End With
            TextControl1.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdTextType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTextType.Click
        Try
            ' The switch goes through the property, so formatting is dropped and the buttons are
            ' updated before the event. The event args then read the new _PlainText.
            PlainTextSeleted = Not PlainTextSeleted
            RaiseEvent AfterTextTypeChanged(Me, New sdsTemplateSimpleTXEventArgs(_PlainText))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        RaiseEvent ClickedSave(Me, EventArgs.Empty)
    End Sub

    Private Sub cmdOKClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOKClose.Click
        ' Save is raised before Exit, so the host can store the text before it closes the editor.
        RaiseEvent ClickedSave(Me, EventArgs.Empty)
        RaiseEvent ClickedExit(Me, EventArgs.Empty)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        RaiseEvent ClickedExit(Me, EventArgs.Empty)
    End Sub

    Private Sub TextControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextControl1.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Marked handled so the editor does not process the key itself.
                e.Handled = True
                RaiseEvent ClickedEscTextEditor(Me, EventArgs.Empty)
            ElseIf e.KeyCode = Keys.Enter AndAlso e.Control Then
                ' STRG+ENTER übernimmt den Text
                e.Handled = True
                ' Ctrl+Enter raises only ClickedSave and no ClickedExit, just like the OK button.
                RaiseEvent ClickedSave(Me, EventArgs.Empty)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

End Class
