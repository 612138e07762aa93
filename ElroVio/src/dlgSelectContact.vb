' A dialog that lists contacts from Stg.cdFaktura.Kunden in a grid and reports the user's choice
' to its owner through two events rather than a dialog result. Loading shows the first view
' through showFirmen, and the Firmen and Personen tools switch views by replacing the grid's data
' source. Each new data source re-runs the InitializeLayout handler, which sets up the columns. A
' double-click or the OK tool raises ContactSelected with the IDs of one row, while the SELECT and
' SELECTAP tools raise ContactSelectedAll carrying the grid itself. The AllowMultiSelection flag,
' fixed at construction, governs both the row selection type and the visibility of the
' menSelectAll tool.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Public Class dlgSelectContact
    ''' <summary>
    ''' Defaults to False, so the parameterless constructor gives single-row selection and a hidden
    ''' menSelectAll tool.
    ''' </summary>
    Private AllowMultiSelection As Boolean = False
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The flag is read later at Load and in InitializeLayout, so it has to be set here, before the
    ''' form is shown, to take effect.
    ''' </summary>
    Public Sub New(ByVal MultiSelection As Boolean)
        InitializeComponent()
        Try
            AllowMultiSelection = MultiSelection
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' showFirmen sets the data source and so builds the grid layout before the toolbar tool
    ''' visibility is adjusted.
    ''' </summary>
    Private Sub dlgSelectContact_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            setDesign()
            showFirmen()
            UltraToolbarsManager1.Tools("menSelectAll").SharedProps.Visible = AllowMultiSelection
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub setDesign()
        Try

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


