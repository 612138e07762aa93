' Lets the user edit one contact person attached to a row of a host grid, together with that
' person's phone connections. The host calls InitializeProxy once to fill the combos, then
' readFromGridRow with a row whose RID identifies the parent record. speichern checks the surname,
' saves the clsKontakt held in cK, and writes the contact's KID, the note and TypR back into the
' host row or into a new sibling row. Phone rows come from a filtered view of the shared
' Verbindungen table, and each change to them is persisted right away through cdFaktura. EndEdit
' tells the host when editing is over.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class sdsProxyAnsprechpartner


    ''' <summary>
    ''' Shows or hides the panel that holds the phone grid.
    ''' </summary>
    Public Property PhoneVisible() As Boolean
        Get
            Try
                Return PanelPhones.Visible
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Ansprechpartner")
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                PanelPhones.Visible = value
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Ansprechpartner")
            End Try
        End Set
    End Property


    ''' <summary>
    ''' RID of the row passed to readFromGridRow, so that rows added later get the same parent.
    ''' </summary>
    Private ParentID As Long = 0
    ''' <summary>
    ''' Host row that the next save writes into; speichern moves it to a newly added row when
    ''' getNextRow is set.
    ''' </summary>
    Private StartRow As UltraGridRow
    Private getNextRow As Boolean = False 'Ob nach dem Speichern gleich eine neuer Kontakt erfasst werden soll

    ''' <summary>
    ''' Contact being edited. An ID of 0 means it is not saved yet, and speichern then creates it.
    ''' </summary>
    Dim cK As New clsKontakt(0)

    ''' <summary>
    ''' Must run before editing so that the Anrede and Titel combos have items. It also resets
    ''' Anrede to the value 4 and clears Titel and Geburtstag.
    ''' </summary>
    Public Sub InitializeProxy()
        Try
            SGrid.loadDataCombo(AnrID, "StmAnrede", 1, "AnrID", "keyF=0", False)
            SGrid.loadDataCombo(Titel, "StmTitel", 2, "ID", False)
            AnrID.Value = 4
            Titel.Value = DBNull.Value
            Me.Geburtstag.Value = DBNull.Value

            Dim taToolTip As New UltraWinToolTip.UltraToolTipInfo
            taToolTip.ToolTipText = "Sie können den aktuellen Datensatz speichern und sofort einen weiteren erfassen," + ControlChars.NewLine + " indem Sie im Eingabefeld die ENTER- Taste drücken."
            ' The tooltip is only shown on demand, when LabelHelp is clicked.
            UltraToolTipManager1.SetUltraToolTip(Me.LabelHelp, taToolTip)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Ansprechpartner")
        End Try
    End Sub

#Region "Verbindungen auflisten"
    Private Sub cmdDropDownPhone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDropDownPhone.Click
        Try
            addPhone(0)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Ansprechpartner")
        End Try
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.SharedProps.Category = "phones" Then
                ' The tool's Tag carries the phone type, which is stored in the new row's Typ
                ' cell.
                addPhone(CInt(e.Tool.SharedProps.Tag))
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Ansprechpartner")
        End Try
    End Sub
    Private Sub addPhone(ByVal Typ As Integer)
        Try
            ' A phone row needs the contact's ID as KID, so an unsaved contact is saved first. If
            ' that save fails, for example because the surname is empty, no row is added.
            If cK.ID = 0 Then
                If Not speichern() Then Return
            End If
            ' The new row gets the contact's KID and the requested type, then opens in the row
            ' edit template.
            Dim rw As UltraGridRow = GridPhones.DisplayLayout.Bands(0).AddNew
            With rw
                .Cells("KID").Value = cK.ID
                .Cells("Typ").Value = Typ
                .ShowEditTemplate()
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region


#Region "Verbindungen lesen / schreiben"
    Private Sub readVerbindungen()
        Try
            ' Binds the grid to a view over the shared table rather than a copy, so rows added
            ' here land in the table that speichernVerbindungen writes. With ID 42 the filter is
            ' "KID=42", and rows are sorted by Typ.
            Dim taView As New DataView(cdFaktura.DataSet1.Tables("Verbindungen"))
            taView.RowFilter = "KID=" & cK.ID.ToString
            taView.Sort = "Typ"
            GridPhones.DataSource = taView
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub GridPhones_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridPhones.AfterRowsDeleted
        Try
            ' Connections are written back after every deletion and every committed row edit, not
            ' when the contact is saved.
            cdFaktura.speichernVerbindungen()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub GridPhones_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles GridPhones.AfterRowUpdate
        Try
            cdFaktura.speichernVerbindungen()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub GridPhones_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridPhones.DoubleClickRow
        Try
            ' Only data rows open the edit template on double-click.
            If e.Row.IsDataRow Then
                e.Row.ShowEditTemplate()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub GridPhones_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridPhones.InitializeLayout
        Try
            'Standardspalten
            SGrid.StandardGridLayout(e.Layout, Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns, False)
            With e.Layout.Override
                .ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With


            'Setzt die Vorlage für den Editor ein
            Dim taTemplate As New templateGridRowPhones
            taTemplate.setDesign()
            ' Every phone row is edited through this template, both the rows added in addPhone and
            ' the rows opened by double-click.
            e.Layout.Bands(0).RowEditTemplate = taTemplate

            'Nachträgliche Anpassungen
            SGrid.setLayoutPhones(e.Layout.Bands(0), False, CType(3, Infragistics.Win.ValueListDisplayStyle), False)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Daten abfragen, speichern"
    Private Sub clearData()
        Try
            With Me
                ' A fresh clsKontakt with ID 0 makes the next speichern create a new person rather
                ' than overwrite the previous one.
                cK = New clsKontakt(0)
                .Titel.Text = ""
                .Nachname.Text = ""
                .Vorname.Text = ""
                .Geburtstag.Value = DBNull.Value
                .Anmerkung.Text = ""
                ' Unbinds the phone grid, so no phones show until a contact is loaded or saved.
                .GridPhones.DataSource = Nothing
                .Nachname.Focus()
                .Nachname.SelectAll()
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns False and animates the surname editor when the surname is empty or only blanks. No
    ''' other field is checked.
    ''' </summary>
    Private Function checkData() As Boolean
        Try
            If Trim(Nachname.Text) = "" Then
                Dim eva As New priveVio.sdsHandler.EditorValidationAnimator(6)
                eva.DoStart(Nachname)
                Return False
            End If
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return False
        End Try
    End Function
    Public Sub readFromGridRow(ByVal rwP As UltraGridRow)
        Try
            ' RID must hold a number; the conversion fails if it is DBNull, and the message box
            ' reports the error.
            clearData()
            StartRow = rwP
            ParentID = CType(rwP.Cells("RID").Value, Long)

            ' A row with DBNull KID has no contact yet. The form stays empty with cK.ID = 0, and
            ' the first save creates the person.
            If Not IsDBNull(rwP.Cells("KID").Value) Then
                cK = New clsKontakt(CType(rwP.Cells("KID").Value, Long))
                AnrID.Value = cK.AnredeID
                Titel.Text = cK.Titel
                Nachname.Text = cK.Nachname
                Vorname.Text = cK.Vorname
                Geburtstag.Value = cK.Geburtstag

                readVerbindungen()
            End If

            ' The note belongs to the host row, not to the contact, so it is loaded even when no
            ' contact exists.
            Anmerkung.Text = rwP.Cells("Anmerkung").Value.ToString

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Function speichern() As Boolean
        Try

            If checkData() Then
                Dim rw As UltraGridRow = StartRow
                With cK
                    ' For a new person the phone grid is rebound right after the ID is assigned,
                    ' so rows from addPhone show under the new KID.
                    If .ID = 0 Then
                        .InitializeNewPerson()
                        'Verbindungen nachladen
                        readVerbindungen()
                    End If
                    .AnredeID = CLng(AnrID.Value)
                    .Titel = Titel.Text
                    .Nachname = Nachname.Text
                    .Vorname = Vorname.Text
                    ' Both Nothing and DBNull from the date editor are stored as DBNull.
                    If IsNothing(Geburtstag.Value) Then
                        .Geburtstag = DBNull.Value
                    Else
                        If IsDBNull(Geburtstag.Value) Then
                            .Geburtstag = DBNull.Value
                        Else
                            .Geburtstag = Geburtstag.Value
                        End If
                    End If

                    ' A result of 0 from the contact's own save aborts the whole save before the
                    ' host row is touched.
                    If .speichern = 0 Then Return False
                End With

                ' Set by cmdNext after an earlier save. Example: with ParentID 17, a new row is
                ' added in the same band with RID 17 and the new contact's KID, instead of
                ' overwriting the row saved before.
                If getNextRow = True Then
                    'Neue Zeile erfassen
                    rw = StartRow.Band.AddNew
                    rw.Cells("KID").Value = cK.ID
                    rw.Cells("RID").Value = ParentID
                    'Weitere Speicherungen schreiben in diese Zeile
                    StartRow = rw
                    getNextRow = False
                Else
                    ' Only an empty KID is filled in, so an existing link in the host row is never
                    ' replaced.
                    If IsDBNull(rw.Cells("KID").Value) Then
                        rw.Cells("KID").Value = cK.ID
                    End If
                End If
                rw.Cells("Anmerkung").Value = Anmerkung.Text
                rw.Cells("TypR").Value = 1
                ' The result of committing the row becomes the result of the save.
                Return rw.Update
            Else
                Return False
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return False
        End Try
    End Function

#End Region


#Region "Ereignisse"
    Private Sub Edit_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Nachname.KeyDown, _
                                                                                                                  Anmerkung.KeyDown, _
                                                                                                                  Vorname.KeyDown, _
                                                                                                                  Geburtstag.KeyDown
        Try
            ' Enter in the surname, first-name, note or birthday editor behaves like OK: save,
            ' clear, then raise EndEdit.
            If e.KeyCode = Keys.Enter Then
                If speichern() Then
                    'PostionData erfolgreich. Nun neue Daten anlegen
                    getNextRow = False
                    clearData()

                    RaiseEvent EndEdit()
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click, LabelClose.Click
        Try
            ' Pending edits in the host row are discarded unless getNextRow is set, which only
            ' cmdNext does after a successful save.
            If Not getNextRow Then StartRow.CancelUpdate()
            clearData()
            getNextRow = False
            RaiseEvent EndEdit()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub LabelHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelHelp.Click
        Try
            UltraToolTipManager1.ShowToolTip(LabelHelp)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            If speichern() Then
                'PostionData erfolgreich. Nun neue Daten anlegen
                getNextRow = False
                clearData()

                RaiseEvent EndEdit()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Try
            If speichern() Then
                'PostionData erfolgreich. Nun neuen Empfänger erfassen
                getNextRow = True
                clearData()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Raised after a successful OK or Enter save and after closing, so the host can end editing.
    ''' </summary>
    Public Event EndEdit()
End Class
