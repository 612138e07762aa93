''' <summary>
''' Where the help image of sdsHelpContainer stands. Designers also assign the plain numbers.
''' </summary>
Public Enum sdsHelpImageStyle As Integer
    ''' <summary>
    ''' setImage tells apart only noImage and left_Center. Both upperLeft values dock the image at
    ''' the top, and noImage hides the image panel, just as a width of 0 does.
    ''' </summary>
    noImage = 0
    upperLeft_withTitle = 1
    upperLeft = 2
    left_Center = 3
End Enum

''' <summary>
''' How sdsHelpContainer moves between its topics. Designers assign the number 6 for singleForm.
''' </summary>
Public Enum sdsHelpNavigatorStyle As Integer
    ''' <summary>
    ''' showNavigator checks only for none, which hides the previous and next buttons even when
    ''' there are several topics. buttons and singleForm both show them once there are at least two
    ''' topics.
    ''' </summary>
    none = 0
    buttons = 1
    singleForm = 6
End Enum

Namespace priveVio
    ''' <summary>
    ''' Values designers assign to sdsHelpContainer.NavigatorStyle (priveVio.singleForm).
    ''' </summary>
    Public Module sdsHelpNavigatorValues
        Public Const singleForm As sdsHelpNavigatorStyle = sdsHelpNavigatorStyle.singleForm
    End Module
End Namespace