#Region "--Firmen/Personen"
    Private Sub showFirmen()
        Try

            ' The read-only flags keep grid edits from reaching the underlying data; assigning the
            ' DataSource below triggers InitializeLayout.
            Dim dvFirmen As DataView = Stg.cdFaktura.Kunden("Bezeichnung")
            With dvFirmen
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
            End With
            UltraGrid1.DataSource = dvFirmen

            With UltraGrid1.DisplayLayout
                ' The child band setup applies only when the view carries more than one band. Band
                ' "AP" then shows just its KID column, drawn through an address combo editor,
                ' which can be activated but not edited.
                If .Bands.Count > 1 Then
                    .Bands(0).Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnDisplay
                    For Each c As UltraGridColumn In .Bands("AP").Columns
                        If c.Key = "KID" Then
                            c.EditorComponent = Stg.cdFaktura.getGridEditorComboAdressen
                            c.CellActivation = Activation.ActivateOnly
                        Else
                            c.Hidden = True
                        End If
                    Next
                End If
                ' This block sits outside the band-count check, so it relies on a band keyed "AP"
                ' existing; otherwise the lookup throws and the catch shows the message. The
                ' Exists check keeps repeated calls from adding KID to the sort twice.
                With .Bands("AP")
                    If Not (.SortedColumns.Exists("KID")) Then
                        .SortedColumns.Add("KID", False, False)
                    End If
                End With

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Private Sub showPersonen()
        Try

            ' Kunden is called with extra flags to get a different view; if that view still has
            ' child bands, the expansion indicator is suppressed and band 1 hidden, so only
            ' top-level rows show.
            Dim dvPers As DataView = Stg.cdFaktura.Kunden("Bezeichnung", False, True, True, False)
            With dvPers
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
            End With
            UltraGrid1.DataSource = dvPers
            With UltraGrid1.DisplayLayout
                If .Bands.Count > 1 Then
                    .Bands(0).Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never
                    .Bands(1).Hidden = True
                End If

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Only data rows count, so non-data rows are ignored. ClickedOK is False here, which lets
    ''' handlers tell a double-click from the OK tool.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Try
            If e.Row.IsDataRow Then
                RaiseEvent ContactSelected(Me, New SelectContactEventArgs(e.Row, False))
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    'Ansicht der Grids
    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            ' This runs whenever the data source is set, so both views get the same column setup.
            ' Bands other than "KL" and "AP" are hidden, but only when more than one band exists.
            With e.Layout
                .AutoFitStyle = AutoFitStyle.ResizeAllColumns
                If .Bands.Count > 1 Then
                    For i1 As Integer = 0 To .Bands.Count - 1
                        If .Bands(i1).Key = "KL" Then
                            .Bands(i1).ColHeadersVisible = True
                            .Bands(i1).Header.Caption = "Adressliste"
                        ElseIf .Bands(i1).Key = "AP" Then
                            .Bands(i1).ColHeadersVisible = False
                        Else
                            .Bands(i1).Hidden = True
                        End If
                    Next
                End If
                ' Extended selection lets the user pick several rows, which
                ' SelectContactAllEventArgs reads through IsRowSelection and Count.
                If AllowMultiSelection Then
                    .Override.SelectTypeRow = SelectType.Extended
                Else
                    .Override.SelectTypeRow = SelectType.Single
                End If
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
                .Override.HeaderPlacement = Infragistics.Win.UltraWinGrid.HeaderPlacement.OncePerGroupedRowIsland
                .Override.HeaderClickAction = HeaderClickAction.SortMulti
                .Override.CellClickAction = CellClickAction.RowSelect
                With .Bands(0).Override
                    .FilterUIType = FilterUIType.FilterRow
                    .FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Edit
                    .FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
                End With
                ' Only Bezeichnung, Strasse and Ort stay visible, ordered Name, Strasse, Ort by
                ' visible positions 0, 1 and 2. All other band-0 columns are hidden, some after
                ' receiving captions or editors.
                .Bands(0).ScrollTipField = "Bezeichnung"
                For Each SearchCol As UltraGridColumn In e.Layout.Bands(0).Columns
                    If SearchCol.Key = "Bezeichnung" Then
                        SGrid.standardColFilter(SearchCol)
                        SearchCol.Header.Caption = "Name"
                        SearchCol.Header.VisiblePosition = 0
                    ElseIf SearchCol.Key = "Ort" Then
                        SGrid.standardColFilter(SearchCol)
                        SearchCol.Header.VisiblePosition = 2
                    ElseIf SearchCol.Key = "Strasse" Then
                        SGrid.standardColFilter(SearchCol)
                        SearchCol.Header.VisiblePosition = 1

                    ElseIf SearchCol.Key = "KatA" Then
                        SearchCol.Header.Caption = "Kategorie 1"
                        SearchCol.EditorComponent = Stg.cdFaktura.getEditorComboKatA
                        SearchCol.Hidden = True
                    ElseIf SearchCol.Key = "KatB" Then
                        SearchCol.Header.Caption = "Kategorie 2"
                        SearchCol.Hidden = True
                        SearchCol.FilterOperandStyle = Infragistics.Win.UltraWinGrid.FilterOperandStyle.Combo
                        SearchCol.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.Hidden
                    ElseIf SearchCol.Key = "Land" Then
                        SearchCol.EditorComponent = Stg.cdFaktura.getEditorComboCountry
                        SearchCol.Hidden = True
                    Else
                        SearchCol.Hidden = True
                    End If

                    ' Strasse, Ort, KatA, KatB and Land are kept out of the column chooser; every
                    ' other column, Bezeichnung and the remaining hidden ones included, stays
                    ' listed there.
                    If SearchCol.Key = "Strasse" Or SearchCol.Key = "Ort" Or SearchCol.Key = "KatA" Or SearchCol.Key = "KatB" Or SearchCol.Key = "Land" Then
                        SearchCol.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                    Else
                        SearchCol.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                    End If
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a two-line tooltip for name cells from the row's Zusatz value.
    ''' </summary>
    Private Sub UltraGrid1_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles UltraGrid1.MouseEnterElement
        Try
            'wir haben ein Element, nun prüfen wir auf eine Zelle, da nur diese uns Interessieren wenn versie die ID haben.
            Dim cellToUse As UltraGridCell = CType(e.Element.GetContext(GetType(UltraGridCell)), UltraGridCell)

            If Not IsNothing(cellToUse) Then
                With cellToUse
                    If .Column.Key = "Bezeichnung" Then
                        ' Assumes the row has a Zusatz cell; a missing column or a Nothing value
                        ' throws and is reported through the catch. The tooltip is set only when
                        ' Zusatz is non-empty, giving the name on the first line and the Zusatz
                        ' text on the second.
                        If Not String.IsNullOrEmpty(.Row.Cells("Zusatz").Value.ToString()) Then
                            cellToUse.ToolTipText = cellToUse.Text & vbNewLine & cellToUse.Row.Cells("Zusatz").Value
                        End If
                    End If
                End With
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Toolbar"
    ' Keine Anpassung der Toolbar zulassen
    Private Sub UltraToolbarsManager1_BeforeDisplayCustomizeDialog(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeDisplayCustomizeDialogEventArgs) Handles UltraToolbarsManager1.BeforeDisplayCustomizeDialog
        Try
            ' Cancelling stops the toolbar customize dialog from opening at all.
            e.Cancel = True

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


