' Handles the toolbar and tab events of the document child form. Font name and colour picked in
' the toolbar go to the selection of whichever text editor the selected tab made active. Leaving
' the Kopf tab on an unsaved new document first saves it or cancels the switch. The parent's
' three-tab ribbon is then shown to match the selected tab. Each method with a body catches its
' exceptions and shows them through Stg.sdsMessage.
Imports System.Data.SqlClient
Imports TXTextControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Commons

Partial Public Class FChild
    Inherits System.Windows.Forms.Form


    Private Structure ParameterArbeitsZeit
        Public GridCell As UltraGridCell
        Public Bezug As Double
    End Structure
    Public Delegate Sub TableCreated1EventHandler(ByVal e As TableEventArgs)

    Public Delegate Sub DataStoredEventHandler()


    Private Sub UltraToolbarsManager1_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles UltraToolbarsManager1.ToolValueChanged
        Try

            ' Nothing is written back to the selection while IsReadingFont is set.
            If Not Me.IsReadingFont Then
                ' activeT is set in SelectedTabChanged. On the Kopf and Artikel tabs it keeps the
                ' editor from the previous text tab.
                With activeT.Selection
                    If e.Tool.Key = "FontName" Then
                        Dim fontname As UltraWinToolbars.FontListTool = DirectCast(e.Tool, UltraWinToolbars.FontListTool)
                        ' An empty font name is ignored, so the selection keeps its current font.
                        If fontname.Text <> "" Then
                            .FontName = fontname.Text
                        End If
                    ElseIf e.Tool.Key = "FontColor" Then
                        Dim fontcolor As UltraWinToolbars.PopupColorPickerTool = DirectCast(e.Tool, UltraWinToolbars.PopupColorPickerTool)
                        .ForeColor = fontcolor.SelectedColor
                    End If
                End With

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Toolbar-Wert")
        End Try
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles UltraTabControl1.SelectedTabChanging
        Try

            ' Price-info lists never force a save. The prompt appears only for an unsaved document
            ' (BelegID 0) moving to any tab other than Kopf.
            If typF.typFakturaListe <> typFaktura.Preisinfo Then
                If BelegID = 0 Then
                    If e.Tab.Key <> "Kopf" Then
                        If (Stg.sdsMessage("Wenn Sie in den Bearbeitungsbereich wechseln, wird der neue Beleg jetzt gespeichert. Möchten Sie fortfahren?", MsgBoxStyle.OkCancel, Nothing) = DialogResult.OK) Then
                            storeBeleg(False)

                            ' If BelegID is still 0 after storeBeleg, the save produced no
                            ' document. The switch is then cancelled, so the editing tabs never
                            ' open without a stored document.
                            If BelegID = 0 Then
                                e.Cancel = True
                                Exit Sub
                            End If
                        Else
                            e.Cancel = True
                            Exit Sub
                        End If

                    End If
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bearbeitungsbereich")
        End Try
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Try
            ' Aufmaßgruppe der akt. Register anpassen
            If Not hideAufmass Then
                ' The measurement group is visible only on the Artikel tab. When hideAufmass is
                ' set, its visibility is left as it is.
                Me.UGroupMasse.Visible = e.Tab.Key = "Artikel"
            End If
            If Not mParent Is Nothing Then

                ' And evaluates both counts, and both tab collections must be non-empty. Otherwise
                ' the active editor and the parent's tab stay unchanged, but the ribbon is still
                ' updated.
                If Me.UltraTabControl1.Tabs.Count > 0 And Me.mParent.UltraTabControl1.Tabs.Count > 0 Then
                    Select Case e.Tab.Key
                        Case "KT"
                            Me.activeT = Kopftext
                        Case "FT"
                            Me.activeT = Fusstext
                        Case "D"
                            Me.activeT = TextControl1

                            ' The preview is reread every time the D tab is selected.
                            Me.readVorschau()
                        Case "Kopf"
                        Case "Artikel"
                            ' Keine Toolbar 
                    End Select
                    ' Selects the same key on the parent.
                    mParent.selectTab(e.Tab.Key)
                End If

                Me.activateRibbon()
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bereich aktivieren")
        End Try
    End Sub

    ''' <summary>
    ''' Aktivert Ribbon entsprechend des aktiven Registers.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub activateRibbon()
        Dim aufmaß As String
        Try
            With mParent.UltraToolbarsManager1.Ribbon
                If Not Me.UltraTabControl1.SelectedTab Is Nothing Then
                    aufmaß = Me.UltraTabControl1.SelectedTab.Key
                    ' The ribbon layout assumed here is tab 0 for Kopf, tab 1 for Artikel and tab
                    ' 2 for every other key. With any other ribbon tab count nothing changes. For
                    ' example, key "FT" takes the Else branch: tab 1 is hidden, and tab 2 is shown
                    ' and selected.
                    If .Tabs.Count = 3 And Me.UltraTabControl1.Tabs.Count > 0 Then


                        If aufmaß = "Kopf" Then
                            .SelectedTab = .Tabs(0)
                            .Tabs(1).Visible = False
                            .Tabs(2).Visible = False
                        ElseIf aufmaß = "Artikel" Then
                            .Tabs(1).Visible = True
                            .SelectedTab = .Tabs(1)
                            .Tabs(2).Visible = False
                            ' Focus goes to the article grid so it can take keyboard input right
                            ' away.
                            UltraGrid1.Focus()
                        Else
                            .Tabs(1).Visible = False
                            .Tabs(2).Visible = True
                            .SelectedTab = .Tabs(2)
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub gesNetto_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gesNetto.DoubleClick, lblGesNetto.DoubleClick

        Try
            ' The net and gross handlers differ only in the change type passed to editGesamtPreis.
            ' The field and its label both trigger it.
            Me.editGesamtPreis(dlgFChild.typBelegÄnderung.GesamtpreisNetto)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub gesBrutto_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gesBrutto.DoubleClick, lblGesBrutto.DoubleClick
        Try
            Me.editGesamtPreis(dlgFChild.typBelegÄnderung.GesamtpreisBrutto)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Hovering over the totals or their labels does nothing.
    ''' </summary>
    Private Sub gesNetto_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gesBrutto.MouseEnter, gesNetto.MouseEnter, lblGesBrutto.MouseEnter, lblGesNetto.MouseEnter

    End Sub
End Class
