' Manages the side panel of the MDI main form: four selection grids (addresses, templates, texts,
' articles), their layout and styling, the address count label and a few per-user settings tied to
' controls. Hovering over a data cell in any grid stores that row in the shared field rwInfo and
' starts Timer1. Leaving the cell clears rwInfo, closes the popInfo popup and stops the timer,
' while showPopInfo builds the popup text from rwInfo according to the row's band. The trackbar
' sets Timer1's interval, and any interval of 450 or less keeps hovering from starting the timer.
' Handlers that write settings or re-run auto sizing first check isLoading, so filling controls
' while the form loads does not trigger them.
Partial Public Class FMDI
    Inherits System.Windows.Forms.Form

#Region "Sub - Design"

    ''' <summary>
    ''' Gives the four selection grids the same styling and tints the product and group panels; an
    ''' exception from any step is shown as a message and skips the remaining steps.
    ''' </summary>
    Private Sub setDesign()
        Try
            setDesignSelectionGrid(GridAdressen)
            setDesignSelectionGrid(GridVorlagen)
            setDesignSelectionGrid(GridTXB)
            setDesignSelectionGrid(GridArtikel)
            PanProdukt.BackColor = priveVio.sdsDesign.colorHellGrauLight
            PanWGP.BackColor = priveVio.sdsDesign.colorHellGrauLight
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub setDesignSelectionGrid(ByVal G As Infragistics.Win.UltraWinGrid.UltraGrid)
        Try
            ' Application styling is switched on and operating system themes are turned off, so
            ' the grid's look comes from the app style rather than from Windows.
            G.UseAppStyling = True
            G.UseOsThemes = Infragistics.Win.DefaultableBoolean.False

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try


    End Sub
#End Region

