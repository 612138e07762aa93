' Handles events from the three invoice grids (R, A and AB) by opening invoices in FChild editors
' inside the MDI host frmFMDI, and exposes the project selection that new invoices draw on. Each
' editor path calls InitilizeFMDI, shows frmFMDI, attaches and shows the child, and calls
' activateRibbon only when InitilizeFMDI returned True. The payment handlers on the R grid open
' dialogs and then refresh that grid's document info. Project mode is derived from whether Panel1
' of SplitContainer1 is collapsed, and the activeProject properties read the active row of
' UGridProjekte, mapping a band-1 row to its band-0 parent.
Option Explicit On


Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports TXTextControl
Imports SdsCtlTXText
Imports Infragistics.Win
Imports Sds.Fsd

Imports Sds.Util.Sql

Partial Public Class FListe
    Inherits System.Windows.Forms.Form

#Region "Ereignishandler SdsInvoiceGrid"

    ''' <summary>
    ''' Shared by all three grids. With several IDs, each is looked up in the clone table and IDs
    ''' that are not found are skipped silently; in single mode a missing row produces a message
    ''' suggesting a different selection period. strBeleg joins the table name and ID, e.g. table R
    ''' with ID 42 gives "R42".
    ''' </summary>
    Private Sub SdsInvoiceGridR_EditCloneClicked(ByVal sender As Object, ByVal e As sdsInvoiceGrid.InvoiceEditCloneEventArgs) Handles SdsInvoiceGridR.EditCloneClicked, SdsInvoiceGridA.EditCloneClicked, SdsInvoiceGridAB.EditCloneClicked
        Try
            If e.ContainsMultiData Then
                Cursor.Current = Cursors.WaitCursor
                Dim doMax As Boolean
                ' InitilizeFMDI runs once before the loop, and its result decides ribbon
                ' activation for every child opened here.
                doMax = InitilizeFMDI()
                frmFMDI.Show()
                For Each ID As Long In e.IDs
                    Dim R As priveVio.RowSearchArgs = Stg.cdFaktura.SearchInvoiceRow(ID, e.CloneTable)
                    If Not R.isEmpty Then
                        Dim childForm As FChild
                        childForm = New FChild(e.CloneType, "", R.rw)
                        childForm.strBeleg = e.CloneTable.ToString & ID.ToString
                        childForm.MdiParent = frmFMDI
                        childForm.Show()
                        If doMax Then childForm.activateRibbon()
                    End If
                Next
                ' The wait cursor is reset here on success and in the Catch block on failure.
                Cursor.Current = Cursors.Default
            Else
                Dim R As priveVio.RowSearchArgs = Stg.cdFaktura.SearchInvoiceRow(e.ID, e.CloneTable)
                If R.isEmpty Then
                    Stg.sdsMessage("Der Beleg konnte nicht gefunden werden. Eventuell sollten Sie den aktuell gewählten Auswahlzeitraum wechseln.", MsgBoxStyle.Exclamation)
                Else
                    Dim childForm As FChild
                    childForm = New FChild(e.CloneType, "", R.rw)
                    childForm.strBeleg = e.CloneTable.ToString & e.ID.ToString
                    Dim doMax As Boolean = InitilizeFMDI()
                    frmFMDI.Show()
                    childForm.MdiParent = frmFMDI
                    childForm.Show()
                    If doMax Then childForm.activateRibbon()
                End If
            End If
            ' Only the grid belonging to the clone table refreshes its info; any table other than
            ' AB or R falls through to grid A.
            If e.CloneTable = clsFakturaBaseData.TableFakturaModul.AB Then
                SdsInvoiceGridAB.showBelegInfo()
            ElseIf e.CloneTable = clsFakturaBaseData.TableFakturaModul.R Then
                SdsInvoiceGridR.showBelegInfo()
            Else
                SdsInvoiceGridA.showBelegInfo()
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A blank-letter request from any of the three grids goes to LetterNew.
    ''' </summary>
    Private Sub SdsInvoiceGridR_LetterBlanco() Handles SdsInvoiceGridR.LetterBlanco, SdsInvoiceGridA.LetterBlanco, SdsInvoiceGridAB.LetterBlanco
        Try
            LetterNew()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' An ID of 0 means a new invoice; otherwise the existing one is opened unless FChild_Exists
    ''' finds an editor with that caption, in which case the handler does nothing. The sender is
    ''' cast to sdsInvoiceGrid so that its TypeInvocing picks the editor type.
    ''' </summary>
    Private Sub SdsInvoiceGridR_RowEditClicked(ByVal sender As Object, ByVal e As sdsInvoiceGrid.InvoiceEditEventArgs) Handles SdsInvoiceGridR.RowEditClicked, SdsInvoiceGridA.RowEditClicked, SdsInvoiceGridAB.RowEditClicked
        Try
            Dim doMax As Boolean = False
            Dim childForm As FChild = Nothing
            Dim SDSGrid As sdsInvoiceGrid = sender
            If e.ID = 0 Then
                Dim PRID As Long = activeProjectID
                If IsInProjectMode Then
                    Dim PRowArgs As IGGrid.GetGridRowEventArgs = activeProjectRow
                    ' In project mode a new invoice needs a selected project; activeProjectID is 0
                    ' when no data row is active or its ID is DBNull.
                    If PRID = 0 Then
                        MSG.showMessage("Bitte wählen Sie ein Projekt aus.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    ' The project description is copied to Objekt only when non-empty, and ncost
                    ' is taken only from a valid project row.
                    If Not String.IsNullOrEmpty(activeProjectSubject) Then _
                            e.InvoiceRow("Objekt") = activeProjectSubject
                    If PRowArgs.IsValid Then e.InvoiceRow("ncost") = PRowArgs.EditRow.Cells("ncost").Value
                    PRowArgs = Nothing
                End If
                ' The editor is created only after the MDI host is ready; PRID is written to the
                ' row first, and it is 0 outside project mode.
                doMax = InitilizeFMDI()
                frmFMDI.Show()
                ' Wenn neue Rechnung und keine fChild offen, dann neu instanziieren
                e.InvoiceRow("PRID") = activeProjectID
                childForm = New FChild(SDSGrid.TypeInvocing, e.EditCaption, e.InvoiceRow)
            Else
                If FChild_Exists(e.EditCaption) Then
                    Exit Sub
                Else
                    doMax = InitilizeFMDI()
                    frmFMDI.Show()
                    childForm = New FChild(SDSGrid.TypeInvocing, "", e.InvoiceRow)
                    childForm.strBeleg = e.EditCaption
                End If
            End If
            ' Both branches reach this point with childForm set, because the branch for an already
            ' open caption exits early.
            childForm.MdiParent = frmFMDI
            childForm.Show()
            ' Kunde- nur bei neuer Rechnung das keyB setzen
            If e.ID = 0 Then
                ' keyB is preset only for Rechnung editors and only when e.keyB is zero or more.
                If SDSGrid.TypeInvocing = typFaktura.Rechnung And e.keyB >= 0 Then childForm.keyB.Value = e.keyB
                ' The customer comes from the event args when its ID is positive; otherwise, in
                ' project mode, e.Customer is overwritten with the project contact or the project
                ' customer before it is passed to setKunde.
                If e.Customer.ID > 0 Then
                    Dim ComSdsKD As New clsAdress(e.Customer.ID, e.Customer.AnsprechpartnerID)
                    childForm.setKunde(ComSdsKD, True)
                Else
                    If IsInProjectMode Then
                        Dim pvc As ProjectRowContactData = activeProjectCustomer
                        If pvc.isProjectContact Then
                            e.Customer = pvc.ProjectContact
                        Else
                            e.Customer = pvc.Customer
                        End If
                        pvc = Nothing
                        Dim ComSdsKD As New clsAdress(e.Customer.ID, e.Customer.AnsprechpartnerID)
                        childForm.setKunde(ComSdsKD, True)
                    Else
                        If CFG.User.FakturaEditParamater.ExpressByDefault Then
                        End If
                    End If
                End If
            End If
            If doMax Then childForm.activateRibbon()
        Catch ex As Exception
            MSG.showMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Wired only to the R grid and does nothing unless CustomerID is positive. A Status above 4 is
    ''' refused; a positive gross amount opens dlgZVOP, a negative one offers to mark the credit
    ''' note as done, and zero is refused.
    ''' </summary>
    Private Sub SdsInvoiceGridR_PaymentClicked(ByVal sender As Object, ByVal e As sdsInvoiceGrid.InvoicePaymentEventArgs) Handles SdsInvoiceGridR.PaymentClicked
        Try
            If e.CustomerID > 0 Then
                If e.Status > 4 Then
                    MSG.showMessage("Auf Stornos und Gutschriften sind keine Zahlungen möglich.", MsgBoxStyle.Exclamation)
                Else
                    If e.IsBruttoPositiv Then
                        Using dopz As New dlgZVOP(e.CustomerID, "0", e.ID)
                        ' While the dialog is open, status changes are forwarded to
                        ' dopz_ZahlungsStatusChanged so the grid row updates at once.
                        AddHandler dopz.ZahlungsStatusChanged, AddressOf dopz_ZahlungsStatusChanged
                        dopz.ShowDialog(Me)
                        ' The document info is reloaded only when both resOPZEChanged and
                        ' StatusDataChanged are set, with activeFID pointed at the paid invoice
                        ' first.
                        If dopz.resOPZEChanged Then
                            If dopz.StatusDataChanged Then
                                SdsInvoiceGridR.activeFID = e.ID
                                Fkts.CursorCurrentWait()
                                SdsInvoiceGridR.showBelegInfo()
                                Me.Cursor = Fkts.crEnd
                            End If
                        End If
                        End Using
                    ElseIf e.IsBruttoNegativ Then
                        Dim resDR As Boolean = (MSG.showMessage("Negativer Rechnungsbetrag! Möchten Sie die Gutschrift jetzt als 'Erledigt' markieren?", MsgBoxStyle.OkCancel) = DialogResult.OK)
                        If resDR Then
                            e.SetGutschriftStatusOK()
                        End If
                    Else
                        MSG.showMessage("Zahlungseingänge können nicht auf Rechnungen mit Betrag Null erfolgen.", MsgBoxStyle.Exclamation)
                    End If
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Fkts.crEnd
            MSG.showMessage(ex.Message, , "Zahlungen")
        End Try
    End Sub

    ''' <summary>
    ''' Marks every selected data row as fully paid, using the date, bank account and note from
    ''' dlgFBelegStatus. Progressive down-payment invoices are left unchanged and get one message
    ''' per row, because they must go through the payment entry dialog.
    ''' </summary>
    Private Sub SdsInvoiceGridR_RegulationClicked(ByVal sender As Object, ByVal e As sdsInvoiceGrid.InvoiceRegulationEventArgs) Handles SdsInvoiceGridR.RegulationClicked
        Try
            If e.GridRows.Count > 0 Then
                Using DLG As New dlgFBelegStatus(e.GridRows.Count, dlgFBelegStatus.typDLG.Zahlung)
                If DLG.ShowDialog(Me) = DialogResult.OK Then
                    Cursor.Current = Cursors.WaitCursor
                    For Each GRow As UltraGridRow In e.GridRows
                        If GRow.IsDataRow Then
                            If GRow.Cells("keyB").Value = typeInvoice.AbschlagsrechnungProgressiv Then
                                Stg.sdsMessage("Rechnung " & GRow.Cells("FID").Value.ToString & _
                                               ": bitte verwenden Sie für Abschlagsrechnungen den Dialog 'Zahlungseingang erfassen' (Zahlung).", MsgBoxStyle.Exclamation)
                            Else
                                Dim R As New priveVio.drabetroZahlungsverkehr.RechnungsOP(GRow, False)
                                R.setCompletePayed(DLG.Datum.Value, DLG.ValBankkonto, DLG.Vermerk.Text)
                            End If
                        End If
                    Next
                    ' The grid info is refreshed once after all rows have been processed, not once
                    ' per row.
                    SdsInvoiceGridR.showBelegInfo()
                    Cursor.Current = Cursors.Default
                End If
                End Using
            End If
        Catch ex As Exception
            MSG.showMessage(ex.Message)
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' DataView.Find searches the view's sort key, so the match relies on the grid's view being
    ''' sorted by the invoice ID; an unknown FID leaves the data untouched.
    ''' </summary>
    Private Sub dopz_ZahlungsStatusChanged(ByVal sender As Object, ByVal e As dlgZVOP.ZahlungsStatusChangedEventArgs)
        Try
            Dim vNeu As System.Data.DataView = SdsInvoiceGridR.UltraGrid1.DataSource
            Dim Index As Integer = vNeu.Find(e.FID)
            If Index > -1 Then
                vNeu.Item(Index)("Status") = e.NewStatus
                ' AcceptChanges commits the new status on the row, so the edit is not left pending
                ' as a change.
                vNeu.Item(Index).Row.AcceptChanges()
            End If
            If SdsInvoiceGridR.activeFID = e.FID Then SdsInvoiceGridR.showBelegInfo()
        Catch ex As Exception
            MSG.showMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens invoice FID from the R table, then recalculates the totals and stores the document.
    ''' These calls come after Show, so they run on a displayed editor.
    ''' </summary>
    Public Sub FinishBundleClonedInvoice(ByVal FID As Long)
        Try
            Dim R As priveVio.RowSearchArgs = Stg.cdFaktura.SearchInvoiceRow(FID, clsFakturaBaseData.TableFakturaModul.R)
            If R.isEmpty Then
                Stg.sdsMessage("Der Beleg konnte nicht gefunden und der Vorgang nicht abgeschlossen werden.", MsgBoxStyle.Critical)
            Else
                Dim childForm As New FChild(typFaktura.Rechnung, "", R.rw)
                childForm.strBeleg = "R" & FID.ToString
                Dim doMax As Boolean = InitilizeFMDI()
                frmFMDI.Show()
                childForm.MdiParent = frmFMDI
                childForm.Show()
                childForm.calcGesamtPreise()
                childForm.storeBeleg(True)
                If doMax Then childForm.activateRibbon()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "Ereignishandler Projekte"

    ''' <summary>
    ''' The check box state drives the IsInProjectMode setter directly.
    ''' </summary>
    Private Sub UltraCheckProjects_CheckStateChanged(sender As Object, e As System.EventArgs) Handles UltraCheckProjects.CheckStateChanged
        Try
            IsInProjectMode = UltraCheckProjects.Checked
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A click toggles the showProjects state tool in the toolbar manager.
    ''' </summary>
    Private Sub UltraCheckProjects_Click(sender As Object, e As System.EventArgs) Handles UltraCheckProjects.Click
        Try
            Dim ssbt As StateButtonTool = Me.UltraToolbarsManager1.Tools("showProjects")
            ssbt.Checked = Not ssbt.Checked
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The getter reports project mode as the project panel being visible. On enabling, the setter
    ''' moves SplitContainer2's splitter to height minus 187 only when that is above 100, e.g.
    ''' height 400 gives 213, while height 250 gives 63 and the splitter stays put. Invoice data is
    ''' refreshed unless isReloading, and then the R grid's project handling is switched.
    ''' </summary>
    Private Property IsInProjectMode() As Boolean
        Get
            Return Not SplitContainer1.Panel1Collapsed
        End Get
        Set(ByVal value As Boolean)
            Try
                SplitContainer1.Panel1Collapsed = Not value
                If value Then
                    With SplitContainer2
                        Dim Hoehe As Integer = .Height - 187
                        If Hoehe > 100 Then
                            .SplitterDistance = Hoehe
                        End If
                    End With
                End If
                If Not isReloading Then InvoiceDataRefresh()
                SdsInvoiceGridR.setProjectHandling(value)
            Catch ex As Exception
                MSG.showMessage(ex.Message, , "Projektmodus")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 outside project mode, with no active data row, or when ID is DBNull; a band-1 row
    ''' uses its parent's ID. After a caught exception the getter ends without a Return, so the Long
    ''' default of 0 comes back.
    ''' </summary>
    Public Property activeProjectID() As Long
        Get
            If IsInProjectMode Then
                Try
                    Dim aID As Long = 0
                    With UGridProjekte
                        If Not IsNothing(.ActiveRow) Then
                            If .ActiveRow.IsDataRow Then
                                Dim mRow As UltraGridRow = .ActiveRow
                                If .ActiveRow.Band.Index = 1 Then mRow = .ActiveRow.ParentRow
                                If Not IsDBNull(mRow.Cells("ID").Value) Then aID = mRow.Cells("ID").Value
                            End If
                        End If
                    End With
                    Return aID
                Catch ex As Exception
                    MSG.showMessage(ex.Message)
                End Try
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Long)
            Try
                Dim DV As System.Data.DataView = UGridProjekte.DataSource
                ' The index from DataView.Find is used directly as the grid row index, so the grid
                ' rows must follow the view's order; an ID that is not found leaves the active row
                ' unchanged.
                Dim Index As Integer = DV.Find(value)
                If Index > -1 Then
                    UGridProjekte.Rows(Index).Activate()
                End If
            Catch ex As Exception
                MSG.showMessage(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Wraps the band-0 project row, or the parent of a band-1 row; in every other case it returns
    ''' empty args, which callers test through IsValid.
    ''' </summary>
    Public ReadOnly Property activeProjectRow() As IGGrid.GetGridRowEventArgs
        Get
            Try
                If IsInProjectMode Then
                    With UGridProjekte
                        If Not IsNothing(.ActiveRow) Then
                            If .ActiveRow.IsDataRow Then
                                Dim mRow As UltraGridRow = .ActiveRow
                                If .ActiveRow.Band.Index = 0 Then
                                    Return New IGGrid.GetGridRowEventArgs(UGridProjekte.ActiveRow)
                                ElseIf .ActiveRow.Band.Index = 1 Then
                                    Return New IGGrid.GetGridRowEventArgs(UGridProjekte.ActiveRow.ParentRow)
                                End If
                            End If
                        End If
                    End With
                End If
                Return New IGGrid.GetGridRowEventArgs
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return New IGGrid.GetGridRowEventArgs
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Gibt die Kunden-/Ansprechpartnerdaten der aktuell gewählten Projektzeile zurück.
    ''' </summary>
    ''' <remarks>Für die Ansprechpartnen  des Projektes muss isProjectContact auf True prüfen.</remarks>
    Public ReadOnly Property activeProjectCustomer() As ProjectRowContactData
        Get
            ' Not gated by project mode. A band-0 row gives the customer from KLID/KLPID. A child
            ' row takes the customer from its parent and sets isProjectContact; with pid present,
            ' pid becomes the contact ID and kid its contact person, otherwise kid alone becomes
            ' the contact ID. On an exception, Nothing is returned.
            Try
                Dim rval As New ProjectRowContactData
                With UGridProjekte
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.IsDataRow Then
                            ' Kunde/KA
                            If .ActiveRow.Band.Index = 0 Then
                                If Not IsDBNull(.ActiveRow.Cells("KLID").Value) Then rval.Customer.ID = .ActiveRow.Cells("KLID").Value
                                If Not IsDBNull(.ActiveRow.Cells("KLPID").Value) Then rval.Customer.AnsprechpartnerID = .ActiveRow.Cells("KLPID").Value
                            Else
                                ' Projekt/Proj.KA
                                rval.isProjectContact = True
                                If Not IsDBNull(.ActiveRow.ParentRow.Cells("KLID").Value) Then rval.Customer.ID = .ActiveRow.ParentRow.Cells("KLID").Value
                                If Not IsDBNull(.ActiveRow.ParentRow.Cells("KLPID").Value) Then rval.Customer.AnsprechpartnerID = .ActiveRow.ParentRow.Cells("KLPID").Value
                                If Not IsDBNull(.ActiveRow.Cells("pid").Value) Then
                                    rval.ProjectContact.ID = .ActiveRow.Cells("pid").Value
                                    If Not IsDBNull(.ActiveRow.Cells("kid").Value) Then rval.ProjectContact.AnsprechpartnerID = .ActiveRow.Cells("kid").Value
                                Else
                                    If Not IsDBNull(.ActiveRow.Cells("kid").Value) Then rval.ProjectContact.ID = .ActiveRow.Cells("kid").Value
                                End If
                            End If
                        End If
                    End If
                End With
                Return rval
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Reads the Projekt cell of the project row, resolving child rows to their parent, and returns
    ''' an empty string when no data row is active or an error occurs.
    ''' </summary>
    Public ReadOnly Property activeProjectName() As String
        Get
            Try
                Dim aID As String = ""
                With UGridProjekte
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.IsDataRow Then
                            Dim mRow As UltraGridRow = .ActiveRow
                            If .ActiveRow.Band.Index = 1 Then mRow = .ActiveRow.ParentRow
                            aID = mRow.Cells("Projekt").Value.ToString
                        End If
                    End If
                End With
                Return aID
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Works like activeProjectName but reads the Beschreibung cell; RowEditClicked copies it into
    ''' Objekt.
    ''' </summary>
    Public ReadOnly Property activeProjectSubject() As String
        Get
            Try
                Dim aID As String = ""
                With UGridProjekte
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.IsDataRow Then
                            Dim mRow As UltraGridRow = .ActiveRow
                            If .ActiveRow.Band.Index = 1 Then mRow = .ActiveRow.ParentRow
                            aID = mRow.Cells("Beschreibung").Value.ToString
                        End If
                    End If
                End With
                Return aID
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' ID 17 with the name Neubau gives "Projekt: 17 Neubau". With no project it gives "Projekt:
    ''' 0", and Trim drops the trailing space.
    ''' </summary>
    Public ReadOnly Property activeProjectString() As String
        Get
            Return Trim("Projekt: " & activeProjectID.ToString & " " & activeProjectName)
        End Get
    End Property

#End Region

End Class
