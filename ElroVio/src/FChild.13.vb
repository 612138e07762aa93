' Keeps the form's toolbar and input controls in step with the active text control and grid.
' getFontSettings reads the current selection of activeT and mirrors its font, color, size, text
' styles, list type and paragraph alignment onto the toolbar tools. It sets IsReadingFont for the
' whole run and clears it on both success and error. The other handlers insert a chosen special
' character, show or hide a panel from PRID, and set up numAZeit from the active grid row before
' the popAZeit dropdown opens. Every handler reports exceptions through Stg.sdsMessage instead of
' letting them propagate.
Imports SDSLC
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports TXTextControl
Imports Infragistics.Win

Partial Public Class FChild
    Inherits System.Windows.Forms.Form

#Region "Portal Allgemein"

    ''' <summary>
    ''' Where the selection mixes values of an attribute, the matching control is emptied or
    ''' unchecked rather than showing one of the values.
    ''' </summary>
    Private Sub getFontSettings()
        Try
            Dim TF As TXTextControl.Selection
            Dim FT As Infragistics.Win.UltraWinToolbars.FontListTool
            Dim BT As Infragistics.Win.UltraWinToolbars.StateButtonTool
            Dim valInt As Integer
            Me.IsReadingFont = True
            TF = activeT.Selection
            'Font
            FT = CType(UltraToolbarsManager1.Tools("FontName"), Infragistics.Win.UltraWinToolbars.FontListTool)

            ' Mixed fonts leave the font list showing empty text.
            If TF.IsCommonValueSelected(TXTextControl.Selection.Attribute.FontName) = True Then
                FT.Text = TF.FontName
            Else
                FT.Text = ""
            End If

            ' There is no else branch, so mixed colors leave the picker showing whatever color it
            ' last held.
            If TF.IsCommonValueSelected(Selection.Attribute.ForeColor) = True Then
                Dim cUp As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool
                cUp = CType(UltraToolbarsManager1.Tools("FontColor"), Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)
                cUp.SelectedColor = TF.ForeColor
            End If
            'Size
            If TF.IsCommonValueSelected(Selection.Attribute.FontSize) = True Then
                ' FontSize is in twips (twentieths of a point), so 240 becomes 12. Assigning the
                ' Double to an Integer rounds it, with halves going to the even number: 230 gives
                ' 11.5, which becomes 12, and 210 gives 10.5, which becomes 10.
                valInt = TF.FontSize / 20
                ' A size outside the spin control's range is shown as empty rather than clamped.
                If valInt > Me.UNumFontSize.MaxValue Or valInt < Me.UNumFontSize.MinValue Then
                    Me.UNumFontSize.Value = DBNull.Value
                Else
                    Me.UNumFontSize.Value = valInt
                End If
            Else
                Me.UNumFontSize.Value = DBNull.Value
            End If
            TF = Nothing
            Dim TP As TXTextControl.Selection = activeT.Selection
            'Style Bold
            BT = CType(UltraToolbarsManager1.Tools("Bold"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            If TP.IsCommonValueSelected(Selection.Attribute.Bold) = True Then
                BT.Checked = TP.Bold
            Else
                BT.Checked = False
            End If
            'Style Underline
            BT = CType(UltraToolbarsManager1.Tools("ULined"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            If TP.IsCommonValueSelected(Selection.Attribute.Underline) = True Then
                ' Any underline style other than None checks the button, not just a single
                ' underline.
                If Not CType(TP.Underline, Int32) = CType(TXTextControl.FontUnderlineStyle.None, Int32) Then
                    BT.Checked = True
                Else
                    BT.Checked = False
                End If
            Else
                BT.Checked = False
            End If
            BT = CType(UltraToolbarsManager1.Tools("Italic"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            If TP.IsCommonValueSelected(Selection.Attribute.Italic) = True Then
                BT.Checked = TP.Italic
            Else
                BT.Checked = False
            End If

            BT = CType(UltraToolbarsManager1.Tools("Strike"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            If TP.IsCommonValueSelected(Selection.Attribute.Strikeout) = True Then
                BT.Checked = TP.Strikeout
            Else
                BT.Checked = False
            End If
            ' Both list buttons are reset first, so at most one ends up checked. Neither is
            ' checked when list types are mixed or the type is something other than bullet or
            ' decimal.
            BT = CType(UltraToolbarsManager1.Tools("Numbered"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            BT.Checked = False
            BT = CType(UltraToolbarsManager1.Tools("Bullets"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            BT.Checked = False
            If TP.IsCommonValueSelected(ListFormat.Attribute.Type) = True Then
                If TP.ListFormat.Type = ListType.Bullet Then
                    BT = CType(UltraToolbarsManager1.Tools("Bullets"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                    BT.Checked = True
                ElseIf TP.ListFormat.Type = ListType.Decimal Then
                    BT = CType(UltraToolbarsManager1.Tools("Numbered"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                    BT.Checked = True
                End If
            End If
            TP = Nothing
            ' With mixed alignment, AllowAllUp lets the option set show all four buttons
            ' unchecked. Otherwise it is switched off, because exactly one button will be checked.
            If activeT.Selection.IsCommonValueSelected(TXTextControl.ParagraphFormat.Attribute.Alignment) = False Then
                Me.UltraToolbarsManager1.OptionSets("FAlign").AllowAllUp = True
                BT = CType(UltraToolbarsManager1.Tools("alignL"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                BT.Checked = False
                BT = CType(UltraToolbarsManager1.Tools("alignR"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                BT.Checked = False
                BT = CType(UltraToolbarsManager1.Tools("alignB"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                BT.Checked = False
                BT = CType(UltraToolbarsManager1.Tools("alignC"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                BT.Checked = False

            Else
                Me.UltraToolbarsManager1.OptionSets("FAlign").AllowAllUp = False
                With activeT.Selection.ParagraphFormat
                    If .Alignment = TXTextControl.HorizontalAlignment.Center Then
                        BT = CType(UltraToolbarsManager1.Tools("alignC"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                    ElseIf .Alignment = TXTextControl.HorizontalAlignment.Justify Then
                        BT = CType(UltraToolbarsManager1.Tools("alignB"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                    ElseIf .Alignment = TXTextControl.HorizontalAlignment.Left Then
                        BT = CType(UltraToolbarsManager1.Tools("alignL"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                    Else
                        ' Every alignment other than Center, Justify or Left lands on alignR.
                        BT = CType(UltraToolbarsManager1.Tools("alignR"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                    End If
                    BT.Checked = True
                End With
            End If

            Me.IsReadingFont = False


        Catch ex As Exception
            ' The flag is also cleared here, so an error never leaves it set.
            Me.IsReadingFont = False
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Schrifteinstellungen")
        End Try
    End Sub
    Private Sub SdsSpecialCharSelector1_SpecialCharacterSelected(ByVal sender As Object, ByVal e As sdsSpecialCharSelector.SpecialCharacterSelectedEventArgs) Handles SdsSpecialCharSelector1.SpecialCharacterSelected
        Try
            ' Replaces the selected text with the chosen character, or inserts it at the caret
            ' when nothing is selected. Focus then returns to the text control so typing can
            ' continue.
            activeT.Selection.Text = e.Value
            activeT.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub PRID_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PRID.ValueChanged

        Try
            ' The panel is visible only for positive values. Zero or a negative value hides it.
            panPRID.Visible = (Me.PRID.Value > 0)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraToolbarsManager1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles UltraToolbarsManager1.BeforeToolDropdown
        Try
            ' Keys not listed fall through, and their dropdown opens normally.
            Select Case e.Tool.Key
                Case "popAZeit"
                    ' Without an active grid cell nothing is prepared, but the popup still opens.
                    If Not IsNothing(activeAZeit.GridCell) Then
                        ' Runs before the BruttoA or NettoA cell is read from the row.
                        clsP.update_CalcCols()
                        ' showBrutto decides which column supplies the reference value.
                        If showBrutto Then
                            activeAZeit.Bezug = CType(activeAZeit.GridCell.Row.Cells("BruttoA").Value, Double)
                        Else
                            activeAZeit.Bezug = CType(activeAZeit.GridCell.Row.Cells("NettoA").Value, Double)
                        End If

                        ' The value and both limits are reset to 0 first, then only the limit on
                        ' the sign side of Bezug is widened. For example, Bezug 8.5 gives a range
                        ' of 0 to 8.5, Bezug -3 gives -3 to 0, and Bezug 0 allows only 0. Setting
                        ' Value to 0 first keeps it inside every new range.
                        With Me.numAZeit
                            .Value = 0
                            .MaxValue = 0
                            .MinValue = 0
                            If activeAZeit.Bezug > 0 Then
                                .MaxValue = activeAZeit.Bezug
                            ElseIf activeAZeit.Bezug < 0 Then
                                .MinValue = activeAZeit.Bezug
                            End If
                        End With
                        ' Selecting all the text lets the user's first keystroke replace the 0.
                        Me.numAZeit.Focus()
                        Me.numAZeit.SelectAll()
                    End If

                    Return
                Case "dummyGrid1"
                    ' Cancelling means the dummyGrid1 tool never opens its dropdown.
                    e.Cancel = True
                    Return

            End Select
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub


#End Region

End Class
