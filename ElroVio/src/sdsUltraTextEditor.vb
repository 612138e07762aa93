' Wraps a text editor that shows a grey placeholder while empty and opens, via its first
' right-hand dropdown button, a second editor that mirrors the same text. The Text property hides
' the placeholder from callers, and the two ValueChanged handlers copy text between the editors.
' Because each handler acts only when its own editor is in edit mode, user typing raises this
' control's TextChanged and ValueChanged events, while text set from code raises neither. Failures
' in most members are caught and reported through sdsMessage instead of being thrown.
Option Strict Off
Option Explicit On
Imports Infragistics

Public Class sdsUltraTextEditor

  ''' <summary>
  ''' Placeholder text: any editor text equal to it counts as empty, so a user who types exactly
  ''' this string gets "" back from Text.
  ''' </summary>
  Private defaultString As String = ""
  Private defaultTextColor As Color = Color.Gray
  Private editTextColor As Color = Color.DimGray
  ''' <summary>
  ''' Read only in Load, so setting ControlBoxVisible after the control has loaded does not change
  ''' UltraGroupBox1's visibility.
  ''' </summary>
  Private showControlBox As Boolean = True
  Private HeadStyle As Integer = 0
  Public Event ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
  Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

  Public Property HeaderText() As String

    Get
      Try
        Return UltraLabelHead.Text
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Return "Fehler"
      End Try
    End Get
    Set(ByVal value As String)
      Try
        UltraLabelHead.Text = value
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      End Try
    End Set
  End Property
  Public Property DefaultText() As String
    Get
      Try
        Return defaultString
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Return "Fehler"
      End Try
    End Get
    Set(ByVal value As String)
      Try
        defaultString = value
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      End Try
    End Set
  End Property
  Public Property EditorToolTip() As String
    Get
      Return UltraToolTipManager1.GetUltraToolTip(UltraTextEditor1).ToolTipText.ToString
    End Get
    Set(ByVal value As String)
      Dim tnfo As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
      tnfo.ToolTipText = value
      UltraToolTipManager1.SetUltraToolTip(UltraTextEditor1, tnfo)
    End Set
  End Property
  Public Property ControlBoxVisible() As Boolean
    Get
      Try
        Return showControlBox
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      End Try
    End Get
    Set(ByVal value As Boolean)
      Try
        showControlBox = value
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      End Try
    End Set
  End Property
  Public Property PopupSize() As System.Drawing.Size
    Get
      Return UltraGroupBox2.Size
    End Get
    Set(ByVal value As System.Drawing.Size)
      UltraGroupBox2.Size = value
    End Set
  End Property
  ''' <summary>
  ''' The new colour reaches the editor text only on its next ValueChanged, but it is applied to the
  ''' dropdown button at once.
  ''' </summary>
  Public Property TextColorNormal() As System.Drawing.Color
    Get
      Return editTextColor
    End Get
    Set(ByVal value As System.Drawing.Color)
      editTextColor = value
      UltraTextEditor1.ButtonsRight.Item(0).Appearance.ForeColor = value
    End Set
  End Property
  ''' <summary>
  ''' Like TextColorNormal, this takes effect at the next ValueChanged, which recolours the text by
  ''' comparing it with the placeholder.
  ''' </summary>
  Public Property TextColorDefaultText() As System.Drawing.Color
    Get
      Return defaultTextColor
    End Get
    Set(ByVal value As System.Drawing.Color)
      defaultTextColor = value
    End Set
  End Property
  ''' <summary>
  ''' Only values 0 to 4 change the header background; any other value is stored but leaves the
  ''' current look as it was. Styles 1 and 3 set BackColor2, which stays set after switching to 0, 2
  ''' or 4, but it is unused there because their gradient is None.
  ''' </summary>
  Public Property HeaderStyle() As Integer
    Get
      Return HeadStyle
    End Get
    Set(ByVal value As Integer)
      Try
        HeadStyle = value
        With UltraGroupBox1
          If value = 0 Then
            .ContentAreaAppearance.BackColor = Color.Transparent
            .ContentAreaAppearance.BackGradientStyle = Win.GradientStyle.None
          ElseIf value = 1 Then
            .ContentAreaAppearance.BackColor = Color.WhiteSmoke
            .ContentAreaAppearance.BackColor2 = Color.Lavender
            .ContentAreaAppearance.BackGradientStyle = Win.GradientStyle.Vertical
          ElseIf value = 2 Then
            .ContentAreaAppearance.BackColor = Color.Lavender
            .ContentAreaAppearance.BackGradientStyle = Win.GradientStyle.None
          ElseIf value = 3 Then
            .ContentAreaAppearance.BackColor = Color.LightGray
            .ContentAreaAppearance.BackColor2 = Color.Lavender
            .ContentAreaAppearance.BackGradientStyle = Win.GradientStyle.GlassPaneBackgroundOverlay
          ElseIf value = 4 Then
            .ContentAreaAppearance.BackColor = Color.Gainsboro
            .ContentAreaAppearance.BackGradientStyle = Win.GradientStyle.None
          End If
        End With
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      End Try
    End Set
  End Property
  ''' <summary>
  ''' True only when the second editor's border alpha is exactly Opaque; any other alpha reads as
  ''' False.
  ''' </summary>
  Public Property showEditBorder() As Boolean
    Get
      Try
        Return If(UltraTextEditor2.Appearance.BorderAlpha = Win.Alpha.Opaque, True, False)
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      End Try
    End Get
    Set(ByVal value As Boolean)
      Try
        If value = True Then
          UltraTextEditor2.Appearance.BorderAlpha = Win.Alpha.Opaque
        Else
          UltraTextEditor2.Appearance.BorderAlpha = Win.Alpha.Transparent
        End If
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      End Try

    End Set
  End Property
  Public Property UseInfragisticsAppStyling() As Boolean
    Get
      Return UltraTextEditor1.UseAppStyling
    End Get
    Set(ByVal value As Boolean)
      Try
        UltraTextEditor1.UseAppStyling = value
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      End Try
    End Set
  End Property
  Public Overrides Property Text() As String
    Get
      Try
        ' The base constructor (Mono) reads Text before InitializeComponent makes the editor.
        If IsNothing(UltraTextEditor1) Then Return MyBase.Text
        With UltraTextEditor1
          ' Example: with placeholder "Name" and editor text "Name", callers get "", so the
          ' placeholder never leaks out as data.
          If .Text = defaultString Then
            Return ""
          Else
            Return .Text.ToString
          End If
        End With
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Return "Fehler"
      End Try

    End Get
    Set(ByVal value As String)
      Try
        ' An empty value shows the placeholder in the main editor, while the second editor gets
        ' the raw value so it never shows the placeholder. No events are raised here because
        ' neither editor is in edit mode.
        If value = "" Then
          UltraTextEditor1.Text = defaultString
        Else
          UltraTextEditor1.Text = value
        End If
        UltraTextEditor2.Text = value
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      End Try
    End Set
  End Property
  Public Property TextMultiline() As Boolean
    Get
      Try
        Return UltraTextEditor1.Multiline
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      End Try
    End Get
    Set(ByVal value As Boolean)
      Try
        UltraTextEditor1.Multiline = value
        ' Single-line editors dock to the top so they keep their own height, while multiline ones
        ' fill the available area.
        If value = False Then
          UltraTextEditor1.Dock = DockStyle.Top
        Else
          UltraTextEditor1.Dock = DockStyle.Fill
        End If
      Catch ex As Exception
        sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
      End Try
    End Set
  End Property
  Private Sub LabelClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelClose.Click
    Try
      Dim dropDown As Win.UltraWinEditors.DropDownEditorButton
      ' DirectCast assumes button 0 is a DropDownEditorButton; if it is not, the cast throws and
      ' the error is reported instead.
      dropDown = DirectCast(UltraTextEditor1.ButtonsRight.Item(0), Win.UltraWinEditors.DropDownEditorButton)
      dropDown.CloseUp()
      UltraTextEditor1.Focus()
    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub
  Private Sub UltraTextEditor1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraTextEditor1.KeyDown
    Try
      ' Down, Insert and F2 all open the dropdown, and focus then moves to the second editor so
      ' typing continues there.
      If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Insert Or e.KeyCode = Keys.F2 Then
        Dim dropDown As Win.UltraWinEditors.DropDownEditorButton
        dropDown = DirectCast(UltraTextEditor1.ButtonsRight.Item(0), Win.UltraWinEditors.DropDownEditorButton)
        dropDown.DropDown()
        UltraTextEditor2.Focus()
      End If
    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub
  Private Sub UltraTextEditor1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTextEditor1.ValueChanged
    Try
      With UltraTextEditor1
        ' Programmatic changes skip syncing and events, including the write from
        ' UltraTextEditor2_ValueChanged. Without this check, each keystroke in the second editor
        ' would raise the events twice.
        If .IsInEditMode = True Then
          If .Text = defaultString Then
            ' The placeholder is not copied into the second editor, which keeps it holding only
            ' real text.
            UltraTextEditor2.Text = ""
          Else
            UltraTextEditor2.Text = .Text
          End If
          RaiseEvent TextChanged(sender, e)
          RaiseEvent ValueChanged(sender, e)
        End If
        ' Recolouring runs on every change, even programmatic ones, so the placeholder is grey and
        ' real text uses the edit colour whichever way the text was set.
        If .Text = defaultString Then
          .Appearance.ForeColor = defaultTextColor
        Else
          .Appearance.ForeColor = editTextColor
        End If
      End With
    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub
  Private Sub UltraTextEditor2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTextEditor2.ValueChanged
    Try
      With UltraTextEditor2
        If .IsInEditMode = True Then
          ' This write reaches UltraTextEditor1_ValueChanged while that editor is not in edit
          ' mode, so it only recolours the text and does not echo back.
          UltraTextEditor1.Text = .Text
          RaiseEvent TextChanged(sender, e)
          RaiseEvent ValueChanged(sender, e)
        End If
      End With
    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub
  Private Sub sdsUltraTextEditor_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave
    Try
      With UltraTextEditor1
        ' When focus leaves with an empty editor, the placeholder is put back. It is shown grey,
        ' because the programmatic change still recolours it.
        If .Text = "" Then
          .Text = defaultString
        End If
      End With
    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub
  Private Sub sdsUltraTextEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    Try
      UltraGroupBox1.Visible = showControlBox
    Catch ex As Exception
      sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub
End Class
