' Shows a list of contact IDs in a two-level grid, with each contact's phone connections from the
' "Verbindungen" table as child rows. The constructor loads a temporary ID table into the shared
' cdFaktura.DataSet1 and links its KLID column to Verbindungen.KID. Load binds the grid to that
' table, and FormClosed takes the relation and the table out of the dataset again. Callers fill
' the list through addContact. Grid edits and deletions are saved through
' cdFaktura.speichernVerbindungen, and the toolbar's addPhone tool adds a phone row under the
' active contact.
Imports SDSNET.SmartDateSearch
Public Class dlgPhoneInfo
    Private TempContacts As DataTable
    ''' <summary>
    ''' Name of the relation added in the constructor. FormClosed removes it by this same name.
    ''' </summary>
    Private PhoneRelation As String = "TempPhone"
    Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem Aufruf InitializeComponent() hinzu.
        Try
            cdFaktura.loadDaten("tempContactID", SQLEngine.ADDRESSES.AddressStrings.TemporaryContactIDTable, False)
            With cdFaktura.DataSet1
                TempContacts = .Tables("tempContactID")
                ' The last argument, False, creates no constraints. Repeated contact IDs, and
                ' phone rows whose KID has no matching contact, do not raise errors.
                .Relations.Add(PhoneRelation, TempContacts.Columns("KLID"), .Tables("Verbindungen").Columns("KID"), False)

            End With


        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Region "Form-Events"
    Private Sub setDesign()
        Try

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub dlgPhoneInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            setDesign()
            ' Binding to the parent table lets the grid show the relation's child rows as band 1.
            UltraGrid1.DataSource = TempContacts
            ' Expansion indicators are hidden in InitializeLayout, so the phone rows are visible
            ' only because every contact row is expanded here. Passing False expands the top level
            ' only, which is enough because band 1 is the only child band.
            UltraGrid1.Rows.ExpandAll(False)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub dlgPhoneInfo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            With cdFaktura.DataSet1
                ' The relation must go first, because a DataTable that is still part of a relation
                ' cannot be removed from its DataSet.
                .Relations.Remove(PhoneRelation)
                .Tables.Remove(TempContacts)

            End With

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub
#End Region
    Public Sub addContact(ByVal ID As Long)
        Try
            ' Zero and negative IDs are ignored, matching the 0 that ActiveContactID returns for
            ' "no contact".
            If ID > 0 Then
                ' The ID fills the table's first column.
                TempContacts.Rows.Add(ID)
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' On a contact row (band 0) the ID comes from KLID. On a phone row it comes from the row's
    ''' KID, which is its parent contact. For example, an active phone row with KID 42 gives 42. The
    ''' value is 0 when no row is active or reading fails.
    ''' </summary>
    Private ReadOnly Property ActiveContactID As Long
        Get
            Try
                Dim ReturnID As Long = 0
                With UltraGrid1
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.Band.Index = 0 Then
                            ReturnID = CLng(.ActiveRow.Cells("KLID").Value)
                        Else
                            ReturnID = CLng(.ActiveRow.Cells("KID").Value)
                        End If

                    End If
                End With
                Return ReturnID
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 0
            End Try
        End Get
    End Property
#Region "Grid-Events"

    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Try
            cdFaktura.speichernVerbindungen()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraGrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            cdFaktura.speichernVerbindungen()
            ' The column is resized after saving so that changed connection text fits.
            UltraGrid1.DisplayLayout.Bands(1).Columns("Verbindung").PerformAutoResize()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            With e.Layout.Override
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never
            End With

            With e.Layout.Bands(0)
                ' Contacts can only be added through addContact, never deleted or added in the
                ' grid. Phone rows in band 1 keep the grid's default delete and add behaviour.
                .Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
                .Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
                .ColHeadersVisible = False
            End With

            With e.Layout.Bands(0).Columns("KLID")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                ' KLID cannot be edited and is displayed through the address combo editor.
                .EditorComponent = cdFaktura.getGridEditorComboAdressen

                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            End With


            With e.Layout.Bands(1)
                Dim Template As New templateGridRowPhones
                Template.setDesign()
                ' This template is the one opened by ShowEditTemplate when the addPhone tool is
                ' used.
                .RowEditTemplate = Template
                .ColHeadersVisible = False

            End With
            templatePhones.LayoutFormattedAndIcon(e.Layout, 1)

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub


#Region "Kontrolle Design,Click-Events"

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            ' Closing the form runs the FormClosed cleanup of the shared dataset.
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.Key = "addPhone" Then
                If ActiveContactID > 0 Then
                    With UltraGrid1.DisplayLayout.Bands(1).AddNew
                        ' Setting KID links the new phone row to the active contact through the
                        ' relation. Typ starts at 0 before the template is shown for editing.
                        .Cells("KID").Value = ActiveContactID
                        .Cells("Typ").Value = 0
                        .ShowEditTemplate()
                    End With
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
End Class
