' A dialog that totals the computed volume of the checked rows of the "Artikel" table into a
' quantity, then prices that quantity from a unit net price to give net and gross values.
' Templates bound from VolP.Templates fill in the description, unit, unit price and the UseAmount
' toggle. The OK button raises AddVolumeArticle_Clicked and then moves to the next template, so
' templates can be applied one after another. The shared state is the data set D, the calculation
' settings VolP and the current template row activeTemplate. The constructor must store D before
' Load sets the column expressions, binds the grids and runs the first calculation.
Imports Infragistics.Win.UltraWinGrid
Public Class dlgFChildVolume
    Private D As System.Data.DataSet
    ''' <summary>
    ''' Read once, when the form is created. SaveParameter changes its WeightFactor and UseCalc3 and
    ''' then publishes a new settings object to CFG.Globale.VolumeCalculation.
    ''' </summary>
    Private VolP As sdsConfiguration.ParameterVolumeCalculation = CFG.Globale.VolumeCalculation
    ''' <summary>
    ''' The template row whose values are in the price fields; Nothing means none is selected. cmdOK
    ''' only moves to the next template while it is set, and deleting template rows resets it.
    ''' </summary>
    Private activeTemplate As UltraGridRow = Nothing
    ''' <summary>
    ''' Set only while LabelValue_Click changes the Netto/Brutto toolbar states. It keeps a
    ''' ToolClick raised during that change from calling ToggleBN a second time and undoing the
    ''' switch.
    ''' </summary>
    Private DisableBN As Boolean = False

    Public Sub New(ByVal e As System.Data.DataSet)
        InitializeComponent()
        Try
            ' D must hold an "Artikel" table with the columns vol, volsum and keyuse. A "Position"
            ' table is optional, and its presence alone turns on chaptered mode.
            D = e
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub dlgFChildWeight_Load(ByVal sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            'Tabellen spalte berichtigen
            With D.Tables("Artikel")
                ' The expression text from VolP replaces the computed columns before the grids are
                ' bound, so the volumes shown follow the current settings.
                .Columns("vol").Expression = VolP.ToColumnExression()
                .Columns("volsum").Expression = VolP.ToColumnExressionTotal()
            End With
            'Nachbesserung Sub 
            If IsChaptered Then
                ' In chaptered mode the Position rows are the root band and the articles appear as
                ' child rows. The rows are expanded, and the dialog grows by 50 pixels in each
                ' direction to make room for the extra level.
                UltraGrid1.DataSource = D.Tables("Position")
                UltraGrid1.Rows.ExpandAll(False)
                Me.Size = New System.Drawing.Size(Me.Size.Width + 50, Me.Size.Height + 50)
            Else
                UltraGrid1.DataSource = D.Tables("Artikel")
            End If
            'default Values
            MWST.Value = CFG.Globale.MWST
            ' The factor is shown multiplied by 1000; for example, a WeightFactor of 0.2 shows as
            ' 200. SaveParameter divides by 1000 again when it stores the value.
            cfgFaktor.Value = VolP.WeightFactor * (1000)
            cfgUseDiv3.Checked = VolP.UseCalc3
            'Templates
            UltraGrid2.DataSource = VolP.Templates
            ' TemplatesMoveFirst already recalculates when a template exists. The explicit
            ' GetVolumeData also fills the totals when the template list is empty.
            TemplatesMoveFirst()
            GetVolumeData()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub SaveParameter()
        Try
            'Berechnung neu
            If cfgFaktor.Value <> (VolP.WeightFactor * 1000) Or cfgUseDiv3.Checked <> VolP.UseCalc3 Then
                VolP.UseCalc3 = cfgUseDiv3.Checked
                VolP.WeightFactor = cfgFaktor.Value / 1000
                With D.Tables("Artikel")
                    .Columns("vol").Expression = VolP.ToColumnExression()
                    .Columns("volsum").Expression = VolP.ToColumnExressionTotal()
                End With
            End If
            'recalc
            GetVolumeData()
            UltraGrid1.Refresh()
            'conf
            Dim n As New sdsConfiguration.ParameterVolumeCalculation
            n.Templates = CType(UltraGrid2.DataSource, System.Data.DataTable)
            n.WeightFactor = VolP.WeightFactor
            n.UseCalc3 = VolP.UseCalc3
            CFG.Globale.VolumeCalculation = n
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub TemplatesMoveFirst()
        Try
            With UltraGrid2
                ' With no template rows, activeTemplate and the price fields are left as they are.
                If .Rows.Count > 0 Then
                    activeTemplate = .Rows(0)
                    GetTemplateData()
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub TemplatesMoveNext()
        Try
            ' After the last template this wraps to the first. Exceptions here are ignored without
            ' a message.
            If activeTemplate.HasNextSibling Then
                activeTemplate = activeTemplate.GetSibling(SiblingRow.Next)
                GetTemplateData()
            Else
                TemplatesMoveFirst()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GetTemplateData()
        Try
            If Not IsNothing(activeTemplate) Then
                With activeTemplate
                    ' The template must have the columns Anzahl, Bezeichnung, M and Preis. CBool
                    ' on a DBNull value throws, and that is reported by the MsgBox below.
                    GetStateButtonTool(UltraToolbarsManager1, "UseAmount").Checked = CBool(.Cells("Anzahl").Value)
                    Bezeichnung.Text = .Cells("Bezeichnung").Value.ToString
                    MEinheit.Text = .Cells("M").Value.ToString
                    ' The unit price is set before GetVolumeData, so Netto and Brutto are computed
                    ' with the template's price.
                    pStückNetto.Value = .Cells("Preis").Value
                    GetVolumeData()
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UltraToolbarsManager2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Try
            If e.Tool.Key = "add" Then
                ' "add" appends a template row. "save" commits pending edits, which raises
                ' AfterRowUpdate and so SaveParameter.
                UltraGrid2.DisplayLayout.Bands(0).AddNew()
            ElseIf e.Tool.Key = "save" Then
                UltraGrid2.UpdateData()
            ElseIf e.Tool.Key = "select" Then
                With New GridActiveEditRow(UltraGrid2)
                    ' "select" takes the row found by GridActiveEditRow when there is one, loads
                    ' it and moves focus to OK.
                    If Not .IsEmpy Then
                        activeTemplate = .EditRow
                        GetTemplateData()
                        cmdOK.Focus()
                    End If
                End With

            ElseIf e.Tool.Key = "del" Then
                ' A deletion raises AfterRowsDeleted, which saves the reduced template list and
                ' clears the current template.
                UltraGrid2.PerformAction(UltraGridAction.DeleteRows)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdCFG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCFG.Click
        Try
            SaveParameter()
            cmdOK.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid2_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid2.AfterRowsDeleted
        Try
            SaveParameter()
            ' Cleared because the current row may be among those deleted. The next template tool
            ' click then starts again at the first row.
            activeTemplate = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid2_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid2.AfterRowUpdate
        Try
            SaveParameter()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid2_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid2.DoubleClickRow
        Try
            activeTemplate = e.Row
            GetTemplateData()
            cmdOK.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
        Try
            Dim col As UltraGridColumn
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            For Each col In e.Layout.Bands(0).Columns
                ' Anzahl defaults to False, so new templates hold a boolean that GetTemplateData
                ' can pass to CBool.
                If col.Key = "Anzahl" Then
                    col.Style = ColumnStyle.CheckBox
                    col.DefaultCellValue = False
                    col.MaxWidth = 65
                    col.Header.ToolTipText = "Menge übernehmen - oder als '1 Stück' übernehmen"
                ElseIf col.Key = "M" Then
                    col.Header.Caption = "ME"
                    col.Header.ToolTipText = "Mengeneinheit"
                    col.Width = 40
                ElseIf col.Key = "Bezeichnung" Then
                    col.Nullable = CType(0, Infragistics.Win.UltraWinGrid.Nullable)
                    col.DefaultCellValue = "Artikelbezeichnung"
                    col.Width = 120
                ElseIf col.Key = "Preis" Then
                    standardCellFormat(col, True)
                    col.Width = 55
                    col.Header.ToolTipText = "Netto-Einzelpreis"
                    col.Nullable = CType(4, Infragistics.Win.UltraWinGrid.Nullable)
                    col.DefaultCellValue = 0
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GetVolumeData()
        Try
            ' The sum covers only rows whose keyuse is non-zero. When no row matches, Compute
            ' returns DBNull, IsNumeric is false and every field keeps its previous value.
            Dim vol As Object = D.Tables("Artikel").Compute("sum(volsum)", "keyuse<>0")
            If IsNumeric(vol) Then
                ' Example: checked rows with volsum 1.234 and 2.5 give an Anzahl of 3.73. With a
                ' unit price of 10, Netto becomes 37.3, and Brutto comes from calcNettoBrutto
                ' using MWST and that Netto with 2 as the last argument.
                Anzahl.Value = Math.Round(D.Tables("Artikel").Compute("sum(volsum)", "keyuse<>0"), 2)
                Netto.Value = pStückNetto.Value * Anzahl.Value
                Brutto.Value = calcNettoBrutto(MWST.Value, Netto.Value, 2)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub Anzahl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Anzahl.ValueChanged
        Try
            ' Each ValueChanged handler reacts only while its editor is in edit mode. Values set
            ' in code, as GetVolumeData does, therefore do not start another round of
            ' recalculation. A quantity the user types is replaced by the computed sum whenever
            ' that sum is numeric.
            If Anzahl.IsInEditMode Then
                GetVolumeData()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub Netto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Netto.ValueChanged
        Try
            If Netto.IsInEditMode Then
                ' When Anzahl is zero, the unit price equals the whole net value, which avoids
                ' dividing by zero. Otherwise, for example, a Netto of 50 with an Anzahl of 4
                ' gives a unit price of 12.5.
                If Anzahl.Value = 0 Then
                    pStückNetto.Value = Netto.Value
                    Brutto.Value = calcNettoBrutto(MWST.Value, Netto.Value, 2)
                Else
                    pStückNetto.Value = Math.Round(Netto.Value / Anzahl.Value, 2)
                    Brutto.Value = calcNettoBrutto(MWST.Value, Netto.Value, 2)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub MWST_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MWST.ValueChanged
        Try
            If MWST.IsInEditMode Then
                GetVolumeData()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub pStückNetto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pStückNetto.ValueChanged
        Try
            If pStückNetto.IsInEditMode Then
                GetVolumeData()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub Brutto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Brutto.ValueChanged
        Try
            If Brutto.IsInEditMode Then
                ' This works in the other direction: Netto is derived from the gross value typed
                ' in, and then the unit price is derived as in Netto_ValueChanged.
                Netto.Value = calcBruttoNetto(MWST.Value, Brutto.Value, 2)
                If Anzahl.Value = 0 Then
                    pStückNetto.Value = Netto.Value
                Else
                    pStückNetto.Value = Math.Round(Netto.Value / Anzahl.Value, 2)
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            ' Committing an article row, for example after toggling keyuse, recalculates the
            ' quantity and prices.
            GetVolumeData()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        Try
            ' Every row deletion in the article grid is cancelled, so this dialog cannot remove
            ' rows from the data set.
            e.Cancel = True
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            e.Layout.ColScrollRegions(0).SizingMode = CType(0, Infragistics.Win.UltraWinGrid.SizingMode)
            With e.Layout.Override
                .CellClickAction = CellClickAction.EditAndSelectText
                .RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
            End With
            ' In chaptered mode, band 0 is Position and band 1 is Artikel. Band 1 exists only when
            ' the data set relates the two tables.
            If IsChaptered Then
                Call LayoutPosition(e.Layout.Bands(0))
                Call LayoutArticles(e.Layout.Bands(1))
            Else
                Call LayoutArticles(e.Layout.Bands(0))
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub LayoutArticles(ByVal B As UltraGridBand)
        Try
            ' Only the columns named here stay visible; every other column is hidden. vol is shown
            ' as "Stück" and volsum as "Gesamt".
            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In B.Columns
                If col.Key = "Bezeichnung" Then
                    standardCellFormat(col, True)
                    col.Width = 200
                    col.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
                ElseIf col.Key = "vol" Then
                    standardCellFormat(col, True)
                    col.Header.Caption = "Stück"
                    col.Width = 75
                    With col.CellAppearance
                        .BackColor = Color.LightCyan
                        .ForeColor = Color.Black
                    End With
                ElseIf col.Key = "volsum" Then
                    standardCellFormat(col, True)
                    col.Header.Caption = "Gesamt"
                    col.Width = 75
                    With col.CellAppearance
                        .BackColor = Color.LightCyan
                        .ForeColor = Color.Black
                    End With
                ElseIf col.Key = "Dicke" Then
                    col.Header.ToolTipText = "Dicke in mm"
                    col.Width = 50
                    col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                ElseIf col.Key = "Anzahl" Or col.Key = "Breite" Or col.Key = "Höhe" Then
                    standardCellFormat(col, True)
                    col.Width = 75
                ElseIf col.Key = "keyuse" Then
                    ' keyuse is the column that GetVolumeData filters on. Ticking it and
                    ' committing the row changes the total.
                    col.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
                    col.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
                    col.Header.Caption = "OK"
                    col.Header.ToolTipText = "Artikelposition anrechnen"
                    col.Width = 50
                Else
                    col.Hidden = True
                End If
            Next
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub LayoutPosition(ByVal B As UltraGridBand)
        Try
            ' Chapter rows show only their number and title, without column headers.
            B.ColHeadersVisible = False
            B.Override.ExpansionIndicator = CType(3, ShowExpansionIndicator)
            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In B.Columns
                If col.Key = "Nr" Then
                    col.Width = 40
                    col.Header.Caption = "Nr."
                ElseIf col.Key = "Bezeichnung" Then
                    col.Header.Caption = "Kapitel"
                Else
                    col.Hidden = True
                End If
            Next
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private ReadOnly Property IsChaptered() As Boolean
        Get
            Try
                ' Evaluated again on each use. It is false when there is no "Position" table, and
                ' also after an error.
                Return D.Tables.Contains("Position")
            Catch ex As Exception
                MsgBox(ex.Message)
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Raised by the OK button with the dialog itself as sender.
    ''' </summary>
    Public Event AddVolumeArticle_Clicked(sender As dlgFChildVolume, e As System.EventArgs)

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try

            ' The event is raised before moving on, so its handlers see the values of the current
            ' template. After that, the next template is loaded, wrapping to the first.
            RaiseEvent AddVolumeArticle_Clicked(Me, New System.EventArgs)
            If Not IsNothing(activeTemplate) Then
                TemplatesMoveNext()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub ToggleBN()
        Try
            ' Netto and Brutto share one place, and exactly one of them is visible. The label
            ' names the one that is showing.
            If Netto.Visible Then
                Netto.Visible = False
                Brutto.Visible = True
                LabelValue.Text = "Brutto:"
            Else
                Netto.Visible = True
                Brutto.Visible = False
                LabelValue.Text = "Netto:"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LabelValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelValue.Click
        Try
            DisableBN = True
            ToggleBN()
            ' Sets the two toolbar state buttons to match the field that is now visible.
            If Netto.Visible Then
                GetStateButtonTool(UltraToolbarsManager1, "Brutto").Checked = False
                GetStateButtonTool(UltraToolbarsManager1, "Netto").Checked = True
            Else
                GetStateButtonTool(UltraToolbarsManager1, "Netto").Checked = False
                GetStateButtonTool(UltraToolbarsManager1, "Brutto").Checked = True
            End If
            DisableBN = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles UltraToolbarsManager1.BeforeToolDropdown
        Try
            ' Before the calculation popup opens, its fields are reloaded from VolP, which drops
            ' edits that were never saved.
            If e.Tool.Key = "popBerechnung" Then
                cfgFaktor.Value = VolP.WeightFactor * (1000)
                cfgUseDiv3.Checked = VolP.UseCalc3
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.SharedProps.Category = "BN" Then
                If DisableBN = False Then
                    ToggleBN()
                End If
            ElseIf e.Tool.Key = "popVorlagen" Then
                Dim p As New System.Drawing.Point(0, 0)
                ' The templates popup opens at the screen position of Panel4's top-left corner.
                UltraPopupControlContainer1.Show(Panel4.PointToScreen(p))
            ElseIf e.Tool.SharedProps.Category = "tmpl" Then
                With UltraGrid2
                    ' With more than one template, "next" and the other tmpl tool move through the
                    ' list with wraparound. With exactly one, it is only selected when none is
                    ' active; with none, nothing happens.
                    If .Rows.Count > 1 Then
                        If IsNothing(activeTemplate) Then
                            TemplatesMoveFirst()
                        ElseIf e.Tool.Key = "next" Then
                            TemplatesMoveNext()
                        Else
                            ' Moving back from the first template wraps to the last row.
                            If activeTemplate.HasPrevSibling Then
                                activeTemplate = activeTemplate.GetSibling(SiblingRow.Previous)
                                GetTemplateData()
                            Else
                                activeTemplate = .Rows(.Rows.Count - 1)
                                GetTemplateData()
                            End If
                        End If
                    ElseIf .Rows.Count = 1 Then
                        If IsNothing(activeTemplate) Then TemplatesMoveFirst()
                    End If
                End With
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
