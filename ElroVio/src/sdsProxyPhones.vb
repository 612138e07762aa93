''' <summary>
''' Edits one contact connection (phone, mobile, fax, e-mail or internet address) from an
''' Infragistics grid row in a small panel and writes it back to the grid. readFromGridRow loads a
''' row's cells into the editors and remembers the row. speichern validates the entry through
''' checkData, fills a row through rowFillData and calls Update, either on that row or on a new row
''' added to the same band. The shared flag getNextRow decides between those two targets: the "next"
''' actions set it, while OK, Enter and Close clear it. The type value TypV, from 0 to 4, drives the
''' header text, the icon and which of the three editor tabs is shown (plain number, masked number
''' or internet text), and EndEdit is raised when editing ends.
''' </summary>
Public Class sdsProxyPhones
    Dim strTyp() As String = New String() {"Festnetz", "Mobil", "Fax", "E-Mail", "Internet"}
    ''' <summary>
    ''' Long labels for LabelHeader, indexed directly by TypV, so their order must match the type
    ''' codes used by the icons and shortcuts: 0 Festnetz, 1 Mobil, 2 Fax, 3 E-Mail, 4 Internet.
    ''' </summary>
    Dim strTypLong() As String = New String() {"Festnetz", "Mobiltelefon", "Fax", "E-Mail Adresse", "Internet Adresse"}
    ''' <summary>
    ''' Only read back by the DesignIndex getter; the setter is what applies the colours.
    ''' </summary>
    Dim DesignVal As Integer = 0

    ''' <summary>
    ''' Copied from the start row and written into every row appended in next-row mode, so all
    ''' appended rows share that KID.
    ''' </summary>
    Dim KID As Long = 0
    ''' <summary>
    ''' Set by readFromGridRow. It is edited in place when getNextRow is False, and otherwise only
    ''' its Band is used to add rows. A DBNull first cell marks it as a new entry for checkInputMask
    ''' and NummerMask_Enter.
    ''' </summary>
    Dim StartRow As Infragistics.Win.UltraWinGrid.UltraGridRow
    ''' <summary>
    ''' True after a successful save-and-next. While it is set, readFromGridRow leaves the editors
    ''' untouched and speichern appends a row instead of overwriting.
    ''' </summary>
    Dim getNextRow As Boolean = False
    ''' <summary>
    ''' Raised after a final save or on close, so the host can end the edit.
    ''' </summary>
    Public Event EndEdit()

    ''' <summary>
    ''' Attaches the help tooltip to LabelHelp; LabelHelp_Click shows it on demand.
    ''' </summary>
    Public Sub setDesign()
        Try
            With Me
                Dim TTInfo As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
                TTInfo.ToolTipText = "Sie können den aktuellen Datensatz speichern und schliessen, " _
                    & "indem Sie im Eingabefeld die ENTER- Taste drücken." & vbNewLine _
                    & "Verbindungsart ändern: rechte Maustaste oder auf die Typenbezeichnung klicken."
                .UltraToolTipManager1.SetUltraToolTip(.LabelHelp, TTInfo)
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Only the values 0 and 1 change the group box gradient; any other value is stored but leaves
    ''' the colours unchanged.
    ''' </summary>
    Property DesignIndex() As Integer
        Get
            Return DesignVal
        End Get
        Set(ByVal Val As Integer)
            Try
                DesignVal = Val
                With Me.UltraGroupBox1.Appearance
                    If Val = 0 Then
                        .BackColor = Color.Lavender
                        .BackColor2 = Color.Gainsboro
                    ElseIf Val = 1 Then
                        .BackColor = Color.Gainsboro
                        .BackColor2 = Color.DarkGray
                    End If
                End With
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    Property HeaderPanelVisible() As Boolean
        Get
            Return Me.UltraGroupBox1.Visible
        End Get
        Set(ByVal value As Boolean)
            Try
                Me.UltraGroupBox1.Visible = value
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Focuses the editor of the active tab: the plain number field, the masked field, or the
    ''' internet field for any other tab key. SelectAll is not called on the masked editor.
    ''' </summary>
    Public Sub setFocusControl()
        Try
            If Me.UltraTabControl1.ActiveTab.Key = "Nummer" Then
                Me.Nummer.Focus() : Me.Nummer.SelectAll()
            ElseIf Me.UltraTabControl1.ActiveTab.Key = "NummerMask" Then
                Me.NummerMask.Focus()
            Else
                Me.Internet.Focus() : Me.Internet.SelectAll()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' StartRow is always recorded, but the row's values are loaded only outside next-row mode. KID
    ''' is read before clearData runs. Typ is set after clearing, so a changed type runs
    ''' TypV_ValueChanged to choose the tab. A cell is copied only when it is not DBNull, so null
    ''' cells leave the cleared empty text.
    ''' </summary>
    Public Sub readFromGridRow(ByVal rwP As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try

            StartRow = rwP

            If Not getNextRow Then
                Me.KID = rwP.Cells("KID").Value
                Me.clearData()
                If Not IsDBNull(rwP.Cells("Nummer").Value) Then Me.Nummer.Value = rwP.Cells("Nummer").Value
                If Not IsDBNull(rwP.Cells("Typ").Value) Then Me.TypV.Value = rwP.Cells("Typ").Value
                If Not IsDBNull(rwP.Cells("Internet").Value) Then Me.Internet.Value = rwP.Cells("Internet").Value
                If Not IsDBNull(rwP.Cells("Bezeichnung").Value) Then Me.Bezeichnung.Value = rwP.Cells("Bezeichnung").Value
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Checks only the editor on the visible tab, testing Nummer, then NummerMask, then Internet,
    ''' and the first visible one decides the result. A blank Nummer or Internet starts an
    ''' EditorValidationAnimator on that field. If an exception is caught, the function ends without
    ''' a Return and yields the Boolean default, False.
    ''' </summary>
    Private Function checkData() As Boolean

        Try

            If Me.Nummer.Visible Then
                If Trim(Me.Nummer.Text) = "" Then
                    With New priveVio.sdsHandler.EditorValidationAnimator(6)
                        .DoStart(Me.Nummer)
                    End With
                    Return False
                Else
                    Return True
                End If

            End If

            If Me.NummerMask.Visible Then
                With Me.NummerMask
                    ' Text equal to the mask string itself means nothing was typed.
                    If .Text = .InputMask Then
                        sdsMessage("Bitte geben Sie eine Nummer ein.", MsgBoxStyle.Exclamation, Nothing)
                        Return False
                    Else
                        Return True
                    End If
                End With
            End If

            If Trim(Me.Internet.Text) = "" Then
                With New priveVio.sdsHandler.EditorValidationAnimator(6)
                    .DoStart(Me.Internet)
                End With
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Function

    ''' <summary>
    ''' Types 0 to 2 are numbers and higher types use the Internet tab. The mask is applied only to
    ''' new entries (next-row mode or a DBNull first cell) and only when the global UseMask is set;
    ''' in that case it returns True. Otherwise the plain Nummer tab is selected and it returns
    ''' False.
    ''' </summary>
    Private Function checkInputMask() As Boolean

        Try

            If Me.TypV.Value < 3 Then
                If getNextRow Or IsDBNull(Me.StartRow.Cells(0).Value) Then
                    With CFG.Globale.PhoneEditParamater
                        If (.UseMask) Then
                            Me.UltraTabControl1.Tabs.Item("NummerMask").Selected = True
                            If Me.TypV.Value = 1 Then
                                ' Type 1 drops the last 7 characters of the configured mask, so a
                                ' 20-character MaskString gives a 13-character mask. A MaskString
                                ' shorter than 7 characters throws here and ends in the Catch.
                                Me.NummerMask.InputMask = .MaskString.Substring(0, .MaskString.Length - 7)
                            Else
                                Me.NummerMask.InputMask = .MaskString
                            End If
                            ' Prefills IntVorwahl into the masked field when UseIntVorwahl is set.
                            If .UseIntVorwahl Then
                                Me.NummerMask.Text = .IntVorwahl
                            End If
                            Return True
                        End If
                    End With
                End If
                Me.UltraTabControl1.Tabs.Item("Nummer").Selected = True
            Else
                Me.UltraTabControl1.Tabs.Item("Internet").Selected = True
            End If

            Return False

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Empties all four editors, then reselects the tab for the current TypV through
    ''' checkInputMask. For new entries, this can reapply the mask and the prefilled IntVorwahl.
    ''' </summary>
    Private Sub clearData()

        Try

            With Me
                .Nummer.Text = "" : .NummerMask.Text = ""
                .Bezeichnung.Text = "" : .Internet.Text = ""
            End With
            Me.checkInputMask()

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Nummer is taken from the masked editor only while its tab is active, otherwise from the
    ''' plain editor. Typ, Internet and Bezeichnung are always written, even when empty.
    ''' </summary>
    Private Sub rowFillData(ByVal rwFill As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Dim strCode As String

        Try

            rwFill.Cells("Typ").Value = Me.TypV.Value
            If Me.UltraTabControl1.ActiveTab.Key = "NummerMask" Then
                strCode = Me.NummerMask.Value

                'Letzte Zeichen - entfernen
                If strCode.EndsWith(" - ") Then
                    ' A value ending in " - " loses those three characters, so "12 - 34 - " is
                    ' stored as "12 - 34".
                    rwFill.Cells("Nummer").Value = strCode.Substring(0, strCode.Length - 3)
                Else
                    rwFill.Cells("Nummer").Value = Me.NummerMask.Value
                End If

            Else
                rwFill.Cells("Nummer").Value = Me.Nummer.Value
            End If

            rwFill.Cells("Internet").Value = Me.Internet.Value
            rwFill.Cells("Bezeichnung").Value = Me.Bezeichnung.Value

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' When checkData passes, returns the result of the row's Update; otherwise returns False. In
    ''' next-row mode a new row is added to the start row's band and given KID before it is filled.
    ''' Otherwise the start row itself is overwritten.
    ''' </summary>
    Private Function speichern() As Boolean

        Try

            If Me.checkData Then
                If getNextRow Then
                    Dim rwAdd As Infragistics.Win.UltraWinGrid.UltraGridRow

                    rwAdd = StartRow.Band.AddNew
                    rwAdd.Cells("KID").Value = KID
                    Me.rowFillData(rwAdd)
                    Return rwAdd.Update
                Else
                    Me.rowFillData(StartRow)
                    Return StartRow.Update
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' For new entries with a non-empty IntVorwahl enabled, puts the caret at character 6 with no
    ''' selection.
    ''' </summary>
    Private Sub NummerMask_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NummerMask.Enter

        Try

            If getNextRow Or IsDBNull(Me.StartRow.Cells(0).Value) Then
                If (CFG.Globale.PhoneEditParamater.UseIntVorwahl And Not String.IsNullOrEmpty(CFG.Globale.PhoneEditParamater.IntVorwahl)) Then

                    With Me.NummerMask
                        .SelectionLength = 0 : .SelectionStart = 6
                    End With

                End If
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Both buttons open the popPhone menu; its tools set TypV in UltraToolbarsManager1_ToolClick.
    ''' </summary>
    Private Sub NummerInternet_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Nummer.EditorButtonClick, Internet.EditorButtonClick
        Try
            Me.UltraToolbarsManager1.ShowPopup("popPhone")
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in any editor does what cmdOK does: save, leave next-row mode, clear the editors and
    ''' raise EndEdit. A failed save keeps the panel as it is. Down opens popPhone from every editor
    ''' except Bezeichnung.
    ''' </summary>
    Private Sub Edit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Internet.KeyDown, Bezeichnung.KeyDown, Nummer.KeyDown, NummerMask.KeyDown
        Dim ctrlWork As System.Windows.Forms.Control

        Try

            If e.KeyCode = Keys.Enter Then
                If speichern() Then
                    getNextRow = False
                    Me.clearData()
                    RaiseEvent EndEdit()
                End If
            ElseIf e.KeyCode = Keys.Down Then
                ctrlWork = CType(sender, System.Windows.Forms.Control)
                If ctrlWork.Name <> "Bezeichnung" Then
                    Me.UltraToolbarsManager1.ShowPopup("popPhone")
                End If
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' The "men" button opens the type menu. Any other button moves the masked content to the plain
    ''' Nummer editor and switches to that tab.
    ''' </summary>
    Private Sub NummerMask_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles NummerMask.EditorButtonClick

        Try

            If (e.Button.Key = "men") Then
                Me.UltraToolbarsManager1.ShowPopup("popPhone")
            Else
                With Me.NummerMask
                    ' In Raw mode, Value returns only the typed characters without the mask
                    ' literals, so Nummer receives the bare input. IncludeLiterals is restored
                    ' afterwards, so later reads of Value contain the literals again.
                    .DataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
                    Me.Nummer.Text = .Value
                    .Text = ""
                    .DataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                End With
                Me.UltraTabControl1.Tabs.Item("Nummer").Selected = True
                Me.Nummer.Focus()
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Steps the type forward and wraps from 4 to 0, while cmdType1 steps back and wraps from 0 to
    ''' 4. Each change runs TypV_ValueChanged.
    ''' </summary>
    Private Sub cmdType2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdType2.Click

        Try
            If Me.TypV.Value < 4 Then
                Me.TypV.Value += 1
            Else
                Me.TypV.Value = 0
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try


    End Sub

    Private Sub cmdType1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdType1.Click

        Try
            If Me.TypV.Value > 0 Then
                Me.TypV.Value -= 1
            Else
                Me.TypV.Value = 4
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Updates the header, tab and icon for the new type, then refocuses. A DBNull value leaves the
    ''' header and tab unchanged. For number types, checkInputMask has already selected Nummer when
    ''' it returns False, so the second selection only repeats it.
    ''' </summary>
    Private Sub TypV_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TypV.ValueChanged

        Try
            With Me.TypV
                If Not IsDBNull(.Value) Then
                    Me.LabelHeader.Text = strTypLong(.Value)
                    If .Value > 2 Then
                        Me.UltraTabControl1.Tabs.Item("Internet").Selected = True
                    Else
                        If Not Me.checkInputMask Then Me.UltraTabControl1.Tabs.Item("Nummer").Selected = True
                    End If
                End If

                ' Any value other than 0 to 3, including 4, gets the home icon.
                If .Value = 0 Then
                    Me.UltraPictureBox1.Image = My.Resources.telephone_32
                ElseIf .Value = 1 Then
                    Me.UltraPictureBox1.Image = My.Resources.Mobil_32
                ElseIf .Value = 2 Then
                    Me.UltraPictureBox1.Image = My.Resources.Fax_32
                ElseIf .Value = 3 Then
                    Me.UltraPictureBox1.Image = My.Resources.mail_earth
                Else
                    Me.UltraPictureBox1.Image = My.Resources.home_32
                End If

            End With
            Me.setFocusControl()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub LabelHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelHeader.Click

        Try
            Me.UltraToolbarsManager1.ShowPopup("popPhone")
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub UltraPictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Me.UltraToolbarsManager1.ShowPopup("popPhone")
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Only tools in the "phones" category are handled, and each carries its type code in
    ''' SharedProps.Tag. Tools under the nextPhone menu first save the current entry and enter
    ''' next-row mode; if that save fails, the type stays unchanged.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Dim btnTool As Infragistics.Win.UltraWinToolbars.ButtonTool

        Try

            If e.Tool.SharedProps.Category = "phones" Then
                btnTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.ButtonTool)
                If Not IsNothing(btnTool.OwningMenu) Then
                    If btnTool.OwningMenu.Key = "nextPhone" Then
                        If Me.speichern() Then
                            getNextRow = True
                            Me.clearData()
                            Me.setFocusControl()
                        Else
                            Exit Sub
                        End If
                    End If
                End If
                Me.TypV.Value = e.Tool.SharedProps.Tag
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub


    ''' <summary>
    ''' Outside next-row mode, the pending edits on the start row are cancelled. Rows already
    ''' appended in next-row mode were committed by Update and remain. In both cases the mode is
    ''' reset, the editors are cleared and EndEdit is raised.
    ''' </summary>
    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click, LabelClose.Click

        Try
            If Not getNextRow Then StartRow.CancelUpdate()
            getNextRow = False
            Me.clearData()
            RaiseEvent EndEdit()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub LabelHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelHelp.Click

        Try
            Me.UltraToolTipManager1.ShowToolTip(Me.LabelHelp)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Clears next-row mode on success so that the next readFromGridRow loads its row again.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Try
            With Me
                If .speichern() Then
                    .getNextRow = False
                    .clearData()
                    RaiseEvent EndEdit()
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Saves and stays open for another entry of the current type; the next save adds a new row
    ''' with the same KID.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Try
            If Me.speichern() Then
                Me.getNextRow = True
                Me.clearData()
                Me.setFocusControl()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdNext_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdNext.KeyDown
        Try
            If (e.KeyCode = Windows.Forms.Keys.E) Then
                Me.cmdNextOperation(3)

            ElseIf (e.KeyCode = Windows.Forms.Keys.F) Or (e.KeyCode = Windows.Forms.Keys.T) Then
                Me.cmdNextOperation(0)

            ElseIf (e.KeyCode = Windows.Forms.Keys.I) Then
                Me.cmdNextOperation(4)

            ElseIf (e.KeyCode = Windows.Forms.Keys.M) Then
                Me.cmdNextOperation(1)

            ElseIf (e.KeyCode = Windows.Forms.Keys.X) Then
                Me.cmdNextOperation(2)

            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Sets TypV after clearData, so the tab and mask follow the new type rather than the previous
    ''' one.
    ''' </summary>
    Private Sub cmdNextOperation(ByVal val As Integer)
        Try

            If Me.speichern() Then
                Me.getNextRow = True
                Me.clearData()
                Me.TypV.Value = val
                Me.setFocusControl()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
