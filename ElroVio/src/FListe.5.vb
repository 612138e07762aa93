' Loads the invoice (R), offer (A) and order (AB) lists into the shared Stg.cdFaktura data set,
' adds computed columns to them and binds sorted, date-filtered DataViews to the three invoice
' grids. Data moves in a fixed order: loadInvoiceTable fills one table per enum key,
' LoadTableSettingsR adds the Brutto column, and InvoiceDataConnect wraps each table in a view for
' its grid. InvoiceDataInitialize runs this at startup with a progress bar. InvoiceDataRefresh
' reloads either every list or one list, and in project mode it loads project rows instead. The
' SQL date restriction and the view filters both come from SdsDateRangeEditor1 and
' CFG.Globale.ZeitraumFenster, and nearly every method catches its own exceptions and shows the
' message instead of rethrowing.
Imports System.Windows.Forms
Imports Elrovio.SQLEngine
Imports ElroVio.Konstanten
Imports Infragistics.Win.UltraWinGrid
Imports System.Collections.Generic
Imports System.Linq
Imports System.Data

Partial Public Class FListe
    Inherits System.Windows.Forms.Form

#Region "Properties"

    ''' <summary>
    ''' Reloads the invoice lists and the task archive whenever the user picks a new date range. A
    ''' RangeValue of zero or less skips both reloads, so the lists keep whatever was loaded last.
    ''' </summary>
    Private Overloads Sub SdsDateRangeEditor1_DateRangeChanged(e As sdsDateRangeEditor.sdsDateRangeEventArgs) Handles SdsDateRangeEditor1.DateRangeChanged
        Try

            If Me.SdsDateRangeEditor1.RangeValue > 0 Then
                Me.InvoiceDataRefresh()
                Me.TaskArchivDataRefresh()
            End If

        Catch ex As Exception
            MSG.showMessage(ex.Message)
        End Try
    End Sub
#End Region ' Properties

#Region "Methoden"