#Region "Sub - AutoFormat"

    Private Sub LinesGridArtikel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinesGridArtikel.ValueChanged
        Try
            ' The isLoading guard skips auto sizing while controls are still being filled, so the
            ' handler only reacts to changes the user makes.
            If isLoading = False Then
                setGridArtikelAutoH()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub LinesGridTXB_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinesGridTXB.ValueChanged
        Try
            If isLoading = False Then
                setGridTXBAutoH()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

    Private Sub UltraTrackBar1_ValueChanged(sender As Object, e As EventArgs) Handles UltraTrackBar1.ValueChanged
        Try

            ' While loading, the stored speed is neither relabelled nor written back, so restoring
            ' the trackbar from settings does not save it again at once.
            If isLoading = False Then
                With UltraTrackBar1
                    ' A negative value means the popup is off; from 0 the label steps from slow
                    ' through medium to fast at the 250 and 750 thresholds.
                    If .Value < 0 Then
                        LabelInfoTimer.Text = "Aus"
                    ElseIf .Value < 250 Then
                        LabelInfoTimer.Text = "Langsam"
                    ElseIf .Value > 750 Then
                        LabelInfoTimer.Text = "Schnell"
                    Else
                        LabelInfoTimer.Text = "Mittlere Geschwindigkeit"
                    End If
                    ' A higher trackbar value gives a shorter interval, for example 300 gives 1500
                    ' - 300 = 1200 ms and 800 gives 700 ms. The off case uses 400, which is below
                    ' the 450 threshold in GridListe_MouseEnterElement, so hovering never starts
                    ' the timer. Any value above 1050 also yields an interval of 450 or less.
                    If .Value < 0 Then
                        Timer1.Interval = 400
                    Else
                        Timer1.Interval = 1500 - .Value
                    End If
                    ' The raw trackbar value is stored, not the interval, so the same mapping has
                    ' to be applied again wherever the setting is restored.
                    CFG.User.InfoSpeedFMDI = .Value
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub
    Private Sub defaultCustomerOnly_CheckedChanged(sender As Object, e As EventArgs) Handles defaultCustomerOnly.CheckedChanged
        Try
            If isLoading = False Then
                ' The parameter object is read, changed and assigned back to the property, so the
                ' setter runs and the change is stored whether or not the getter returns a copy.
                ' The two handlers below use the same pattern.
                Dim param As CFG.clsFakturaEditParamater = CFG.User.FakturaEditParamater
                param.CustomerFilter = defaultCustomerOnly.Checked
                CFG.User.FakturaEditParamater = param
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub defaultExpressCustomer_CheckedChanged(sender As Object, e As EventArgs) Handles defaultExpressCustomer.CheckedChanged
        Try
            If isLoading = False Then
                Dim param As CFG.clsFakturaEditParamater = CFG.User.FakturaEditParamater
                param.ExpressCustomerActivated = defaultExpressCustomer.Checked
                CFG.User.FakturaEditParamater = param
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub defaultExpressEdit_CheckedChanged(sender As Object, e As EventArgs) Handles defaultExpressEdit.CheckedChanged
        Try
            If isLoading = False Then
                Dim param As CFG.clsFakturaEditParamater = CFG.User.FakturaEditParamater
                param.ExpressByDefault = defaultExpressEdit.Checked
                CFG.User.FakturaEditParamater = param
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#Region "Sub/Func - MDI Bereiche"

    ''' <summary>
    ''' Maps a section key to its tab: "KT" and "FT" both go to Texte, "D" to Vorlagen, "Kopf" to
    ''' Kunden and "Artikel" to Artikel. Any other key, or a control with no tabs, leaves the
    ''' selection unchanged.
    ''' </summary>
    Public Sub selectTab(ByVal key As String)
        Try
            If UltraTabControl1.Tabs.Count > 0 Then

                If key = "KT" Or key = "FT" Then
                    UltraTabControl1.Tabs("Texte").Selected = True
                ElseIf key = "D" Then
                    UltraTabControl1.Tabs("Vorlagen").Selected = True
                ElseIf key = "Kopf" Then
                    UltraTabControl1.Tabs("Kunden").Selected = True
                ElseIf key = "Artikel" Then
                    UltraTabControl1.Tabs("Artikel").Selected = True
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "MDI Bereich aktivieren")
        End Try
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Try
            ' Focuses the grid of the newly selected tab so keyboard input goes straight to it;
            ' any key other than the three listed, including Artikel, focuses GridArtikel.
            If e.Tab.Key = "Kunden" Then
                GridAdressen.Focus()
            ElseIf e.Tab.Key = "Texte" Then
                GridTXB.Focus()
            ElseIf e.Tab.Key = "Vorlagen" Then
                GridVorlagen.Focus()
            Else
                GridArtikel.Focus()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "PopUp Info"
    ''' <summary>
    ''' Builds the popup text from rwInfo, which the mouse-enter handler sets, and opens the popInfo
    ''' popup. If rwInfo is Nothing, for example because the mouse has already left the cell,
    ''' nothing is shown.
    ''' </summary>
    Private Sub showPopInfo()
        Try
            If Not rwInfo Is Nothing Then
                Dim AP As String
                With rwInfo
                    Dim rwP As Infragistics.Win.UltraWinGrid.UltraGridRow
                    ' The band key decides the layout. A band key not listed here still opens the
                    ' popup, with the label text from the last row shown.
                    Select Case rwInfo.Band.Key
                        Case "KL"
                            ' An empty Zusatz value drops its line, so the popup has three lines
                            ' instead of four: name, street, and postcode with town.
                            If .Cells("Zusatz").Value.ToString = "" Then
                                infoLabel.Text = .Cells("Bezeichnung").Value.ToString & vbCrLf &
                                    .Cells("Strasse").Value.ToString & vbCrLf &
                                    .Cells("PLZ").Value.ToString & Space(1) & .Cells("Ort").Value.ToString
                            Else
                                infoLabel.Text = .Cells("Bezeichnung").Value.ToString & vbCrLf &
                                    .Cells("Zusatz").Value.ToString & vbCrLf &
                                    .Cells("Strasse").Value.ToString & vbCrLf &
                                    .Cells("PLZ").Value.ToString & Space(1) & .Cells("Ort").Value.ToString
                            End If

                        ' A contact row holds only its KID display text, so the address lines come
                        ' from the parent row and the contact text is placed after the name and
                        ' optional Zusatz.
                        Case "AP"
                            AP = Trim(.Cells("KID").Text.ToString)
                            rwP = .ParentRow
                            If rwP.Cells("Zusatz").Value.ToString = "" Then
                                infoLabel.Text = rwP.Cells("Bezeichnung").Value.ToString & vbCrLf &
                                    AP & vbCrLf &
                                    rwP.Cells("Strasse").Value.ToString & vbCrLf &
                                    rwP.Cells("PLZ").Value.ToString & Space(1) & rwP.Cells("Ort").Value.ToString
                            Else
                                infoLabel.Text = rwP.Cells("Bezeichnung").Value.ToString & vbCrLf &
                                          rwP.Cells("Zusatz").Value.ToString & vbCrLf &
                                          AP & vbCrLf &
                                          rwP.Cells("Strasse").Value.ToString & vbCrLf &
                                          rwP.Cells("PLZ").Value.ToString & Space(1) & rwP.Cells("Ort").Value.ToString
                            End If

                        Case "Artikel"
                            Dim txt As String = .Cells("Bezeichnung").Value.ToString
                            ' The price type adds one line: a note for graduated or guide prices,
                            ' or the unit price read from VK with the euro sign appended. Any
                            ' other type adds no price line.
                            Dim keyP As typPreis = SGrid.get_Cell_Integer(rwInfo, "keyP")
                            If keyP = typPreis.Staffelpreis Then
                                txt &= vbCrLf & "Preis-Staffel!"
                            ElseIf keyP = typPreis.RichtWertTabelle Then
                                txt &= vbCrLf & "Richtwert!"
                            ElseIf keyP = typPreis.Stückpreis Then
                                txt &= vbCrLf & "Preis: " & SGrid.get_Cell_Double(rwInfo, "VK", Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, "", True) & "€"
                            End If
                            ' The minimum order line is added only when BestellMin is above zero,
                            ' but it prints the cell's raw value rather than the number read for
                            ' the check.
                            If SGrid.get_Cell_Double(rwInfo, "BestellMin", Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, "", True) > 0 Then
                                txt &= vbCrLf & "Mindestmenge: " & .Cells("BestellMin").Value.ToString
                            End If
                            infoLabel.Text = txt
                        Case "StmVorlagen"

                            If .Cells("Beschreibung").Value.ToString = "" Then
                                infoLabel.Text = .Cells("Bezeichnung").Value.ToString
                            Else
                                infoLabel.Text = .Cells("Bezeichnung").Value.ToString & vbCrLf & .Cells("Beschreibung").Value.ToString
                            End If
                    End Select
                    UltraToolbarsManager1.ShowPopup("popInfo")
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub

