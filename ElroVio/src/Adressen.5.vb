' Drives three parts of the contact form: merging several contacts into one, managing phone
' favourite lists, and loading and saving the main grid layout. For a merge, picked rows are
' collected in MergeTBL by MergeAddContact. cmdMerge then passes each of them to MergeContact,
' which points database references at MergeKLID. MergeReset clears that shared state afterwards.
' For favourites, the UltraComboFAV selection drives showPhoneFavs, which rebuilds DataPhoneFAV
' and the FAV panel that the other favourite methods rely on. Load restores the saved layout and
' binds the favourite groups, and closing stores the layout again.
Imports Infragistics.Win.UltraWinGrid


Partial Public Class Adressen
    Inherits System.Windows.Forms.Form

#Region "Merge"


#Region "Methods"
    ''' <summary>
    ''' Adds the row's contact to MergeTBL as an ID plus a three-line text: ID and name, then
    ''' street, then postcode and town. This is the text UltraGridMerge shows in its multiline
    ''' Adresse column. A KLID already in MergeTBL is found with a Select filter (KLID 42 gives
    ''' "ID=42") and not added twice. Exceptions are shown through sdsMessage and swallowed.
    ''' </summary>
    Private Sub MergeAddContact(ByVal rw As UltraGridRow)
        Try
            With rw
                ' The merge target itself is never put on the list, so no contact is merged into
                ' itself.
                If rw.Cells("KLID").Value = MergeKLID Then Exit Sub
                Dim Rws() As DataRow = MergeTBL.Select("ID=" & rw.Cells("KLID").Value.ToString)
                If Rws.Length = 0 Then
                    ' The object array fills MergeTBL's columns by position, so the KLID goes to
                    ' the first column and the address text to the second.
                    MergeTBL.Rows.Add(New Object() {rw.Cells("KLID").Value, "ID-Nr.: " & rw.Cells("KLID").Value.ToString & " - " & rw.Cells("Bezeichnung").Value.ToString & vbNewLine & _
                                      rw.Cells("Strasse").Value.ToString & vbNewLine & _
                                      rw.Cells("PLZ").Value.ToString & " " & rw.Cells("Ort").Value.ToString})
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the third tab (index 2) only once at least one contact has been picked. Otherwise a
    ''' hint asks the user to double-click the rows to replace.
    ''' </summary>
    Private Sub cmdMergeNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMergeNext.Click
        Try
            If MergeTBL.Rows.Count > 0 Then
                UltraTabControl1.Tabs(2).Selected = True
            Else
                sdsMessage("Bitte wählen Sie die Kontakte, die Sie ersetzen möchten, indem Sie die jeweilige Zeile doppelklicken.", MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMerge.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Every listed contact is merged into MergeKLID in turn. If one of them fails, the
            ' loop stops, the contacts after it are left unmerged and the merge stays set up for
            ' another try.
            For i As Integer = 0 To MergeTBL.Rows.Count - 1
                ' Exit Sub skips the cursor reset further down, so the cursor is restored here
                ' before leaving.
                If Not MergeContact(CLng(MergeTBL.Rows(i).Item("ID"))) Then Cursor.Current = Cursors.Default : Exit Sub
            Next
            ' Reached only when every listed contact merged. The reset drops MergeTBL and
            ' MergeKLID, so the next merge starts empty.
            MergeReset()
            UltraTabControl1.Tabs(0).Selected = True
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the merge list without headers or row selectors, with whole-row selection and rows
    ''' of up to three lines. That fits the three-line address built in MergeAddContact. The ID
    ''' column stays bound but hidden.
    ''' </summary>
    Private Sub UltraGridMerge_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGridMerge.InitializeLayout
        Try
            e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
            With e.Layout.Override
                .CellClickAction = CellClickAction.RowSelect
                .RowSizing = RowSizing.AutoFixed
                .RowSizingAutoMaxLines = 3
                .RowSpacingAfter = 2
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With
            e.Layout.Bands(0).ColHeadersVisible = False
            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns
                If col.Key = "ID" Then
                    col.Hidden = True
                ElseIf col.Key = "Adresse" Then
                    col.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                End If
            Next
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by both cancel buttons: it discards the picked contacts and the target and returns to
    ''' the first tab, without running any database command.
    ''' </summary>
    Private Sub cmdMergeCancel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMergeCancel1.Click, cmdMergeCancel2.Click
        Try
            MergeReset()
            UltraTabControl1.Tabs(0).Selected = True
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' MergeTBL is set to Nothing here, so it has to be created again before MergeAddContact or
    ''' cmdMergeNext use it. The grid is unbound first so it does not keep showing the old list.
    ''' </summary>
    Private Sub MergeReset()
        Try
            MergeTBL = Nothing
            UltraGridMerge.DataSource = Nothing
            MergeKLID = 0
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Moves every reference to contact KLID over to MergeKLID, table by table, then deletes or
    ''' deactivates KLID. The first executeCommand that returns False ends the function with False,
    ''' and that stops the loop in cmdMerge. True is returned only after all statements ran and the
    ''' views were refreshed.
    ''' </summary>
    Private Function MergeContact(ByVal KLID As Long) As Boolean
        Try
            '-----------------------------------------------------------------
            '-----------------------------------------------------------------
            '-----------------AB FIRMEN---------------------------------------
            Dim DataOP As New clsDataOperator
            ' Each of these tables has two contact columns, KLID and KLPID, so both are
            ' redirected. Merging 17 into 5 turns every KLID=17 and KLPID=17 into 5.
            If Not DataOP.executeCommand("update A set KLID=" & MergeKLID.ToString & " where KLID=" & KLID.ToString, True) Then Return False
            If Not DataOP.executeCommand("update A set KLPID=" & MergeKLID.ToString & " where KLPID=" & KLID.ToString, True) Then Return False
            If Not DataOP.executeCommand("update AB set KLID=" & MergeKLID.ToString & " where KLID=" & KLID.ToString, True) Then Return False
            If Not DataOP.executeCommand("update AB set KLPID=" & MergeKLID.ToString & " where KLPID=" & KLID.ToString, True) Then Return False
            If Not DataOP.executeCommand("update R set KLID=" & MergeKLID.ToString & " where KLID=" & KLID.ToString, True) Then Return False
            If Not DataOP.executeCommand("update R set KLPID=" & MergeKLID.ToString & " where KLPID=" & KLID.ToString, True) Then Return False
            If Not DataOP.executeCommand("update Projekte set KLID=" & MergeKLID.ToString & " where KLID=" & KLID.ToString, True) Then Return False
            If Not DataOP.executeCommand("update Projekte set KLPID=" & MergeKLID.ToString & " where KLPID=" & KLID.ToString, True) Then Return False
            ' vzclient names its two contact columns pid and kid.
            If Not DataOP.executeCommand("update vzclient set pid=" & MergeKLID.ToString & " where pid=" & KLID.ToString, True) Then Return False
            If Not DataOP.executeCommand("update vzclient set kid=" & MergeKLID.ToString & " where kid=" & KLID.ToString, True) Then Return False
            'VZTyp 5 = KommPerson
            Dim VZTyp As Integer = 5
            ' Only task rows whose TPVZ equals VZTyp refer to a contact through IDVZ. The type
            ' filter leaves IDVZ values of other types untouched even when they equal KLID.
            If Not DataOP.executeCommand("update TSK set IDVZ=" & MergeKLID.ToString & " where TPVZ=" & VZTyp.ToString & " and IDVZ=" & KLID.ToString, True) Then Return False

            ' Contact persons are moved when UltraCheckMergeAP is checked. Otherwise they are
            ' deleted if the delete option is chosen, and if neither applies they stay on the
            ' source contact. Bank data and Verbindungen below follow the same three-way rule.
            If UltraCheckMergeAP.Checked Then
                If Not DataOP.executeCommand("update vzkontakt set KID=" & MergeKLID.ToString & " where KID=" & KLID.ToString, True) Then Return False
                If Not DataOP.executeCommand("update vzkontakt set RID=" & MergeKLID.ToString & " where RID=" & KLID.ToString, True) Then Return False
            ElseIf UltraOptionMergeDelete.Value = True Then
                If Not DataOP.executeCommand("delete from vzkontakt where KID=" & KLID.ToString, True) Then Return False
                If Not DataOP.executeCommand("delete from vzkontakt where RID=" & KLID.ToString, True) Then Return False
            End If

            ' Bank records are linked only through KID, so one update or delete covers them.
            If UltraCheckMergeBank.Checked Then
                If Not DataOP.executeCommand("update vzbank set KID=" & MergeKLID.ToString & " where KID=" & KLID.ToString, True) Then Return False
            ElseIf UltraOptionMergeDelete.Value = True Then
                If Not DataOP.executeCommand("delete from vzbank where KID=" & KLID.ToString, True) Then Return False
            End If

            ' Verbindungen (phone, e-mail, Internet) follows its own box UltraCheckMergeFON.
            If UltraCheckMergeFON.Checked Then
                If Not DataOP.executeCommand("update Verbindungen set KID=" & MergeKLID.ToString & " where KID=" & KLID.ToString, True) Then Return False
            ElseIf UltraOptionMergeDelete.Value = True Then
                If Not DataOP.executeCommand("delete from Verbindungen where KID=" & KLID.ToString, True) Then Return False
            End If

            ' The delete option also decides the source's fate: its KL row is removed, or else
            ' kept with KzAktiv=0. This runs after all references were moved, so records that were
            ' moved no longer point at the removed row.
            If UltraOptionMergeDelete.Value = True Then
                If Not DataOP.executeCommand("delete from KL where KLID=" & KLID.ToString, True) Then Return False
            Else
                If Not DataOP.executeCommand("update KL set KzAktiv=0 where KLID=" & KLID.ToString, True) Then Return False
            End If


            ' Both views are refreshed after each merged contact, so merging N contacts refreshes
            ' them N times. BringToFront then keeps this form in front.
            frmL.RefreshInvoiceData()
            refreshData()

            Me.BringToFront()
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return False
        End Try
    End Function

#End Region

#Region "Favoriten"

#Region "Favoritenliste"


#Region "Methods"

    ''' <summary>
    ''' Dispatches a toolbar action string. addFavGroup, removeFavContact and delFavGroup work
    ''' without a selected list. editFavGroup and addFavContact need ActivePhoneFavGroupID above 0,
    ''' and reading it may ask to create the first list. Any other action does nothing.
    ''' </summary>
    Private Sub ExecuteFavorite(ByVal action As String)
        Try
            If action = "addFavGroup" Then
                Dim dlg As New dlgInput(dlgInput.typInput.Text, Nothing, "Neue Favoritenliste")
                If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' Setting the combo value to the new group's ID raises ValueChanged, whose
                    ' handler loads the new list through showPhoneFavs.
                    UltraComboFAV.Value = CFG.Globale.PhoneFavoriteListing.AddGroup(dlg.Bezeichnung.Text)
                End If
                Exit Sub
            End If

            If action = "removeFavContact" Then
                FAV.RemoveFavorits()
                Exit Sub
            End If

            If action = "delFavGroup" Then
                DeletePhoneFavGroup()
                Exit Sub
            End If

            ' Reading this property can open dialogs when no favourite list exists yet, so it runs
            ' only for the two actions that need a group.
            If ActivePhoneFavGroupID > 0 Then
                If action = "editFavGroup" Then
                    EditPhoneFavGroup()
                    Exit Sub
                End If
                If action = "addFavContact" Then
                    ' Clears the merge state so MergeKLID is 0 again before the first tab is shown.
                    MergeReset()
                    ' optAktive is set to 1 before the first tab is shown.
                    optAktive.Value = 1
                    UltraTabControl1.Tabs(0).Selected = True
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The dummy panel covers the favourites area while FAV is rebuilt, and UltraPanelFAV comes
    ''' back to the front afterwards. A numeric combo value loads that group into a new
    ''' DataPhoneFAV. Any other value clears FAV and sets DataPhoneFAV to Nothing, so the methods
    ''' that use DataPhoneFAV check for a numeric value first.
    ''' </summary>
    Private Sub showPhoneFavs()
        Try
            UltraPanelFavDummy.BringToFront()

            If IsNumeric(UltraComboFAV.Value) Then
                DataPhoneFAV = New clsDataPhoneFavorites(CLng(UltraComboFAV.Value))
                FAV.LoadGroupFavorits(DataPhoneFAV.ToView)
            Else
                FAV.Clear()
                DataPhoneFAV = Nothing
            End If

            UltraPanelFAV.BringToFront()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Pre-fills the dialog with the selected list's current Bezeichnung and renames the group only
    ''' when the dialog ends with OK.
    ''' </summary>
    Private Sub EditPhoneFavGroup()
        Try
            If IsNumeric(UltraComboFAV.Value) Then
                With UltraComboFAV.SelectedRow
                    Dim dlg As New dlgInput(dlgInput.typInput.Text, Nothing, "Favoritenliste umbenennen")
                    dlg.Bezeichnung.Text = .Cells("Bezeichnung").Value.ToString
                    If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        CFG.Globale.PhoneFavoriteListing.RenameGroup(CLng(UltraComboFAV.Value), dlg.Bezeichnung.Text)
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, first removes the group's entries through DataPhoneFAV, which
    ''' showPhoneFavs loaded for this same combo value, and then removes the group from the global
    ''' listing.
    ''' </summary>
    Private Sub DeletePhoneFavGroup()
        Try
            If IsNumeric(UltraComboFAV.Value) Then
                With UltraComboFAV.SelectedRow
                    If sdsMessage("Möchten Sie " & .Cells("Bezeichnung").Value.ToString & " jetzt endgültig löschen?", MsgBoxStyle.OkCancel, "Favoritenliste löschen") = Windows.Forms.DialogResult.OK Then
                        DataPhoneFAV.DeleteComplete()
                        CFG.Globale.PhoneFavoriteListing.RemoveGroup(CLng(UltraComboFAV.Value))
                        UltraComboFAV.PerformAction(UltraComboAction.CloseDropdown)
                    End If
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the selected list under its Bezeichnung, using the view of the DataPhoneFAV that is
    ''' currently loaded.
    ''' </summary>
    Private Sub cmdFavPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFavPrint.Click
        Try
            If IsNumeric(UltraComboFAV.Value) Then
                With UltraComboFAV.SelectedRow
                    priveVio.PrintOut.PrintoutFunctions.ContactFavoritePhoneList(CType(.Cells("Bezeichnung").Value, String), DataPhoneFAV.ToView)
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Returns the selected group's ID, or 0. With no groups at all, it asks whether to create one.
    ''' Yes followed by OK in the name dialog creates and selects the group and returns its new ID.
    ''' No, Cancel or a cancelled dialog return 0, as does a non-numeric selection.
    ''' </summary>
    Private ReadOnly Property ActivePhoneFavGroupID() As Long
        Get
            Try

                Dim GroupID As Long = 0
                If UltraComboFAV.Rows.Count = 0 Then
                    If sdsMessage("Es existieren noch keine Favoritenlisten. Möchten Sie jetzt eine Favoritenliste erstellen?", MsgBoxStyle.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
                        Dim dlg As New dlgInput(dlgInput.typInput.Text, Nothing, "Neue Favoritenliste")
                        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                            ' The new list is selected, so showPhoneFavs loads it as DataPhoneFAV.
                            GroupID = CFG.Globale.PhoneFavoriteListing.AddGroup(dlg.Bezeichnung.Text)
                            UltraComboFAV.Value = GroupID
                            UltraComboFAV.PerformAction(UltraComboAction.CloseDropdown)
                        End If
                    End If
                Else
                    With UltraComboFAV
                        If IsNumeric(.Value) Then
                            GroupID = CLng(.Value)
                        End If
                    End With
                End If

                Return GroupID
            Catch ex As Exception
                MsgBox(ex.Message)
                Return 0
            End Try
        End Get
    End Property


    ''' <summary>
    ''' Adds the row's KLID to the active list and reloads it through showPhoneFavs so the panel
    ''' shows the new entry. Nothing happens when ActivePhoneFavGroupID is 0.
    ''' </summary>
    Private Sub FavAddContact(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            Dim GroupID As Long = ActivePhoneFavGroupID
            If GroupID > 0 Then
                DataPhoneFAV.AddContact(CLng(e.Cells("KLID").Value))
                showPhoneFavs()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' FAV raises RemoveContact with the entry's ID, and the entry is removed from the list data
    ''' held in DataPhoneFAV.
    ''' </summary>
    Private Sub FAV_RemoveContact(ByVal ID As Long) Handles FAV.RemoveContact
        Try
            DataPhoneFAV.RemoveContact(ID)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Shows only the Bezeichnung column of the favourite groups, with up to two lines per row and
    ''' an ellipsis beyond that. The ID value member and any other columns are hidden, and the cells
    ''' are disabled.
    ''' </summary>
    Private Sub UltraComboFAV_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraComboFAV.InitializeLayout
        Try
            e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
            With e.Layout.Override
                .SelectTypeRow = SelectType.Single
                .CellClickAction = CellClickAction.RowSelect
                .RowSizingAutoMaxLines = 2
                .RowSizing = RowSizing.AutoFree
                .CellPadding = 3
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With
            e.Layout.Bands(0).ColHeadersVisible = False
            For Each g As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns
                If g.Key = "Bezeichnung" Then
                    g.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    g.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                    g.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
                Else
                    g.Hidden = True
                End If
            Next
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#End Region


#End Region


#Region "Form"


    ''' <summary>
    ''' The Delete key on the combo deletes the selected list, still behind the confirmation in
    ''' DeletePhoneFavGroup.
    ''' </summary>
    Private Sub UltraComboFAV_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraComboFAV.KeyUp
        Try
            If e.KeyCode = Keys.Delete Then
                DeletePhoneFavGroup()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraComboFAV_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraComboFAV.ValueChanged
        Try
            showPhoneFavs()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' isLoading stays True for the whole setup and is set back to False only at the end of the Try
    ''' block. A saved layout for UltraGrid1, looked up by the grid's name, is used when present.
    ''' Otherwise an empty layout buffer is used.
    ''' </summary>
    Private Sub Adressen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            isLoading = True

            Dim UC As CFG.ContactListUserParameter = CFG.User.DesignContctListSettings
            If UC(Me.UltraGrid1.Name) Then
                MainGridBuffer = New IGGrid.GridLayoutBuffer(UC.GetGridLayout(Me.UltraGrid1.Name))
            Else
                MainGridBuffer = New IGGrid.GridLayoutBuffer
            End If
            UC = Nothing


            initialData()
            setDesign()

            ExecuteFeatureSettings()

            showAdressen()


            ContactColumnChooser.Intitialize(UltraGrid1, PanelColumnChooser, True, New String() {"ID-Nr.", "KLID", "Kategorie 1", "KatA", "Kategorie 2", "KatB", "Konditionen", "ZuAb", "Ist Kunde", "KNR", "Ist Lieferant", "LFNr", "Mahnverfahren", "MS", "Preisgruppe", "PG", "Status", "kStatus"})

            Dim handlerGB As New priveVio.sdsHandler.UltraGroupBoxCenterAlignment(UltraGroupBox6)

            ' FAV is created before the combo is bound. A ValueChanged raised by the binding
            ' reaches showPhoneFavs, which uses FAV.
            FAV = New priveVio.ContactFavoritsHandler(UltraPanelFAV)

            With UltraComboFAV
                .DataSource = CFG.Globale.PhoneFavoriteListing.PhoneFavoritGroups

                .DisplayMember = "Bezeichnung"
                .ValueMember = "ID"
                .PerformAction(UltraComboAction.CloseDropdown)
            End With

            isLoading = False
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Column filters are cleared before the layout is captured, so the saved layout does not carry
    ''' them. A new parameter object holding only this grid's layout replaces the user's stored
    ''' contact list settings.
    ''' </summary>
    Private Sub Adressen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

            Dim UC As New CFG.ContactListUserParameter
            Dim MyGridBuffer As New IGGrid.GridLayoutBuffer(UltraGrid1)

            UC.SetGridLayout(Me.UltraGrid1.Name, MyGridBuffer.ToByte)
            CFG.User.DesignContctListSettings = UC

            Stg.closeForm(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_BeforeDisplayCustomizeDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog
        Try
            ' Cancelling every time means the toolbar customize dialog never opens.
            e.Cancel = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

End Class