#Region "Tool-Ereignisse"
    ''' <summary>
    ''' Dispatches on the tool key; keys not listed here do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.Key = "Firmen" Then
                showFirmen()
            ElseIf e.Tool.Key = "Personen" Then
                showPersonen()
            ElseIf e.Tool.Key = "first" Then
                ' The second argument picks the first row (True) or the last row (False).
                SGrid.activateFistLast(UltraGrid1, True, False)
            ElseIf e.Tool.Key = "last" Then
                SGrid.activateFistLast(UltraGrid1, False, False)
            ElseIf e.Tool.Key = "OK" Then
                ' Only an active data row is reported, with ClickedOK True, and Exit Sub skips the
                ' prompt below. The dialog does not close here; closing is left to the event
                ' handler or the Close tool.
                With UltraGrid1
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.IsDataRow Then

                            RaiseEvent ContactSelected(Me, New SelectContactEventArgs(.ActiveRow, True))
                            Exit Sub
                        End If
                    End If
                End With
                Stg.sdsMessage("Bitte markieren Sie eine Zeile.", MsgBoxStyle.OkOnly, Nothing)
            ElseIf e.Tool.Key = "SELECT" Then
                Dim G As UltraGrid = UltraGrid1
                RaiseEvent ContactSelectedAll(Me, New SelectContactAllEventArgs(UltraGrid1, False))
                ' The event is raised first and the dialog closes only afterwards, and only when
                ' the whole unfiltered list was taken: at most one selected row and no row hidden
                ' by the filter. With a selection or an active filter the dialog stays open, so the
                ' user can take further sets.
                If G.Selected.Rows.Count <= 1 And G.Rows.FilteredInRowCount = G.Rows.Count Then
                    Me.Close()
                End If
            ElseIf e.Tool.Key = "SELECTAP" Then
                Dim G As UltraGrid = UltraGrid1
                ' Same as SELECT except PreferAP is True, which handlers read back as
                ' ContactPersonPreferred.
                RaiseEvent ContactSelectedAll(Me, New SelectContactAllEventArgs(UltraGrid1, True))
                If G.Selected.Rows.Count <= 1 And G.Rows.FilteredInRowCount = G.Rows.Count Then
                    Me.Close()
                End If
            ElseIf e.Tool.Key = "Close" Then
                Me.Close()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region
#End Region

