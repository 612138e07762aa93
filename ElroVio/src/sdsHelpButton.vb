''' <summary>
''' A help control that shows either a plain button or a picture, switched by HelpUseButton. A click
''' on either one raises HelpButton_Clicked or opens a popup, depending on useHelpClickAction. The
''' popup holds one of two views: a simple label box sized to its text, or an extended frame. The
''' extended frame is a caption plus entries that the addExtendedHelp methods stack downward at the
''' running offset addY. clearHelp removes and disposes those entries and resets the offset and
''' frame size, so call it before building a new set. Every member catches its own exceptions and
''' passes the message to Stg.sdsMessage instead of rethrowing.
''' </summary>
Public Class sdsHelpButton

    Public Delegate Sub HelpButton_ClickedEventHandler()
    ''' <summary>
    ''' Handlers receive the cancel flag by reference, so setting it to True in a handler keeps the
    ''' popup from opening.
    ''' </summary>
    Public Delegate Sub BevoreHelpDropDownEventHandler(ByRef cancel As Boolean)
    Public Event HelpButton_Clicked As HelpButton_ClickedEventHandler
    Public Event BevoreHelpDropDown As BevoreHelpDropDownEventHandler

#Region "Fields"
    ''' <summary>
    ''' Tooltip text returned by HelpInfo; the default is only stored here and reaches the tooltip
    ''' manager once the HelpInfo setter runs.
    ''' </summary>
    Private hlpText As String = "Hilfe und Informationen anzeigen"
    ''' <summary>
    ''' False makes a click open the popup; True makes it raise HelpButton_Clicked instead.
    ''' </summary>
    Private hlpAction As Boolean = False
    ''' <summary>
    ''' Index last passed to HelpImage, kept as given even when no image matched it.
    ''' </summary>
    Private PicBoxImage As Integer = 0
    ''' <summary>
    ''' Y position in GroupBoxExtendedContent where the next entry is placed; it starts at 10 and
    ''' clearHelp resets it to 10.
    ''' </summary>
    Private addY As Integer = 10
    ''' <summary>
    ''' Fonts created by the entry methods themselves; clearHelp disposes them.
    ''' </summary>
    Private entryFonts As New List(Of Font)
    ''' <summary>
    ''' Read on every mouse enter and leave of the picture, so changing it takes effect on the next
    ''' pointer move.
    ''' </summary>
    Private HotTracking As Boolean = True
    ''' <summary>
    ''' -1 means the extended caption picture is hidden.
    ''' </summary>
    Private ExCaptionImage As Integer = -1
    Public isTextCompleted As Boolean = False
#End Region

#Region "Properties"

    ''' <summary>
    ''' Setzt oder holt die Beschriftung des Hilfebuttons (wenn aktiviert)
    ''' </summary>
    Public Property HelpButtonCaption() As String
        Get
            Try
                Return UltraButtonHLP.Text
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
        Set(ByVal value As String)
            Try
                UltraButtonHLP.Text = value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Setzt oder holt den angezeigten Hilfetext, welcher als Tooltip für Bild und Button angezeigt wird
    ''' </summary>
    Public Property HelpInfo() As String
        Get
            Try
                Return hlpText
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                Try
                    hlpText = value
                    ' One tooltip object is shared by the picture and the button, so both always
                    ' show the same text.
                    Dim uttinf As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
                    uttinf.ToolTipText = value
                    Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraPictureBoxHLP, uttinf)
                    Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraButtonHLP, uttinf)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                End Try
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Setzt oder holt den angezeigten Hilfetext im einfachen InfoKasten (nur gültig wenn HelpUseSimple aktiviert)
    ''' </summary>
    Public Property HelpText() As String
        Get
            Try
                Return Label1.Text
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                Try
                    Label1.Text = value
                    ' The box is kept 4 pixels larger than the label in each direction so the text
                    ' sits inside its border.
                    UltraGroupBox1.Size = New Size(Label1.Width + 4, Label1.Height + 4)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                End Try
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

