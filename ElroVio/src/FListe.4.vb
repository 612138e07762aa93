' Wires the main list form's toolbar and menu buttons to the rest of the program and adjusts the
' form's look and features at startup. Most handlers open a module through openForm, a modal
' dialog owned by this form, or a modeless window, and each catches its own exceptions and reports
' them via sdsMessage so a failing click never leaves the event handler. setDesign and setToolTip
' set captions, images and tooltips. ExecuteFeatureSettings hides, disables or moves controls
' depending on the program type and the Stg.AppFeatures flags. The refresh handler reloads invoice
' and task archive data after each invoice grid has had HoldActiveRow called.
Imports SDSLC.v11.NetLicenseCheck
Imports TXTextControl
Imports ElroVio.CFG
Partial Public Class FListe
    Inherits System.Windows.Forms.Form

    Private Sub Test()
        Try
        Catch ex As Exception
            MSG.showMessage(ex.Message)
        End Try
    End Sub
#Region "ToolBar-Events"

#Region "System"
    'Datenbank-Connection bearbeiten / testen
    Private Sub cmdDataBase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDataBase.Click
        Try
            ' The form takes focus first, and only then does EditDatabaseConnection run.
            Me.Focus()
            EditDatabaseConnection()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInfo.Click
        Try
            ' ShowDialog with Me as owner blocks this form until the about dialog is closed.
            Dim dlg As New dlgAbout()
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdACTV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdACTV.Click
        Try
            ElroVio.MyStartOperations.modActivation.showActivation(String.Empty)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Try
            ' HoldActiveRow is called on all three invoice grids before the reload, so whatever it
            ' records reflects the rows that were active before the data changes; calling it after
            ' InvoiceDataRefresh would capture the state after the reload instead.
            Me.SdsInvoiceGridR.HoldActiveRow()
            Me.SdsInvoiceGridAB.HoldActiveRow()
            Me.SdsInvoiceGridA.HoldActiveRow()
            InvoiceDataRefresh()
            ' This call shares one Try with the invoice refresh, so if InvoiceDataRefresh throws,
            ' the task archive is not reloaded and only the message is shown.
            TaskArchivDataRefresh()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdDatabaseBackup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDatabaseBackup.Click
        Try
            ' The typInf value given to the constructor selects which system function the shared
            ' dlgSystem dialog performs.
            Dim dlg As New dlgSystem(dlgSystem.typInf.SicherungMsSQL)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Datenlisten"
    Private Sub cmdAdressen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdressen.Click
        Try
            ' Most module buttons in this file use the same pattern: openForm receives a
            ' typProgrammModul value, and the form it opens is chosen from that value.
            openForm(typProgrammModul.Adressen)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

    End Sub
    Private Sub cmdListOP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdListOP.Click
        Try
            openForm(typProgrammModul.StatistikeOPL)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdStatistik_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStatistik.Click
        Try
            openForm(typProgrammModul.Statistik)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdPreisInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPreisInfo.Click
        Try
            ' InitilizeFMDI has to run before frmFMDI is shown and before it becomes the child's
            ' MdiParent below.
            Call InitilizeFMDI()
            frmFMDI.Show()

            ' The child is built with typFaktura.Preisinfo and a caption; activateRibbon is called
            ' only after Show, once the child is parented and visible.
            Dim ChildForm1 = New FChild(typFaktura.Preisinfo, "Preisinfo")
            ChildForm1.MdiParent = frmFMDI
            ChildForm1.Show()

            ChildForm1.activateRibbon()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdRechner_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRechner.Click
        Try
            openForm(typProgrammModul.Rechner)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "System"
    Private Sub cmdDruckvorlagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDruckvorlagen.Click
        Try
            openForm(typProgrammModul.Druckvorlagen)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Kommunikation"
    Private Sub cmdKasse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKasse.Click
        Try
            openForm(typProgrammModul.Kasse)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdSerienbrief_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSerienbrief.Click
        Try
            ' A new modeless mail merge form is created on every click, so repeated clicks open
            ' several independent instances.
            Dim frm As New frmMailMerge
            frm.Show()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdLabelPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLabelPrint.Click
        Try
            Dim frm As New frmLabelPrint
            ' setNoData is applied before Show, so the label print form first appears in that
            ' state.
            frm.setNoData()
            frm.Show()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdZV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZV.Click
        Try
            openForm(typProgrammModul.Zahlungsverkehr)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdEMail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEMail.Click
        Try
            openForm(typProgrammModul.EMail)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdTextEditor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTextEditor.Click
        Try
            TextDocumentNew()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Versand"
    Private Sub cmdMW_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMW.Click
        Try
            openForm(typProgrammModul.Mahnwesen)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region
    Private Sub cmdArtikel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdArtikel.Click
        Try
            openForm(typProgrammModul.Artikelverwaltung)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdListRAB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdListRAB.Click
        Try
            openForm(typProgrammModul.StatistikRAB)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cmdFiskal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFiskal.Click
        Try
            Dim fm As frmExportFinance = Nothing

            ' GetApplicationForm looks for an open frmExportFinance. If one is found, it is
            ' maximized and brought to the front instead of opening a second copy; otherwise a new
            ' instance is created and shown. Unlike the mail merge button, this keeps the export
            ' form to a single open instance when the lookup finds one.
            Dim GetAppFrmEA As Stg.GetApplicationFormEventArgs = Stg.GetApplicationForm(GetType(frmExportFinance))
            If GetAppFrmEA.IsValid Then
                fm = DirectCast(GetAppFrmEA.Value, frmExportFinance)
                fm.WindowState = FormWindowState.Maximized
                fm.BringToFront()
            Else
                fm = New frmExportFinance()
                fm.Show()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Konfig"
    Private Sub cfgAdressen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfgAdressen.Click
        Try
            ' The typEinstellungen value passed to the constructor selects which settings area the
            ' shared dlgEinstellungen opens; the other cfg handlers below differ only in this
            ' value.
            Dim dlg As New dlgEinstellungen(typEinstellungen.Adressen)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cfgZVMW_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfgZVMW.Click
        Try
            Dim dlg As New dlgEinstellungen(typEinstellungen.Zahlungsgverkehr)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cfgPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfgPrint.Click
        Try
            Dim dlg As New dlgEinstellungen(typEinstellungen.Druck)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cfgFaktura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfgFaktura.Click
        Try
            Dim dlg As New dlgEinstellungen(typEinstellungen.Beleg)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cfgAllgemein_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfgAllgemein.Click
        Try
            Dim dlg As New dlgEinstellungen(typEinstellungen.Allgemein)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cfgGlasPreis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfgGlasPreis.Click
        Try
            Dim dlg As New dlgEinstellungen(typEinstellungen.Glaser)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cfgStartwerte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfgStartwerte.Click
        Try
            Dim dlg As New dlgConfID
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub cfgAppDataDIR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfgAppDataDIR.Click
        Try
            ' dlgDataDIR receives True as its constructor argument and is shown modally with this
            ' form as owner.
            Dim dlg As New dlgDataDIR(True)
            dlg.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Stamm"
    Private Sub stmZZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stmZZ.Click
        Try
            ' frmStamm is one master data form; the typStamm value selects which list it edits.
            ' Every stm handler shows it modally, so this form waits until the list is closed.
            Dim frm As New frmStamm(typStamm.Zahlungsgziele)
            frm.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub stmSK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stmSK.Click
        Try
            Dim frm As New frmStamm(typStamm.Sachkonten)
            frm.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub stmMW_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stmMW.Click
        Try
            Dim frm As New frmStamm(typStamm.Mahnverfahren)
            frm.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub stmMWST_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stmMWST.Click
        Try
            Dim frm As New frmStamm(typStamm.MWST)
            frm.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub stmKat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stmKat.Click
        Try
            Dim frm As New frmStamm(typStamm.KategorieA)
            frm.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub stmTitel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stmTitel.Click
        Try
            Dim frm As New frmStamm(typStamm.Titel)
            frm.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub stmAnrede_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stmAnrede.Click
        Try
            Dim frm As New frmStamm(typStamm.Anrede)
            frm.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub stmContactStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stmContactStatus.Click
        Try
            Dim frm As New frmStamm(typStamm.ContactStatus)
            frm.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub stmBank_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stmBank.Click
        Try
            Dim frm As New frmStamm(typStamm.Bank)
            frm.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub StmCostCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StmCostCenter.Click
        Try
            Dim frm As New frmStamm(typStamm.CostCenter)
            frm.ShowDialog(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Formular-Design"
    ''' <summary>
    ''' Applies the runtime appearance: the tooltip title comes from the application product name,
    ''' the date range navigator image from the user configuration, and toolbar customization by the
    ''' user is turned off.
    ''' </summary>
    Private Sub setDesign()
        Try
            Me.UltraToolTipManager1.ToolTipTitle = Application.ProductName
            Me.SdsDateRangeEditor1.CMDButtonNavImage = CFG.User.DateRangeEditorNavigatorImage
            With Me.UltraToolbarsManager1
                .RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
            End With

            ' The task list template's own design is applied before its grid caption is set.
            Call Me.TemplateTaskListProjects.setdesign()
            Me.TemplateTaskListProjects.UltraGridTasks.Text = "Schriftverkehr"

            Me.SdsDateRangeEditor1.setDesign()

            ' vbNewLine splits each button caption over two lines.
            Me.cmdMW.Text = "Zahlungsvefolgung" + vbNewLine + "Mahnwesen"
            Me.cmdStatistik.Text = "Statistiken" + vbNewLine + "Berichte"
            Me.cmdDruckvorlagen.Text = "Druckvorlagen" + vbNewLine + "Textbausteine"
        Catch ex As Exception
            ' Design errors are shown with MSG.showMessage and a fixed caption rather than
            ' sdsMessage, so they can be told apart from toolbar errors.
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, "Formular-Design")
        End Try
    End Sub
    ''' <summary>
    ''' Builds an UltraToolTipInfo for the given control and registers it with the form's tooltip
    ''' manager. The title is set only when strH is not empty. The image defaults to Info; for
    ''' example, setToolTip(ctl, "Text") gives a tooltip with the Info image and no title of its
    ''' own.
    ''' </summary>
    Private Sub setToolTip(ByVal Cnt As Control, ByVal strT As String, Optional ByVal strH As String = "", Optional ByVal img As Infragistics.Win.ToolTipImage = Infragistics.Win.ToolTipImage.Info)
        Try
            Dim ttinfo As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            With ttinfo
                .ToolTipText = strT
                .ToolTipImage = img
                If strH <> "" Then .ToolTipTitle = strH
                Me.UltraToolTipManager1.SetUltraToolTip(Cnt, ttinfo)
            End With
        Catch ex As Exception
            MSG.showMessage(ex.Message, MsgBoxStyle.OkOnly, "ToolTip")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Returns the first image of Images16. If that lookup fails, the error is shown and Nothing is
    ''' returned, so callers must handle a missing image.
    ''' </summary>
    Public ReadOnly Property IcoFilterClear() As Image
        Get
            Try
                Return Me.Images16.Images(0)
            Catch ex As Exception
                MSG.showMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Turns off optional functions according to the license feature flags. Everything is skipped
    ''' when the program type is FakturaGlas, and also for a test version, so in those cases all
    ''' controls stay as they were designed. Because every step shares one Try, an exception in any
    ''' step skips the remaining adjustments.
    ''' </summary>
    Private Sub ExecuteFeatureSettings()
        Try
            ' Funktionalitäten einstellen
            If CFG.Globale.ProgrammTyp <> clsConfiguration.typAnwendung.FakturaGlas Then
                ' The glass price settings are hidden for every program type other than
                ' FakturaGlas, whether or not it is a test version.
                Me.cfgGlasPreis.Visible = False

                With Stg.AppFeatures
                    If Not .IsTestVersion Then

                        ' The projects checkbox and the showProjects toolbar tool both follow the
                        ' same Projects flag, so they are enabled together or disabled together.
                        Me.UltraCheckProjects.Enabled = .Projects
                        Me.UltraToolbarsManager1.Tools("showProjects").SharedProps.Visible = .Projects

                        If Not .OfferProcessing Then
                            ' Without offer processing, the grid for R is taken out of its tile
                            ' and placed on tab R's page, where it fills the page, and that tab is
                            ' selected. UltraTilePanel1 is hidden at the same time. Removing the
                            ' grid first means the tile no longer lists it before the tab page
                            ' adopts it.
                            Me.UltraTileR.Controls.Remove(SdsInvoiceGridR)
                            Me.UltraTilePanel1.Visible = False
                            Me.UltraTabData.Tabs("R").TabPage.Controls.Add(Me.SdsInvoiceGridR)
                            Me.SdsInvoiceGridR.Dock = DockStyle.Fill
                            Me.UltraTabData.Tabs("R").Selected = True
                        End If

                        If Not .CashJournal Then
                            ' Both the button and the Kasse toolbar tool are disabled, so the cash
                            ' journal cannot be opened from either place.
                            Me.cmdKasse.Enabled = False
                            Me.UltraToolbarsManager1.Tools("Kasse").SharedProps.Enabled = False
                        End If

                        If Not .EMail Then
                            Me.cmdEMail.Enabled = False
                            Me.UltraToolbarsManager1.Tools("Mailing").SharedProps.Enabled = False
                        End If

                        ' Without correspondence, tile T is hidden rather than disabled.
                        If Not .Correspondence Then Me.UltraTileT.Hide()

                        If Not .Marketing Then
                            ' Serial letter, label printing and the MailMerge toolbar tool all
                            ' depend on the Marketing flag and are disabled together.
                            Me.cmdSerienbrief.Enabled = False
                            Me.cmdLabelPrint.Enabled = False
                            Me.UltraToolbarsManager1.Tools("MailMerge").SharedProps.Enabled = False
                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
End Class
