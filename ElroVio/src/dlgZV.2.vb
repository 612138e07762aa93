' Builds and drives the entry dialog for one payment record, either an incoming payment
' (Zahlungseingang) or an outgoing one (Zahlungsausgang). The constructor's type argument chooses
' the template table, the ID column name, the supplier binding and which supplier, invoice and
' cost-centre controls are visible. Saved templates live in an XML dataset with one table per
' direction. They are loaded once, shown grouped by supplier for outgoing payments, and a
' double-click copies one into the editors. The amount editors recompute net, gross, VAT and VAT
' rate from each other only while the user is editing. Handlers report exceptions through
' sdsMessage instead of propagating them.
Imports System.IO
Imports SDSNetLib.Win.Functions
Imports System.Data.SqlClient
Imports System.Math
Imports Tx.Windows

Imports SDSConstants
Imports SDSGlobalConstants
Imports sds.Win.Globals.Fkts
Imports sds.Win.Globals.Stg
Imports sds.Win.Globals.SGrid
Imports sds.Win.Globals.CFG

Partial Public Class dlgZV
    Inherits System.Windows.Forms.Form

    Friend newID As Long = 0
    Friend hasStored As Boolean = False

    ''' <summary>
    ''' Direction of the payment. It chooses the template table, sort order, grid layout and which
    ''' VAT value is copied from a template, so it is set in the constructor before anything reads
    ''' it.
    ''' </summary>
    Dim typZV As typZahlungsVerkehr = typZahlungsVerkehr.Zahlungseingang
    Dim ID As Long = 0
    Dim showViewKontake As Boolean = True

    ''' <summary>
    ''' colID and tblV start with the incoming-payment names and are switched to "Beleg" and "VZA"
    ''' in the constructor for outgoing payments. tblV must name one of the two tables that
    ''' getVorlagen loads or creates.
    ''' </summary>
    Dim colID As String = "ZID"
    Dim tblV As String = "VZE"

    ''' <summary>
    ''' Created together with the form, so the Nothing checks in UltraGrid1_InitializeLayout fall
    ''' back to hidden filter and headers only if the field is reset.
    ''' </summary>
    Dim FParameters As New ParametersDLGZahlung()
    Public Sub New(ByVal typZ As typZahlungsVerkehr, ByVal dvBK As DataView, ByVal F As ZV, Optional ByVal zid As Long = 0, Optional ByVal Kopie As Boolean = False)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Try
            LFNR.Value = DBNull.Value
            Me.Text = typZ.ToString
            ownerF = F
            typZV = typZ
            With SK
                .DataSource = cdFaktura.SachKonten.ToViewMisc(cdFaktura.SachKonten.DisplayColumn, "Vorgang=-1")
                .ValueMember = "Konto"
                Dim rb As Infragistics.Win.UltraWinEditors.StateEditorButton = .ButtonsRight(0)
                ' The first right-hand state button of SK is checked when the user's Sachkonto
                ' display setting is "nk", and displaySK is given that button.
                rb.Checked = (CFG.User.showColumnSachkonto = "nk")
                displaySK(rb)
            End With

            With Bank
                .DataSource = dvBK
                .ValueMember = "BID"
                ' The view's sort expression doubles as the display column, so dvBK must be sorted
                ' by a single plain column name.
                .DisplayMember = dvBK.Sort
            End With

            If typZV = typZahlungsVerkehr.Zahlungsausgang Then
                colID = "Beleg"
                tblV = "VZA"
                showViewKontake = Globale.CreditorUseContactList
                bindLieferanten(showViewKontake)
            End If

            cdFaktura.StmCostCenterBind(Me.nCost)

            ' Supplier, invoice number and date, cost centre and the expand/collapse buttons for
            ' the template grid are visible for outgoing payments only.
            Me.LabelLieferant.Visible = typZ = typZahlungsVerkehr.Zahlungsausgang
            Me.Lieferant.Visible = typZ = typZahlungsVerkehr.Zahlungsausgang

            Me.LabelR.Visible = typZ = typZahlungsVerkehr.Zahlungsausgang
            Me.LabelRDat.Visible = typZ = typZahlungsVerkehr.Zahlungsausgang
            Me.LabelRNR.Visible = typZ = typZahlungsVerkehr.Zahlungsausgang

            Me.RNummer.Visible = typZ = typZahlungsVerkehr.Zahlungsausgang
            Me.RDatum.Visible = typZ = typZahlungsVerkehr.Zahlungsausgang

            Me.cmdExpand.Visible = typZV = typZahlungsVerkehr.Zahlungsausgang
            Me.cmdCollapse.Visible = typZV = typZahlungsVerkehr.Zahlungsausgang

            Me.LabelNCOST.Visible = typZV = typZahlungsVerkehr.Zahlungsausgang
            Me.nCost.Visible = typZV = typZahlungsVerkehr.Zahlungsausgang

            Me.ID = zid


            ' Today's date, an empty invoice date and the global VAT rate are set as defaults
            ' before readRow(Kopie). readRow runs last, after typZV, colID, tblV and ID are final.
            Datum.Value = Today
            RDatum.Value = DBNull.Value
            MWSTproz.Value = Globale.MWST

            readRow(Kopie)

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#Region "Vorlagen"
    ''' <summary>
    ''' Loads the template dataset at most once. If cdVorlagen already exists it returns True at
    ''' once. Otherwise it reads the XML file, or builds empty VZE and VZA tables when the file is
    ''' absent, and then binds the grid. It returns False only after an exception has been shown.
    ''' </summary>
    Private Function getVorlagen() As Boolean
        Try
            If cdVorlagen Is Nothing Then
                Dim fi As New FileInfo(Client.directoryVorlagenZahlungsVerkehr)
                cdVorlagen = New DataSet("VorlagenZV")

                If fi.Exists Then
                    XMLDataLoad(Me.cdVorlagen, Client.directoryVorlagenZahlungsVerkehr)
                Else
                    ' Schema for a new file: incoming templates keep the VAT rate in MWSt, while
                    ' outgoing ones keep the VAT amount in MWST plus the supplier number and name.
                    ' UltraGrid1_DoubleClickRow reads these columns.
                    Dim cdESt As DataTable = cdVorlagen.Tables.Add("VZE")
                    cdESt.Columns.Add("Betrag", System.Type.GetType("System.Double"))
                    cdESt.Columns.Add("MWSt", System.Type.GetType("System.Double"))
                    cdESt.Columns.Add("SK")
                    cdESt.Columns.Add("Konto", System.Type.GetType("System.Int64"))
                    cdESt.Columns.Add("Vermerk")
                    cdESt.Columns.Add("ncost")

                    Dim cdVSt As DataTable = cdVorlagen.Tables.Add("VZA")
                    cdVSt.Columns.Add("Betrag", System.Type.GetType("System.Double"))
                    cdVSt.Columns.Add("MWST", System.Type.GetType("System.Double"))
                    cdVSt.Columns.Add("SK")
                    cdVSt.Columns.Add("Konto", System.Type.GetType("System.Int64"))
                    cdVSt.Columns.Add("LFNR")
                    cdVSt.Columns.Add("Lieferant")
                    cdVSt.Columns.Add("Vermerk")
                    cdVSt.Columns.Add("ncost")
                End If

                ShowVorlagen()
            End If
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Binds the current direction's template table to the grid through a view that allows deleting
    ''' rows but not editing or adding them. Outgoing templates are sorted by supplier, then by
    ''' text.
    ''' </summary>
    Private Sub ShowVorlagen()
        Try
            Dim dv As New DataView(cdVorlagen.Tables(tblV))
            If typZV = typZahlungsVerkehr.Zahlungsausgang Then
                dv.Sort = "Lieferant, Vermerk"
            Else
                dv.Sort = "Vermerk"
            End If

            With dv
                .AllowDelete = True
                .AllowEdit = False
                .AllowNew = False
            End With

            UltraGrid1.DataSource = dv
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After a delete, the whole dataset with both tables is written back to the template file, so
    ''' the removal is kept at once.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowsDeleted(ByVal sender As Object, ByVal e As EventArgs) Handles UltraGrid1.AfterRowsDeleted
        Try
            XMLexportDataSet(cdVorlagen, Client.directoryVorlagenZahlungsVerkehr, False)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try
            If e.Row.IsDataRow Then
                ' Only a loaded record (ID > 0) asks for confirmation before its values are
                ' overwritten; a new entry is filled without asking.
                If ID > 0 Then
                    If sdsMessage("Wenn Sie fortfahren, werden die aktuellen Daten mit denen aus der Vorlage ersetzt. Falls Sie einen neuen Beleg anlegen möchten, brechen Sie den Vorgang ab und speichern Sie zunächst den aktuellen Beleg indem Sie die Schaltfläche '++ Nächster' drücken.", MsgBoxStyle.OkCancel) = DialogResult.Cancel Then
                        Exit Sub
                    End If
                End If
                With e.Row
                    Me.Betrag.Value = .Cells("Betrag").Value
                    Me.SK.Value = .Cells("SK").Value
                    Me.Bank.Value = .Cells("Konto").Value
                    Me.Vermerk.Text = .Cells("Vermerk").Value.ToString
                    ' Outgoing templates hold the VAT amount, so the rate is derived from it.
                    ' Incoming templates hold the rate, so gross and VAT are derived from it. With
                    ' net input, Betrag 100 and MWST 19 give a rate of 19, and Betrag 100 at a
                    ' rate of 19 gives Betrag2 119 and MWST 19.
                    If typZV = typZahlungsVerkehr.Zahlungsausgang Then
                        Me.MWST.Value = .Cells("MWST").Value
                        Call calcMwstProzFromBetrag()
                        Me.Lieferant.Text = .Cells("Lieferant").Value.ToString
                        Me.LFNR.Value = .Cells("LFNR").Value
                    Else
                        Me.MWSTproz.Value = .Cells("MWSt").Value
                        Call calcBetrag()
                    End If
                End With
                ' Templates carry no invoice number or date, so both are cleared and values from
                ' an earlier entry are not carried over.
                Me.RNummer.Text = ""
                Me.RDatum.Value = DBNull.Value
                Me.Datum.Focus()
                Me.Datum.SelectAll()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Try

            With e.Layout
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
                ' Outgoing templates appear in collapsible group rows per supplier with the
                ' group-by box hidden. Incoming ones form a flat list without expansion
                ' indicators.
                If typZV = typZahlungsVerkehr.Zahlungsausgang Then
                    .ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
                    .GroupByBox.Hidden = True
                    .Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
                Else
                    .ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical
                    .Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never
                End If
            End With
            With e.Layout.Override
                If Not IsNothing(FParameters) Then
                    If FParameters.showFilter Then
                        .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                        .FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
                    Else
                        .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    End If
                Else
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                End If
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            End With

            With e.Layout.Bands(0)

                If typZV = typZahlungsVerkehr.Zahlungsausgang Then
                    ' The third argument makes Lieferant a group-by column. The Exists check keeps
                    ' a repeated layout initialisation from adding it twice, and the group row
                    ' shows only the supplier value.
                    If Not .SortedColumns.Exists("Lieferant") Then
                        .SortedColumns.Add("Lieferant", False, True)
                        .Override.GroupByRowDescriptionMask = "[value]"
                    End If
                End If

                If Not IsNothing(FParameters) Then
                    .ColHeadersVisible = FParameters.showHeader
                Else
                    .ColHeadersVisible = False
                End If


                Dim clm As Infragistics.Win.UltraWinGrid.UltraGridColumn
                For Each clm In .Columns
                    standardCellFormat(clm, True)
                    standardColFilter(clm)

                    ' Only Vermerk (captioned Text) and Lieferant stay visible. Amount, VAT,
                    ' accounts and cost centre are hidden; the amount shows only in the Vermerk
                    ' tooltip.
                    If clm.Key = "Vermerk" Then
                        clm.Header.Caption = "Text"
                    ElseIf clm.Key = "Lieferant" Then
                        clm.NullText = "-ohne Angabe-"
                    Else
                        clm.Hidden = True
                    End If

                Next
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Gives a Vermerk cell a tooltip made of its text and the template amount in number format.
    ''' For example, text "Rent" and amount 1250 become "Rent 1,250.00" under an English culture.
    ''' Cells without text or amount get no tooltip.
    ''' </summary>
    Private Sub UltraGrid1_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseEnterElement
        Try
            Dim c As Infragistics.Win.UltraWinGrid.UltraGridCell

            c = e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell))

            If Not c Is Nothing Then
                If c.Row.IsDataRow Then
                    If c.Column.Key = "Vermerk" Then
                        If Not IsDBNull(c.Value) Then
                            If Not IsDBNull(c.Row.Cells("Betrag").Value) Then
                                c.ToolTipText = c.Text & " " & Format(c.Row.Cells("Betrag").Value, "n")
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdCollapse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCollapse.Click
        Try
            UltraGrid1.Rows.CollapseAll(False)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdExpand_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExpand.Click
        Try
            UltraGrid1.Rows.ExpandAll(False)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Derives Betrag2 and MWST from Betrag and MWSTproz. With inputNetto checked, Betrag is net:
    ''' 100 at 19 % gives Betrag2 119.00 and MWST 19.00. Otherwise Betrag is gross: 119 at 19 %
    ''' gives Betrag2 100.00 and MWST 19.00. Betrag2 is rounded to cents with halves away from zero,
    ''' and MWST is the difference. A rate of zero or less sets MWST to 0 and Betrag2 to Betrag.
    ''' </summary>
    Private Sub calcBetrag()
        Try
            If MWSTproz.Value > 0 Then
                If inputNetto.Checked Then
                    Betrag2.Value = Math.Round(Betrag.Value * (100 + MWSTproz.Value) / 100, 2, MidpointRounding.AwayFromZero)
                    MWST.Value = Betrag2.Value - Betrag.Value
                Else
                    Betrag2.Value = Math.Round(Betrag.Value / (100 + MWSTproz.Value) * 100, 2, MidpointRounding.AwayFromZero)
                    MWST.Value = Betrag.Value - Betrag2.Value
                End If

            Else
                MWST.Value = 0
                Betrag2.Value = Betrag.Value
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Inverse of calcBetrag: it derives Betrag2 from Betrag and the VAT amount, then the rate from
    ''' their ratio. The ratio is rounded to two decimals before it is multiplied by 100, so the
    ''' rate comes out in whole percent. Net 100 with MWST 7.5 gives 0.075, rounded to 0.08, so the
    ''' rate is 8. Gross 119 with MWST 19 gives Betrag2 100 and a rate of 19. A Betrag of zero or
    ''' less sets only the rate to 0 and leaves Betrag2 as it was.
    ''' </summary>
    Private Sub calcMwstProzFromBetrag()
        Try
            If inputNetto.Checked Then
                If Betrag.Value > 0 Then
                    Betrag2.Value = Betrag.Value + MWST.Value
                    MWSTproz.Value = Math.Round(Betrag2.Value / Betrag.Value - 1, 2, MidpointRounding.AwayFromZero) * 100
                Else
                    MWSTproz.Value = 0
                End If
            Else
                If Betrag.Value > 0 Then
                    Betrag2.Value = Betrag.Value - MWST.Value
                    MWSTproz.Value = Math.Round(Betrag.Value / Betrag2.Value - 1, 2, MidpointRounding.AwayFromZero) * 100
                Else
                    MWSTproz.Value = 0
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, , "MWST-Berechnung")
        End Try
    End Sub

    ''' <summary>
    ''' Selects the whole content on entering edit mode, so typing replaces the old number.
    ''' </summary>
    Private Sub BetragEditor_AfterEnterEditMode(ByVal sender As Object, ByVal e As EventArgs) Handles Betrag.AfterEnterEditMode, MWSTproz.AfterEnterEditMode, MWST.AfterEnterEditMode
        Try
            Dim ne As Infragistics.Win.UltraWinEditors.UltraNumericEditor = sender
            ne.SelectAll()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The calculator is seeded with the current amount only when that amount is numeric.
    ''' </summary>
    Private Sub Betrag_BeforeEditorButtonDropDown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.BeforeEditorButtonDropDownEventArgs) Handles Betrag.BeforeEditorButtonDropDown
        Try
            If IsNumeric(Betrag.Value) Then
                SdsCalculator1.setInitialValue(Betrag.Value)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in these editors jumps straight to the OK button instead of the next field.
    ''' </summary>
    Private Sub miscEditor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RDatum.KeyDown, RNummer.KeyDown, Betrag.KeyDown, MWST.KeyDown, MWSTproz.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                cmdOK.Focus()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates only while the user edits the control. Values assigned in code, by calcBetrag
    ''' or a template, fire ValueChanged outside edit mode and are ignored, so calcBetrag and
    ''' calcMwstProzFromBetrag do not set each other off.
    ''' </summary>
    Private Sub Betrag_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Betrag.ValueChanged
        Try
            If Betrag.IsInEditMode Then
                Call calcBetrag()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Editing the VAT amount keeps Betrag fixed and derives Betrag2 and the rate again.
    ''' </summary>
    Private Sub MWST_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MWST.ValueChanged
        Try
            If MWST.IsInEditMode Then
                Call calcMwstProzFromBetrag()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub MWSTproz_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MWSTproz.ValueChanged
        Try
            If MWSTproz.IsInEditMode Then
                Call calcBetrag()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A cancelled calculator leaves Betrag unchanged; otherwise its result replaces the amount.
    ''' </summary>
    Private Sub SdsCalculator1_CloseButton_Clicked(ByVal canceled As Boolean, ByVal Value As Double) Handles SdsCalculator1.CloseButton_Clicked
        Try
            If Not canceled Then
                Betrag.Value = Value
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

End Class
