' Shows the staggered sale prices of one article in an Infragistics grid, lets the user edit them
' and writes each change back through the clsDataArtikelliste instance it is given.
' loadPricingData must run first: it stores the data object, article id and MWST in fields that
' the grid's event handlers read later, binds the grid to the view from viewPreisstaffel and fills
' VKB from Preis. Editing Preis or VKB recomputes the other column, each committed or deleted row
' calls speichernPreisStaffel, and countGrid refreshes the row count label after loading,
' filtering, deleting and updating. Every handler catches its own errors and shows them through
' Stg.sdsMessage.
Imports SDSLC.Data
Public Class sdsArtikelVKS

    ''' <summary>
    ''' Must be set by loadPricingData before any row is committed or deleted, because those
    ''' handlers save through this object.
    ''' </summary>
    Public ArtikelData As clsDataArtikelliste
    ''' <summary>
    ''' Written into each row just before it is committed, so rows added through the template row
    ''' carry this article's id.
    ''' </summary>
    Public AID As Long
    ''' <summary>
    ''' Rate passed to calcNettoBrutto and calcBruttoNetto, both when loading and when the user
    ''' edits a price.
    ''' </summary>
    Public MWST As Double

    Public Sub setDesign()
        Try
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Entry point for the host. keyS decides which of the Breite, Höhe and Menge columns stay
    ''' visible, and the stored fields feed every later handler.
    ''' </summary>
    Public Sub loadPricingData(ByVal cdArtikel As clsDataArtikelliste, _
                               ByVal ArtikelName As String, _
                               ByVal ArtikelID As Long, _
                               ByVal MehrwertSteuer As Double, _
                               ByVal keyS As clsDataPreislisten.typStaffelPreis)
        Try
            ArtikelData = cdArtikel
            AID = ArtikelID
            MWST = MehrwertSteuer
            Dim lt As Infragistics.Win.UltraWinToolbars.LabelTool =
                CType(UltraToolbarsManager1.Tools("LabelArtikel"), Infragistics.Win.UltraWinToolbars.LabelTool)
            lt.SharedProps.Caption = "Nr.: " & ArtikelID & " - " & ArtikelName
            ' viewPreisstaffel gets the article id and True. If it returns Nothing, column hiding
            ' and the VKB fill are skipped, but countGrid still runs.
            UltraGridVKS.DataSource = ArtikelData.viewPreisstaffel(ArtikelID, True)
            If Not UltraGridVKS.DataSource Is Nothing Then
                With UltraGridVKS.DisplayLayout.Bands(0)
                    ' With keyS Menge, only K of these three is shown. With Aufmass, B and H are
                    ' shown and K is hidden. With any other value, only B is shown.
                    .Columns("B").Hidden = keyS = clsDataPreislisten.typStaffelPreis.Menge
                    .Columns("H").Hidden = Not keyS = clsDataPreislisten.typStaffelPreis.Aufmass
                    .Columns("K").Hidden = Not keyS = clsDataPreislisten.typStaffelPreis.Menge
                End With
                ' VKB is computed for each loaded row from its Preis, using MWST and 2, so
                ' Brutto-VK is already filled for existing rows and not only for rows edited
                ' later.
                Dim dvr As DataView = UltraGridVKS.DataSource
                If dvr.Count > 0 Then
                    For i As Integer = 0 To dvr.Count - 1
                        dvr(i)("VKB") = calcNettoBrutto(MWST, dvr(i)("Preis"), 2)
                    Next
                End If
            End If
            countGrid()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraGridVKS_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGridVKS.AfterRowFilterChanged
        Try
            countGrid()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Deleting rows saves at once through the shared data object and then recounts, so the label
    ''' matches the remaining rows.
    ''' </summary>
    Private Sub UltraGridVKS_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGridVKS.AfterRowsDeleted
        Try
            ArtikelData.speichernPreisStaffel()
            countGrid()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Runs after a row's edits are committed, whether by leaving the row or by the save tool. Each
    ''' commit triggers a full speichernPreisStaffel call.
    ''' </summary>
    Private Sub UltraGridVKS_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGridVKS.AfterRowUpdate
        Try
            ArtikelData.speichernPreisStaffel()
            countGrid()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraGridVKS_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles UltraGridVKS.BeforeRowUpdate
        Try
            ' Stamps the stored article id into the row before commit. A new row from the template
            ' therefore needs no manual AID entry.
            e.Row.Cells("AID").Value = AID
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraGridVKS_InitializeLayout(ByVal sender As Object, _
                                              ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
                                              Handles UltraGridVKS.InitializeLayout
        Try
            With e.Layout
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            End With
            With e.Layout.Override
                .AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
                .TemplateAddRowPrompt = ""
                .TemplateAddRowSpacingBefore = 3
                .TemplateAddRowSpacingAfter = 8
                .RowSelectors = Infragistics.Win.DefaultableBoolean.True
                .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            End With
            Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
            ' Only B, H, K, PG, Preis and VKB keep their columns, and each gets a caption and a
            ' fixed order from 2 to 7. Every other column is hidden. loadPricingData then sets the
            ' hidden state of B, H and K again, after it binds the data.
            Dim ce As Infragistics.Win.UltraWinGrid.ColumnEnumerator = e.Layout.Bands(0).Columns.GetEnumerator
            Do While ce.MoveNext
                col = ce.Current
                SGrid.standardCellFormat(col, True)
                With col
                    If .Key = "B" Then
                        .Header.Caption = "Breite"
                        .Header.ToolTipText = "ab Breite"
                        .Header.VisiblePosition = 2
                        .MaxWidth = 80
                    ElseIf .Key = "H" Then
                        .Header.Caption = "Höhe"
                        .Header.ToolTipText = "ab Höhe"
                        .Header.VisiblePosition = 3
                        .MaxWidth = 80
                    ElseIf .Key = "K" Then
                        .Header.Caption = "Menge"
                        .Header.ToolTipText = "ab Menge"
                        .Header.VisiblePosition = 4
                        .MaxWidth = 90
                    ElseIf .Key = "PG" Then
                        .Header.ToolTipText = "gilt für Preisgruppe"
                        .Header.VisiblePosition = 5
                        .Header.Caption = "Preis-Grp"
                        .MaxWidth = 65
                    ElseIf .Key = "Preis" Then
                        .Header.Caption = "Netto-VK"
                        .Header.VisiblePosition = 6
                    ElseIf .Key = "VKB" Then
                        .Header.VisiblePosition = 7
                        .Header.Caption = "Brutto-VK"
                    Else
                        .Hidden = True
                    End If
                End With
            Loop
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraGridVKS_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) _
                                        Handles UltraGridVKS.CellChange
        Try
            ' Conversion only runs while the user is editing the cell. Typing in Preis fills VKB
            ' with calcNettoBrutto, and typing in VKB fills Preis with calcBruttoNetto, both using
            ' MWST.
            If e.Cell.IsInEditMode Then
                With e.Cell
                    If .Column.Key = "Preis" Then
                        .Row.Cells("VKB").Value = _
                            calcNettoBrutto(MWST, SGrid.get_CellText_Double(.Row, "Preis", Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, "", True), 2)
                    ElseIf .Column.Key = "VKB" Then
                        .Row.Cells("Preis").Value = _
                            calcBruttoNetto(MWST, SGrid.get_CellText_Double(.Row, "VKB", Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth, "", True), 2)
                    End If
                End With
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub countGrid()
        Try
            Dim rws As Infragistics.Win.UltraWinGrid.RowsCollection = UltraGridVKS.Rows
            If rws.Count > 0 Then
                Dim iAll As Integer = rws.Count
                Dim iFiltered As Integer = rws.FilteredInRowCount
                ' Example: 5 rows with 3 passing the filter gives "3 von 5 Zeilen", and 5 of 5
                ' gives "5 Zeilen". 1 row with 0 passing falls to the last branch as "0 von 1
                ' Zeilen". An empty grid clears the label.
                If iAll = 1 And iFiltered = 1 Then
                    LabelAnzahl.Text = "1 Zeile"
                ElseIf iAll = iFiltered Then
                    LabelAnzahl.Text = iAll.ToString & " Zeilen"
                Else
                    LabelAnzahl.Text = iFiltered.ToString & " von " & iAll.ToString & " Zeilen"
                End If
            Else
                LabelAnzahl.Text = ""
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' The "new" state button switches the template add row on top on or off, matching the
            ' setting applied in InitializeLayout.
            If e.Tool.Key = "new" Then
                Dim stb As Infragistics.Win.UltraWinToolbars.StateButtonTool = e.Tool
                With UltraGridVKS.DisplayLayout.Override
                    If stb.Checked Then
                        .AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnTop
                    Else
                        .AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
                    End If
                End With
            ElseIf e.Tool.Key = "save" Then
                ' Commits the pending row edits, which pass through the row update handlers above
                ' and so are saved.
                UltraGridVKS.UpdateData()
            ElseIf e.Tool.Key = "del" Then
                UltraGridVKS.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DeleteRows)
            ElseIf e.Tool.Key = "first" Then
                SGrid.activateFistLast(UltraGridVKS, True, False)
            ElseIf e.Tool.Key = "last" Then
                UltraGridVKS.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
            ElseIf e.Tool.Key = "close" Then
                RaiseEvent CloseButton_Clicked()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the close tool. The host decides what closing means.
    ''' </summary>
    Public Event CloseButton_Clicked()
End Class
