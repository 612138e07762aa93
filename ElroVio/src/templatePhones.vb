' Shows the communication entries of one contact in a grid and lets the user add, edit, delete and
' copy them. The entries are rows of the shared "Verbindungen" table. The caller sets EditorType
' and PhoneListLayout first, because InitializeLayout reads them when the grid binds; it calls
' setDesign so icon layouts get tooltips; then getPhoneList or getPhoneListAndName binds a
' filtered view. KLID holds the bound contact and gates every add and edit. Each add or edit goes
' through showPhoneEditor, and row updates and deletions save the table through
' speichernVerbindungen.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class templatePhones
    ''' <summary>
    ''' Id of the contact now bound, with 0 meaning none. getPhoneList compares against it to skip
    ''' rebinding, and addPhone and editPhone do nothing unless it is above 0.
    ''' </summary>
    Private KLID As Long = 0
    Private centerCMD As Boolean
    Private typeEdit As typPhoneEditor = typPhoneEditor.PopUpEditor
    Private typeLayout As typPhoneLayout = typPhoneLayout.NumberAndTypeName
    ''' <summary>
    ''' Backing value for CommandBarLayout; only 0 to 3 have distinct meanings there.
    ''' </summary>
    Dim ToolBarLayout As Integer = 0

    Public Enum typPhoneEditor
        PopUpEditor
        DialogEditor
        DialogForm
    End Enum

    Public Enum typPhoneLayout
        NumberOnly
        NumberAndTypeName
        NumberAndIcon
        NoticeFormatted
        NoticeFormattedAndTypeName
        NoticeFormattedAndIcon
    End Enum

    ''' <summary>
    ''' Picks which command surface is visible. 0 shows the toolbar in its default style, 1 shows it
    ''' with image and text, 2 hides it and shows the small menu box, and 3 shows the command group
    ''' docked left. For example, value 2 gives a hidden toolbar (2 &lt; 2 is False), a visible
    ''' small menu, and a hidden command group (2 &gt; 2 is False). Values above 3 show the command
    ''' group docked right.
    ''' </summary>
    Public Property CommandBarLayout() As Integer
        Get
            Return ToolBarLayout
        End Get
        Set(ByVal value As Integer)
            Try
                ToolBarLayout = value
                With UltraToolbarsManager1.Toolbars(0)
                    If value = 1 Then
                        .Visible = True
                        .Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
                    ElseIf value = 0 Then
                        .Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.DefaultForToolType
                    End If

                    ' This runs after the style branch, so it decides the final visibility for
                    ' every value, including values that match neither branch.
                    .Visible = value < 2
                End With

                UltraGroupBoxSmallMenu.Visible = value = 2

                With UltraGroupCMD
                    If value = 3 Then
                        .Dock = DockStyle.Left
                    Else
                        .Dock = DockStyle.Right
                    End If
                    .Visible = value > 2
                End With

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' showPhoneEditor reads this on every edit. The row edit template, however, is only attached
    ''' in InitializeLayout, so a switch to DialogEditor needs the layout to be initialized again.
    ''' </summary>
    Public Property EditorType() As typPhoneEditor
        Get
            Return typeEdit

        End Get
        Set(ByVal value As typPhoneEditor)
            Try
                typeEdit = value

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' The setter only stores the value. InitializeLayout and setDesign apply it, and
    ''' AfterRowUpdate reads it to decide on column resizing.
    ''' </summary>
    Public Property PhoneListLayout() As typPhoneLayout
        Get
            Return typeLayout
        End Get
        Set(ByVal value As typPhoneLayout)
            Try
                typeLayout = value

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Attaches the tooltip handler only for the two icon layouts, because there the Typ value has
    ''' no readable label. Each call adds another subscription, so it belongs after PhoneListLayout
    ''' is set.
    ''' </summary>
    Public Sub setDesign()
        Try

            If typeLayout = typPhoneLayout.NumberAndIcon Or typeLayout = typPhoneLayout.NoticeFormattedAndIcon Then
                AddHandler GridPhones.MouseEnterElement, AddressOf GridPhones_MouseEnterElement
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' TypIndex is the type code 0 to 4 that the value lists and tooltips use. The new row is added
    ''' to band 0 of the bound view, gets the current contact id and the type, and then opens in the
    ''' configured editor. When no contact is bound, nothing is added.
    ''' </summary>
    Public Sub addPhone(ByVal TypIndex As Integer)
        Try


            If KLID > 0 Then
                Dim newRow As UltraGridRow = GridPhones.DisplayLayout.Bands(0).AddNew

                With newRow
                    .Cells("KID").Value = KLID
                    .Cells("Typ").Value = TypIndex
                    showPhoneEditor(newRow)
                End With

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the configured editor for an existing row, only while a contact is bound.
    ''' </summary>
    Public Sub editPhone(ByVal rw As UltraGridRow)
        Try
            If KLID > 0 Then
                showPhoneEditor(rw)
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Rebinds only when the contact changes, so a repeated call with the same id leaves the grid
    ''' as it is. For example, ContactID 42 gives the filter "KID=42", sorted by Typ. An id of 0 or
    ''' less unbinds the grid.
    ''' </summary>
    Public Sub getPhoneList(ByVal ContactID As Long)
        Try
            If KLID <> ContactID Then
                KLID = ContactID

                If ContactID > 0 Then
                    ' The view is built over the shared table, so edits made through the grid
                    ' change that table's rows, which AfterRowUpdate and AfterRowsDeleted then
                    ' hand to speichernVerbindungen.
                    Dim dv As DataView = New DataView(Stg.cdFaktura.DataSet1.Tables("Verbindungen"))
                    dv.RowFilter = "KID=" & ContactID.ToString
                    dv.Sort = "Typ"
                    GridPhones.DataSource = dv
                Else
                    GridPhones.DataSource = Nothing
                End If
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Works like getPhoneList, and also puts a short label for the contact from clsAdress on the
    ''' drop-down button. The label is cleared when no contact is bound.
    ''' </summary>
    Public Sub getPhoneListAndName(ByVal ContactID As Long)

        Try
            If KLID <> ContactID Then
                KLID = ContactID

                If ContactID > 0 Then

                    Dim dv As DataView = New DataView(Stg.cdFaktura.DataSet1.Tables("Verbindungen"))
                    dv.RowFilter = "KID=" & ContactID.ToString
                    dv.Sort = "Typ"
                    GridPhones.DataSource = dv

                    ' KLID already equals ContactID at this point.
                    Dim ak As New clsAdress(KLID)
                    UltraDropDownButtonPhone.Text = ak.KurzBezeichung

                Else
                    UltraDropDownButtonPhone.Text = ""
                    GridPhones.DataSource = Nothing

                End If
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Persists the table after every delete, whether it comes from the toolbar, the command button
    ''' or the grid itself.
    ''' </summary>
    Private Sub GridPhones_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridPhones.AfterRowsDeleted
        Try
            Stg.cdFaktura.speichernVerbindungen()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Persists the table each time a row edit is committed.
    ''' </summary>
    Private Sub GridPhones_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles GridPhones.AfterRowUpdate
        Try
            Stg.cdFaktura.speichernVerbindungen()

            ' The formatted layouts use rows that size freely, so the text column is resized after
            ' an edit to fit changed content.
            If typeLayout = typPhoneLayout.NoticeFormatted _
                Or typeLayout = typPhoneLayout.NoticeFormattedAndIcon _
                Or typeLayout = typPhoneLayout.NoticeFormattedAndTypeName Then
                GridPhones.DisplayLayout.Bands(0).Columns("Verbindung").PerformAutoResize()

            End If


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub GridPhones_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridPhones.DoubleClickRow
        Try
            editPhone(e.Row)


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared grid style, hides expansion indicators and row selectors, and attaches a
    ''' row edit template for DialogEditor. It then sorts by Typ, hides headers, makes a click
    ''' select the whole row, and builds the columns for the chosen layout.
    ''' </summary>
    Private Sub GridPhones_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridPhones.InitializeLayout
        Try

            Call SGrid.StandardGridLayout(e.Layout, UltraWinGrid.AutoFitStyle.ResizeAllColumns, False)
            With e.Layout.Override
                .ExpansionIndicator = ShowExpansionIndicator.Never
                .RowSelectors = DefaultableBoolean.False
            End With

            If Me.typeEdit = typPhoneEditor.DialogEditor Then

                Dim tmpl As New templateGridRowPhones
                tmpl.setDesign()
                e.Layout.Bands(0).RowEditTemplate = tmpl
            End If


            With e.Layout.Bands(0)

                ' False means ascending. The Exists check keeps a second layout initialization
                ' from adding Typ to the sort twice.
                If Not .SortedColumns.Exists("Typ") Then .SortedColumns.Add("Typ", False)
                .ColHeadersVisible = False
                .Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
            End With

            If typeLayout = typPhoneLayout.NumberAndTypeName Then
                LayoutNumberAndTypeName(e.Layout)

            ElseIf typeLayout = typPhoneLayout.NumberAndIcon Then
                LayoutNumberAndIcon(e.Layout)

            ElseIf typeLayout = typPhoneLayout.NoticeFormattedAndTypeName Then

                LayoutFormattedAndTypeName(e.Layout)

            ElseIf typeLayout = typPhoneLayout.NoticeFormattedAndIcon Then
                LayoutFormattedAndIcon(e.Layout)

            ElseIf typeLayout = typPhoneLayout.NoticeFormatted Then
                ' NoticeFormatted shows only the Verbindung column, rendered as formatted text.
                For Each tmp As UltraGridColumn In e.Layout.Bands(0).Columns
                    If tmp.Key = "Verbindung" Then
                        tmp.Style = UltraWinGrid.ColumnStyle.FormattedText
                    Else
                        tmp.Hidden = True
                    End If
                Next

            Else

                ' NumberOnly, and any value not handled above, leaves LVN as the only visible
                ' column.
                For Each tmp As UltraGridColumn In e.Layout.Bands(0).Columns
                    tmp.Hidden = Not tmp.Key = "LVN"
                Next

            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try


    End Sub

    ''' <summary>
    ''' Sets tooltips on Typ cells for the icon layouts. GetContext returns Nothing when the pointer
    ''' is not over a cell. Codes 0 to 4 get a label, and other codes leave the tooltip unchanged.
    ''' </summary>
    Private Sub GridPhones_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs)
        Try
            Dim tmpCell As UltraGridCell = DirectCast(e.Element.GetContext(GetType(UltraGridCell)), UltraGridCell)
            If Not tmpCell Is Nothing Then
                If tmpCell.Row.IsDataRow Then
                    If tmpCell.Column.Key = "Typ" Then
                        If tmpCell.Value = 0 Then
                            tmpCell.ToolTipText = "Telefon"

                        ElseIf tmpCell.Value = 1 Then
                            tmpCell.ToolTipText = "Mobiltelefon"

                        ElseIf tmpCell.Value = 2 Then
                            tmpCell.ToolTipText = "Fax"

                        ElseIf tmpCell.Value = 3 Then
                            tmpCell.ToolTipText = "E-Mailadresse"

                        ElseIf tmpCell.Value = 4 Then
                            tmpCell.ToolTipText = "Internetseite"

                        End If

                    End If

                End If

            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the type as a text label next to LVN. The "Phones" value list is created only if this
    ''' layout lacks it, and it maps each code to its label, so Typ 2 shows "Fax:". Typ becomes a
    ''' narrow right-aligned drop-down.
    ''' </summary>
    Private Sub LayoutNumberAndTypeName(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try

            With e.ValueLists
                If Not .Exists("Phones") Then
                    Dim VLPhones As Infragistics.Win.ValueList = New Infragistics.Win.ValueList

                    With VLPhones
                        .Key = "Phones"
                        .ValueListItems.Add(0, "Telefon:")
                        .ValueListItems.Add(1, "Mobil:")
                        .ValueListItems.Add(2, "Fax:")
                        .ValueListItems.Add(3, "E-Mail:")
                        .ValueListItems.Add(4, "Homepage:")
                        .DisplayStyle = Infragistics.Win.ValueListDisplayStyle.DisplayText
                    End With

                    .Add(VLPhones)
                End If
            End With

            ' LVN falls through an empty branch and keeps its default settings, while every column
            ' other than Typ and LVN is hidden.
            For Each tmp As UltraGridColumn In e.Bands(0).Columns
                If tmp.Key = "Typ" Then
                    tmp.ValueList = e.ValueLists("Phones")
                    tmp.Style = UltraWinGrid.ColumnStyle.DropDownList
                    tmp.MinWidth = 60
                    tmp.MaxWidth = 70
                    tmp.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                ElseIf tmp.Key = "LVN" Then

                Else
                    tmp.Hidden = True
                End If

            Next

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Like LayoutNumberAndTypeName, but it shows Verbindung as formatted text. AutoFree row sizing
    ''' lets rows grow to fit multi-line text.
    ''' </summary>
    Private Sub LayoutFormattedAndTypeName(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            e.Override.RowSizing = UltraWinGrid.RowSizing.AutoFree

            With e.ValueLists
                If Not .Exists("Phones") Then
                    Dim VLPhones As Infragistics.Win.ValueList = New Infragistics.Win.ValueList

                    With VLPhones
                        .Key = "Phones"
                        .ValueListItems.Add(0, "Telefon:")
                        .ValueListItems.Add(1, "Mobil:")
                        .ValueListItems.Add(2, "Fax:")
                        .ValueListItems.Add(3, "E-Mail:")
                        .ValueListItems.Add(4, "Homepage:")
                        .DisplayStyle = Infragistics.Win.ValueListDisplayStyle.DisplayText
                    End With

                    .Add(VLPhones)
                End If
            End With

            For Each tmp As UltraGridColumn In e.Bands(0).Columns


                If tmp.Key = "Typ" Then
                    tmp.ValueList = e.ValueLists("Phones")
                    tmp.Style = UltraWinGrid.ColumnStyle.DropDownList
                    tmp.MinWidth = 60
                    tmp.MaxWidth = 70
                    tmp.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ElseIf tmp.Key = "Verbindung" Then
                    tmp.Style = UltraWinGrid.ColumnStyle.FormattedText

                Else
                    tmp.Hidden = True
                End If
            Next

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Shows only LVN, with an image chosen per row by the value of Typ. Typ itself is hidden, so
    ''' the icon comes only from value-based appearances.
    ''' </summary>
    Private Sub LayoutNumberAndIcon(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout)
        Try
            ' FormulaCondition needs a calc manager on the grid to evaluate its formulas. A new
            ' one is assigned each time this layout is built.
            Dim calcMngr As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager
            e.Grid.CalcManager = calcMngr

            Dim colIter As ColumnEnumerator = e.Bands(0).Columns.GetEnumerator

            While colIter.MoveNext
                Dim tmp As UltraGridColumn = colIter.Current()
                If tmp.Key = "LVN" Then
                    ' The conditions are evaluated relative to the LVN column, so [Typ] refers to
                    ' the Typ value of the same row.
                    Dim frmPrvd As Infragistics.Win.CalcEngine.IFormulaProvider = tmp
                    Dim cndVlAp As New Infragistics.Win.ConditionValueAppearance
                    ' Maps each type code to an image index. For example, a row with Typ 3 matches
                    ' "[Typ]=3" and gets image ImageIDs(3) = 2, while codes 0, 1 and 4 all share
                    ' image 0.
                    Dim ImageIDs() As Integer = {0, 0, 1, 2, 0}
                    Dim lngPh As Integer
                    For lngPh = 0 To 4
                        Dim appear As New Infragistics.Win.Appearance
                        ' Cloning keeps the column's base appearance in each condition and adds
                        ' only its own image, without changing CellAppearance itself.
                        appear = tmp.CellAppearance.Clone()
                        appear.Image = Adressen.ImageListPhones16.Images(ImageIDs(lngPh))

                        cndVlAp.Add( _
                            New Infragistics.Win.FormulaCondition(frmPrvd, "[Typ]=" & lngPh.ToString), _
                         appear)

                    Next

                    tmp.ValueBasedAppearance = cndVlAp

                Else

                    tmp.Hidden = True
                End If
            End While

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Shared and band-aware, so other grids can reuse it. The value list shows text and picture.
    ''' Typ is squeezed to 21–25 pixels so that mainly its image shows beside the formatted
    ''' Verbindung text. If "Phones" already exists, the existing list is kept as it is, with its
    ''' own display style and images.
    ''' </summary>
    Public Shared Sub LayoutFormattedAndIcon(ByVal e As Infragistics.Win.UltraWinGrid.UltraGridLayout, Optional ByVal BandIndex As Integer = 0)
        Try

            Dim calcMngr As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager
            e.Grid.CalcManager = calcMngr

            e.Override.RowSizing = UltraWinGrid.RowSizing.AutoFree

            With e.ValueLists
                If Not .Exists("Phones") Then
                    Dim VLPhones As Infragistics.Win.ValueList = New Infragistics.Win.ValueList

                    With VLPhones
                        .Key = "Phones"
                        .ValueListItems.Add(0, "Telefon:")
                        .ValueListItems.Add(1, "Mobil:")
                        .ValueListItems.Add(2, "Fax:")
                        .ValueListItems.Add(3, "E-Mail:")
                        .ValueListItems.Add(4, "Homepage:")
                        .DisplayStyle = Infragistics.Win.ValueListDisplayStyle.DisplayTextAndPicture
                        ' Items are indexed by position. They were added in the order 0 to 4, so
                        ' positions 2 and 3 are the "Fax:" and "E-Mail:" entries, and only these
                        ' two get images.
                        .ValueListItems(2).Appearance.Image = Adressen.ImagesPhoneValueList16.Images(1)
                        .ValueListItems(3).Appearance.Image = Adressen.ImagesPhoneValueList16.Images(2)
                    End With

                    .Add(VLPhones)
                End If
            End With


            ' BandIndex picks the band whose columns are styled, while the value list belongs to
            ' the whole layout.
            For Each tmp As UltraGridColumn In e.Bands(BandIndex).Columns


                If tmp.Key = "Verbindung" Then
                    tmp.Style = UltraWinGrid.ColumnStyle.FormattedText

                ElseIf tmp.Key = "Typ" Then
                    tmp.ValueList = e.ValueLists("Phones")

                    tmp.Style = UltraWinGrid.ColumnStyle.DropDownList
                    tmp.MinWidth = 21
                    tmp.MaxWidth = 25
                    ' Top alignment keeps the image on the first line when AutoFree makes a row
                    ' taller.
                    tmp.CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Top

                Else
                    tmp.Hidden = True
                End If
            Next

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' Dispatches on typeEdit. DialogEditor uses the row edit template attached in
    ''' InitializeLayout. DialogForm opens a modal dialog that reads the row and is disposed after
    ''' it closes. PopUpEditor shows an sdsProxyPhones control in the "popPhoneProxy" popup tool.
    ''' </summary>
    Private Sub showPhoneEditor(ByVal GridRow As UltraGridRow)

        Try

            If typeEdit = typPhoneEditor.DialogEditor Then
                GridRow.ShowEditTemplate()
            ElseIf typeEdit = typPhoneEditor.DialogForm Then

                Dim dlgContactPerson As New dlgBase(dlgBase.typDialogBase.PhoneEditor)
                With dlgContactPerson
                    .readPhone(GridRow)
                    .ShowDialog(Me)
                    .Dispose()
                End With

            Else


                Dim popUpContainer As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = _
                DirectCast(UltraToolbarsManager1.Tools("popPhoneProxy"), Infragistics.Win.UltraWinToolbars.PopupControlContainerTool)

                Dim sdsProxyPhones As sdsProxyPhones

                ' The popup control is created on first use and then reused. EndEdit is wired only
                ' here, so the handler is subscribed once per control and not on every edit.
                If IsNothing(popUpContainer.Control) Then
                    sdsProxyPhones = New sdsProxyPhones
                    With sdsProxyPhones
                        .setDesign()
                        .Size = New System.Drawing.Size(365, 195)
                    End With

                    AddHandler sdsProxyPhones.EndEdit, AddressOf SdsProxyPhones1_EndEdit
                    popUpContainer.Control = sdsProxyPhones

                Else
                    sdsProxyPhones = popUpContainer.Control

                End If


                ' The reused control is reloaded from the given row before each show, so it never
                ' displays a previous row.
                sdsProxyPhones.readFromGridRow(GridRow)
                popUpContainer.ShowPopup()

            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try


    End Sub

    ''' <summary>
    ''' Tools in the "add" category carry the type code in their Tag, which is passed to addPhone.
    ''' "del" deletes the selected rows, which fires AfterRowsDeleted and saves the table. "edit"
    ''' and "clip" act on the active row only when one exists.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.SharedProps.Category = "add" Then
                addPhone(e.Tool.SharedProps.Tag)
            ElseIf e.Tool.Key = "del" Then
                GridPhones.PerformAction(UltraWinGrid.UltraGridAction.DeleteRows)
            ElseIf e.Tool.Key = "edit" Then
                If Not IsNothing(GridPhones.ActiveRow) Then
                    editPhone(GridPhones.ActiveRow)
                End If
            ElseIf e.Tool.Key = "clip" Then
                If Not IsNothing(GridPhones.ActiveRow) Then
                    ' Copies the LVN value of the active row as text.
                    Clipboard.SetText(GridPhones.ActiveRow.Cells("LVN").Value.ToString)
                End If

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            ' Does the same as the toolbar's "del" tool.
            GridPhones.PerformAction(UltraWinGrid.UltraGridAction.DeleteRows)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the toolbar's "edit" tool, this also requires the active row to be a data row.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Try
            With GridPhones
                If Not IsNothing(.ActiveRow) Then
                    If .ActiveRow.IsDataRow Then
                        editPhone(.ActiveRow)
                    End If
                End If
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Try
            ' Always adds type code 0, which the value lists label "Telefon:".
            addPhone(0)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Raised by the popup editor when it finishes. It only closes the popup, because the row data
    ''' is handled inside sdsProxyPhones.
    ''' </summary>
    Private Sub SdsProxyPhones1_EndEdit()
        Try
            Dim popUpContainer As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = _
            DirectCast(UltraToolbarsManager1.Tools("popPhoneProxy"), Infragistics.Win.UltraWinToolbars.PopupControlContainerTool)
            popUpContainer.ClosePopup()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

End Class