#Region "Initialisierung"
    ''' <summary>
    ''' Moves the three invoice grids and the archive split container from their tiles into tab
    ''' pages of UltraTabData and docks each one to fill its page. This happens only when the test
    ''' version or offer processing is active and the configuration asks for tabs. Otherwise the
    ''' tile layout stays as designed.
    ''' </summary>
    Private Sub LayoutModulFaktura()
        Try

            If Stg.AppFeatures.IsTestVersion = True _
                Or Stg.AppFeatures.OfferProcessing = True Then


                If CFG.Globale.ModulFakturaUseTAB = True Then
                    ' Each control is taken out of its tile before it is added to a tab page,
                    ' because a control can have only one parent at a time.
                    Me.UltraTileR.Controls.Remove(Me.SdsInvoiceGridR)
                    Me.UltraTileA.Controls.Remove(Me.SdsInvoiceGridA)
                    Me.UltraTileAB.Controls.Remove(Me.SdsInvoiceGridAB)
                    Me.UltraTileT.Controls.Remove(Me.SplitContainerArchiv)

                    With Me.UltraTabData
                        ' in Kompaktversion (ohne Auftragsmodul) ist Tab Auftrag nicht sichtbar
                        .Tabs("F").Visible = False

                        ' The style values are cast from raw numbers. The value 13 set here
                        ' differs from the 8 that InvoiceDataRefresh compares against, so with
                        ' this layout the refresh puts focus on the date editor.
                        .ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
                        .UseAppStyling = True
                        .Style = CType(13, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)

                        .Tabs("R").TabPage.Controls.Add(Me.SdsInvoiceGridR)
                        Me.SdsInvoiceGridR.Dock = DockStyle.Fill

                        .Tabs("A").TabPage.Controls.Add(Me.SdsInvoiceGridA)
                        Me.SdsInvoiceGridA.Dock = DockStyle.Fill

                        .Tabs("AB").TabPage.Controls.Add(Me.SdsInvoiceGridAB)
                        Me.SdsInvoiceGridAB.Dock = DockStyle.Fill

                        .Tabs("SV").TabPage.Controls.Add(Me.SplitContainerArchiv)
                        Me.SplitContainerArchiv.Dock = DockStyle.Fill
                        ' The archive tab stays in the layout but is shown only when the
                        ' correspondence feature is licensed.
                        .Tabs("SV").Visible = Stg.AppFeatures.Correspondence

                        ' Runs after the split container has been docked into its tab, so the
                        ' sizing check sees the tab's dimensions.
                        Me.checkSizingModeArchiv()
                        .Tabs("R").Selected = True
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Disables ten toolbar tools by key, ticks the projects check box and passes the rights check
    ''' on to the R and AB grids. The A grid is not included. All steps share one Try, so an
    ''' exception from any tool key skips everything after it.
    ''' </summary>
    Private Sub EnableUserRights()
        Try
            Dim strUT() As String = {"Adressen", "Artikel", "Stammdaten", "MW",
                                     "menStatistik", "ZV", "Kasse", "confID", "OPL", "RAB"}

            For Each strToolName As String In strUT
                Me.UltraToolbarsManager1.Tools().Item(strToolName).SharedProps.Enabled = False
            Next

            Me.UltraCheckProjects.Checked = True

            '------------------------------------------------------------------------
            ' Rechte für FAKTURA-LISTE
            '------------------------------------------------------------------------
            Me.SdsInvoiceGridR.EnableUserRights()
            Me.SdsInvoiceGridAB.EnableUserRights()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub

    '   -----------------------------------------------------------
    '   CaptionBar
    '   -----------------------------------------------------------
#Region "get ProgrammName, Version"
    ''' <summary>
    ''' Fills the caption labels from the program settings. The application-type label is hidden for
    ''' the FakturaGlas program type and shows the feature version name otherwise. The version label
    ''' reads Application.ProductVersion, which comes from the assembly's product version attribute.
    ''' </summary>
    Private Sub getProgrammInfo()
        Try
            Me.LabelApplication.Text = Stg.ProgrammName

            If CFG.Globale.ProgrammTyp = CFG.clsConfiguration.typAnwendung.FakturaGlas Then
                Me.LabelApplicationType.Visible = False
            Else
                Me.LabelApplicationType.Text = Stg.AppFeatures.VersionName
            End If

            Me.LabelVersion.Text = System.Windows.Forms.Application.ProductVersion.ToString
            Me.cmdInfo.Text = "Über " & Stg.ProgrammName & "..."
            Me.Text = Stg.ProgrammName
        Catch ex As Exception
            MSG.showMessage(ex.Message, , "Programminfo")
        End Try
    End Sub
