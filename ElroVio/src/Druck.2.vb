' Keeps the Druck form's toolbar, zoom and page-setup controls in step with the TextControl1
' editor, in both directions. Toolbar state buttons and the font-size editor push formatting onto
' the current selection, and getFontSettings reads the selection back into those same tools. The
' shared IsReadingFont flag is raised during that read-back so the change handlers do not write
' the values straight back into the document. Zoom flows from the numeric box to the track bar,
' and only the track bar applies it to the editor and stores it for the user. Margin and page-size
' editors rebuild the section format from its current values with one field replaced, then hand it
' to setDocPageMargins or setDocPageSize.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports SDSLC.FB
Imports ElroVio.TxT
Partial Public Class Druck
    Inherits System.Windows.Forms.Form

#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.

#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses elsewhere in this partial class can attach to
    ''' the task item's events.
    ''' </summary>
    Private WithEvents TaskItem As clsDataTask.clsTaskItem

#Region "Mitte"
#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' Turns on application styling for the status bar and the text-block grid. Any failure is only
    ''' reported in a message titled "Layout", so the form still opens.
    ''' </summary>
    Private Sub set_Design()
        Try
            With Me
                UltraStatusBar1.UseAppStyling = True
                UltraGridTXB.UseAppStyling = True
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Layout")
        End Try
    End Sub

