' Modal dialog with three tabs, and the caller chooses one by calling a show method. Each show
' method selects its tab, fills the controls and, for the two glass tabs, creates a fresh
' DataTable of panes. On the glass tabs, double-clicking an article row appends a pane, a cell
' button removes one, and the hint labels are refreshed after every add or delete. Each glass show
' method swaps the OK handler for one that requires at least two panes. After OK the caller reads
' the result properties, which serialize the table with BinaryFormatter or build its text and
' total thickness, so a show method must run before them.
Imports Infragistics.Win
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
''' <summary>
''' Dialog with three tabs: Elmelia travel cost and minimum order value, Elmelia insulating glass
''' build, and Gothaer insulating glass build. Each show method selects its tab and prepares its
''' data, and the result properties read the tables built there.
''' </summary>
Public Class dlgElroVio

#Region "Definitions"
    ''' <summary>
    ''' The show methods select tabs by their string keys ("ElmeliaMW", "ElmeliaIso", "GothaerIso")
    ''' and do not read these values.
    ''' </summary>
    Enum typElroVioDialog
        ElmeliaKlienstBetragsKalkulation = 0
        ElmeliaIsolierglasKombination = 1
        GothaerIsolierglas = 2
    End Enum
    Dim frmO As FChild
    ''' <summary>
    ''' Net order value passed to showElmeliaKleinstBetragsKalkulation, used for the two check-box
    ''' thresholds and the label.
    ''' </summary>
    Private Netto As Double
    Private rw As UltraWinGrid.UltraGridRow
#End Region

#Region "DataTablePublics"
    ''' <summary>
    ''' Nothing until showElmeliaIsolierglasKombination creates it, with columns AID, Bezeichnung,
    ''' Dicke and Netto. Every Elmelia result property reads it, so calling one earlier throws
    ''' inside its Try and returns the fallback value.
    ''' </summary>
    Public ElmeliaKombinationTable As DataTable
    ''' <summary>
    ''' Set by showElmeliaIsolierglasKombination and used as the prefix of
    ''' ElmeliaIsolierglasKombinationText.
    ''' </summary>
    Public ElmeliaKombinationBasisArtikel As String = ""
    ''' <summary>
    ''' Created by showGothaerIsolierglas with the same four columns as the Elmelia table, but it
    ''' starts with no rows, so the user must add every pane.
    ''' </summary>
    Public GothaerIsoTable As DataTable
#End Region