#Region "Extended Fields"

    ''' <summary>
    ''' Definiert/holt die Überschrift des Extended Help Inforahmen (nur gültig wenn HelpUseSimple nicht aktiviert).
    ''' </summary>
    Public Property ExtendedHelpCaption() As String
        Get
            Try
                Return LabelExtendedCaption.Text
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
        Set(ByVal value As String)
            Try
                Try
                    LabelExtendedCaption.Text = value
                    GroupBoxExtendedCaption.Size = New Size(LabelExtendedCaption.Width + 4, LabelExtendedCaption.Height + 4)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                End Try
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Enlegt ein Bild für die EX-Überschrift oder blendet es aus (-1)
    ''' </summary>
    Public Property ExtendedHelpCaptionImage() As Integer
        Get
            Try
                Return ExCaptionImage
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                ExCaptionImage = value
                With UltraPictureBoxExtended
                    ' -1 hides the picture and lets the caption use the full 300-pixel width; any
                    ' other value is an ImageList1 index.
                    If value = -1 Then
                        .Visible = False
                        LabelExtendedCaption.MaximumSize = New Size(300, 0)
                    Else
                        ' While the picture is visible the caption wraps at 266 pixels instead of
                        ' 300.
                        LabelExtendedCaption.MaximumSize = New Size(266, 0)
                        .Visible = True
                        .Image = ImageList1.Images.Item(value)
                    End If
                    ' Runs after the width limit changes, so the caption frame follows the
                    ' re-wrapped label height.
                    GroupBoxExtendedCaption.Size = New Size(LabelExtendedCaption.Width + 4, LabelExtendedCaption.Height + 4)
                End With
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Weist einer Schaltfläche die Eigenschaft des Anklickens zu (Ereignis wird ausgelöst) oder des "ausklappens" eines Infofensters
    ''' </summary>
    Public Property useHelpClickAction() As Boolean
        Get
            Try
                Return hlpAction
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                hlpAction = value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Legt die anzuzeigende Grafik der Schaltfläche fest (default 0 = ?-Zeichen)
    ''' (-1) entfernt die Beschriftung vom Button und Bild
    ''' </summary>
    Public Property HelpImage() As Integer
        Get
            Try
                Return PicBoxImage
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 0
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                PicBoxImage = value
                ' The count of ImageList1 images decides which branch applies. With 5 images,
                ' indexes 0 to 4 come from the list, 5 uses UltraPictureBox1's image and 6 uses
                ' UltraPictureBox2's.
                Dim ImgInt As Integer = ImageList1.Images.Count
                ' -1 clears only the button's image; the picture box keeps whatever image it
                ' showed.
                If value = -1 Then
                    'Beschriftung entfernen
                    UltraButtonHLP.Appearance.Image = Nothing
                Else
                    If value < ImgInt Then
                        UltraPictureBoxHLP.Image = ImageList1.Images.Item(value)
                        UltraButtonHLP.Appearance.Image = ImageList1.Images.Item(value)
                    ElseIf value = ImgInt Then
                        UltraPictureBoxHLP.Image = UltraPictureBox1.Image
                        UltraButtonHLP.Appearance.Image = UltraPictureBox1.Image
                    ElseIf value = ImgInt + 1 Then
                        UltraPictureBoxHLP.Image = UltraPictureBox2.Image
                        UltraButtonHLP.Appearance.Image = UltraPictureBox2.Image
                    End If
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bild festlegen")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Bestimmt ob ein einfacher Button verwendet werden soll oder ein Bild-Hilfebutton
    ''' </summary>
    Public Property HelpUseButton() As Boolean
        Get
            Try
                Return Me.UltraButtonHLP.Visible
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                ' The button and the picture are shown mutually exclusively, so exactly one of
                ' them receives clicks.
                UltraButtonHLP.Visible = value
                UltraPictureBoxHLP.Visible = Not (value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Bestimmt, ob eine Aktive HightLighting (Markierung) beim Drüberfahren aktiviert werden soll.
    ''' </summary>
    Public Property HelpUseHotTracking() As Boolean
        Get
            Try
                Return HotTracking
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                HotTracking = value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Bestimmt, ob der einfache InfoKasten statt des erweiterten Hilfefensters ausgeklappt wird.
    ''' </summary>
    Public Property HelpUseSimple() As Boolean
        Get
            Try
                ' No separate field is kept; the mode is read back from which control the popup
                ' container currently shows.
                Return UltraPopupControlContainer1.PopupControl Is UltraGroupBox1
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If value = True Then
                    UltraPopupControlContainer1.PopupControl = UltraGroupBox1
                Else
                    UltraPopupControlContainer1.PopupControl = GroupBoxExtendedBase
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

#End Region

#Region "Help Methods"

    ''' <summary>
    ''' Adds a wrapped text entry below the previous one in the extended frame; the font is created
    ''' here and recorded for clearHelp to dispose.
    ''' </summary>
    Public Sub addExtendedHelpString(ByVal value As String, Optional showBold As Boolean = False)
        Try
            With GroupBoxExtendedContent
                Dim lab As New Label

                lab.Padding = New Padding(6, 4, 6, 4)
                lab.BackColor = Color.Transparent
                lab.AutoSize = True
                ' A height of 0 leaves the height unlimited, so long text wraps at 300 pixels and
                ' the label grows downward.
                lab.MaximumSize = New Size(300, 0)
                If showBold Then
                    lab.Font = New Font(Me.Label1.Font.FontFamily, 9, FontStyle.Bold)
                Else
                    lab.Font = New Font(Me.Label1.Font.FontFamily, 9)
                End If
                entryFonts.Add(lab.Font)
                lab.Text = value
                .Controls.Add(lab)
                ' The label is placed only after it has been added and given its text, so its
                ' auto-sized height is known when addY advances below.
                lab.Location = New Point(0, Me.addY)
                Me.addY += lab.Height
            End With
            ' The base frame is 300 wide and never shorter than 131. Example: with addY at 120 and
            ' a caption 20 high, 120+20+5 = 145 exceeds 131, so the frame becomes 145 high; with
            ' addY at 60 it stays 131.
            If (Me.addY + Me.GroupBoxExtendedCaption.Height + 5) > 131 Then
                GroupBoxExtendedBase.Size = New Size(300, Me.addY + Me.GroupBoxExtendedCaption.Height + 5)
            Else
                GroupBoxExtendedBase.Size = New Size(300, 131)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a list entry made of a 16x16 icon from ImageList2 at the left edge and its text beside
    ''' it; as with the plain entry, the font is owned and later disposed by clearHelp.
    ''' </summary>
    Public Sub addExtendedHelpListing(ByVal value As String, Optional showBold As Boolean = False, Optional ImageIndex As Integer = 0)
        Try
            With GroupBoxExtendedContent
                Dim lab As New Label

                lab.Padding = New Padding(6, 0, 6, 1)
                lab.BackColor = Color.Transparent
                lab.AutoSize = True
                ' 284 plus the 16-pixel icon column keeps the row inside the 300-pixel frame.
                lab.MaximumSize = New Size(284, 0)
                If showBold Then
                    lab.Font = New Font(Me.Label1.Font.FontFamily, 9, FontStyle.Bold)
                Else
                    lab.Font = New Font(Me.Label1.Font.FontFamily, 9)
                End If
                entryFonts.Add(lab.Font)
                lab.Text = value
                Dim pb As New PictureBox
                pb.BorderStyle = BorderStyle.None
                pb.BackColor = Color.Transparent
                pb.Size = New Size(16, 16)
                ' ImageIndex must be a valid ImageList2 index; otherwise the exception goes to
                ' Stg.sdsMessage.
                pb.Image = Me.ImageList2.Images.Item(ImageIndex)
                .Controls.Add(lab)
                .Controls.Add(pb)
                pb.Location = New Point(0, Me.addY)
                lab.Location = New Point(16, Me.addY)
                ' The row is at least as tall as the icon. A one-line label 15 high still advances
                ' addY by 16, so the next icon does not overlap this one.
                If lab.Height < 16 Then
                    Me.addY += 16
                Else
                    Me.addY += lab.Height
                End If
            End With
            If (Me.addY + Me.GroupBoxExtendedCaption.Height + 5) > 131 Then
                GroupBoxExtendedBase.Size = New Size(300, Me.addY + Me.GroupBoxExtendedCaption.Height + 5)
            Else
                GroupBoxExtendedBase.Size = New Size(300, 131)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Same layout as the bold/normal overload, but the caller's font is used and not added to
    ''' entryFonts, so clearHelp leaves it undisposed and the caller keeps ownership.
    ''' </summary>
    Public Sub addExtendedHelpString(ByVal value As String, TextFont As System.Drawing.Font)
        Try
            With GroupBoxExtendedContent
                Dim lab As New Label

                lab.Padding = New Padding(6, 4, 6, 4)
                lab.BackColor = Color.Transparent
                lab.AutoSize = True
                lab.MaximumSize = New Size(300, 0)
                lab.Font = TextFont
                lab.Text = value
                .Controls.Add(lab)
                lab.Location = New Point(0, Me.addY)
                Me.addY += lab.Height
            End With
            If (Me.addY + Me.GroupBoxExtendedCaption.Height + 5) > 131 Then
                GroupBoxExtendedBase.Size = New Size(300, Me.addY + Me.GroupBoxExtendedCaption.Height + 5)
            Else
                GroupBoxExtendedBase.Size = New Size(300, 131)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Listing variant with a caller-owned font; layout and the 16-pixel minimum row height match
    ''' the other listing overload.
    ''' </summary>
    Public Sub addExtendedHelpListing(ByVal value As String, TextFont As System.Drawing.Font, Optional ImageIndex As Integer = 0)
        Try
            With GroupBoxExtendedContent
                Dim lab As New Label

                lab.Padding = New Padding(6, 0, 6, 1)
                lab.BackColor = Color.Transparent
                lab.AutoSize = True
                lab.MaximumSize = New Size(284, 0)
                lab.Font = TextFont
                lab.Text = value
                Dim pb As New PictureBox
                pb.BorderStyle = BorderStyle.None
                pb.BackColor = Color.Transparent
                pb.Size = New Size(16, 16)
                pb.Image = Me.ImageList2.Images.Item(ImageIndex)
                .Controls.Add(lab)
                .Controls.Add(pb)
                pb.Location = New Point(0, Me.addY)
                lab.Location = New Point(16, Me.addY)
                If lab.Height < 16 Then
                    Me.addY += 16
                Else
                    Me.addY += lab.Height
                End If
            End With
            If (Me.addY + Me.GroupBoxExtendedCaption.Height + 5) > 131 Then
                GroupBoxExtendedBase.Size = New Size(300, Me.addY + Me.GroupBoxExtendedCaption.Height + 5)
            Else
                GroupBoxExtendedBase.Size = New Size(300, 131)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the extended frame so a new set of entries can be added from the top.
    ''' </summary>
    Public Sub clearHelp()
        Try
            With GroupBoxExtendedContent
                ' The controls are copied to an array before Clear so they can still be disposed
                ' after removal; with no controls the array is empty and the loop does nothing.
                Dim oldControls(.Controls.Count - 1) As Control
                .Controls.CopyTo(oldControls, 0)
                .Controls.Clear()
                For Each c As Control In oldControls
                    If TypeOf c Is PictureBox Then
                        ' The image is detached from the picture box before it is disposed, so the
                        ' control never holds a disposed image.
                        Dim img As Image = DirectCast(c, PictureBox).Image
                        DirectCast(c, PictureBox).Image = Nothing
                        If img IsNot Nothing Then img.Dispose()
                    End If
                    c.Dispose()
                Next
                ' Only fonts created by the entry methods are disposed; fonts passed in by callers
                ' are not in this list.
                For Each f As Font In entryFonts
                    f.Dispose()
                Next
                entryFonts.Clear()
                ' Restores the same starting offset and minimum 300x131 frame size that a fresh
                ' control has.
                Me.addY = 10
                GroupBoxExtendedBase.Size = New Size(300, 131)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Handles clicks from both the picture and the button, so both presentations behave the same
    ''' way.
    ''' </summary>
    Private Sub UltraPictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraPictureBoxHLP.Click, UltraButtonHLP.Click
        Try
            If hlpAction Then
                RaiseEvent HelpButton_Clicked()
            Else
                ' The flag starts as False. Whatever value it holds after every BevoreHelpDropDown
                ' handler has run decides whether the popup opens.
                Dim _Cancel As Boolean
                RaiseEvent BevoreHelpDropDown(_Cancel)
                If _Cancel = False Then
                    UltraPopupControlContainer1.Show()
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The raised border only appears on the picture presentation and only while hot tracking is
    ''' on.
    ''' </summary>
    Private Sub UltraPictureBoxHLP_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraPictureBoxHLP.MouseEnter
        Try
            If HotTracking And UltraPictureBoxHLP.Visible Then
                With UltraPictureBoxHLP
                    .BorderStyle = Infragistics.Win.UIElementBorderStyle.RaisedSoft
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Undoes the enter effect by removing the border and making the background transparent again,
    ''' under the same condition.
    ''' </summary>
    Private Sub UltraPictureBoxHLP_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraPictureBoxHLP.MouseLeave
        Try
            If HotTracking And UltraPictureBoxHLP.Visible Then
                With UltraPictureBoxHLP
                    .BorderStyle = Infragistics.Win.UIElementBorderStyle.None
                    .Appearance.BackColor = Color.Transparent
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

End Class