#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' Reacts only while the user is typing in the zoom box. It forwards the value to TrackZoom,
    ''' whose handler does the real work, so the zoom logic lives in one place.
    ''' </summary>
    Private Sub nZoom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nZoom.ValueChanged
        Try
            With nZoom
                ' Without this check, the write from TrackZoom_ValueChanged back into nZoom would
                ' run this handler again and echo the value around.
                If .IsInEditMode Then
                    TrackZoom.Value = CInt(.Value)
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This is the single place where zoom reaches the editor. It mirrors the value into nZoom,
    ''' saves it as the user's preference and redraws TextControl1.
    ''' </summary>
    Private Sub TrackZoom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackZoom.ValueChanged
        Try
            With nZoom
                ' Skipped while nZoom is being edited, so the number the user is typing is not
                ' overwritten mid-entry.
                If Not .IsInEditMode Then .Value = TrackZoom.Value
            End With
            ' While the form is loading, the stored value is only being applied, so it is not
            ' written back to the user configuration.
            If Not isLoading Then
                CFG.User.TextverarbeitungZoomFaktor = TrackZoom.Value
            End If
            ' Refresh is called right after setting ZoomFactor so the new scale is shown
            ' immediately.
            TextControl1.ZoomFactor = TrackZoom.Value
            TextControl1.Refresh()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' Restores the saved zoom by moving the track bar. Its ValueChanged handler then applies the
    ''' zoom to the editor and updates nZoom.
    ''' </summary>
    Public Sub setUserZoomfactor()
        Try
            TrackZoom.Value = CInt(CFG.User.TextverarbeitungZoomFaktor)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The caption is always set. Only TextViewer mode changes anything further: the ribbon is
    ''' swapped for the "TextViewer" toolbar and the editor becomes read-only.
    ''' </summary>
    Public Sub setEditorMode(typ As typEditorMode, Optional Caption As String = "Druck")
        Try
            With Me
                .Text = Caption
                If typ = typEditorMode.TextViewer Then
                    With UltraToolbarsManager1
                        .Ribbon.Visible = False
                        .Toolbars.Item("TextViewer").Visible = True
                    End With


                    With TextControl1
                        ' Read-only mode blocks typing, and removing the key and mouse handlers
                        ' also stops this form's own editing reactions to those events.
                        .EditMode = TXTextControl.EditMode.ReadOnly
                        RemoveHandler .KeyDown, AddressOf TextControl1_KeyDown
                        RemoveHandler .MouseDown, AddressOf TextControl1_MouseDown
                    End With


                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' Applies a list-style button to the selection. An unchecked button clears any list, and a
    ''' checked button picks numbered or bulleted by its key.
    ''' </summary>
    Private Sub setListNumbering(ByVal stl As StateButtonTool)
        Try
            ' IsReadingFont is true while getFontSettings is setting the buttons from the
            ' selection; the check prevents that from reformatting the text.
            If Not IsReadingFont Then
                With TextControl1.Selection.ListFormat
                    If Not stl.Checked Then
                        'Listennummer aus
                        .Type = TXTextControl.ListType.None
                    Else
                        ' Every checked key other than "Numbered" is treated as bullets.
                        If stl.Key = "Numbered" Then
                            'Num
                            .Type = TXTextControl.ListType.Numbered
                        Else
                            'Bullets
                            .Type = TXTextControl.ListType.Bulleted
                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Maps a character-format button to one selection property by its key; unknown keys do
    ''' nothing. "ULined" and "ULineDouble" both set Underline, so unchecking either one removes any
    ''' underline.
    ''' </summary>
    Private Sub setFontAttribute(ByVal stl As StateButtonTool)
        Try
            If Not IsReadingFont Then
                If stl.Key = "Bold" Then
                    TextControl1.Selection.Bold = stl.Checked
                ElseIf stl.Key = "ULined" Then
                    If stl.Checked Then
                        TextControl1.Selection.Underline = TXTextControl.FontUnderlineStyle.Single
                    Else
                        TextControl1.Selection.Underline = TXTextControl.FontUnderlineStyle.None
                    End If
                ElseIf stl.Key = "ULineDouble" Then
                    If stl.Checked Then
                        TextControl1.Selection.Underline = TXTextControl.FontUnderlineStyle.Double
                    Else
                        TextControl1.Selection.Underline = TXTextControl.FontUnderlineStyle.None
                    End If
                ElseIf stl.Key = "Italic" Then
                    TextControl1.Selection.Italic = stl.Checked
                ElseIf stl.Key = "Strike" Then
                    TextControl1.Selection.Strikeout = stl.Checked
                End If

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' When a size is picked in the GridFS list shown inside the font-size editor's drop-down, this
    ''' copies the row's "FS" cell into UNumFontSize and closes the list.
    ''' </summary>
    Private Sub GridFS_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridFS.AfterRowActivate
        Try

            ' The first right-hand button of UNumFontSize is expected to be a
            ' DropDownEditorButton; any other button type makes the cast throw, and the error is
            ' reported.
            Dim nbtn As Infragistics.Win.UltraWinEditors.DropDownEditorButton = CType(UNumFontSize.ButtonsRight(0), DropDownEditorButton)
            ' Row activation while the list is closed, such as during initial binding, must not
            ' change the font size.
            If nbtn.IsDroppedDown Then
                UNumFontSize.Value = GridFS.ActiveRow.Cells("FS").Value
                nbtn.CloseUp()
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' Fits all columns into the drop-down width and hides the headers, so the list shows only the
    ''' bare size values.
    ''' </summary>
    Private Sub GridFS_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridFS.InitializeLayout
        Try
            With e
                .Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

                .Layout.Bands(0).ColHeadersVisible = False
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Applies a typed or picked size to the selection. The editor holds points, and the selection
    ''' size is set at 20 times that value, which is twips; 12 becomes 240.
    ''' </summary>
    Private Sub UNumFontSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UNumFontSize.ValueChanged
        Try
            ' These conditions are joined with And, not AndAlso, so all three are always
            ' evaluated. DBNull is what getFontSettings stores for a mixed or out-of-range size,
            ' and it must never be multiplied.
            If Not IsReadingFont And Not UNumFontSize.Value Is DBNull.Value And UNumFontSize.IsInEditMode Then
                With TextControl1
                    .Selection.FontSize = UNumFontSize.Value * 20
                    ' Focus goes back to the editor so typing continues in the document rather
                    ' than in the size box.
                    .Focus()
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Reads the formatting of the current selection into the toolbar. Any attribute that varies
    ''' across the selection shows as blank or unchecked rather than as one arbitrary value.
    ''' </summary>
    Private Sub getFontSettings()
        Dim btn As StateButtonTool
        Dim CbxFName As FontListTool
        Dim FontSize As Integer
        Try
            ' Raised first and lowered on both the normal and the error path, so the tool changes
            ' made below never feed back into the document.
            IsReadingFont = True
            With TextControl1.Selection
                CbxFName = UltraToolbarsManager1.Tools.Item("FontName")
                If .IsCommonValueSelected(TXTextControl.Selection.Attribute.FontName) Then
                    CbxFName.Text = .FontName
                Else
                    CbxFName.Text = ""
                End If

                If .IsCommonValueSelected(TXTextControl.Selection.Attribute.FontSize) Then
                    ' Twips are converted to points. Assigning the result to an Integer rounds
                    ' half to even: 230 becomes 11.5 and then 12, while 250 becomes 12.5 and then
                    ' 12.
                    FontSize = .FontSize / 20

                    ' A size outside the editor's allowed range is shown as blank. Assigning it
                    ' directly would be rejected by the numeric editor.
                    If FontSize > UNumFontSize.MaxValue Or FontSize < UNumFontSize.MinValue Then

                        UNumFontSize.Value = DBNull.Value
                    Else
                        UNumFontSize.Value = FontSize
                    End If

                Else
                    UNumFontSize.Value = DBNull.Value
                End If
            End With



            With TextControl1.Selection
                btn = UltraToolbarsManager1.Tools.Item("Bold")
                If .IsCommonValueSelected(TXTextControl.Selection.Attribute.Bold) Then
                    btn.Checked = .Bold
                Else
                    btn.Checked = False
                End If
                btn = UltraToolbarsManager1.Tools.Item("ULined")
                If .IsCommonValueSelected(TXTextControl.Selection.Attribute.Underline) Then
                    ' Any underline style other than None or Double counts as a single underline.
                    ' With mixed underlines this button is cleared.
                    If .Underline = TXTextControl.FontUnderlineStyle.None Or .Underline = TXTextControl.FontUnderlineStyle.Double Then
                        btn.Checked = False
                    Else
                        btn.Checked = True
                    End If
                Else
                    btn.Checked = False
                End If
                btn = UltraToolbarsManager1.Tools.Item("ULineDouble")


                If .IsCommonValueSelected(TXTextControl.Selection.Attribute.Underline) Then
                    If .Underline = TXTextControl.FontUnderlineStyle.Double Then
                        btn.Checked = True
                    Else
                        btn.Checked = False
                    End If
                Else
                    btn.Checked = False
                End If
                btn = UltraToolbarsManager1.Tools.Item("Italic")
                If .IsCommonValueSelected(TXTextControl.Selection.Attribute.Italic) Then
                    btn.Checked = .Italic
                Else
                    btn.Checked = False
                End If
                btn = UltraToolbarsManager1.Tools.Item("Strike")
                If .IsCommonValueSelected(TXTextControl.Selection.Attribute.Strikeout) Then
                    btn.Checked = .Strikeout
                Else
                    btn.Checked = False
                End If

                ' Both list buttons are cleared first, so at most one ends up checked. A mixed
                ' selection or a list type other than bulleted or numbered leaves both unchecked.
                btn = UltraToolbarsManager1.Tools.Item("Numbered")
                btn.Checked = False
                btn = UltraToolbarsManager1.Tools.Item("Bullets")
                btn.Checked = False

                If .IsCommonValueSelected(TXTextControl.ListFormat.Attribute.Type) Then
                    If .ListFormat.Type = TXTextControl.ListType.Bulleted Then
                        btn = UltraToolbarsManager1.Tools.Item("Bullets")
                        btn.Checked = True
                    ElseIf .ListFormat.Type = TXTextControl.ListType.Numbered Then
                        btn = UltraToolbarsManager1.Tools.Item("Numbered")
                        btn.Checked = True
                    End If
                End If
            End With


            With TextControl1
                ' AllowAllUp lets the alignment option set show no button pressed. It is enabled
                ' only for this mixed case and disabled again when exactly one button is checked
                ' below.
                If Not .Selection.IsCommonValueSelected(TXTextControl.ParagraphFormat.Attribute.Alignment) Then
                    'there are different alignments or the line only contains one object (a table, a frame or an image, ...)
                    UltraToolbarsManager1.OptionSets.Item("FAlign").AllowAllUp = True


                    btn = UltraToolbarsManager1.Tools.Item("alignL")
                    btn.Checked = False
                    btn = UltraToolbarsManager1.Tools.Item("alignR")
                    btn.Checked = False
                    btn = UltraToolbarsManager1.Tools.Item("alignB")
                    btn.Checked = False
                    btn = UltraToolbarsManager1.Tools.Item("alignC")
                    btn.Checked = False
                Else
                    'Justification
                    UltraToolbarsManager1.OptionSets.Item("FAlign").AllowAllUp = False
                    ' Any alignment other than Center, Justify or Left falls through to the alignR
                    ' button.
                    With TextControl1.Selection.ParagraphFormat
                        If .Alignment = TXTextControl.HorizontalAlignment.Center Then
                            btn = UltraToolbarsManager1.Tools.Item("alignC")
                        ElseIf .Alignment = TXTextControl.HorizontalAlignment.Justify Then
                            btn = UltraToolbarsManager1.Tools.Item("alignB")
                        Else
                            If .Alignment = TXTextControl.HorizontalAlignment.Left Then
                                btn = UltraToolbarsManager1.Tools.Item("alignL")
                            Else
                                btn = UltraToolbarsManager1.Tools.Item("alignR")
                            End If
                        End If
                        btn.Checked = True
                    End With
                End If
            End With

            ' Lowered only after every tool has been set, because each assignment above can raise
            ' a tool event that checks this flag.
            IsReadingFont = False

        Catch ex As Exception
            ' Resetting the flag here too keeps a failed read from blocking all later formatting
            ' changes.
            IsReadingFont = False
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Schrifteinstellungen")
        End Try
    End Sub


#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' The left margin is changed from the centimetre editor, converted with convCMInch. The other
    ''' three margins are copied from the current section so that only one side changes.
    ''' </summary>
    Private Sub RL_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RL.ValueChanged
        Try
            If RL.IsInEditMode Then
                ' Reading the margins from the section just before building the new PageMargins
                ' keeps any change made through the other margin editors.
                Dim pm = TextControl1.Sections.GetItem().Format.PageMargins
                setDocPageMargins(TextControl1, New TXTextControl.PageMargins(RL.Value * convCMInch, pm.Top, pm.Right, pm.Bottom), True)
            End If

        Catch ex As Exception
            ' On failure, the editor and the control's current left margin are passed to
            ' showErrorPageMargins along with the message.
            showErrorPageMargins(ex.Message, DirectCast(sender, UltraNumericEditor), TextControl1.PageMargins.Left)
        End Try
    End Sub

#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' Same pattern as RL_ValueChanged, but for the right margin, the third PageMargins argument.
    ''' </summary>
    Private Sub RR_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RR.ValueChanged
        Try
            If RR.IsInEditMode Then
                Dim pm = TextControl1.Sections.GetItem().Format.PageMargins
                setDocPageMargins(TextControl1, New TXTextControl.PageMargins(pm.Left, pm.Top, RR.Value * convCMInch, pm.Bottom), True)
            End If
        Catch ex As Exception
            showErrorPageMargins(ex.Message, DirectCast(sender, UltraNumericEditor), TextControl1.PageMargins.Right)
        End Try
    End Sub