#Region "PopInfo Aktion"
    ''' <summary>
    ''' One handler serves all four grids. With an interval of 450 or less, which covers the
    ''' trackbar's off setting, hover info is disabled and nothing is armed.
    ''' </summary>
    Private Sub GridListe_MouseEnterElement(sender As Object, e As Infragistics.Win.UIElementEventArgs) Handles GridAdressen.MouseEnterElement, GridArtikel.MouseEnterElement, GridTXB.MouseEnterElement, GridVorlagen.MouseEnterElement

        Try
            If Timer1.Interval > 450 Then
                Dim cell As Infragistics.Win.UltraWinGrid.UltraGridCell
                cell = e.Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell))
                ' Only cells of data rows arm the timer, so hovering over header, filter or group
                ' rows leaves rwInfo unchanged.
                If Not cell Is Nothing AndAlso cell.Row.IsDataRow Then
                    rwInfo = cell.Row
                    Timer1.Enabled = True
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "UIE")
        End Try
    End Sub
    ''' <summary>
    ''' Leaving any element clears the pending row, closes an open popup and stops the timer, so a
    ''' popup never outlives the cell that triggered it.
    ''' </summary>
    Private Sub GridListe_MouseLeaveElement(sender As Object, e As Infragistics.Win.UIElementEventArgs) Handles GridAdressen.MouseLeaveElement, GridArtikel.MouseLeaveElement, GridTXB.MouseLeaveElement, GridVorlagen.MouseLeaveElement
        Try
            rwInfo = Nothing
            Dim PopControl2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = CType(Me.UltraToolbarsManager1.Tools("popInfo"), Infragistics.Win.UltraWinToolbars.PopupControlContainerTool)
            PopControl2.ClosePopup()
            Timer1.Enabled = False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#End Region

