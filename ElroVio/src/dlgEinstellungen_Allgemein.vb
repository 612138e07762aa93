' The partial class loads the settings dialog's controls from the global, client and user
' configuration objects, writes them back when the user saves, and shows explanatory text for each
' topic. loadEinstellungen fills the lookup combos first and then copies stored values into
' controls. It also keeps PrintTemplates, printerTBL and origAppDesign in fields, so it must run
' before Speichern or undoChanges. Speichern reads the controls back in the order global, client,
' user, and uses ChangedPrintTemplates (set by the template grid) to decide whether to write
' templates. The grid handlers give the template column a filtered combo editor, a context popup
' and clearing with the Delete key.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports System.Data
Imports System.Drawing.Printing
Imports ElroVio.melteLix

Partial Public Class dlgEinstellungen
    Inherits System.Windows.Forms.Form

#Region "Informationstext zu den einzelnen Themen"

    ''' <summary>
    ''' Each topic handler works the same way: it sets the heading, empties txcInfo, and inserts the
    ''' text through Selection so it lands at the caret of the now-empty control. Any error is shown
    ''' through Stg.sdsMessage instead of being passed on.
    ''' </summary>
    Private Sub H1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H1.Click
        Try
            InfoThema.Text = "Computer - Netzwerk"
            txcInfo.Text = ""
            txcInfo.Selection.Text = StringResources.InfoEinstellungenMehrplatzfähig & vbNewLine
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub H2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H2.Click
        Try
            InfoThema.Text = "Zeitfenster"
            txcInfo.Text = ""
            txcInfo.Selection.Text = StringResources.InfoEinstellungenZeitfenster & vbNewLine
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub H3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H3.Click
        Try
            InfoThema.Text = "Interne Rechnungsnummer"
            txcInfo.Text = ""
            txcInfo.Selection.Text = StringResources.InfoEinstellungenRNRIntern & vbNewLine
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub H4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H4.Click
        Try
            InfoThema.Text = "Jahresindex (Kennziffer)"
            txcInfo.Text = ""
            ' Unlike the other topics, this one appends two line breaks and a trailing space after
            ' the resource text.
            txcInfo.Selection.Text = StringResources.InfoEinstellungenJahresIndex & vbNewLine & vbNewLine & " "
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub H5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H5.Click
        Try
            InfoThema.Text = "Mehrwertsteuer - Gesamtbetrag"
            txcInfo.Text = ""
            txcInfo.Selection.Text = StringResources.InfoEinstellungenMehrwertsteuerCalc & vbNewLine
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub H6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H6.Click
        Try
            InfoThema.Text = "Lieferung - Ausführung"
            txcInfo.Text = ""
            txcInfo.Selection.Text = StringResources.InfoEinstellungenLieferung & vbNewLine
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub H7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H7.Click
        Try
            InfoThema.Text = "Kundenspezifische Zahlungsbedingungen"
            txcInfo.Text = ""
            txcInfo.Selection.Text = StringResources.InfoEinstellungenKundenspezifisch & vbNewLine
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub H8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H8.Click
        Try
            InfoThema.Text = "Verzugszins"
            txcInfo.Text = ""
            txcInfo.Selection.Text = StringResources.InfoEinstellungenVerzugsZins & vbNewLine
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub H9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H9.Click
        Try
            InfoThema.Text = "Mahnverfahren"
            txcInfo.Text = ""
            ' The text follows the current option, not the stored setting: 0 shows the lead-time
            ' explanation and any other value shows the interval explanation. This matches how
            ' loadEinstellungen sets the option from MahnlaufIntervall.
            If optMahnverfahren.Value = 0 Then
                txcInfo.Selection.Text = StringResources.InfoEinstellungenMahnvorlauf & vbNewLine
            Else
                txcInfo.Selection.Text = StringResources.InfoEinstellungenMahnlaufIntervall & vbNewLine
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub H11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H11.Click
        Try
            InfoThema.Text = "Beleg-Nr. Druckformat"
            txcInfo.Text = ""
            ' This topic uses a literal string instead of a StringResources entry.
            txcInfo.Selection.Text = "Format-Optionen für den Druck von Angebots-, Auftrags-, Lieferschein- und Rechnungsnummer, z.B. kombiniert mit einer Jahreszahlkennung." & vbNewLine
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "Einstellungen laden"

    ''' <summary>
    ''' Copies every stored setting into the dialog's controls. The five lookup combos are bound
    ''' before any Value is assigned below, so the stored keys have a data source to match against.
    ''' </summary>
    Private Sub loadEinstellungen()
        ' Any exception ends the whole load in the Catch, so later steps, including the client and
        ' user sections, are not reached.
        Try
            SGrid.loadDataCombo(adrZZ, "StmZahlungsziel", 2, "ZZID", False)
            SGrid.loadDataCombo(adrMV, "StmMahnverfahren", 1, "MS", False)
            SGrid.loadDataCombo(adrKatA, "StmKatA", 1, "ID", False)
            SGrid.loadDataCombo(comboMWST, "StmMWSt", 1, "MWST", False)
            SGrid.loadDataCombo(MyCountryID, "StmLKZ", 1, "ID", False)

            '' load from global configuration
            With CFG.Globale
                FakturaUseTAB.Checked = CFG.Globale.ModulFakturaUseTAB

                comboMWST.Value = .MWST
                DTM.Checked = .DreiTeilbaresMass
                ArticlePosRateCalc3.Checked = .ArticlePosRateUseTriDevider

                ' The factor is stored as a multiplier but shown as a percentage: a stored 1.05
                ' gives (1.05 - 1) * 100 = 5. Speichern reverses this.
                ElmeliaOF.Value = ((.ElmeliaOrtsfaktor - 1) * 100)
                GlasCheckMinderWert.Checked = .GlasShowKleinstBetragsDialog

                ZR.Value = .ZeitraumFenster
                checkFBelegCalcNetto.Checked = .BelegCalcNetto
                txLieferZRA.Text = .textLieferungAusführungAngebot
                txLieferZRAB.Text = .textLieferungAusführungAuftrag

                showRNR.Checked = .showRechnungsNrIntern
                showYNR.Checked = .showFakturaYearIndex
                ' Without the feature the box is forced off and disabled, so a later save writes
                ' False for showAufmass whatever was stored.
                If Stg.AppFeatures.ExtendedCalculation Then
                    showAufmass.Checked = .showAufmass
                Else
                    showAufmass.Checked = False
                    showAufmass.Enabled = False
                End If

                MyCountryID.Value = .MyCountry

                ' Same pattern as above: without the feature, a save stores TaskArchivEnabled as
                ' False.
                If Stg.AppFeatures.Correspondence Then
                    checkAutoArchiv.Checked = CFG.Globale.TaskArchivEnabled
                Else
                    checkAutoArchiv.Checked = False
                    checkAutoArchiv.Enabled = False
                End If
                txFontName.Value = .DefaultFormattings.TextEditorFont.Name
                ' The stored font size is shown divided by 20, so 240 appears as 12. Speichern
                ' multiplies by 20 and rounds with CInt, so 10.53 becomes 211.
                txFontSize.Value = .DefaultFormattings.TextEditorFont.Size / 20

                '' TAB: Standards - Kunden
                adrZZ.Value = .kontaktDefaultZahlungsZiel
                adrMV.Value = .kontaktDefaultMahnverfahren
                adrKatA.Value = .kontaktDefaultKategorie

                '' Adressen
                comboAddressDIN.Value = .AdressPrintingParameter.AdressDIN
                checkFirmenAnrede.Checked = .AdressPrintingParameter.SupressCompany
                checkAdressNewLineP.Checked = .AdressPrintingParameter.NewLineToName
                checkAdressNewLineAP.Checked = .AdressPrintingParameter.NewLineToContactPerson

                '' Mahnverfahren
                Mahnlauf.Value = .MahnlaufIntervall
                MVorlauf.Value = .MahnVorlaufTage
                ' The option is derived from the interval: any value above 0 selects 1 and shows
                ' the interval panel, while 0 or less selects 0 and hides it. Saving with option 0
                ' stores an interval of 0.
                If (.MahnlaufIntervall > 0) Then
                    optMahnverfahren.Value = 1
                Else
                    optMahnverfahren.Value = 0
                End If
                panMahnIntervall.Visible = (.MahnlaufIntervall > 0)
                MZins.Value = .MahnVerzugszins

                ' Datevreporting
                FinanceReportingType.Value = CFG.Globale.FinanceDataExportSettings.UseCashBasisReporting
                '' Datevreportung - Kreditoren: Kontaktliste nutzen
                optCreditorUseContact.Value = CFG.Globale.CreditorUseContactList

                '' Korrespondenz
                CopyField.Text = CFG.Globale.DefaultFormattings.PrintCopyFieldCaption
                ' The template parameters are held in a field; Speichern writes them back only if
                ' ChangedPrintTemplates was set by the grid.
                PrintTemplates = CFG.Globale.getDefaultPrintingTemplates()
                ' map
                Me.GridPrintTemplates.DataSource = PrintTemplates.getParameterSource()
                ' Expands the first parent row so the child template rows are visible straight
                ' away; this needs at least one row in the source.
                Me.GridPrintTemplates.DisplayLayout.Rows(0).ExpandAll()

                Me.readBelegNrSample()

            End With

            With CFG.Client
                pfdShared.Text = .DirectoryShared
                ' The printer table is kept in a field and handed back to CFG.Client in Speichern.
                printerTBL = .printerConfiguration
                loadPrintingSystem()
            End With

            ' get user specific configuration
            With CFG.User
                ' Remembered so undoChanges can restore the design the dialog started with.
                origAppDesign = .designStyleApplication
            End With

            ' load available designs
            With Me.comboDesign
                ' The combo shows AliasName and stores id, so its Value is the design id that
                ' Speichern writes to designStyleApplication.
                .DataSource = SDS.Components.DesignManager.RuntimeDesigner.getViewDesigns()
                .DisplayMember = "AliasName"
                .ValueMember = "id"
                .Value = CFG.User.designStyleApplication
            End With

            Me.ShowNavigatorImage(CFG.User.DateRangeEditorNavigatorImage)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Writes the controls back into the configuration objects and returns True only if every step
    ''' completes. On an exception it shows the message and returns False, but assignments made
    ''' before the failure stay in the configuration objects.
    ''' </summary>
    Private Function Speichern() As Boolean
        Try
            Dim cFG_G As CFG.clsGlobalConfiguration = CFG.Globale
            cFG_G.ModulFakturaUseTAB = FakturaUseTAB.Checked

            cFG_G.DreiTeilbaresMass = DTM.Checked
            cFG_G.ArticlePosRateUseTriDevider = ArticlePosRateCalc3.Checked
            cFG_G.MWST = comboMWST.Value

            cFG_G.BelegCalcNetto = checkFBelegCalcNetto.Checked
            cFG_G.textLieferungAusführungAngebot = txLieferZRA.Text
            cFG_G.textLieferungAusführungAuftrag = txLieferZRAB.Text

            ' The restart message is shown only when the value actually differs, and it appears
            ' before the new value is stored.
            If cFG_G.ZeitraumFenster <> ZR.Value Then
                ' Show info that change was made, program must be restarted
                Stg.sdsMessage("Sie haben das Zeitfenster geändert. Bitte starten Sie das Programm neu.", MsgBoxStyle.OkOnly, Nothing)
                cFG_G.ZeitraumFenster = ZR.Value
            End If

            ' Only raises ChangedVisibleInvoiceCols when either flag changes; nothing here resets
            ' it to False.
            If cFG_G.showRechnungsNrIntern <> showRNR.Checked _
                Or cFG_G.showFakturaYearIndex <> showYNR.Checked _
                Then
                ChangedVisibleInvoiceCols = True
            End If
            cFG_G.showRechnungsNrIntern = showRNR.Checked
            cFG_G.showFakturaYearIndex = showYNR.Checked
            cFG_G.showAufmass = showAufmass.Checked

            cFG_G.MyCountry = MyCountryID.Value

            cFG_G.TaskArchivEnabled = checkAutoArchiv.Checked
            ' Runs on every save, whether or not the archive flag changed.
            Stg.frmL.TaskArchivInitialize()

            ' A new formatting object is built that carries only the editor font, and it replaces
            ' DefaultFormattings as a whole.
            Dim nFormatting As New sdsConfiguration.GlobalFormattings With {.TextEditorFont = New Font(New FontFamily(txFontName.Text), CInt(txFontSize.Value * 20))}

            cFG_G.DefaultFormattings = nFormatting
            ' The document-number format is replaced only when BNF is set and differs from the
            ' stored one; only then is the invoice data in the main form refreshed.
            If Not IsNothing(BNF) Then
                If Not cFG_G.BelegNrFormatFaktura.IsEqualTo(BNF) Then
                    cFG_G.BelegNrFormatFaktura = BNF
                    ' refresh UI
                    Stg.frmL.RefreshInvoiceData()
                End If
            End If

            cFG_G.kontaktDefaultZahlungsZiel = adrZZ.Value
            cFG_G.kontaktDefaultMahnverfahren = adrMV.Value
            cFG_G.kontaktDefaultKategorie = adrKatA.Value

            Dim nAdrParameters As New sdsConfiguration.AdressParameters
            nAdrParameters.AdressDIN = comboAddressDIN.Value
            nAdrParameters.SupressCompany = checkFirmenAnrede.Checked
            nAdrParameters.NewLineToName = checkAdressNewLineP.Checked
            nAdrParameters.NewLineToContactPerson = checkAdressNewLineAP.Checked
            cFG_G.AdressPrintingParameter = nAdrParameters

            cFG_G.MahnVorlaufTage = MVorlauf.Value
            ' If evaluates only the chosen branch: option 0 stores 0 and ignores the interval
            ' field, otherwise the field's value is stored.
            cFG_G.MahnlaufIntervall = If(optMahnverfahren.Value = 0, 0, Mahnlauf.Value)
            cFG_G.MahnVerzugszins = MZins.Value

            '' config
            Dim nExportSettings As sdsConfiguration.ParameterFinanceDataExport = CFG.Globale.FinanceDataExportSettings
            '' update datev reportingtype
            If nExportSettings.UseCashBasisReporting <> Me.FinanceReportingType.Value Then
                nExportSettings.UseCashBasisReporting = Me.FinanceReportingType.Value
                ' save parameters
                cFG_G.FinanceDataExportSettings = nExportSettings
            End If
            '' update datev reporting for creditors
            If cFG_G.CreditorUseContactList <> Me.optCreditorUseContact.Value Then
                cFG_G.CreditorUseContactList = Me.optCreditorUseContact.Value
                Me.CheckCreditorOptionDATEV(True)
            End If

            ' This must stay after the DefaultFormattings assignment above; placed earlier, the
            ' caption would be written to the object that assignment replaces.
            CFG.Globale.DefaultFormattings.PrintCopyFieldCaption = CopyField.Text
            If ChangedPrintTemplates Then
                CFG.Globale.setDefaultPrintingTemplates(PrintTemplates.ParameterValue)
            End If

            ' Reverses the load conversion: a shown 5 becomes 1 + 5 / 100 = 1.05.
            cFG_G.ElmeliaOrtsfaktor = 1 + (ElmeliaOF.Value / 100)
            cFG_G.GlasShowKleinstBetragsDialog = GlasCheckMinderWert.Checked
            ' Clears only the local reference; the global configuration object itself is
            ' untouched.
            cFG_G = Nothing

            ' clientkonfiguration anpassen 
            With CFG.Client
                .DirectoryShared = pfdShared.Text
                .printerConfiguration = printerTBL
            End With

            ' user configuration
            CFG.User.designStyleApplication = comboDesign.Value
            CFG.User.DateRangeEditorNavigatorImage = Me.DateRangeNavImage

            Return True

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only the application design is restored, from the value recorded in loadEinstellungen; other
    ''' controls reach the configuration only through Speichern.
    ''' </summary>
    Private Sub undoChanges()
        Try
            SDS.Components.DesignManager.RuntimeDesigner.setStyle(origAppDesign)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Region "print"

    ''' <summary>
    ''' Any committed row edit marks the templates as changed. The Delete-key handler commits
    ''' through Row.Update, so a cleared template also reaches this flag.
    ''' </summary>
    Private Sub GridPrintTemplates_AfterRowUpdate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles GridPrintTemplates.AfterRowUpdate
        Try
            ChangedPrintTemplates = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click opens the template popup only on the Vorlage column; other cells do nothing.
    ''' </summary>
    Private Sub GridPrintTemplates_DoubleClickCell(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles GridPrintTemplates.DoubleClickCell
        Try
            If e.Cell.Column.Key = "Vorlage" Then
                UltraToolbarsManager1.ShowPopup("popPrintTemplates")
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Band 0 holds the parent rows, with headers and the first column hidden. In band 1 only
    ''' Vorlage and Ausdruck stay visible, and Vorlage gets an editable dropdown editor.
    ''' </summary>
    Private Sub GridPrintTemplates_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridPrintTemplates.InitializeLayout
        Try
            With e.Layout.Override
                .AllowDelete = DefaultableBoolean.False
                .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .RowSelectors = DefaultableBoolean.False
            End With

            With e.Layout.Bands(0)
                .ColHeadersVisible = False
                .Columns(0).Hidden = True
            End With

            For Each col As UltraGridColumn In e.Layout.Bands(1).Columns
                If col.Key = "Vorlage" Then
                    col.CellClickAction = CellClickAction.CellSelect
                    col.CellActivation = Activation.AllowEdit
                    col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always

                    ' A fresh combo is created for the column each time the layout is initialised
                    ' and attached as its editor component.
                    Dim cb As New UltraCombo
                    With cb
                        ' Allowing null lets the cell hold the DBNull that the Delete key writes.
                        .AllowNull = DefaultableBoolean.True
                        .DropDownStyle = UltraComboStyle.DropDownList
                        .DropDownResizeHandleStyle = DropDownResizeHandleStyle.DiagonalResize
                        .DropDownWidth = 250
                        Dim vue As New DataView(Stg.cdFaktura.DataSet1.Tables("StmVorlagen"))
                        ' The filter leaves out rows whose Typ is 4 or 5: Typ 3 and Typ 6 are
                        ' listed, while 4 and 5 are not.
                        vue.RowFilter = "Typ<4 or Typ>5"
                        vue.Sort = "Bezeichnung"
                        .DataSource = vue

                        .DisplayMember = "Bezeichnung"
                        .ValueMember = "ID"
                        Me.ComboSelectPrintTemplateLayout(.DisplayLayout)
                        col.Width = 250
                    End With

                    col.Header.Caption = "Vorlage verwenden"
                    col.EditorComponent = cb

                ElseIf col.Key = "Ausdruck" Then
                    col.Width = 200
                Else
                    col.Hidden = True
                End If
            Next

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The Delete key clears only a Vorlage cell: it sets the value to DBNull and commits the row
    ''' at once so AfterRowUpdate marks the templates as changed.
    ''' </summary>
    Private Sub GridPrintTemplates_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridPrintTemplates.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                With GridPrintTemplates
                    If Not IsNothing(.ActiveCell) Then
                        If .ActiveCell.Column.Key = "Vorlage" Then
                            .ActiveCell.Value = DBNull.Value
                            .ActiveCell.Row.Update()
                        End If
                    End If
                End With
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' The context menu is first reset to none on every element the mouse enters, then set to
    ''' popPrintTemplates only over a Vorlage cell. Without the reset, the popup would stay attached
    ''' after the mouse leaves that column.
    ''' </summary>
    Private Sub GridPrintTemplates_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles GridPrintTemplates.MouseEnterElement
        Try
            UltraToolbarsManager1.SetContextMenuUltra(GridPrintTemplates, "")
            Dim uCell As UltraGridCell = e.Element.GetContext(GetType(UltraGridCell))
            If uCell IsNot Nothing Then
                If uCell.Column.Key = "Vorlage" Then
                    UltraToolbarsManager1.SetContextMenuUltra(GridPrintTemplates, "popPrintTemplates")
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Configures the template combo's dropdown so that only Bezeichnung is visible, without
    ''' headers or row selectors. The last column stretches to the dropdown width, and one row can
    ''' be selected at a time.
    ''' </summary>
    Private Sub ComboSelectPrintTemplateLayout(ByVal e As UltraGridLayout)
        Try
            With e
                .AutoFitStyle = AutoFitStyle.ExtendLastColumn
                .Bands(0).ColHeadersVisible = False
                With .Override
                    .SelectTypeRow = SelectType.Single
                    .RowSelectors = DefaultableBoolean.False
                End With
                For Each col As UltraGridColumn In .Bands(0).Columns
                    col.Hidden = Not col.Key = "Bezeichnung"
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#Region "drucker"

    ''' <summary>
    ''' Lists the installed printers and selects the first one; with no printers the combo stays
    ''' empty and unselected. The document-type list gets three fixed entries with their short keys,
    ''' and the first entry is preselected.
    ''' </summary>
    Private Sub loadPrintingSystem()
        Try
            Dim st As String
            For Each st In Drawing.Printing.PrinterSettings.InstalledPrinters
                printersCombo.Items.Add(st)
            Next
            If printersCombo.Items.Count > 0 Then
                printersCombo.SelectedIndex = 0
            End If
            With Me.printDocType
                .Items.Add("A", "Angebot")
                .Items.Add("AB", "Auftrag")
                .Items.Add("R", "Rechnung")
                .SelectedIndex = 0
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

End Class
