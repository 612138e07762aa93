' Handles the rate, grouping-position, article-row and VAT parts of the FChild document form,
' working on the grid UltraGrid1 and the data object clsP. A new grouping level is saved through
' clsP and then written into the rows already in the grid. A new article row is created with
' defaults by newArtikelRow, and the edit and volume dialogs then fill it with their values. The
' VAT members share the checkMWST/MWST pair, where a non-numeric value makes the rate fall back to
' CFG.Globale.MWST. Edits set blChange, and storeBeleg runs whenever the document still lacks an
' FID.
Imports System.Data.SqlClient
Imports SDSLC.Fehlermeldungen
Imports SDS.FTPManager
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FChild
    Inherits System.Windows.Forms.Form

#Region "Raten"
    ''' <summary>
    ''' One handler serves both the InfoRate label and the cmdPopRates button.
    ''' </summary>
    Private Sub cmdPopRates_Click(sender As Object, e As EventArgs) Handles InfoRate.Click, cmdPopRates.Click
        Try
            showRatesDialog()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub showRatesDialog()
        Try
            ' The dialog opens only when checkSetParentInvoiceReady returns True; otherwise
            ' nothing happens.
            If Me.checkSetParentInvoiceReady Then
                Dim dlg As New dlgFChildRates(clsP, Me.RateCaption)
                dlg.ShowDialog(Me)
                ' Totals are recalculated before storeBeleg, so the save follows the rate change,
                ' and this happens only if the dialog reports a change.
                If dlg.Changed Then
                    Me.calcGesamtPreise()
                    Me.storeBeleg(False)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private ReadOnly Property RateCaption() As String
        Get
            ' UseNetto decides whether the rates apply to the net or the gross total, and both the
            ' dialog title and the label text use this caption.
            If Me.clsP.UseNetto Then
                Return "Gesamtpreisrate (vom Netto)"
            Else
                Return "Gesamtpreisrate (vom Brutto)"
            End If
        End Get
    End Property

    Private Sub setRateHeaders()
        Try
            If Not IsNothing(Me.clsP) Then
                ' The label shows the sum of the Satz column over all rate rows.
                Dim Summe As Double = Me.clsP.Tables.IVCRates.getColumnSum("Satz")

                ' A sum of zero, which includes the case of no rate rows, shows the bare caption
                ' without a number.
                If Summe = 0 Then
                    Me.InfoRate.Text = "Gesamtpreisrate"
                Else
                    ' Formatting follows the current culture; for example 1234.5 gives 1.234,50
                    ' under German settings.
                    Me.InfoRate.Text = Me.RateCaption & ": " & Format(Summe, "##,##0.00")
                End If

            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private ReadOnly Property RateCount() As Integer
        Get
            Try
                If Not IsNothing(Me.clsP) Then
                    ' Counts every row in the rate table. The getter gives 0 when clsP is Nothing
                    ' and -1 when an exception occurs, so callers can tell a failure apart from an
                    ' empty table.
                    Return Me.clsP.Tables.IVCRates.Table.Rows.Count
                End If
                Return 0
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return -1
            End Try
        End Get
    End Property

#End Region

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++    Positionen & Artikelpositionen     +++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Function putPosition() As Long
        Try
            Dim PID As Long = 0
            Dim i As Integer

            ' Works only while the tab at index 2 is selected; on any other tab it beeps and
            ' returns 0.
            If Me.UltraTabControl1.SelectedTab.Index <> 2 Then
                Beep()
                Return 0
            End If

            ' The document is saved first, so that it has an FID to use as the new position's RID.
            If rwBeleg.IsNull("FID") Then
                Me.storeBeleg(False)
            End If


            With Me.UltraGrid1

                ' In a simple document, existing article rows will be moved under the new grouping
                ' level, so the user must confirm this first.
                If clsP.EinfachBeleg Then
                    If clsP.hat_Artikelpositionen Then
                        If sdsMessage("Möchten Sie eine Gruppierungsebene für Zwischensummen einfügen? Die bereits vorhandenen Artikelpositionen werden dieser nun hinzugefügt.", MsgBoxStyle.OkCancel) = Windows.Forms.DialogResult.Cancel Then
                            Return 0
                        End If
                    End If
                End If


                Cursor.Current = Cursors.WaitCursor

                Dim dlg As New dlgEditP

                If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Dim NewRw As DataRow = clsP.dsP.Tables("Position").NewRow

                    NewRw("RID") = rwBeleg("FID")
                    If clsP.EinfachBeleg Then
                        ' In a simple document the new position is the first grouping level, so it
                        ' gets number 1; otherwise it is numbered one past the current row count.
                        NewRw("Nr") = 1
                    Else
                        NewRw("Nr") = clsP.dsP.Tables("Position").Rows.Count + 1
                    End If
                    NewRw("Bezeichnung") = dlg.Bezeichnung.Text
                    If String.IsNullOrEmpty(dlg.NewBodyValue) Then
                        NewRw("Beschreibung") = DBNull.Value
                    Else
                        NewRw("Beschreibung") = dlg.NewBodyValue
                    End If
                    clsP.dsP.Tables("Position").Rows.Add(NewRw)

                    clsP.speichernPos("Position")

                    ' PID is read after speichernPos, so whatever key the row holds after the save
                    ' is the value returned and copied into the article rows.
                    PID = NewRw("PID").ToString

                    If clsP.EinfachBeleg Then
                        ' Every existing grid row is reassigned to the new position, and
                        ' UpdateData then commits these cell edits.
                        For i = 0 To .Rows.Count - 1
                            .Rows(i).Cells("PID").Value = PID
                        Next
                        .UpdateData()
                    End If

                    ' Marks the document as having grouping levels and leaves simple mode. The
                    ' document is then saved and the article view reloaded in that order.
                    rwBeleg("KzGlp") = -1

                    clsP.EinfachBeleg = False
                    storeBeleg(False)

                    Me.loadArtikelPositionen()
                End If

                ' Runs whether or not the dialog was confirmed, so any open cell edit is left.
                .PerformAction(UltraGridAction.ExitEditMode)
            End With
            Return PID
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            sdsMessage(ex.Message, title:="Gliederungsebene für Zwischensumme anlegen")
            Return 0
        End Try


    End Function


    Public ReadOnly Property activePosID() As Long
        Get

            Try
                ' A simple document has no grouping levels, so the active position is always 0.
                If clsP.EinfachBeleg Then
                    Return 0

                Else
                    With Me.UltraGrid1
                        If Not .ActiveRow Is Nothing Then
                            ' Rows in the ZuAb band sit below a position row, so their PID is
                            ' taken from the parent row.
                            If .ActiveRow.Band.Key = "ZuAb" Then
                                Return SGrid.get_Cell_Long(.ActiveRow.ParentRow, "PID")
                            Else
                                Return SGrid.get_Cell_Long(.ActiveRow, "PID")
                            End If
                        Else
                            Return 0
                        End If
                    End With
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, title:="Aktueller Gliederungspunkt")
                Return 0
            End Try

        End Get
    End Property

    Public Function newArtikelRow(Optional ByVal PID As Long = 0, Optional ByVal Nr As Integer = 0, Optional ByVal blanco As Boolean = False) As UltraWinGrid.UltraGridRow
        Try
            ' Both flags are raised for the whole method and cleared on every exit path, including
            ' the tab check and the catch block.
            isLoading = True
            isAddingNew = True

            If Me.UltraTabControl1.SelectedTab.Index <> 2 Then
                Beep()
                isLoading = False
                isAddingNew = False
                Return Nothing
            End If

            ' A PID is needed only when the top band is Position and the caller gave none.
            If (Me.UltraGrid1.DisplayLayout.Bands(0).Key = "Position") And (PID = 0) Then
                ' With no rows at all, the document switches to simple mode: the grouping flag is
                ' cleared and saved, and the view is reloaded before the new row is added.
                If Me.UltraGrid1.Rows.Count = 0 Then
                    rwBeleg("KzGlp") = False
                    storeBeleg(False)
                    clsP.EinfachBeleg = True
                    loadArtikelPositionen()
                Else
                    ' With no active row, the first row is activated so that a PID can be taken
                    ' from it.
                    If Me.UltraGrid1.ActiveRow Is Nothing Then
                        Me.UltraGrid1.GetRow(ChildRow.First).Activate()
                    End If
                    If Me.UltraGrid1.ActiveRow.Band.Key = "ZuAb" Then
                        PID = Me.UltraGrid1.ActiveRow.ParentRow.Cells("PID").Value
                    Else
                        ' Commits any pending edit on the active row before its PID is read.
                        Me.UltraGrid1.ActiveRow.Update()
                        PID = Me.UltraGrid1.ActiveRow.Cells("PID").Value
                    End If
                End If
            End If

            ' This check runs after a possible reload. An empty grid always starts at 1, and
            ' otherwise Nr=0 means the next number comes from NrArtikelAnfügen.
            If Me.UltraGrid1.Rows.Count = 0 Then
                Nr = 1
            ElseIf Nr = 0 Then
                Nr = NrArtikelAnfügen(Me.UltraGrid1)
            End If


            ' Price-info lists never store the document and get FNr 0. Other types make sure an
            ' FID exists before it is written to FNr.
            If typF.typFakturaListe <> typFaktura.Preisinfo Then
                If rwBeleg.IsNull("FID") Then
                    Me.storeBeleg(False)
                End If
            End If

            Dim rw_new As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid1.DisplayLayout.Bands("Artikel").AddNew
            ' isLoading is still True while AddNew runs and is cleared right after, so only the
            ' default cell assignments below run with it False.
            Me.isLoading = False


            With rw_new
                .Cells("ErstDat").Value = Today
                .Cells("Anzahl").Value = 1
                .Cells("PID").Value = PID
                .Cells("Nr").Value = Nr

                If Me.typF.typFakturaListe = typFaktura.Preisinfo Then
                    .Cells("FNr").Value = 0
                Else
                    .Cells("FNr").Value = rwBeleg("FID")
                End If

                .Cells("Dicke").Value = 0
                .Cells("Breite").Value = 0
                .Cells("Höhe").Value = 0
                .Cells("PG").Value = Me.PG.Value
                .Cells("PGrp").Value = 0
                .Cells("keyA").Value = 0

                ' The document's VAT default is used only when it is set. A negative rate is the
                ' -1 that MWST_BelegVorgabeSatz returns for a non-numeric value, and then the
                ' global rate is used instead.
                If Me.MWST_hatBelegVorgabe Then
                    Dim satz As Double = Me.MWST_BelegVorgabeSatz
                    If satz < 0 Then
                        .Cells("MWSt").Value = CFG.Globale.MWST
                    Else
                        .Cells("MWSt").Value = satz
                    End If
                Else
                    .Cells("MWSt").Value = CFG.Globale.MWST
                End If

                .Cells("azeit").Value = 0
                .Cells("Netto").Value = 0
                .Cells("Brutto").Value = 0
                .Cells("StückPreis").Value = 0

                ' A blank row gets zero price-list and article keys, the text "Neu" and the
                ' configured unit. It also gets a fresh activeArtikelPos with all-zero/general
                ' parameters.
                If blanco Then
                    .Cells("plID").Value = 0
                    .Cells("plVersion").Value = 0
                    .Cells("plTyp").Value = 0

                    .Cells("aTyp").Value = 0
                    .Cells("ArtID").Value = 0
                    .Cells("Bezeichnung").Value = "Neu"
                    .Cells("ME").Value = CFG.Globale.textMengeneinheit
                    Me.activeArtikelPos = New clsArtikelPosBase(0, typPreisliste.Zentral, 0, clsArtikelPosBase.typArtikelParameter.Allgemein, 0)

                    Me.Focus()
                End If

                ' Leaves the new row in edit mode on the Anzahl cell, ready for typing.
                .Cells("Anzahl").Activate()
                Me.UltraGrid1.PerformAction(UltraWinGrid.UltraGridAction.EnterEditMode)
            End With

            isAddingNew = False
            Return rw_new
        Catch ex As Exception
            sdsMessage(ex.Message, title:="Artikelposition anlegen")
            isLoading = False
            isAddingNew = False
            Return Nothing
        End Try
    End Function

    Public Sub putArtikelForm(Optional ByVal InsertRow As Boolean = False)
        Try
            ' Commits pending grid edits before the dialog opens.
            Me.UltraGrid1.UpdateData()

            Dim dlg As New dlgEditA(changeBool(Me.hideAufmass), Nothing, InsertRow)
            ' The handler is attached only for the lifetime of this modal dialog and removed
            ' before it is disposed, so a later dialog cannot trigger it twice.
            AddHandler dlg.ClickedOK, AddressOf Me.dlgEditA_clickedOK

            ' Pre-fills the dialog with the document's VAT default when one is set, using the same
            ' negative-rate fallback as newArtikelRow.
            If Me.MWST_hatBelegVorgabe Then
                Dim satz As Double = Me.MWST_BelegVorgabeSatz
                If satz < 0 Then
                    dlg.MWST.Value = CFG.Globale.MWST
                Else
                    dlg.MWST.Value = satz
                End If
            End If

            dlg.ShowDialog(Me)
            RemoveHandler dlg.ClickedOK, AddressOf Me.dlgEditA_clickedOK
            dlg.Dispose()
            dlg = Nothing
        Catch ex As Exception
            sdsMessage(ex.Message, title:="Blanko-Artikel erstellen")
        End Try
    End Sub
    Private Sub importBild(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            ' Pictures belong only to rows in the Artikel band; other bands are ignored.
            If rw.Band.Key = "Artikel" Then
                Dim dlg As New frmPIC(Nothing)
                If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' The row is committed before its AID is used to store the image. Bild=1 then
                    ' flags the row, and the Img column is shown.
                    rw.Update()
                    clsP.add_ArtikelBild(dlg.ImageByte, rw.Cells("AID").Value)
                    rw.Cells("Bild").Value = 1
                    rw.Update()
                    rw.Band.Columns("Img").Hidden = False
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub deleteBild(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            If rw.Band.Key = "Artikel" Then
                ' Does something only when the row's Bild value is above 0.
                If SGrid.get_Cell_Integer(rw, "Bild") > 0 Then
                    clsP.delete_ArtikelBild(rw.Cells("AID").Value)
                    rw.Cells("Bild").Value = DBNull.Value
                    rw.Update()
                    ' The Img column stays visible only if some article still has a picture.
                    rw.Band.Columns("Img").Hidden = Not clsP.hat_ArtikelBild
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub dlgEditA_clickedOK(sender As Object, e As dlgEditA.EditArticlePositionEventArgs)
        Try
            Dim rw As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing
            Dim dlg As dlgEditA = CType(sender, dlgEditA)

            ' A new row that is inserted goes under the active position, numbered by clsP for the
            ' active row's order number; the sort is then refreshed so the row moves into place. A
            ' new row that is not inserted is appended, and an existing row comes from the event
            ' args.
            If e.isNew Then
                If e.insert Then
                    Dim ActivePID = Me.activePosID
                    rw = Me.newArtikelRow(ActivePID, clsP.GetInsertArticleNr(ActivePID, Me.ActiveArticleRowOrderNr), True)
                    Me.UltraGrid1.DisplayLayout.Bands("Artikel").SortedColumns.RefreshSort(False)
                Else
                    rw = Me.newArtikelRow(0, 0, True)
                End If
            Else
                rw = e.rw
            End If

            With dlg
                rw.Cells("Anzahl").Value = .Anzahl.Value
                rw.Cells("Breite").Value = .Breite.Value
                rw.Cells("Höhe").Value = .Höhe.Value
                rw.Cells("Dicke").Value = .Dicke.Value
                rw.Cells("MWSt").Value = .MWST.Value

                ' Only the price shown to the user is taken from the dialog; the other one is
                ' derived from it and the VAT rate.
                If Me.showBrutto Then
                    rw.Cells("Brutto").Value = .Brutto.Value
                    rw.Cells("Netto").Value = calcBruttoNetto(CDbl(.MWST.Value), CDbl(.Brutto.Value), 2)
                Else
                    rw.Cells("Netto").Value = .Netto.Value
                    rw.Cells("Brutto").Value = calcNettoBrutto(CDbl(.MWST.Value), CDbl(.Netto.Value), 2)
                End If

                rw.Cells("StückPreis").Value = .get_StückPreisNetto
                rw.Cells("Bezeichnung").Value = .SdsTemplateSimpleTX1.getValuePlainText

                ' TextBT is left null when plain text is selected; otherwise it holds the
                ' formatted text bytes from the template control.
                If .SdsTemplateSimpleTX1.PlainTextSeleted Then
                    rw.Cells("TextBT").Value = DBNull.Value
                Else
                    rw.Cells("TextBT").Value = .SdsTemplateSimpleTX1.getValueByte
                End If

                rw.Cells("ME").Value = .txME.Text
                Dim tmpTyp As typMenge = CInt(.optAufmass.Value)
                rw.Cells("keyA").Value = tmpTyp
                rw.Update()

                ' Only new rows are activated; an edited row keeps the grid's current selection.
                If e.isNew Then
                    Me.rowActivation(rw)
                End If
            End With

            With Me.UltraGrid1.DisplayLayout.Bands("Artikel")
                ' With free row sizing, the description column is resized to fit longer text.
                If .Override.RowSizing = RowSizing.AutoFree Then
                    .Columns("Bezeichnung").PerformAutoResize()
                    Me.UltraGrid1.Refresh()
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub AddVolumeArticle_Clicked(sender As dlgFChildVolume, e As EventArgs)
        Try
            Dim rw As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.newArtikelRow(0, 0, True)

            With sender
                ' With UseAmount on, the dialog's quantity and unit net price are used. Otherwise
                ' the row counts as one piece whose unit price is the whole net amount.
                If GetStateButtonValue(sender.UltraToolbarsManager1.Tools("UseAmount")) Then
                    rw.Cells("Anzahl").Value = .Anzahl.Value
                    rw.Cells("StückPreis").Value = .pStückNetto.Value
                Else
                    rw.Cells("Anzahl").Value = 1
                    rw.Cells("StückPreis").Value = .Netto.Value
                End If

                rw.Cells("ME").Value = .MEinheit.Text.ToString
                rw.Cells("MWSt").Value = .MWST.Value
                rw.Cells("Brutto").Value = .Brutto.Value
                rw.Cells("Netto").Value = .Netto.Value
                rw.Cells("Bezeichnung").Value = .Bezeichnung.Text
                rw.Cells("TextBT").Value = DBNull.Value

                ' A volume article is always counted by quantity and ignores area.
                Dim typAufmaß As typMenge = typMenge.Anzahl_IgnoreFläche
                rw.Cells("keyA").Value = typAufmaß

                rw.Update()
                Me.rowActivation(rw)

            End With


            With Me.UltraGrid1.DisplayLayout.Bands("Artikel")
                If .Override.RowSizing = RowSizing.AutoFree Then
                    .Columns("Bezeichnung").PerformAutoResize()
                    Me.UltraGrid1.Refresh()
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Public ReadOnly Property MWST_Default() As Double
        Get
            Try
                ' The form's rate counts only when checkMWST is checked and MWST holds a number;
                ' every other case, including an exception, gives the global rate.
                If Me.checkMWST.Checked Then
                    With Me.MWST
                        If IsNumeric(.Value) Then
                            Return .Value
                        Else
                            'richtig zu setzen, da es KEINE Belegvorgabe gibt
                            Return CFG.Globale.MWST
                        End If
                    End With
                Else
                    Return CFG.Globale.MWST
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, title:="MWST-Einstellung")
                Return CFG.Globale.MWST
            End Try
        End Get
    End Property
    Public ReadOnly Property MWST_hatBelegVorgabe(Optional ByVal showInfo As Boolean = True) As Boolean
        Get
            Try
                ' An unchecked box falls through and returns False, the Boolean default. A checked
                ' box without a numeric value is unchecked here, which raises
                ' checkMWST_CheckedChanged and so sets blChange.
                If Me.checkMWST.Checked Then
                    With Me.MWST
                        If IsNumeric(.Value) Then
                            Return True
                        Else
                            ' showInfo defaults to True, so callers that pass no argument, such as
                            ' newArtikelRow and putArtikelForm, show this message.
                            If showInfo Then
                                sdsMessage("Es ist kein gültiger MWST-Satz eingetragen.", MsgBoxStyle.Exclamation, title:="MWST-Vorgabe")
                            End If
                            Me.checkMWST.Checked = False
                            Return False
                        End If
                    End With
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, title:="MWST-Vorgabe")
                Return False
            End Try
        End Get
    End Property
    Public ReadOnly Property MWST_BelegVorgabeSatz() As Double
        Get
            Try
                With Me.MWST
                    If IsNumeric(.Value) Then
                        Return CDbl(.Value)
                    Else
                        ' -1 is the sentinel for a non-numeric entry, and callers test for it with
                        ' satz < 0.
                        Return -1
                    End If
                End With
            Catch ex As Exception
                sdsMessage(ex.Message, title:="MWST-Satz")
                Return False
            End Try
        End Get
    End Property
    Private Sub changeArtikelPositionenMWST()
        Try
            If IsNumeric(Me.MWST.Value) Then
                ' Totals are recalculated only when changeMWST returns True.
                If clsP.changeMWST(Me.MWST.Value) Then
                    Me.calcGesamtPreise()
                End If
            Else
                sdsMessage("Es ist kein gültiger MWST-Satz eingetragen.", MsgBoxStyle.Exclamation, title:="MWST-Vorgabe")
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdSetMWST_Click(sender As Object, e As EventArgs) Handles cmdSetMWST.Click
        Try
            Me.changeArtikelPositionenMWST()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub checkMWST_CheckedChanged(sender As Object, e As EventArgs) Handles checkMWST.CheckedChanged
        Try
            ' Any toggle of the VAT default marks the form as changed.
            Me.blChange = True
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub MWST_ValueChanged(sender As Object, e As EventArgs) Handles MWST.ValueChanged
        Try
            ' The rate value counts only while the checkbox is checked, so other edits do not mark
            ' the form as changed.
            If Me.checkMWST.Checked Then
                Me.blChange = True
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub SdsTemplateSimpleTX1_ClickedExit(sender As Object, e As EventArgs) Handles SdsTemplateSimpleTX1.ClickedExit
        Try
            ' The exit button of the text template closes the popup that holds it.
            Me.popRTFText.Close()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
End Class