#Region "Grid Kunden"
    Private Sub GridAdressen_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles GridAdressen.AfterRowFilterChanged
        Try
            countAdressList()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    Private Sub GridAdressen_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridAdressen.DoubleClickRow
        Try
            ' A double click does nothing without an active MDI child; the child is cast to
            ' FChild, which is assumed for every MDI child here.
            If Not ActiveMdiChild Is Nothing Then

                Dim F As FChild = ActiveMdiChild
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = e.Row
                If row.IsDataRow Then
                    ' Band index 1 is the contact band and passes both RID and KID. Other rows
                    ' pass their own KLID with -1 as the second value, so the address is taken
                    ' without a contact.
                    If row.Band.Index = 1 Then
                        F.setKunde(New clsAdress(CInt(row.Cells("RID").Value), CInt(row.Cells("KID").Value)), True)
                    Else
                        F.setKunde(New clsAdress(CInt(row.Cells("KLID").Value), -1), True)
                    End If
                End If
                row = Nothing

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kundendaten einlesen")
        End Try
    End Sub

    Private Sub GridAdressen_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridAdressen.InitializeLayout
        Try
            With e.Layout

                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
                ' With more than one band, only KL and AP stay visible, with column headers shown
                ' only for KL; every other band is hidden and cell tips are turned off.
                If .Bands.Count > 1 Then
                    For i As Integer = 0 To .Bands.Count - 1
                        If .Bands(i).Key = "KL" Then
                            .Bands(i).ColHeadersVisible = True
                        ElseIf .Bands(i).Key = "AP" Then
                            .Bands(i).ColHeadersVisible = False
                        Else
                            .Bands(i).Hidden = True
                        End If
                    Next
                    .Override.TipStyleCell = Infragistics.Win.UltraWinGrid.TipStyle.Hide
                End If
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .Override.HeaderPlacement = Infragistics.Win.UltraWinGrid.HeaderPlacement.FixedOnTop
                .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
                .Override.FilterClearButtonAppearance.Image = frmL.IcoFilterClear
                .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

                With .Bands(0).Override
                    .FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
                    .FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
                End With
                ' In the top band only Bezeichnung stays visible, with a standard filter and a
                ' caption that follows the contacts button through AdressListCaption.
                For Each clm As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns
                    If clm.Key = "Bezeichnung" Then
                        SGrid.standardColFilter(clm)
                        clm.Header.Caption = AdressListCaption
                    Else
                        clm.Hidden = True

                    End If
                Next
                If .Bands.Count > 1 Then
                    .Bands(0).Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnDisplay
                    ' In the contact band only KID is shown, through comboAP as its editor. The
                    ' column is disabled, so rows can be selected and double-clicked but not
                    ' edited.
                    For Each clm As Infragistics.Win.UltraWinGrid.UltraGridColumn In e.Layout.Bands("AP").Columns
                        If clm.Key = "KID" Then
                            clm.EditorComponent = comboAP
                            clm.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled

                        Else
                            clm.Hidden = True

                        End If
                    Next
                End If
                If .Bands.Count > 1 Then
                    Dim b As Infragistics.Win.UltraWinGrid.UltraGridBand = .Bands("AP")
                    ' The existence check keeps a repeated layout initialisation from adding the
                    ' ascending, non-grouping KID sort a second time.
                    If Not b.SortedColumns.Exists("KID") Then
                        b.SortedColumns.Add("KID", False, False)
                    End If
                    b = Nothing
                End If
            End With
            ' The count is refreshed here because a new data source triggers this event, not the
            ' filter-changed event.
            countAdressList()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Layout Adressen")
        End Try

    End Sub

    Private Sub GridAdressen_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridAdressen.MouseMove
        Try
            ' A drag starts only while the left button is held, a row is active in the address
            ' grid and the active child shows the tab at index 2. The row under the pointer is
            ' passed as copy data.
            If e.Button = Windows.Forms.MouseButtons.Left Then

                With GridAdressen
                    If Not ActiveMdiChild Is Nothing And Not .ActiveRow Is Nothing Then
                        Dim F As FChild = ActiveMdiChild
                        Dim elem As Infragistics.Win.UIElement = GridAdressen.DisplayLayout.UIElement.ElementFromPoint(New Point(e.X, e.Y))
                        If Not elem Is Nothing And F.UltraTabControl1.ActiveTab.Index = 2 Then
                            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = CType(elem.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow)
                            If Not row Is Nothing Then
                                .DoDragDrop(row, DragDropEffects.Copy)
                            End If
                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Drag and Drop")
        End Try

    End Sub
    ''' <summary>
    ''' Counts the grid's top-level rows and writes a German label, for example 120 rows with 15
    ''' passing the filter give "15 von 120 Adressen", and 120 of 120 give "120 Adressen". Only
    ''' exactly 1 of 1 uses the singular, so 1 row filtered out shows "0 von 1 Adressen". An empty
    ''' grid clears the label.
    ''' </summary>
    Private Sub countAdressList()
        Try
            Dim rwC As Infragistics.Win.UltraWinGrid.RowsCollection = GridAdressen.Rows

            If rwC.Count > 0 Then
                Dim total As Integer = rwC.Count
                Dim filtered As Integer = rwC.FilteredInRowCount
                If total = 1 And filtered = 1 Then
                    LabelCountAdress.Text = "1 Adresse"
                ElseIf total = filtered Then
                    LabelCountAdress.Text = total.ToString & " Adressen"
                Else
                    LabelCountAdress.Text = filtered.ToString & " von " & total.ToString & " Adressen"
                End If
            Else
                LabelCountAdress.Text = ""
            End If
            rwC = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The row filter always requires KzAktiv to be non-zero; while the customers button is checked
    ''' it also requires KNR to be non-zero.
    ''' </summary>
    Private Sub setCustomerFilter(ByVal dv As DataView)
        Try
            Dim btn As Infragistics.Win.UltraWinToolbars.StateButtonTool =
                CType(Me.UltraToolbarsManager1.Tools("customers"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            If btn.Checked Then
                dv.RowFilter = "KzAktiv<>0 and KNR<>0"
            Else
                dv.RowFilter = "KzAktiv<>0"
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The caption depends only on the contacts button. If reading the tool fails, "-Fehler-" is
    ''' returned instead of an exception reaching the layout code.
    ''' </summary>
    Private ReadOnly Property AdressListCaption As String
        Get
            Try
                Dim btn As Infragistics.Win.UltraWinToolbars.StateButtonTool =
                    CType(Me.UltraToolbarsManager1.Tools("contacts"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                If btn.Checked Then
                    Return "Alle Adressen"
                Else
                    Return "Kundenliste"
                End If
            Catch ex As Exception
                Return "-Fehler-"
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Both switch buttons share this handler: if contacts is checked the customers tool is
    ''' checked, otherwise contacts is. Only Checked = True is set, so turning the other tool off
    ''' depends on how the toolbar tools are grouped.
    ''' </summary>
    Private Sub cmdSwitchAdress_Click(sender As Object, e As EventArgs) Handles cmdSwitch2.Click, cmdSwitch1.Click
        Try
            Dim btn As Infragistics.Win.UltraWinToolbars.StateButtonTool =
                CType(Me.UltraToolbarsManager1.Tools("contacts"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            If btn.Checked Then
                btn = CType(Me.UltraToolbarsManager1.Tools("customers"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            End If
            btn.Checked = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region


End Class
