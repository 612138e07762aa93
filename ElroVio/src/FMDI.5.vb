' Sets up and drives the main editing window that hosts FChild forms. The load handler fills the
' product-group combo, the info timer interval, the default checkboxes, the dock width and the
' address, text-block and template grids from the shared dataset and user settings. While it runs,
' isLoading is set so that toolbar clicks skip refreshing the customer filter. Later, toolbar
' clicks either reapply that filter or close the form, and activating a child brings its selected
' tab and ribbon forward.
Imports CFG = ElroVio.Configuration
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinDock

Partial Public Class FMDI
    Inherits System.Windows.Forms.Form

    Private Sub FMDI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            isLoading = True

            If CFG.Globale.ProgrammTyp = CFG.clsConfiguration.typAnwendung.FakturaGlas Then
                ' Only the FakturaGlas program type routes product combo changes to the grid
                ' product handler.
                AddHandler ComboProdukt.ValueChanged, AddressOf GridElmeliaProdukt_ValueChanged
            End If


            'MDIParent in List aufnehmen
            FMDIForms.Add(Me)
            setDesign()

            With ComboWGP
                .DataSource = cdPreislisten.viewMergedWarengruppen(False)
                .DisplayMember = "Warengruppe"
                .ValueMember = "id"

                If .Rows.Count > 0 Then

                    ' The stored start ID is used only if a price list with that ID still exists;
                    ' otherwise the combo falls back to its first row.
                    If cdPreislisten.checkPreislistenExistsID(CFG.User.FakturaEditParamater.StartPriceListID) = True Then
                        .Value = CFG.User.FakturaEditParamater.StartPriceListID
                    Else
                        .PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.FirstRow)
                    End If
                End If
            End With

            ' A positive speed shortens the interval, so a value of 300 gives 1500 - 300 = 1200
            ' ms.
            With UltraTrackBar1
                ' Den Wert der Infogeschwindigkeit
                .Value = CFG.User.InfoSpeedFMDI

                ' Einen kleinen Wert für das Intervall setzen, 
                ' wenn die Geschwindigkeit negative ist,
                ' zur Sicherheit
                If .Value < 0 Then
                    Timer1.Interval = 400

                Else
                    Timer1.Interval = 1500 - .Value
                End If
            End With

            With CFG.User.FakturaEditParamater
                defaultCustomerOnly.Checked = .CustomerFilter
                defaultExpressCustomer.Checked = .ExpressCustomerActivated
                defaultExpressEdit.Checked = .ExpressByDefault
            End With

            If CFG.User.FakturaEditParamater.CustomerFilter = True Then
                Dim AButtonTool As StateButtonTool = CType(UltraToolbarsManager1.Tools("customers"), StateButtonTool)
                AButtonTool.Checked = True
            End If

            ' The whole dock group holding the tab control takes its width from the client
            ' configuration while keeping the pane's current height.
            Dim adressPane As DockableControlPane = UltraDockManager1.PaneFromControl(UltraTabControl1)
            Dim dockableGroupPane As DockableGroupPane = adressPane.Parent
            dockableGroupPane.Size = New Size(CFG.Client.dockingWidthFMDI, adressPane.Size.Height)


            With comboAP
                ' The combo binds straight to the table, so the filtered and sorted view below
                ' does not change its rows.
                .DataSource = Stg.cdFaktura.DataSet1.Tables(tableNames.KL)
                .DisplayMember = "Bezeichnung"
                .ValueMember = "KLID"
            End With

            ' The customer filter is applied to this view before sorting. The toolbar handler
            ' later reapplies it to this same view through the grid's DataSource.
            Dim AdresssView As New DataView(cdFaktura.DataSet1.Tables(tableNames.KL))
            setCustomerFilter(AdresssView)
            AdresssView.Sort = "Bezeichnung"
            Fkts.lockDataview(AdresssView)
            GridAdressen.DataSource = AdresssView


            ' The text-block and template grids each get their own view of the same table, split
            ' by different filter columns.
            Dim TextbausteinView As New DataView(cdFaktura.DataSet1.Tables(tableNames.StmVorlagen))
            TextbausteinView.RowFilter = "Typ=4"
            TextbausteinView.Sort = "Bezeichnung"
            Fkts.lockDataview(TextbausteinView)
            GridTXB.DataSource = TextbausteinView


            Dim VorlagenView As New DataView(cdFaktura.DataSet1.Tables(tableNames.StmVorlagen))
            VorlagenView.RowFilter = "TypCopy=2"
            VorlagenView.Sort = "Bezeichnung"
            Fkts.lockDataview(VorlagenView)
            GridVorlagen.DataSource = VorlagenView

            isLoading = False

        Catch ex As Exception
            sdsMessage(ex.Message, , "Bearbeitungs-Grundformular laden")
        End Try

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick( _
    ByVal sender As Object, _
    ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
    Handles UltraToolbarsManager1.ToolClick

        Try


            ' Any tool in the contact category refreshes the address list, while the End key
            ' closes the form.
            If e.Tool.SharedProps.Category = "contact" Then

                If Not isLoading Then
                    ' The cast expects the DataView assigned during load. The header caption and
                    ' count are refreshed because the filter changes which addresses are shown.
                    setCustomerFilter(CType(GridAdressen.DataSource, DataView))
                    GridAdressen.DisplayLayout.Bands(0).Columns("Bezeichnung").Header.Caption = AdressListCaption
                    countAdressList()
                End If

            ElseIf e.Tool.Key = "End" Then
                Me.Close()

            End If


        Catch ex As Exception
            sdsMessage(ex.Message, , "Toolbar Parent")

        End Try
    End Sub

    Private Sub Timer1_Tick( _
    ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles Timer1.Tick

        Try

            ' The timer is disabled only after the popup has been shown, so the info appears once
            ' per start.
            showPopInfo()
            Timer1.Enabled = False

        Catch ex As Exception
            sdsMessage(ex.Message)

        End Try

    End Sub

    Private Sub FMDI_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate

        Try

            If ActiveMdiChild Is Nothing = False Then
                ' The cast assumes every MDI child is an FChild; any other child type throws and
                ' is reported through the catch.
                Dim A_FChild As FChild = CType(ActiveMdiChild, FChild)

                ' The selected tab is synced only when the child has tabs, so SelectedTab is not
                ' read on an empty tab control.
                If A_FChild.UltraTabControl1.Tabs.Count > 0 Then
                    selectTab(A_FChild.UltraTabControl1.SelectedTab.Key)
                End If

                A_FChild.activateRibbon()
            End If

        Catch ex As Exception
            sdsMessage(ex.Message)

        End Try

    End Sub

    Private Sub LabelCountAdress_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelCountAdress.Click
        Try
            ' Clicking the address-count label resizes the form with the demo size helper.
            Fkts.DemoFormSize(Me)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

End Class
