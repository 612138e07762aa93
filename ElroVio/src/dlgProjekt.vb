' A dialog that creates or edits a project record and keeps the list of contacts attached to it.
' The header controls are loaded from, and written back to, a DataRow fetched through
' Stg.cdFaktura. The ID control drives the form: an ID of 0 clears the fields and shows the save
' label, while a positive ID loads the row, binds the contact grid and hides the label.
' StoreProject copies the controls into the row and saves it; both the save label (dialog stays
' open) and OK (dialog closes, DataStored is raised) call it. Toolbar tools act either on the
' customer address or on the grid contacts, depending on the menu that owns the clicked tool.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinToolTip
Imports SDSLC
Imports ElroVio.sdsDeclarations
Imports ElroVio.priveVio.sdsAdressen

Partial Public Class dlgProjekt
    ''' <summary>
    ''' Project row being edited. ID_ValueChanged sets it for existing projects and StoreProject
    ''' sets it for new ones. ProjectID, LabelSave_Click and GetCostCenterValue read it and depend
    ''' on one of those having run first.
    ''' </summary>
    Dim rw As DataRow
    ''' <summary>
    ''' Set after a new project was saved through the save label. The next change of ID then skips
    ''' reloading the fields, because rw already holds exactly what was entered.
    ''' </summary>
    Dim LabelSaved As Boolean = False

#Region " Konstruktoren "
    ''' <summary>
    ''' Constructor for a new project: only the creation and start dates are preset to today.
    ''' </summary>
    Sub New()
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        Try
            Me.erstellt.Value = Today
            Me.von.Value = Today
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Assigning ID raises ID_ValueChanged, which loads the project row into the controls and binds
    ''' the contact grid.
    ''' </summary>
    Sub New(ByVal ProjektID As Long)
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        Try
            Me.ID.Value = ProjektID
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region " UI "

    Private Sub setDesign()
        Try
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region " Form-Handles "

    ''' <summary>
    ''' Builds an address pair from the active grid row. A numeric pid above 0 marks a contact
    ''' person of a company: pid becomes ID and kid becomes AnsprechpartnerID. Otherwise kid alone
    ''' is the address. Example: pid=12, kid=40 gives ID 12 with contact 40; pid=0 or empty with
    ''' kid=40 gives ID 40. With no active row both values stay 0.
    ''' </summary>
    Private ReadOnly Property ActiveProjectClient() As AdressCombination
        Get
            Dim tmp As New AdressCombination

            Try
                With Me.GridVZ
                    If IsNothing(.ActiveRow) = False Then
                        If IsNumeric(.ActiveRow.Cells("pid").Value) = True Then
                            If .ActiveRow.Cells("pid").Value > 0 Then
                                tmp.ID = .ActiveRow.Cells("pid").Value
                                tmp.AnsprechpartnerID = .ActiveRow.Cells("kid").Value
                            Else
                                tmp.ID = .ActiveRow.Cells("kid").Value
                            End If
                        Else
                            tmp.ID = .ActiveRow.Cells("kid").Value
                        End If
                    End If
                End With
                Return tmp
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Saves a new project without closing the dialog, so contacts can be added right away.
    ''' </summary>
    Private Sub LabelSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSave.Click

        Try
            If Me.StoreProject = True Then
                ' LabelSaved must be set before ID is assigned, so that ID_ValueChanged only
                ' switches visibility and binds the grid instead of reloading the fields.
                Me.LabelSaved = True
                Me.ID.Value = rw("ID")
                ' nCost is copied back because GetCostCenterValue may have filled the cost center
                ' from the newly assigned ID.
                If rw.IsNull("ncost") = False Then Me.nCost.Value = rw.Item("ncost")
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Grid changes are written through at once: every delete saves the project contacts.
    ''' </summary>
    Private Sub GridVZ_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridVZ.AfterRowsDeleted
        Try
            Stg.cdFaktura.ProjectClients.save()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Each committed row edit, such as a changed remark, is saved immediately.
    ''' </summary>
    Private Sub GridVZ_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles GridVZ.AfterRowUpdate
        Try
            Stg.cdFaktura.ProjectClients.save()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Only kid, pid and anmerkung are shown; every other column is hidden. kid and pid cannot be
    ''' edited, show names through the address combo editor, and select the whole row on click.
    ''' </summary>
    Private Sub GridVZ_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridVZ.InitializeLayout
        Try
            With e.Layout
                .AutoFitStyle = AutoFitStyle.ResizeAllColumns
                .Override.HeaderClickAction = HeaderClickAction.Select
                For Each m As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Bands(0).Columns
                    If m.Key = "kid" Then
                        m.MinWidth = 140
                        m.CellClickAction = CellClickAction.RowSelect
                        m.CellActivation = Activation.Disabled
                        m.Header.Caption = "Name"
                        m.EditorComponent = Stg.cdFaktura.getGridEditorComboAdressen
                        m.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    ElseIf m.Key = "pid" Then
                        m.MinWidth = 140
                        m.CellClickAction = CellClickAction.RowSelect
                        m.CellActivation = Activation.Disabled
                        m.Header.Caption = "(Firma)"
                        m.Header.ToolTipText = "Firmenzugehörigkeit bei Ansprechpartnern"
                        m.EditorComponent = Stg.cdFaktura.getGridEditorComboAdressen
                        m.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    ElseIf m.Key = "anmerkung" Then
                        m.MinWidth = 140
                        m.Header.Caption = "Anmerkung"
                    Else
                        m.Hidden = True
                    End If
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Handler for the find dialog when it is opened from the project-contact menu. It adds the
    ''' picked contact under the current project ID and leaves the dialog open, so several contacts
    ''' can be picked in a row.
    ''' </summary>
    Private Sub SelectProjectClient_ContactSelected(ByVal sender As Object, ByVal e As dlgSelectContact.SelectContactEventArgs)
        Try
            Stg.cdFaktura.ProjectClients.AddNewData(Me.ID.Value, e.ContactData)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub dlgProjekt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            setDesign()
            ' Binds the cost-center choices to nCost and initialises the CostUseID toggle from the
            ' global setting; cmdOK writes a changed toggle back.
            Stg.cdFaktura.StmCostCenterBind(Me.nCost)
            Fkts.GetStateButtonTool(Me.UltraToolbarsManager1, "CostUseID").Checked = CFG.Globale.CostCenterGetProjectID
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns 0 while rw is unset, for example when a new project is closed without ever being
    ''' saved, because the failing access is caught.
    ''' </summary>
    Public ReadOnly Property ProjectID() As Long
        Get
            Try
                Return rw.Item("ID")
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property

    Private Sub ID_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ID.ValueChanged
        Try
            With Me.ID
                ' The grid appears only for saved projects, since its contacts are stored under
                ' the project ID; the save label appears only for new ones.
                Me.GridVZ.Visible = Me.ID.Value > 0
                Me.LabelSave.Visible = Me.ID.Value = 0
                If .Value = 0 Then
                    Me.LabelID.Text = "neu"
                    Me.Status.Checked = False
                    Me.erstellt.Value = Today
                    ' Assigning KLID raises KLID_ValueChanged, which refreshes the group box
                    ' caption and the address text.
                    Me.KLID.Value = 0
                    Me.KLPID.Value = 0
                    Me.Projekt.Value = ""
                    Me.Beschreibung.Value = ""
                    Me.Plan.Value = 0
                    Me.Netto.Value = 0
                    Me.von.Value = Today
                    Me.bis.Value = DBNull.Value
                    Me.nCost.Value = DBNull.Value

                Else
                    ' Skipped right after a save through the label, so the values just entered are
                    ' not reloaded from the row.
                    If Me.LabelSaved = False Then
                        Me.LabelID.Text = "Projekt-Nr.: " & .Value.ToString
                        rw = Stg.cdFaktura.getProjectRow(.Value)
                        Me.Status.Checked = rw.Item("Status")
                        Me.erstellt.Value = rw.Item("erstellt")
                        Me.KLID.Value = rw.Item("KLID")
                        Me.KLPID.Value = rw.Item("KLPID")
                        Me.Projekt.Value = rw.Item("Projekt").ToString
                        Me.Beschreibung.Value = rw.Item("Beschreibung").ToString
                        Me.Plan.Value = rw.Item("Plan")
                        Me.Netto.Value = rw.Item("nPlan")
                        Me.von.Value = rw.Item("Von")
                        Me.bis.Value = rw.Item("Bis")
                        If rw.IsNull("ncost") = True Then Me.nCost.Value = DBNull.Value Else Me.nCost.Value = rw.Item("ncost")
                    End If

                    ' The grid is rebound on every non-zero ID, including the switch that follows
                    ' a save through the label.
                    Me.GridVZ.DataSource = Stg.cdFaktura.ProjectClients.ToView(Me.ID.Value)
                End If

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the customer caption and the address text whenever KLID changes. A non-numeric
    ''' KLPID is passed to clsAdress as -1. Changing only KLPID does not refresh the text, which is
    ''' why callers assign KLPID first and KLID afterwards.
    ''' </summary>
    Private Sub KLID_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KLID.ValueChanged
        Try
            Dim tmp As clsAdress
            If Me.KLID.Value > 0 Then
                Me.UltraExpandableGroupBoxCustomer.Text = "Rechnungsadresse / Kunde (ID=" & Me.KLID.Value & ")"
                If IsNumeric(Me.KLPID.Value) Then
                    tmp = New clsAdress(Me.KLID.Value, Me.KLPID.Value)
                Else
                    tmp = New clsAdress(Me.KLID.Value, -1)
                End If
                Me.Projektadresse.Text = tmp(typAnschrift.Postfach_bevorzugt)
            Else
                Me.UltraExpandableGroupBoxCustomer.Text = "Rechnungsadresse / Kunde"
                Me.Projektadresse.Text = ""
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Rejects an empty project name and puts focus on that field. Otherwise it copies every
    ''' control into rw, using a fresh row for new projects. TP is always written as 0, and an empty
    ''' or invalid end date becomes DBNull. The result comes from SpeichernProjekte.
    ''' </summary>
    Private Function StoreProject() As Boolean

        Try
            If Me.Projekt.Text.ToString = "" Then
                Stg.sdsMessage("Eine Projektbezeichnung ist erforderlich.", MsgBoxStyle.Exclamation, Nothing)
                With Me.Projekt
                    .Focus()
                    .SelectAll()
                End With
                Return False
            End If

            ' Only a new project gets a fresh row; an existing one reuses the row loaded in
            ' ID_ValueChanged.
            If Me.ID.Value = 0 Then rw = Stg.cdFaktura.getProjectRow()
            rw.Item("Status") = Me.Status.Checked
            rw.Item("erstellt") = Me.erstellt.Value
            rw.Item("KLID") = Me.KLID.Value
            rw.Item("KLPID") = Me.KLPID.Value
            rw.Item("Projekt") = Me.Projekt.Value
            rw.Item("Beschreibung") = Me.Beschreibung.Value
            rw.Item("Plan") = Me.Plan.Value
            rw.Item("nPlan") = Me.Netto.Value
            rw.Item("Von") = Me.von.Value
            rw.Item("TP") = 0
            If IsDate(Me.bis.Value) = True Then
                rw.Item("Bis") = Me.bis.Value
            Else
                rw.Item("Bis") = DBNull.Value
            End If
            ' Must run after every other field has been copied, because GetCostCenterValue may
            ' save the row to obtain its ID.
            rw("ncost") = GetCostCenterValue()
            Return Stg.cdFaktura.SpeichernProjekte
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the cost center as trimmed text or DBNull. For a new project with an empty nCost and
    ''' the CostUseID toggle on, the row is saved first so it receives an ID, and that ID becomes
    ''' the cost center. Example: the save assigns ID 57, so ncost becomes "57", and StoreProject
    ''' then saves a second time. Any exception yields DBNull.
    ''' </summary>
    Private Function GetCostCenterValue() As Object
        Try
            If Me.ID.Value = 0 Then
                Dim Value As String = String.Empty
                If Not IsNothing(Me.nCost.Value) Then
                    Value = Trim(Me.nCost.Value.ToString)
                End If
                If String.IsNullOrEmpty(Value) = True Then
                    If Fkts.GetStateButtonValue(Me.UltraToolbarsManager1.Tools("CostUseID")) = True Then
                        Stg.cdFaktura.SpeichernProjekte()
                        Value = rw.Item("ID").ToString()
                    End If

                End If
                If String.IsNullOrEmpty(Value) Then
                    Return DBNull.Value
                Else
                    Return Value
                End If
            Else
                If Not IsNothing(Me.nCost.Value) Then
                    If Not String.IsNullOrEmpty(Trim(Me.nCost.Value.ToString)) Then Return Me.nCost.Value.ToString Else Return DBNull.Value
                Else
                    Return DBNull.Value
                End If
            End If

            Return DBNull.Value
        Catch
            Return DBNull.Value
        End Try
    End Function


    ''' <summary>
    ''' Customer selection takes a single pick: it sets the address and then closes the find dialog
    ''' that raised the event.
    ''' </summary>
    Private Sub SelectCustomer_ContactSelected(ByVal sender As Object, ByVal e As dlgSelectContact.SelectContactEventArgs)
        Try
            With e
                ' KLPID is assigned before KLID so that KLID_ValueChanged builds the address with
                ' the new contact person.
                Me.KLPID.Value = .ContactData.AnsprechpartnerID
                Me.KLID.Value = .ContactData.ID
            End With

            CType(sender, Form).Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Tool keys repeat in the customer menu ("menCustomer") and the project-contact menu;
    ''' OwningMenu decides which target a tool acts on.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Dim dlg As dlgKontakt
        Dim dlgFind As dlgSelectContact
        Dim Offset As Drawing.Point
        Dim dlgTel As dlgPhoneInfo

        Try


            Select Case e.Tool.Key
                Case "add"
                    dlg = New dlgKontakt(0, True, False)
                    If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        ' After the contact dialog returns OK, the new address either becomes the
                        ' customer or is added as a project contact.
                        If e.Tool.OwningMenu.Key = "menCustomer" Then
                            Dim it As AdressCombination = dlg.IdData
                            Me.KLPID.Value = it.AnsprechpartnerID
                            Me.KLID.Value = it.ID
                        Else
                            Stg.cdFaktura.ProjectClients.AddNewData(Me.ID.Value, dlg.IdData)
                        End If
                    End If
                    dlg.Dispose()
                Case "find"
                    dlgFind = New dlgSelectContact
                    ' Places the find dialog at the mouse X position and the form's top edge,
                    ' shifted by 20 and 50. Example: mouse X 600 and form Y 100 give (620, 150).
                    Offset = New Drawing.Point(MousePosition.X, Me.Location.Y)
                    Offset.Offset(20, 50)
                    dlgFind.StartPosition = FormStartPosition.Manual
                    dlgFind.Location = Offset
                    ' The handler chosen here decides whether a pick sets the customer or adds a
                    ' project contact.
                    If e.Tool.OwningMenu.Key = "menCustomer" Then
                        AddHandler dlgFind.ContactSelected, AddressOf SelectCustomer_ContactSelected
                    Else
                        AddHandler dlgFind.ContactSelected, AddressOf SelectProjectClient_ContactSelected
                    End If

                    dlgFind.ShowDialog(Me)
                    dlgFind.Dispose()
                Case "phone"
                    If e.Tool.OwningMenu.Key = "menCustomer" Then
                        ' Phone info for the customer needs a company; the contact person is added
                        ' only when one is set.
                        If Me.KLID.Value = 0 Then
                            Stg.sdsMessage("Es ist keine Projektadresse eingetragen.", MsgBoxStyle.Exclamation, Nothing)
                            Exit Sub
                        End If

                        dlgTel = New dlgPhoneInfo
                        dlgTel.addContact(Me.KLID.Value)
                        If Me.KLPID.Value > 0 Then dlgTel.addContact(Me.KLPID.Value)
                        dlgTel.ShowDialog(Me)
                        dlgTel.Dispose()
                    Else
                        Dim it As AdressCombination = Me.ActiveProjectClient
                        ' Both IDs are 0 when there is no active grid row.
                        If it.ID = 0 And it.AnsprechpartnerID = 0 Then
                            Stg.sdsMessage("Bitte markieren Sie eine Zeile.", MsgBoxStyle.Exclamation, Nothing)
                        Else
                            dlgTel = New dlgPhoneInfo
                            dlgTel.addContact(it.ID)
                            dlgTel.addContact(it.AnsprechpartnerID)
                            dlgTel.ShowDialog(Me)
                            dlgTel.Dispose()
                        End If

                    End If
                Case "del"
                    Me.KLPID.Value = 0
                    Me.KLID.Value = 0
                ' Drops the contact person but keeps the company. KLID goes to 0 and back so that
                ' ValueChanged fires again and rebuilds the address without the contact person.
                Case "delAP"
                    Dim kid As Long = Me.KLID.Value
                    Me.KLPID.Value = 0
                    Me.KLID.Value = 0
                    Me.KLID.Value = kid

                Case "remove"
                    ' Deletes the selected grid rows; AfterRowsDeleted then saves the change.
                    Me.GridVZ.PerformAction(UltraGridAction.DeleteRows)
            End Select
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' When saving fails the dialog stays open. On success the CostUseID toggle is written back
    ''' only if it changed, DataStored is raised, and the dialog closes with OK.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            If StoreProject() = True Then

                If CFG.Globale.CostCenterGetProjectID <> Fkts.GetStateButtonValue(Me.UltraToolbarsManager1.Tools("CostUseID")) Then CFG.Globale.CostCenterGetProjectID = Fkts.GetStateButtonValue(Me.UltraToolbarsManager1.Tools("CostUseID"))

                RaiseEvent DataStored(Me)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Raised only by cmdOK after a successful save, with the dialog as sender; a save through the
    ''' label does not raise it.
    ''' </summary>
    Public Event DataStored(ByVal sender As Object)
End Class