#Region "Elmelia Kleinstbetrags Kalkulation (MW)"
    ''' <summary>
    ''' Prepares the tab for travel cost and minimum order value from the net order value and the
    ''' workshop-discount flag.
    ''' </summary>
    Public Sub showElmeliaKleinstBetragsKalkulation(ByVal HeadText As String, _
        ByVal gesNetto As Double, ByVal WerkStattRabatt As Boolean)
        Try
            With Me
                .UltraTabControl1.Tabs("ElmeliaMW").Selected = True
                ' Set after the tab is selected, so HeadText replaces the Tag text that
                ' SelectedTabChanged writes into lblHead.
                .lblHead.Text = HeadText
                Netto = gesNetto
                ' The two thresholds differ in form: FK is checked up to and including 300, MW
                ' only strictly below 75. For example, 50 checks both boxes, 75 checks only FK and
                ' 300.01 checks neither.
                checkFK.Checked = Netto <= 300
                checkMW.Checked = Netto < 75

                rw = rw
                ' The workshop discount overrides the threshold result for FK only. MW.Value
                ' becomes 55 and checkFK is cleared whatever the net value, while checkMW keeps
                ' its computed state.
                If WerkStattRabatt Then
                    MW.Value = 55
                    checkFK.Checked = False
                End If
                ' Format "n" follows the current culture: 1234.5 shows as "1.234,50" under German
                ' settings.
                lblNetto.Text = "Bisheriger Netto- Auftragswert: " & Format(Netto, "n") & " EUR"
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Elmelia Isolierglas-Kombination"
    ''' <summary>
    ''' dickeBasis must hold at least two values. With fewer, the second Rows.Add throws after the
    ''' OK handler swap and after one basis row, and the Catch shows the message and leaves
    ''' gridElmeliaIsoGlas unbound.
    ''' </summary>
    Public Sub showElmeliaIsolierglasKombination(ByVal sBasis As String, ByVal sEinheit As String, ByVal dickeBasis() As Double, _
                ByVal viewKombiGlas As DataView)
        Try
            With Me
                .UltraTabControl1.Tabs("ElmeliaIso").Selected = True
                .lblDialog.Text = "Basisartikel: " & sBasis & " " & sEinheit
                ElmeliaKombinationBasisArtikel = sBasis
                .GridElmeliaKombiArtikel.DataSource = viewKombiGlas
                ' Created anew on each call, so a second call discards the previous build instead
                ' of adding to it.
                .ElmeliaKombinationTable = New DataTable("ElmeliaIsoKombination")
            End With
            'Datenquelle Isolierglaskombination erstellen
            RemoveHandler cmdOK.Click, AddressOf cmdOK_Click
            ' cmdOK_Click is wired with Handles and sets DialogResult unconditionally. Removing it
            ' means OK closes only once cmdOKElmeliaKombi_Click finds at least two rows.
            AddHandler cmdOK.Click, AddressOf cmdOKElmeliaKombi_Click
            'Tabellenstruktur übergeben
            With ElmeliaKombinationTable
                .Columns.Add("AID", GetType(Long))
                .Columns.Add("Bezeichnung")
                .Columns.Add("Dicke", GetType(Double))
                .Columns.Add("Netto", GetType(Double))
                ' The two basis float panes go in with AID 0 and Netto 0, so they add thickness
                ' but no price. The AID=0 filter in showInfoElmeliaIsoKombination recognises them
                ' by that AID.
                .Rows.Add(0, "Floatglas " & dickeBasis(0).ToString & "mm", dickeBasis(0), 0)
                .Rows.Add(0, "Floatglas " & dickeBasis(1).ToString & "mm", dickeBasis(1), 0)
            End With
            ' Bound after the basis rows exist, so the grid opens with both float panes already
            ' listed.
            gridElmeliaIsoGlas.DataSource = ElmeliaKombinationTable
            'Hinweise anzeigen
            showInfoElmeliaIsoKombination()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the thickness and the two hint labels from the current table. It runs after setup,
    ''' after every double-click add and after every delete.
    ''' </summary>
    Private Sub showInfoElmeliaIsoKombination()
        Try
            'Hinweise und Markierungsfelder anzeigen
            Dim passedRows3 As Boolean = False
            Dim passedRows2 As Boolean = False
            ' More than two panes counts as triple glazing. This is the same test that sets
            ' DreifachZuschlag to 1.5 in ElmeliaIsolierglasKombination.
            passedRows3 = ElmeliaKombinationTable.Rows.Count > 2
            Dim viewSearchRows0 As New DataView(ElmeliaKombinationTable)
            viewSearchRows0.RowFilter = "AID=0"
            ' passedRows2 turns true only after the user has deleted both basis panes. Starting
            ' with the two basis rows and then deleting both while one added pane remains gives
            ' one row, so the double hint shows and the triple hint does not.
            If viewSearchRows0.Count = 0 Then passedRows2 = True
            With Me
                ' Once every row is deleted, sum(Dicke) yields DBNull. The thickness getter then
                ' shows its own message and returns 0, so "0,00 mm" appears after that message
                ' box.
                .HinweisElmelia1.Text = "Gesamt-Dicke: " & Format(ElmeliaIsolierglasKombinationGesamtDicke, "n") & " mm"
                .HinweisElmeliaDouble.Visible = passedRows2
                .HinweisElmelia3fach.Visible = passedRows3
                .HinweisElmelia3fach.BringToFront()
                ' BringToFront runs last for HinweisElmeliaDouble, so it lies on top when both
                ' hints are visible.
                .HinweisElmeliaDouble.BringToFront()
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Elmelia-Hinweise")
        End Try
    End Sub
    ''' <summary>
    ''' The article grid is grouped by Bezeichnung, which is why the IsDataRow check skips group
    ''' rows. The same article can be added any number of times, and each double-click appends
    ''' another pane.
    ''' </summary>
    Private Sub GridElmeliaKombiArtikel_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridElmeliaKombiArtikel.DoubleClickRow
        Try
            With e.Row
                If .IsDataRow Then
                    ' The pane text joins Bezeichnung and Einheit, and the article's VK becomes
                    ' the pane's Netto.
                    ElmeliaKombinationTable.Rows.Add(.Cells("AID").Value, .Cells("Bezeichnung").Value.ToString & " " & .Cells("Einheit").Value.ToString, .Cells("Dicke").Value, .Cells("VK").Value)
                    showInfoElmeliaIsoKombination()
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Fires after a row is removed through the cell button, so the hints follow the shrunken
    ''' table.
    ''' </summary>
    Private Sub gridElmeliaIsoGlas_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridElmeliaIsoGlas.AfterRowsDeleted
        Try
            showInfoElmeliaIsoKombination()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Serializes the Elmelia build with BinaryFormatter. On failure the message is shown and
    ''' Nothing is returned.
    ''' </summary>
    Public ReadOnly Property ElmeliaIsolierglasKombination() As Byte()
        Get
            ' The AID and Dicke arrays are parallel by row index: n rows give two arrays of length
            ' n in table order.
            Try
                Dim binFormatter As New BinaryFormatter
                Dim mStream As New MemoryStream()
                Dim parIso As New clsArtikelPosBase.parameterGlasIsoKombination
                With ElmeliaKombinationTable
                    Dim itmAID(.Rows.Count - 1) As Long
                    Dim itmDicke(.Rows.Count - 1) As Double
                    For i As Integer = 0 To .Rows.Count - 1
                        itmAID(i) = CLng(.Rows(i).Item("AID"))
                        itmDicke(i) = CDbl(.Rows(i).Item("Dicke"))
                    Next
                    ' Compute returns DBNull for a table without rows, so CDbl throws and the
                    ' getter shows the message and returns Nothing. cmdOKElmeliaKombi_Click only
                    ' accepts two or more rows.
                    parIso.KombinationsGlasNetto = CDbl(ElmeliaKombinationTable.Compute("sum(Netto)", ""))
                    ' The basis panes add 0 to sum(Netto), so the net covers added panes only. For
                    ' example, two basis rows plus panes at 12,5 and 20 give 32,5.
                    parIso.AID = itmAID
                    parIso.Dicke = itmDicke
                    If ElmeliaKombinationTable.Rows.Count > 2 Then parIso.DreifachZuschlag = 1.5 Else parIso.DreifachZuschlag = 1
                End With

                binFormatter.Serialize(mStream, parIso)
                ' Serialize leaves the stream positioned at its end. Without rewinding, Read would
                ' copy no bytes.
                mStream.Position = 0
                Dim arrByte(CInt(mStream.Length)) As Byte
                mStream.Read(arrByte, 0, CInt(mStream.Length))
                mStream.Position = 0
                Return arrByte
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Builds a one-line description of the Elmelia build with panes in table order, separated by
    ''' "; ". For basis "B" and three rows it gives "Isolierglaskombination: B - 3fach verglast 1x
    ''' Floatglas 4mm; 1x Floatglas 4mm; 1x X". With two rows the "fach verglast" part is left out,
    ''' and an empty table gives only the prefix.
    ''' </summary>
    Public ReadOnly Property ElmeliaIsolierglasKombinationText() As String
        Get
            Try
                Dim strGlasKombination As String = "Isolierglaskombination: " & ElmeliaKombinationBasisArtikel & " "
                With ElmeliaKombinationTable
                    If .Rows.Count > 2 Then
                        strGlasKombination = strGlasKombination & "- " & .Rows.Count.ToString & "fach verglast "
                    End If
                    For i As Integer = 0 To .Rows.Count - 1
                        strGlasKombination = strGlasKombination & "1x " & .Rows(i).Item("Bezeichnung")
                        ' The empty branch keeps the separator off the last pane.
                        If i = .Rows.Count - 1 Then
                        Else
                            strGlasKombination = strGlasKombination & "; "
                        End If
                    Next
                End With
                Return strGlasKombination
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' sum(Dicke) over an empty table is DBNull, so CDbl throws and the getter shows the message
    ''' and returns 0.
    ''' </summary>
    Public ReadOnly Property ElmeliaIsolierglasKombinationGesamtDicke() As Double
        Get
            Try
                Return CDbl(ElmeliaKombinationTable.Compute("sum(Dicke)", ""))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 0
            End Try
        End Get
    End Property