#Region "--CustomEvents"
#Region "Selected"
    ''' <summary>
    ''' Carries one chosen contact. A band-0 row supplies only ID, taken from KLID; a child row
    ''' supplies ID from RID and AnsprechpartnerID from KID, so AnsprechpartnerID is not set here
    ''' for band-0 rows.
    ''' </summary>
    Public Class SelectContactEventArgs
        Inherits EventArgs
        Public ReadOnly ContactData As New priveVio.sdsAdressen.AdressCombination
        Public ReadOnly ClickedOK As Boolean
        Sub New(ByVal rw As UltraGridRow, Optional ByVal OKButton As Boolean = False)
            Try
                ' ClickedOK is assigned before the cell reads, so it holds even when a conversion
                ' fails and the catch shows the message, leaving ContactData partly unset.
                ClickedOK = OKButton
                With rw
                    If .Band.Index = 0 Then
                        ContactData.ID = CType(.Cells("KLID").Value, Long)
                    Else
                        ContactData.ID = CType(.Cells("RID").Value, Long)
                        ContactData.AnsprechpartnerID = CType(.Cells("KID").Value, Long)
                    End If
                End With
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
    End Class
    ''' <summary>
    ''' Handler signature for ContactSelected, raised by a double-click on a data row and by the OK
    ''' tool.
    ''' </summary>
    Public Delegate Sub ContactSelectedEventHandler(ByVal sender As Object, ByVal e As SelectContactEventArgs)
    Public Event ContactSelected As ContactSelectedEventHandler
#End Region
#Region "ALL Selected"
    ''' <summary>
    ''' Holds a reference to the live grid rather than a snapshot, so each property reflects the
    ''' grid at the moment a handler reads it.
    ''' </summary>
    Public Class SelectContactAllEventArgs
        Inherits EventArgs
        Private G As UltraGrid
        Private AP As Boolean

        Sub New(ByVal Grid As UltraGrid, ByVal PreferAP As Boolean)
            Try
                G = Grid
                AP = PreferAP
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
        ReadOnly Property MyGrid As UltraGrid
            Get
                Try
                    Return G
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    Return Nothing
                End Try
            End Get
        End Property
        ReadOnly Property IsRowSelection As Boolean
            Get
                Try
                    ' More than one selected row counts as a row selection; a single selected row
                    ' does not, which matches the close rule of the SELECT tools.
                    Return (G.Selected.Rows.Count > 1)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    Return False
                End Try

            End Get
        End Property

        ReadOnly Property IsFilterSelection As Boolean
            Get
                Try
                    ' True when the filter hides at least one top-level row; for example, 40 rows
                    ' with 12 passing the filter give FilteredInRowCount 12 against Count 40.
                    Return (G.Rows.FilteredInRowCount <> G.Rows.Count)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    Return False
                End Try
            End Get
        End Property

        ReadOnly Property ContactPersonPreferred As Boolean
            Get
                Try
                    ' True only for the SELECTAP tool, False for SELECT.
                    Return AP
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    Return False
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Count prefers the selection, so 3 selected rows return 3 even under a filter. With 0 or
        ''' 1 selected rows it returns the rows passing the filter, for example 12 of 40, or all 40
        ''' when no filter is set.
        ''' </summary>
        ReadOnly Property Count() As Integer
            Get
                Try
                    With G
                        If .Selected.Rows.Count > 1 Then
                            Return .Selected.Rows.Count
                        Else
                            Return .Rows.FilteredInRowCount
                        End If
                    End With

                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    Return 0
                End Try
            End Get
        End Property

    End Class
    ''' <summary>
    ''' Handler signature for ContactSelectedAll.
    ''' </summary>
    Public Delegate Sub ContactSelectedAllEventHandler(ByVal Sender As Object, ByVal e As SelectContactAllEventArgs)
    ''' <summary>
    ''' Raised by the SELECT and SELECTAP tools before the dialog decides whether to close, so
    ''' handlers see the selection and filter still in place.
    ''' </summary>
    Public Event ContactSelectedAll As ContactSelectedAllEventHandler
#End Region
#End Region

End Class