#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' Same pattern as RL_ValueChanged, but for the top margin, the second PageMargins argument.
    ''' </summary>
    Private Sub RO_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RO.ValueChanged
        Try
            If RO.IsInEditMode Then
                Dim pm = TextControl1.Sections.GetItem().Format.PageMargins
                setDocPageMargins(TextControl1, New TXTextControl.PageMargins(pm.Left, RO.Value * convCMInch, pm.Right, pm.Bottom), True)
            End If
        Catch ex As Exception
            showErrorPageMargins(ex.Message, DirectCast(sender, UltraNumericEditor), TextControl1.PageMargins.Top)
        End Try
    End Sub

#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' Same pattern as RL_ValueChanged, but for the bottom margin, the fourth PageMargins argument.
    ''' </summary>
    Private Sub RU_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RU.ValueChanged
        Try
            If RU.IsInEditMode Then
                Dim pm = TextControl1.Sections.GetItem().Format.PageMargins
                setDocPageMargins(TextControl1, New TXTextControl.PageMargins(pm.Left, pm.Top, pm.Right, RU.Value * convCMInch), True)
            End If
        Catch ex As Exception
            showErrorPageMargins(ex.Message, DirectCast(sender, UltraNumericEditor), TextControl1.PageMargins.Bottom)
        End Try
    End Sub