#End Region ' CaptionBar

    '   -----------------------------------------------------------
    '   Child-Forms
    '   -----------------------------------------------------------

    Public Function FChild_Exists(ByVal strB As String) As Boolean
        ' Walks every MDI child of frmFMDI and compares its strBeleg with strB. On a match it
        ' brings the MDI container to the front, maximizes and activates that child, and reports
        ' True. Each child is assigned to an FChild variable, so a child of another type raises an
        ' exception in the loop and ends in the catch, which returns False.
        Try
            'strB    --   ÜBERGEBENE RECHNUNGSNUMMER
            FChild_Exists = False

            '   kann strB nicht geöffnet werden?
            Dim intC As Integer
            If frmFMDI.MdiChildren.Length > 0 Then

                Dim frmB As FChild
                For intC = 0 To frmFMDI.MdiChildren.Length - 1
                    frmB = frmFMDI.MdiChildren(intC)
                    With frmB

                        '   RechnungsNummer in Formtext?
                        If .strBeleg = strB Then

                            '   Formular in den Vordergrund
                            frmFMDI.BringToFront()

                            '   Fenster voll öffnen
                            frmB.WindowState = FormWindowState.Maximized

                            '   Formular aktivieren
                            frmB.Activate()

                            ' The loop has no Exit For, so if several children carry the same
                            ' document number, each one is maximized and activated in turn and the
                            ' last match ends up active.
                            FChild_Exists = True
                        End If
                    End With
                Next
            End If

        Catch ex As Exception
            MSG.showMessage(ex.Message, , "Prüfen, ob Beleg schon geöffnet ist")
            Return False
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Opens the letter dialog with the letter template structure. On OK it sends the entered data
    ''' to the cheque writer, the bank-transfer writer or the plain letter generator, depending on
    ''' the selected type. Cancel does nothing.
    ''' </summary>
    Private Sub LetterNew()
        Dim frmLetter As dlgLetter
        Try
            frmLetter = New dlgLetter(sdsDeclarations.DruckVorlagenStruktur.Brief)
            With frmLetter
                If .ShowDialog(Me) = DialogResult.OK Then
                    If .SelectedLetterType = dlgLetter.TypeLetterInput.Checque Then
                        Call modDruck.WriteCheque(.SdsTextTemplateSelector1.selectedTemplateValue, .Anschrift, .Betrag, .Betreff, .SeparatorString)
                    ElseIf .SelectedLetterType = dlgLetter.TypeLetterInput.BankTransfer Then
                        Call modDruck.WriteBankTransfer(.SdsTextTemplateSelector1.selectedTemplateValue, .Betrag, .BankTransferUse)
                    Else
                        ' With the task archive enabled, the generated letter is kept and archived
                        ' under its document name together with a new Brief task owned by the
                        ' archive. Without it, the letter is created and the return value is
                        ' dropped.
                        If CFG.Globale.TaskArchivEnabled Then
                            Dim Bf As Druck = modDruck.getLetterNew(.SdsTextTemplateSelector1.selectedTemplateValue, .Anschrift, .Anrede, .Betreff, .DocName)
                            Dim newTask As New clsDataTask.clsTaskItem(clsDataTask.TypTask.Brief, 0, clsDataTask.typTaskOwner.Archiv)
                            Bf.enableArchiv(.DocName, newTask)
                        Else
                            modDruck.getLetterNew(.SdsTextTemplateSelector1.selectedTemplateValue, .Anschrift, .Anrede, .Betreff, .DocName)
                        End If
                    End If
                End If
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    '   -----------------------------------------------------------
    '   StartUp
    '   -----------------------------------------------------------
    Public Overloads Sub InvoiceDataInitialize(ByVal P As Infragistics.Win.UltraWinProgressBar.UltraProgressBar, Optional ByVal lblP As Infragistics.Win.Misc.UltraLabel = Nothing)
        ' Startup load in five progress steps: invoices, offers, orders, grid binding and task
        ' archive. That is why Maximum is 5, matching the five PerformStep calls.
        Try
            With P
                .Value = 0
                .Maximum = 5
            End With

            '   Lade-Prozess ab hier ( 5 Schritte )
            If Not IsNothing(lblP) Then
                lblP.Text = "Rechnungen laden"
                lblP.Refresh()
            End If

            ' Zeitraum für die Anzeige der Daten vorsetzen
            Me.SdsDateRangeEditor1.setRangeValue(CFG.Globale.ZeitraumFenster)

            ' The date panel is shown when the projects feature is on or a positive range is
            ' preset. For example, ZeitraumFenster 0 without projects hides it.
            If Stg.AppFeatures.Projects = True _
                    Or Me.SdsDateRangeEditor1.RangeValue > 0 Then
                Me.UltraPanelDateRange.Visible = True
            Else
                Me.UltraPanelDateRange.Visible = False
            End If


            ' The backup button appears only when the main database is MSSQL.
            Me.cmdDatabaseBackup.Visible = (CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL)

            ' Rechnungen
            loadInvoiceTable(clsFakturaBaseData.TableFakturaModul.R, SQLEngine.FAKTURA.DataFAKTURA.Rechnungsliste())
            ' Must follow the R load, because it adds a column to the R table that the load has
            ' just created.
            LoadTableSettingsR()  ' Spaltendefinition für berechnete Spalten
            P.PerformStep()

            ' Angebote
            If Not IsNothing(lblP) Then
                ' The label text changes only with offer processing enabled. Otherwise it keeps
                ' the previous text while the offer and order tables still load. Those tables are
                ' bound to grids only when InvoiceDataConnect sees offer processing enabled.
                If Stg.AppFeatures.OfferProcessing = True Then
                    lblP.Text = "Angebote laden"
                End If
                lblP.Refresh()
            End If

            loadInvoiceTable(clsFakturaBaseData.TableFakturaModul.A, SQLStrings.AngebotsListe())
            P.PerformStep()

            ' Aufträge
            If Not IsNothing(lblP) Then
                If Stg.AppFeatures.OfferProcessing = True Then
                    lblP.Text = "Aufträge laden"
                End If
                lblP.Refresh()
            End If

            loadInvoiceTable(clsFakturaBaseData.TableFakturaModul.AB, SQLStrings.AuftragsListe())

            P.PerformStep()

            ' Binding comes after all three loads, so each grid receives a view over a fully
            ' loaded table.
            Call InvoiceDataConnect()
            P.PerformStep()

            Call TaskArchivInitialize()
            P.PerformStep()

        Catch ex As Exception
            MSG.showMessage(ex.Message, , "Faktura-Daten laden")
        End Try
    End Sub

    ''' <summary>
    ''' Berechnete Spalte Brutto in der Rechnungstabelle anlegen
    ''' </summary>
    Private Sub LoadTableSettingsR()
        ' Adds Brutto to the R table as a computed column equal to GesamtPreis minus arfze, with a
        ' missing arfze counted as 0. For example, GesamtPreis 119 with arfze 19 gives 100, and
        ' with arfze DBNull it gives 119. The Contains check lets the method run after every
        ' reload without adding a duplicate column, which would throw.
        Try
            With Stg.cdFaktura.DataSet1.Tables("R")
                If Not .Columns.Contains("Brutto") Then
                    .Columns.Add("Brutto", GetType(Double), "GesamtPreis - isnull(arfze,0)")
                End If
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Einstellungen für DataTables im HauptView Artikel, Angebote, Aufträge, ... 
    ''' </summary>
    Public Overloads Sub load_TableSettings(ByVal P As Infragistics.Win.UltraWinProgressBar.UltraProgressBar, Optional ByVal lblP As Infragistics.Win.Misc.UltraLabel = Nothing)
        ' Adds gross-price columns to the article tables once per DataTable, again guarded by
        ' Contains. The progress bar is reset to 0 at the end.
        Try
            With P
                .Value = 0
                .Maximum = 6
            End With

            If Not IsNothing(lblP) Then
                lblP.Text = "Tabellen konfigurieren"
                lblP.Refresh()
            End If
            P.PerformStep()

            '-------------------------------------------------------------
            '   bestehende Tabellen anpassen!!!
            '-------------------------------------------------------------
            With Stg.cdArtikel.DataSet1.Tables("Artikel")
                '   Einkaufspreis brutto
                If Not .Columns.Contains("EKB") Then
                    Dim clsCol As New System.Data.DataColumn("EKB", System.Type.GetType("System.Double"))
                    ' Computed from net price and VAT rate: EK 100 with MWSt 19 gives 100 × 119 /
                    ' 100 = 119. A DBNull EK or MWSt makes the result DBNull.
                    clsCol.Expression = "EK * ((100 + MWSt)/100)"
                    .Columns.Add(clsCol)
                End If

                P.PerformStep()

                If Not .Columns.Contains("VKB") Then
                    Dim clsCol As New System.Data.DataColumn("VKB", System.Type.GetType("System.Double"))
                    clsCol.Expression = "VK * ((100 + MWSt)/100)"
                    .Columns.Add(clsCol)
                End If
            End With
            P.PerformStep()

            With Stg.cdArtikel.DataSet1.Tables("ArtikelRWP")
                If Not .Columns.Contains("Brutto") Then
                    ' These Brutto columns have no expression, so they stay DBNull until code
                    ' writes values into them.
                    Dim clsCol As New System.Data.DataColumn("Brutto", System.Type.GetType("System.Double"))
                    .Columns.Add(clsCol)
                End If
            End With
            P.PerformStep()

            With Stg.cdArtikel.DataSet1.Tables("ArtikelVKS")
                If Not .Columns.Contains("Brutto") Then
                    Dim clsCol As New System.Data.DataColumn("Brutto", System.Type.GetType("System.Double"))
                    .Columns.Add(clsCol)
                End If
            End With

            P.PerformStep()

            If Not IsNothing(lblP) Then
                lblP.Text = ""
                lblP.Refresh()
            End If

            P.Value = 0

        Catch ex As Exception
            MSG.showMessage(ex.Message, , "Tabellen einrichten")
        End Try
    End Sub

#Region "Rechnungsliste - Init Speicherung und ANzeige der Grid-Positionen und Reihenfolge der -Spalten"

    ''' <summary>
    ''' Full reload behind a progress popup. In project mode it reloads the projects and binds them
    ''' to UGridProjekte. Otherwise it unbinds the project grid, drops the invoice tables, reloads
    ''' R, A and AB, re-adds Brutto and rebinds all grids.
    ''' </summary>
    Public Sub InvoiceDataRefresh()
        Dim dview As DataView

        Try
            Cursor.Current = Cursors.WaitCursor

            Me.UltraToolbarsManager1.ShowPopup("popProgress",
                                                           New System.Drawing.Point(10, 10))
            With Me.UltraProgressBar1
                .Value = 0
                .Maximum = 6
                .PerformStep()   'PB1
                .Refresh()
            End With

            If Me.IsInProjectMode Then
                Me.UltraProgressBar1.PerformStep() 'PB2
                Me.TemplateTaskListProjects.clear()
                ' The SQL restriction on Projekte.Von depends on the configured ZeitraumFenster,
                ' but the span itself comes from the editor's current selection.
                If CFG.Globale.ZeitraumFenster > 0 Then
                    Stg.cdFaktura.loadProjectData(Me.SdsDateRangeEditor1.activeDateSpan.sqlSelectZeitraum("Projekte.Von"))
                Else
                    Stg.cdFaktura.loadProjectData()
                End If
                Me.UltraProgressBar1.PerformStep() 'PB3
                dview = Stg.cdFaktura.ViewProjects
                Me.UGridProjekte.DataSource = dview

                ' When no project rows are found, the invoice data for activeProjectID is loaded
                ' and bound instead, so the invoice grids are not left stale.
                If dview.Count = 0 Then
                    Call showProjectInvoiceData()
                End If
                Me.UltraProgressBar1.PerformStep() 'PB4

            Else
                Me.UGridProjekte.DataSource = Nothing
                With Stg.cdFaktura
                    ' The old tables are dropped before loading, so each load starts from a fresh
                    ' table. The computed columns are therefore added again after the loads.
                    .removeInvoiceTables()

                    ' multiOperation stays True for the R and A loads and is reset to False before
                    ' the AB load, which is the last of the three.
                    .multiOperation = True
                    Call loadInvoiceTable(clsFakturaBaseData.TableFakturaModul.R, SQLEngine.FAKTURA.DataFAKTURA.Rechnungsliste())
                    '   Spaltendefinition für berechnete Spalten
                    Call LoadTableSettingsR()
                    Me.UltraProgressBar1.PerformStep() 'PB2
                    Call loadInvoiceTable(clsFakturaBaseData.TableFakturaModul.A, SQLStrings.AngebotsListe())
                    Me.UltraProgressBar1.PerformStep() 'PB3

                    .multiOperation = False
                    Call loadInvoiceTable(clsFakturaBaseData.TableFakturaModul.AB, SQLStrings.AuftragsListe())
                    Me.UltraProgressBar1.PerformStep() 'PB4

                    Call InvoiceDataConnect()

                End With
            End If

            Me.UltraProgressBar1.PerformStep() 'PB5
            Me.UltraProgressBar1.Value = 0

            ' Focus goes to the tile panel only when the tab control style equals the cast value
            ' 8. Any other style, including 13 from the tab layout, focuses the date editor.
            If Me.UltraTabData.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle) Then
                Me.UltraTilePanel1.Focus()
            Else
                SdsDateRangeEditor1.Focus()
            End If

            Cursor.Current = Cursors.Default
        Catch ex As Exception
            ' The wait cursor is reset in the catch as well; otherwise an exception would leave
            ' the wait cursor showing.
            Cursor.Current = Cursors.Default
            MSG.showMessage(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Reloads and rebinds just one of the three lists, chosen by typInvoiceTable. Each branch
    ''' builds a view sorted by highest FID first and, for a positive range, filtered on Datum.
    ''' Unlike InvoiceDataConnect, it checks neither project mode nor offer processing, and in the R
    ''' branch it does not call LoadTableSettingsR.
    ''' </summary>
    Public Sub InvoiceDataRefresh(ByVal typInvoiceTable As clsFakturaBaseData.TableFakturaModul)
        Try
            With Stg.cdFaktura
                .removeTable(typInvoiceTable)

                If typInvoiceTable = clsFakturaBaseData.TableFakturaModul.R Then
                    Call loadInvoiceTable(clsFakturaBaseData.TableFakturaModul.R, SQLEngine.FAKTURA.DataFAKTURA.Rechnungsliste())

                    Dim dv As New DataView(.getTable(clsFakturaBaseData.TableFakturaModul.R))
                    dv.Sort = "FID desc"
                    If Me.SdsDateRangeEditor1.RangeValue > 0 Then
                        dv.RowFilter = Me.SdsDateRangeEditor1.activeDateSpan.RowFilterSelectZeitraum("Datum")
                    End If

                    Me.SdsInvoiceGridR.setDataSource(dv)

                ElseIf typInvoiceTable = clsFakturaBaseData.TableFakturaModul.A Then
                    Call loadInvoiceTable(clsFakturaBaseData.TableFakturaModul.A, SQLStrings.AngebotsListe())

                    Dim dv As New DataView(.getTable(clsFakturaBaseData.TableFakturaModul.A))
                    dv.Sort = "FID desc"
                    If Me.SdsDateRangeEditor1.RangeValue > 0 Then
                        dv.RowFilter = Me.SdsDateRangeEditor1.activeDateSpan.RowFilterSelectZeitraum("Datum")
                    End If

                    Me.SdsInvoiceGridA.setDataSource(dv)
                ElseIf typInvoiceTable = clsFakturaBaseData.TableFakturaModul.AB Then
                    Call loadInvoiceTable(clsFakturaBaseData.TableFakturaModul.AB, SQLStrings.AuftragsListe())

                    Dim dv As New DataView(.getTable(clsFakturaBaseData.TableFakturaModul.AB))
                    dv.Sort = "FID desc"
                    If Me.SdsDateRangeEditor1.RangeValue > 0 Then
                        dv.RowFilter = Me.SdsDateRangeEditor1.activeDateSpan.RowFilterSelectZeitraum("Datum")
                    End If

                    Me.SdsInvoiceGridAB.setDataSource(dv)
                End If
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the loaded tables to the grids, each as a new DataView sorted by highest FID first. If
    ''' cdFaktura is Nothing, no grid is touched.
    ''' </summary>
    Private Sub InvoiceDataConnect()
        Dim dview As DataView
        Try
            If Not Stg.cdFaktura Is Nothing Then
                With Stg.cdFaktura
                    dview = New DataView(.getTable(clsFakturaBaseData.TableFakturaModul.R))
                    dview.Sort = "FID desc"
                    ' The date filter applies only outside project mode with a positive range, so
                    ' project invoice data is shown in full. And is not short-circuiting, so
                    ' IsInProjectMode is evaluated even when RangeValue is zero.
                    If Me.SdsDateRangeEditor1.RangeValue > 0 And Not Me.IsInProjectMode Then
                        dview.RowFilter = Me.SdsDateRangeEditor1.activeDateSpan.RowFilterSelectZeitraum("Datum")
                    End If
                    Me.SdsInvoiceGridR.setDataSource(dview)

                    ' Offer and order grids are bound only when offer processing is enabled, so
                    ' with it off they keep their previous data source.
                    If Stg.AppFeatures.OfferProcessing = True Then
                        dview = New DataView(.getTable(clsFakturaBaseData.TableFakturaModul.A))
                        dview.Sort = "FID desc"
                        If Me.SdsDateRangeEditor1.RangeValue > 0 And Not Me.IsInProjectMode Then
                            dview.RowFilter = Me.SdsDateRangeEditor1.activeDateSpan.RowFilterSelectZeitraum("Datum")
                        End If
                        Me.SdsInvoiceGridA.setDataSource(dview)

                        dview = New DataView(.getTable(clsFakturaBaseData.TableFakturaModul.AB))
                        dview.Sort = "FID desc"
                        If Me.SdsDateRangeEditor1.RangeValue > 0 And Not Me.IsInProjectMode Then
                            dview.RowFilter = Me.SdsDateRangeEditor1.activeDateSpan.RowFilterSelectZeitraum("Datum")
                        End If
                        Me.SdsInvoiceGridAB.setDataSource(dview)
                    End If


                End With
            End If

        Catch ex As Exception
            MSG.showMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the list SQL into the table named after the enum member, so TableFakturaModul.R fills
    ''' the table "R" that LoadTableSettingsR expects. When formatted document numbers are
    ''' configured for this list as computed columns, it then adds those columns.
    ''' </summary>
    Private Sub loadInvoiceTable(ByVal key As clsFakturaBaseData.TableFakturaModul, ByVal strSQL As String)
        Try
            Dim dTable As DataTable
            ' Gated by the configured ZeitraumFenster, not by the editor's RangeValue. The clause
            ' is appended as " where …", so strSQL must not already end in a WHERE, ORDER BY or
            ' GROUP BY clause.
            If CFG.Globale.ZeitraumFenster > 0 Then
                Stg.cdFaktura.loadDaten(key.ToString, strSQL & " where " & Me.SdsDateRangeEditor1.activeDateSpan.sqlSelectZeitraum("Datum"), False)
            Else
                Stg.cdFaktura.loadDaten(key.ToString, strSQL, False)
            End If

            With CFG.Globale.BelegNrFormatFaktura
                If .UseInLists Then
                    If .UseFor(key) Then
                        If .ListFormattingModel = sdsConfiguration.InvoiceNumberFormat.ListFormatting.CalcedColumn Then
                            dTable = Stg.cdFaktura.DataSet1.Tables(key.ToString)

                            If Not dTable.Columns.Contains("JNR") Then
                                ' JNR, FIDF and RNRF are string expression columns built from YNR,
                                ' FID and RNR by the configured number format. Only the R table
                                ' gets RNRF, and each column is added once per DataTable.
                                dTable.Columns.Add("JNR", GetType(String), CFG.Globale.BelegNrFormatFaktura.ToColumnFormatExpression("YNR"))
                            End If

                            If Not dTable.Columns.Contains("FIDF") Then
                                dTable.Columns.Add("FIDF", GetType(String), CFG.Globale.BelegNrFormatFaktura.ToColumnFormatExpression("FID"))
                            End If

                            If key = clsFakturaBaseData.TableFakturaModul.R Then
                                If Not dTable.Columns.Contains("RNRF") Then
                                    dTable.Columns.Add("RNRF", GetType(String), CFG.Globale.BelegNrFormatFaktura.ToColumnFormatExpression("RNR"))
                                End If
                            End If

                            dTable = Nothing
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            MSG.showMessage(ex.Message, , "Faktura-Daten laden")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Loads the invoices belonging to activeProjectID, then runs the same steps as a normal
    ''' reload: add Brutto to the new R table, bind the grids and rebuild the project task flow.
    ''' Brutto must exist before binding so the grid can show it.
    ''' </summary>
    Private Sub showProjectInvoiceData()
        Try
            Stg.cdFaktura.loadProjectInvoiceData(Me.activeProjectID)

            Call LoadTableSettingsR()  ' Spaltendefinition für berechnete Spalten

            Call InvoiceDataConnect()  'Anbindung von SERVER an GRID

            Call loadProjectTasks()    'Projekt-Bearbeitungsflow aufbereiten
        Catch ex As Exception
            MSG.showMessage(ex.Message)
        End Try
    End Sub

#Region "Überarbeitung *refresh*"


    ''' <summary>
    ''' Warns that changing the connection reloads all data, then opens the login dialog on its
    ''' second tab with the stored parameters read in. The dialog result is not evaluated here.
    ''' </summary>
    Private Sub EditDatabaseConnection()
        Dim frmSQLcon As Anmeldung
        Try
            MSG.showApplicationwMessage("Nach dem Ändern der Datenbankverbindung werden alle Daten neu eingelesen. Vergewissern Sie sich daher bitte, dass Sie alle Bearbeitungsvorgänge beendet haben.",
                                        MsgBoxStyle.Exclamation)
            frmSQLcon = New Anmeldung
            With frmSQLcon
                .UltraTabControl1.SelectedTab = .UltraTabControl1.Tabs(1)
                .readParameter()

                .ShowDialog()
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

    '   -----------------------------------------------------------
    '   Aktionen
    '   -----------------------------------------------------------
    '   Formular-Aufgaben
    Public Sub RefreshFakturaVisibleColumns()
        ' Reapplies the column layout of all three invoice grids, for example after the set of
        ' visible columns has changed.
        Try
            Me.SdsInvoiceGridA.refreshGridColumnsLayout()
            Me.SdsInvoiceGridAB.refreshGridColumnsLayout()
            Me.SdsInvoiceGridR.refreshGridColumnsLayout()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The active rows must be recorded before InvoiceDataRefresh, because the refresh replaces
    ''' each grid's data source.
    ''' </summary>
    Public Sub RefreshInvoiceData()
        Try
            ' Holde ActiveRow Position
            Me.SdsInvoiceGridR.HoldActiveRow()
            Me.SdsInvoiceGridAB.HoldActiveRow()
            Me.SdsInvoiceGridA.HoldActiveRow()

            Me.InvoiceDataRefresh()
            ' The task archive is refreshed after the invoice lists, in the same order the
            ' date-range handler uses.
            Me.TaskArchivDataRefresh()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Public Sub ProjectsHideOnReload()
        Try
            ' Switches the showProjects toolbar state button off.
            IGMisc.IGMiscModule.ToolBarStateButtenSetValue(Me.UltraToolbarsManager1.Tools("showProjects"), False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the MDI container only when Stg.FMDIForms is empty. It returns True only when a new
    ''' FMDI was created, and False when one already exists or creation threw.
    ''' </summary>
    Private Function InitilizeFMDI() As Boolean
        Try
            If Stg.FMDIForms.Count = 0 Then
                Me.frmFMDI = New FMDI
                Return True
            End If
            Return False

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return False
        End Try

    End Function

#End Region
End Class