''' <summary>
''' Help panel: topics added with addHelp (title, subtitle, text) are shown one at a time with an
''' image beside them; the command bar moves between topics and closes the help
''' (CloseHelpClicked). Hosts show it inline or in a popup.
''' </summary>
Public Class sdsHelpContainer

    Public Event CloseHelpClicked()

    ''' <summary>
    ''' Holds one row per topic. The id column takes the row count at the time of adding, so ids
    ''' match row indexes (0, 1, 2, …) while rows are only ever added.
    ''' </summary>
    Private TBL As New DataTable("Help")
    ''' <summary>
    ''' A value of -1 means no topic has been shown yet. While it stays -1, showNavigator leaves the
    ''' counter text empty.
    ''' </summary>
    Private selectedIndex As Integer = -1
    Private _HelpImageStyle As sdsHelpImageStyle = sdsHelpImageStyle.upperLeft_withTitle
    Private _NavigatorStyle As sdsHelpNavigatorStyle = sdsHelpNavigatorStyle.singleForm
    ''' <summary>
    ''' PanelImage gets this width plus the left padding, so with a left padding of 12 it is 77
    ''' pixels wide.
    ''' </summary>
    Private _HelpImageWidth As Integer = 65
    Private _HelpImagePaddingTop As New Size(12, 12)
    Private _TransparencyVal As Integer = 0
    Private _rightIndent As Integer = 12
    ''' <summary>
    ''' Set by completeHelpContainer, so isLoaded can be true even when no topic was added.
    ''' </summary>
    Private isCompleted As Boolean = False

    Public Sub New()
        Me.InitializeComponent()
        Try
            ' The columns must exist before addHelp adds rows. setImage and showNavigator then
            ' bring the controls in line with the field defaults.
            TBL.Columns.Add("id", GetType(Integer))
            TBL.Columns.Add("HelpTitle", GetType(String))
            TBL.Columns.Add("SubTitle", GetType(String))
            TBL.Columns.Add("Value", GetType(String))
            setImage()
            showNavigator()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Region "Eigenschaften"

    Public Property cmdBarHeight() As Integer
        Get
            Return PanelCommand.Height
        End Get
        Set(ByVal value As Integer)
            ' Heights below 16 are raised to 16. For example, setting 10 gives 16.
            PanelCommand.Height = Math.Max(value, 16)
        End Set
    End Property

    Public Property cmdBarVisible() As Boolean
        Get
            Return PanelCommand.Visible
        End Get
        Set(ByVal value As Boolean)
            PanelCommand.Visible = value
        End Set
    End Property

    Public Property cmdCloseCaption() As String
        Get
            Return cmdClose.Text
        End Get
        Set(ByVal value As String)
            cmdClose.Text = value
        End Set
    End Property

    Public Property cmdExitVisible() As Boolean
        Get
            Return cmdExit.Visible
        End Get
        Set(ByVal value As Boolean)
            cmdExit.Visible = value
        End Set
    End Property

    ''' <summary>Distance of the image from the left (Width) and top (Height) edge.</summary>
    Public Property HelpImagePaddingTop() As Size
        Get
            Return _HelpImagePaddingTop
        End Get
        Set(ByVal value As Size)
            _HelpImagePaddingTop = value
            ' The right and bottom padding are always reset to 0 here.
            PanelImage.Padding = New Padding(value.Width, value.Height, 0, 0)
        End Set
    End Property

    Public Property HelpImageStyle() As sdsHelpImageStyle
        Get
            Return _HelpImageStyle
        End Get
        Set(ByVal value As sdsHelpImageStyle)
            _HelpImageStyle = value
            setImage()
        End Set
    End Property

    Public Property HelpImageWidth() As Integer
        Get
            Return _HelpImageWidth
        End Get
        Set(ByVal value As Integer)
            ' Negative widths become 0, and setImage then hides the image panel.
            _HelpImageWidth = Math.Max(value, 0)
            setImage()
        End Set
    End Property

    Public Property NavigatorStyle() As sdsHelpNavigatorStyle
        Get
            Return _NavigatorStyle
        End Get
        Set(ByVal value As sdsHelpNavigatorStyle)
            _NavigatorStyle = value
            showNavigator()
        End Set
    End Property

    ''' <summary>Right margin of the help text.</summary>
    Public Property rightIndent() As Integer
        Get
            Return _rightIndent
        End Get
        Set(ByVal value As Integer)
            _rightIndent = value
            ' Only the right padding changes. Left, top and bottom keep their current values.
            PanelText.Padding = New Padding(PanelText.Padding.Left, PanelText.Padding.Top, value, PanelText.Padding.Bottom)
        End Set
    End Property

    ''' <summary>Transparency of the help image, 0 (opaque) to 255.</summary>
    Public Property TransparencyVal() As Integer
        Get
            Return _TransparencyVal
        End Get
        Set(ByVal value As Integer)
            ' Values are clamped to 0–255. For example, 300 gives 255 and -5 gives 0.
            _TransparencyVal = Math.Max(0, Math.Min(255, value))
            setImage()
        End Set
    End Property

    ''' <summary>True once topics were added, so hosts add them only once.</summary>
    Public ReadOnly Property isLoaded() As Boolean
        Get
            ' True after any addHelp or after completeHelpContainer.
            Return isCompleted OrElse TBL.Rows.Count > 0
        End Get
    End Property

#End Region