#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' Once editing ends, the width is applied without the margin check done during typing. A value
    ''' that was too narrow while being typed is still submitted here, and any error is reported.
    ''' </summary>
    Private Sub PGB_AfterExitEditMode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PGB.AfterExitEditMode
        Try
            With TextControl1.Sections.GetItem().Format
                setDocPageSize(TextControl1, New Size(PGB.Value * convCMInch, .PageSize.Height), True)
            End With

        Catch ex As Exception
            showErrorPageMargins(ex.Message, DirectCast(sender, UltraNumericEditor), TextControl1.PageSize.Width)
        End Try
    End Sub

#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' While the user types, a width is applied only if it is wider than the left and right margins
    ''' together. With margins of 100 and 100, a converted width of 150 waits for AfterExitEditMode,
    ''' while 250 is applied at once.
    ''' </summary>
    Private Sub PGB_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PGB.ValueChanged
        Try
            If PGB.IsInEditMode Then
                With TextControl1.Sections.GetItem().Format
                    If PGB.Value * convCMInch > .PageMargins.Left + .PageMargins.Right Then
                        setDocPageSize(TextControl1, New Size(PGB.Value * convCMInch, .PageSize.Height), True)
                    End If
                End With

            End If
        Catch ex As Exception
            showErrorPageMargins(ex.Message, DirectCast(sender, UltraNumericEditor), TextControl1.PageSize.Width)
        End Try
    End Sub

#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' The height counterpart of PGB_AfterExitEditMode: the final height is applied
    ''' unconditionally, and the current width is kept.
    ''' </summary>
    Private Sub PGH_AfterExitEditMode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PGH.AfterExitEditMode
        Try
            With TextControl1.Sections.GetItem().Format
                setDocPageSize(TextControl1, New Size(.PageSize.Width, PGH.Value * convCMInch), True)
            End With
        Catch ex As Exception
            showErrorPageMargins(ex.Message, DirectCast(sender, UltraNumericEditor), TextControl1.PageSize.Height())
        End Try
    End Sub

#Enable Warning BC42105 ' Funktion kann für nicht alle Codepfade einen Wert zurückgeben.
    ''' <summary>
    ''' While typing, the height is applied only if it exceeds the top and bottom margins together,
    ''' so partial entries such as a single digit do not reach the document.
    ''' </summary>
    Private Sub PGH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PGH.ValueChanged
        Try
            If PGH.IsInEditMode Then
                With TextControl1.Sections.GetItem().Format
                    If PGH.Value * convCMInch > .PageMargins.Top + .PageMargins.Bottom Then
                        setDocPageSize(TextControl1, New Size(.PageSize.Width, PGH.Value * convCMInch), True)
                    End If
                End With
            End If
        Catch ex As Exception
            showErrorPageMargins(ex.Message, DirectCast(sender, UltraNumericEditor), TextControl1.PageSize.Height())
        End Try
    End Sub

#End Region

End Class