#End Region

#Region "Gothaer Isolierglas-Kombination"
    ''' <summary>
    ''' Prepares the Gothaer tab. The article grid and the type combo are filled from the caller's
    ''' views, and the pane table starts empty.
    ''' </summary>
    Public Sub showGothaerIsolierglas(ByVal viewKombiGlas As DataView, ByVal viewIsoTyp As DataView)
        Try
            Dim emptyTitle As String
            With Me
                .lblDialog.Text = "Isolierglaskombination zusammenstellen"
                .UltraTabControl1.Tabs("GothaerIso").Selected = True
                .GridGothaerArtikel.DataSource = viewKombiGlas
                .GothaerIsoTable = New DataTable("GothaerIso")
            End With
            ' This runs after the tab is selected, whose SelectedTabChanged handler writes the Tag
            ' text and an image into lblHead. Setting it here leaves "Gothaer" with no image.
            With lblHead
                .Text = "Gothaer"
                .Appearance.Image = Nothing
            End With
            'Datenquelle Isolierglaskombination erstellen
            RemoveHandler cmdOK.Click, AddressOf cmdOK_Click
            ' Same swap as for the Elmelia build, so OK now goes through cmdOKGothaerIso_Click and
            ' its two-pane check.
            AddHandler cmdOK.Click, AddressOf cmdOKGothaerIso_Click
            'Tabellenstruktur übergeben
            With GothaerIsoTable
                .Columns.Add("AID", GetType(Long))
                .Columns.Add("Bezeichnung")
                .Columns.Add("Dicke", GetType(Double))
                .Columns.Add("Netto", GetType(Double))
            End With
            GridGothaerIsoGlas.DataSource = GothaerIsoTable
            'Isoglas Typ (Wärmeschutzglas, Schallschutz) definieren
            emptyTitle = "Wärmeschutzglas"
            ' ValueMember "Preis" makes comboGoth.Value a price that GothaerIsolierglasKombination
            ' adds to the panes' net. GothaerIsolierglasKombinationText treats the starting value
            ' 0 as no type chosen.
            With comboGoth
                .DataSource = viewIsoTyp
                .ValueMember = "Preis"
                .DisplayMember = "Bezeichnung"
                .Value = 0
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the Elmelia add, the pane text comes only from the Einheit cell and the net from IMP.
    ''' The inner Try lets the triple-glazing hint update even when the add fails.
    ''' </summary>
    Private Sub GridGothaerArtikel_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridGothaerArtikel.DoubleClickRow
        Try
            Try
                With e.Row
                    If .IsDataRow Then
                        GothaerIsoTable.Rows.Add(.Cells("AID").Value, .Cells("Einheit").Value.ToString, .Cells("Dicke").Value, .Cells("IMP").Value)
                    End If
                End With
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
            ' More than two panes shows the triple hint, the same count that gives
            ' DreifachZuschlag 1.8.
            HinweisGothaer3fach.Visible = GothaerIsoTable.Rows.Count > 2
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the triple hint in step after a pane is removed through the cell button.
    ''' </summary>
    Private Sub GridGothaerIsoGlas_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridGothaerIsoGlas.AfterRowsDeleted
        Try
            HinweisGothaer3fach.Visible = GothaerIsoTable.Rows.Count > 2
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Only Bezeichnung stays visible in the dropdown, with no headers, and the last column
    ''' stretches to the width.
    ''' </summary>
    Private Sub comboGoth_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles comboGoth.InitializeLayout
        Try
            Try
                e.Layout.AutoFitStyle = UltraWinGrid.AutoFitStyle.ExtendLastColumn
                e.Layout.Bands(0).ColHeadersVisible = False
                For Each col In e.Layout.Bands(0).Columns
                    col.Hidden = col.Key <> "Bezeichnung"
                Next
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Same serialization as the Elmelia property, except that the combo price is added to the net
    ''' and the triple surcharge is 1.8.
    ''' </summary>
    Public ReadOnly Property GothaerIsolierglasKombination() As Byte()
        Get
            Try
                Dim binFormatter As New BinaryFormatter
                Dim mStream As New MemoryStream()
                Dim parIso As New clsArtikelPosBase.parameterGlasIsoKombination

                With GothaerIsoTable
                    Dim itmAID(.Rows.Count - 1) As Long
                    Dim itmDicke(.Rows.Count - 1) As Double
                    For i As Integer = 0 To .Rows.Count - 1
                        itmAID(i) = CLng(.Rows(i).Item("AID"))
                        itmDicke(i) = CDbl(.Rows(i).Item("Dicke"))
                    Next
                    'GesamtNetto ohne Sonderposition incl GroßAuftragszuschlag ist das negative Netto des Isobasisglases
                    parIso.KombinationsGlasNetto = CDbl(GothaerIsoTable.Compute("sum(Netto)", "") + comboGoth.Value)
                    parIso.AID = itmAID
                    parIso.Dicke = itmDicke
                    ' Three or more rows give 1.8 and two rows give 1. The OK handler does not
                    ' accept fewer than two rows.
                    If GothaerIsoTable.Rows.Count > 2 Then parIso.DreifachZuschlag = 1.8 Else parIso.DreifachZuschlag = 1
                End With

                binFormatter.Serialize(mStream, parIso)
                mStream.Position = 0
                Dim arrByte(CInt(mStream.Length)) As Byte
                mStream.Read(arrByte, 0, CInt(mStream.Length))
                mStream.Position = 0
                Return arrByte
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' When comboGoth.Value is not 0 the chosen type's display text is inserted, for example
    ''' "Isolierglas T: 1x A; 1x B". The rest follows the same pane-joining rule as the Elmelia
    ''' text.
    ''' </summary>
    Public ReadOnly Property GothaerIsolierglasKombinationText() As String
        Get
            Try
                Dim strGlasKombination As String
                If comboGoth.Value = 0 Then
                    strGlasKombination = "Isolierglas: "
                Else
                    strGlasKombination = "Isolierglas " & comboGoth.Text & ": "
                End If
                With GothaerIsoTable
                    If .Rows.Count > 2 Then
                        strGlasKombination = strGlasKombination & "- " & .Rows.Count.ToString & "fach verglast "
                    End If
                    For i As Integer = 0 To .Rows.Count - 1
                        strGlasKombination = strGlasKombination & "1x " & .Rows(i).Item("Bezeichnung")
                        If i = .Rows.Count - 1 Then
                        Else
                            strGlasKombination = strGlasKombination & "; "
                        End If
                    Next
                End With
                Return strGlasKombination
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' An empty GothaerIsoTable gives DBNull from Compute, so the message is shown and 0 returned.
    ''' </summary>
    Public ReadOnly Property GothaerIsolierglasKombinationGesamtDicke() As Double
        Get
            Try
                Return CDbl(GothaerIsoTable.Compute("sum(Dicke)", ""))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Shared by both article grids. Both are grouped by Bezeichnung in ascending order with group
    ''' rows shown as "value (count)", and only Bezeichnung and Einheit (captioned "Gruppe") stay
    ''' visible, each with a filter row.
    ''' </summary>
    Private Sub GridElmeliaKombiArtikel_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridElmeliaKombiArtikel.InitializeLayout, GridGothaerArtikel.InitializeLayout
        Try
            With e.Layout
                .ViewStyleBand = UltraWinGrid.ViewStyleBand.OutlookGroupBy
                .AutoFitStyle = UltraWinGrid.AutoFitStyle.ResizeAllColumns
                .GroupByBox.Hidden = True
            End With
            With e.Layout.Override
                .ExpansionIndicator = UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
                .CellClickAction = UltraWinGrid.CellClickAction.RowSelect
                .GroupByRowDescriptionMask = "[value] ([count])"
            End With
            With e.Layout.Bands(0)
                .ColHeadersVisible = False
                .Override.FilterUIType = UltraWinGrid.FilterUIType.FilterRow
                .Override.FilterOperandStyle = UltraWinGrid.FilterOperandStyle.Edit
                ' In the Add arguments, False means ascending and True makes Bezeichnung a
                ' group-by column, which creates the group rows that the double-click handlers
                ' skip.
                .SortedColumns.Add("Bezeichnung", False, True)
            End With
            For Each col As UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns
                If col.Key = "Bezeichnung" Then
                    SGrid.standardColFilter(col)
                ElseIf col.Key = "Einheit" Then
                    col.Header.Caption = "Gruppe"
                    SGrid.standardColFilter(col)
                Else
                    col.Hidden = True
                End If
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by both build grids. Delete(False) removes the row from the bound DataTable without a
    ''' confirmation prompt, and the AfterRowsDeleted handlers then refresh the hints.
    ''' </summary>
    Private Sub gridElmeliaIsoGlas_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles gridElmeliaIsoGlas.ClickCellButton, GridGothaerIsoGlas.ClickCellButton
        Try
            e.Cell.Row.Delete(False)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by both build grids: each pane shows as one multi-line Bezeichnung cell with rows
    ''' that size themselves.
    ''' </summary>
    Private Sub gridElmeliaIsoGlas_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles gridElmeliaIsoGlas.InitializeLayout, GridGothaerIsoGlas.InitializeLayout
        Try
            With e.Layout
                .ViewStyleBand = UltraWinGrid.ViewStyleBand.Vertical
                .AutoFitStyle = UltraWinGrid.AutoFitStyle.ResizeAllColumns
            End With
            With e.Layout.Override
                .CellClickAction = UltraWinGrid.CellClickAction.RowSelect
                .CellSpacing = 4
            End With
            With e.Layout.Bands(0)
                .ColHeadersVisible = False
                .Override.RowSizing = UltraWinGrid.RowSizing.AutoFree
            End With
            For Each col As UltraWinGrid.UltraGridColumn In e.Layout.Bands(0).Columns
                If col.Key = "Bezeichnung" Then
                    ' The cell button on Bezeichnung is the remove control handled by
                    ' gridElmeliaIsoGlas_ClickCellButton. All other columns stay hidden.
                    col.Style = UltraWinGrid.ColumnStyle.EditButton
                    col.ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                    col.CellButtonAppearance.Image = ImageList1.Images(0)
                    col.CellMultiLine = DefaultableBoolean.True

                Else
                    col.Hidden = True
                End If
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Over the remove button or its image the tooltip names the remove action. Over any other cell
    ''' it shows that row's Netto per square metre, and elements with no cell context get no
    ''' tooltip.
    ''' </summary>
    Private Sub gridElmeliaIsoGlas_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles gridElmeliaIsoGlas.MouseEnterElement, GridGothaerIsoGlas.MouseEnterElement
        Try
            If e.Element.GetType = GetType(Infragistics.Win.UltraWinGrid.CellButtonUIElement) Or e.Element.GetType = GetType(Infragistics.Win.ImageUIElement) Then
                Dim curCel As UltraWinGrid.UltraGridCell = CType(e.Element.GetContext(GetType(UltraWinGrid.UltraGridCell)), UltraWinGrid.UltraGridCell)
                If Not curCel Is Nothing Then
                    curCel.ToolTipText = "Scheibe entfernen."
                End If
            Else
                Dim curCel As UltraWinGrid.UltraGridCell = CType(e.Element.GetContext(GetType(UltraWinGrid.UltraGridCell)), UltraWinGrid.UltraGridCell)
                If Not curCel Is Nothing Then
                    curCel.ToolTipText = Format(curCel.Row.Cells("Netto").Value, "n") & " Netto/m2"
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Tabs-Formbegrenzung"
    ''' <summary>
    ''' Every tab takes its header text from its Tag. Only GothaerIso gets an image, and only
    ''' ElmeliaMW sets the background and lblDialog text, so the show methods set the other labels
    ''' themselves after selecting.
    ''' </summary>
    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Try
            lblHead.Text = CStr(e.Tab.Tag)
            If e.Tab.Key = "GothaerIso" Then
                lblHead.Appearance.Image = ImageList2.Images(0)
            ElseIf e.Tab.Key = "ElmeliaMW" Then
                UltraTabControl1.Appearance.ImageBackground = Stg.icoBackgroundStripes
                lblDialog.Text = "Fahrtkostenzuschlag und Mindestauftragswert"
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "ButtonsOKAbbrechen"
    ''' <summary>
    ''' Stays the OK handler on the travel-cost tab, where OK closes with no check. The glass show
    ''' methods remove it.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' The table starts with two basis rows, so this check fails only after the user has deleted
    ''' panes. Setting DialogResult closes the modal dialog.
    ''' </summary>
    Private Sub cmdOKElmeliaKombi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            With ElmeliaKombinationTable
                If .Rows.Count < 2 Then
                    Stg.sdsMessage("Isolierglas besteht aus wenigstens 2 Scheiben. Bitte ergänzen Sie den Glasaufbau.", MsgBoxStyle.Exclamation, "Isolierglaskombination")
                Else
                    DialogResult = Windows.Forms.DialogResult.OK
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' GothaerIsoTable starts empty, so at least two panes must be added before OK closes the
    ''' dialog.
    ''' </summary>
    Private Sub cmdOKGothaerIso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            With GothaerIsoTable
                If .Rows.Count < 2 Then
                    Stg.sdsMessage("Isolierglas besteht aus wenigstens 2 Scheiben. Bitte ergänzen Sie den Glasaufbau.", MsgBoxStyle.Exclamation, "Isolierglaskombination")
                Else
                    DialogResult = Windows.Forms.DialogResult.OK
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Shared by mw55 and mw75. The clicked label's Tag becomes MW.Value and the open dropdown is
    ''' closed, and the cast limits senders to UltraLabel.
    ''' </summary>
    Private Sub cmd_mw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mw55.Click, mw75.Click
        Try
            Dim blInfo As Infragistics.Win.Misc.UltraLabel = CType(sender, Infragistics.Win.Misc.UltraLabel)
            MW.Value = blInfo.Tag
            MW.CloseEditorButtonDropDowns()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Closing a form shown with ShowDialog leaves DialogResult at Cancel, so the caller can tell
    ''' this apart from OK.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

    Private Sub dlgElroVio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