#Region "Methoden"

    Public Sub addHelp(ByVal HelpTitle As String, ByVal SubTitle As String, ByVal Value As String)
        Try
            ' The id is the count before adding, so the third topic gets id 2. showNavigator runs
            ' so the buttons appear as soon as a second topic exists.
            TBL.Rows.Add(TBL.Rows.Count, HelpTitle, SubTitle, Value)
            showNavigator()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Ends adding topics.</summary>
    Public Sub completeHelpContainer()
        Try
            isCompleted = True
            showNavigator()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>Shows the topic with this index (the first one without an index).</summary>
    Public Sub showHelp(Optional ByVal Index As Integer = 0)
        Try
            ' With no topics the labels are cleared and selectedIndex keeps its old value.
            If TBL.Rows.Count = 0 Then
                LabelHelpCaption.Text = ""
                LabelSubTitle.Text = ""
                LabelHelpText.Text = ""
                Exit Sub
            End If
            ' Out-of-range indexes are clamped rather than rejected. With 3 topics, index 5 shows
            ' topic 2 and index -1 shows topic 0. The previous and next handlers rely on this.
            If Index < 0 Then Index = 0
            If Index > TBL.Rows.Count - 1 Then Index = TBL.Rows.Count - 1
            selectedIndex = Index
            With TBL.Rows(Index)
                LabelHelpCaption.Text = .Item("HelpTitle").ToString
                LabelSubTitle.Text = .Item("SubTitle").ToString
                ' The subtitle label is hidden when the topic has no subtitle, so the text moves
                ' up.
                LabelSubTitle.Visible = (LabelSubTitle.Text <> "")
                LabelHelpText.Text = .Item("Value").ToString
            End With
            showNavigator()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub showNavigator()
        ' The buttons show only with at least two topics and a navigator style other than none.
        Dim multi As Boolean = TBL.Rows.Count > 1 AndAlso _NavigatorStyle <> sdsHelpNavigatorStyle.none
        cmdPrev.Visible = multi
        cmdNext.Visible = multi
        If multi AndAlso selectedIndex >= 0 Then
            ' The counter is 1-based. Index 1 of 3 topics shows "2 / 3" with both buttons enabled,
            ' while index 0 disables the previous button.
            LabelNavigator.Text = (selectedIndex + 1).ToString & " / " & TBL.Rows.Count.ToString
            cmdPrev.Enabled = selectedIndex > 0
            cmdNext.Enabled = selectedIndex < TBL.Rows.Count - 1
        Else
            LabelNavigator.Text = ""
        End If
    End Sub

    Private Sub setImage()
        If _HelpImageStyle = sdsHelpImageStyle.noImage OrElse _HelpImageWidth = 0 Then
            PanelImage.Visible = False
            Exit Sub
        End If
        PanelImage.Visible = True
        PanelImage.Width = _HelpImageWidth + PanelImage.Padding.Left
        ' The picture box is as high as the image width, giving a square area when docked at the
        ' top.
        picHelp.Height = _HelpImageWidth
        ' The image shown is always the system information icon, redrawn whenever a property that
        ' affects it changes.
        Dim bmp As Bitmap = SystemIcons.Information.ToBitmap
        If _TransparencyVal > 0 Then
            Dim faded As New Bitmap(bmp.Width, bmp.Height)
            Using g As Graphics = Graphics.FromImage(faded)
                Dim cm As New System.Drawing.Imaging.ColorMatrix
                ' Matrix33 scales alpha. A transparency of 51 gives (255 - 51) / 255 = 0.8, so the
                ' icon is drawn at 80% opacity.
                cm.Matrix33 = CSng((255 - _TransparencyVal) / 255)
                Dim ia As New System.Drawing.Imaging.ImageAttributes
                ia.SetColorMatrix(cm)
                ' The icon is drawn through the colour matrix onto a new bitmap of the same size,
                ' which then replaces the original icon bitmap.
                g.DrawImage(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, bmp.Width, bmp.Height, GraphicsUnit.Pixel, ia)
            End Using
            bmp = faded
        End If
        picHelp.Image = bmp
        If _HelpImageStyle = sdsHelpImageStyle.left_Center Then
            ' left_Center fills the panel so the image is centred vertically. The other styles
            ' keep it at the top.
            picHelp.Dock = DockStyle.Fill
        Else
            picHelp.Dock = DockStyle.Top
        End If
    End Sub

#End Region

#Region "Ereignisse"

    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        ' At the first topic this asks for index -1, which showHelp clamps back to 0.
        showHelp(selectedIndex - 1)
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' At the last topic the index goes past the end, and showHelp clamps it to the last row.
        showHelp(selectedIndex + 1)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click, cmdExit.Click
        Try
            ' The close and exit buttons raise the same event. Hiding or closing the help is left
            ' to the host.
            RaiseEvent CloseHelpClicked()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

End Class
