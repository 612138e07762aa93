' Edits one article position in a dialog. On load it styles the form, attaches a shared edit-mode
' handler to the numeric editors, collects the price editors and fills the controls from the grid
' row rwEdit when one is set. Loading a row sets doUpdate. The OK and Next buttons both raise
' ClickedOK with an EditArticlePositionEventArgs telling the listener whether to rewrite that row
' or add a new position, and whether to insert. OK then ends the dialog with DialogResult.OK,
' while Next keeps it open for further entries.
Imports Infragistics.Win

Partial Public Class dlgEditA
    Inherits System.Windows.Forms.Form

#Region "Feldinhalt"

    Private Sub readFromGridRow()
        Try
            If IsNothing(rwEdit) = False Then

                Anzahl.Value = rwEdit.Cells("Anzahl").Value
                txME.Text = CType(rwEdit.Cells("ME").Value, String)

                Dim iA As Integer = SGrid.get_Cell_Integer(rwEdit, "keyA")
                ' Only keyA values 1 to 3 are applied. For 0 or 4, for example, optAufmass keeps
                ' its current choice.
                If iA > 0 And iA < 4 Then
                    optAufmass.Value = iA
                End If
                Breite.Value = rwEdit.Cells("Breite").Value
                Höhe.Value = rwEdit.Cells("Höhe").Value
                Dicke.Value = SGrid.get_Cell_Integer(rwEdit, "Dicke")
                ' The dimension group is only ever made visible here, when height or width is
                ' nonzero. It is never hidden again.
                If Höhe.Value <> 0 Or Breite.Value <> 0 Then
                    Me.UltraGroupBoxAufmass.Visible = True
                    optAufmass.Visible = True
                End If

                MWST.Value = rwEdit.Cells("MWSt").Value
                Brutto.Value = SGrid.get_Cell_Double(rwEdit, "Brutto", Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, "", True)
                Netto.Value = SGrid.get_Cell_Double(rwEdit, "Netto", Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, "", True)

                ' Runs after Brutto and Netto are filled, so it works on the totals just loaded
                ' from the row.
                calcStückPreisRev()

                ' DBNull testen
                If IsDBNull(rwEdit.Cells("TextBT").Value) = False Then
                    ' When TextBT is DBNull, the row's Bezeichnung is shown as the text instead.
                    SdsTemplateSimpleTX1.setValue(rwEdit.Cells("TextBT").Value)
                Else
                    SdsTemplateSimpleTX1.setValue(rwEdit.Cells("Bezeichnung").Value.ToString())
                End If

                ' Marks the dialog as editing an existing row, so OK and Next pass rwEdit back
                ' with isNew False.
                doUpdate = True
                read_MELabel()
            End If
        Catch ex As Exception
            ' A failure partway through leaves the fields read so far already filled.
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Events"

    Private Sub dlgEditA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            set_Design()
            ExecuteFeatureSettings()

            ' All these editors share one AfterEnterEditMode handler.
            AddHandler Me.Anzahl.AfterEnterEditMode, AddressOf Me.UltraCntrl_AfterEnterEditMode
            AddHandler Me.pStückNetto.AfterEnterEditMode, AddressOf Me.UltraCntrl_AfterEnterEditMode
            AddHandler Me.pStückBrutto.AfterEnterEditMode, AddressOf Me.UltraCntrl_AfterEnterEditMode
            AddHandler Me.pDiffNetto.AfterEnterEditMode, AddressOf Me.UltraCntrl_AfterEnterEditMode
            AddHandler Me.pDiffBrutto.AfterEnterEditMode, AddressOf Me.UltraCntrl_AfterEnterEditMode
            AddHandler Me.Netto.AfterEnterEditMode, AddressOf Me.UltraCntrl_AfterEnterEditMode
            AddHandler Me.Brutto.AfterEnterEditMode, AddressOf Me.UltraCntrl_AfterEnterEditMode
            AddHandler Me.prozNetto.AfterEnterEditMode, AddressOf Me.UltraCntrl_AfterEnterEditMode
            AddHandler Me.Breite.AfterEnterEditMode, AddressOf Me.UltraCntrl_AfterEnterEditMode
            AddHandler Me.Höhe.AfterEnterEditMode, AddressOf Me.UltraCntrl_AfterEnterEditMode


            ' The eight price editors are collected, the gross ones first and then the net ones.
            collPreisEdit.Add(pStückBrutto)
            collPreisEdit.Add(pDiffBrutto)
            collPreisEdit.Add(prozBrutto)
            collPreisEdit.Add(Brutto)
            collPreisEdit.Add(pStückNetto)
            collPreisEdit.Add(pDiffNetto)
            collPreisEdit.Add(prozNetto)
            collPreisEdit.Add(Netto)

            ' The configured default unit is set before readFromGridRow, so an existing row's ME
            ' overwrites it.
            txME.Text = CFG.Globale.textMengeneinheit

            '' Positionierung pDiff
            pDiffBrutto.Location = prozBrutto.Location
            ' The difference fields take the same positions as the percentage fields.
            pDiffNetto.Location = prozNetto.Location


            showSpanne()

            readFromGridRow()
            ' Reached only when loading succeeds. An exception above skips this line.
            isLoading = False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Dim args As New EditArticlePositionEventArgs
            ' Without a loaded row, args keeps its defaults: isNew True and rw Nothing.
            If doUpdate = True Then
                args.isNew = False
                args.rw = rwEdit
            End If
            args.insert = InRow
            RaiseEvent ClickedOK(Me, args)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Try
            Dim args As New EditArticlePositionEventArgs
            If doUpdate = True Then
                args.isNew = False
                args.rw = rwEdit
                ' Clearing the flag makes the next click report a new position instead of
                ' rewriting the same row again.
                doUpdate = False
            End If
            args.insert = InRow
            RaiseEvent ClickedOK(Me, args)

            ' Selecting the text lets the next entry overwrite it directly.
            SdsTemplateSimpleTX1.SelectAll()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCl.Click
        Me.Close()
    End Sub


    Private Sub txME_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txME.ValueChanged
        Try
            ' Refreshes the unit label whenever the unit text changes, including when it is set
            ' during loading.
            read_MELabel()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Event Klasse"

    ''' <summary>
    ''' The defaults isNew True, rw Nothing and insert False describe a new position appended
    ''' without insertion.
    ''' </summary>
    Public Class EditArticlePositionEventArgs
        Inherits EventArgs
        Public isNew As Boolean = True
        Public rw As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing
        Public insert As Boolean = False
    End Class

    Public Delegate Sub ClickedOKEventHandler(ByVal sender As Object, ByVal e As EditArticlePositionEventArgs)

    Public Event ClickedOK As ClickedOKEventHandler

#End Region


End Class
