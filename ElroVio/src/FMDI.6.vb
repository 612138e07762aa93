' Drives the price-list and text-module side panels of the main MDI window. Choosing a price list
' in ComboWGP creates a new PreisListe, refills ComboProdukt with its product groups and then
' fills GridArtikel through loadArtikel; changing only the product group reloads only the
' articles. Double-clicks on GridArtikel, GridTXB and GridVorlagen act on the active FChild
' document: they add an article position, insert a text block into its header or footer text, or
' set its print template. activateVorlage works the other way round and lets the document mark its
' own template in GridVorlagen. Exceptions are caught in the methods themselves and shown through
' Stg.sdsMessage.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FMDI
    Inherits System.Windows.Forms.Form

#Region "Preislisten und Artikel"
    ''' <summary>
    ''' Zusatztext der gewählten Produktgruppe; er wird der Bezeichnung einer neuen Artikelposition
    ''' vorangestellt (addArtikelPos). Ohne Produktgruppe leer.
    ''' </summary>
    Private ReadOnly Property ProduktGruppeZusatztext() As String
        Get
            Try
                ' With no selected product group, including an empty list, the prefix is an empty
                ' string, so a new article position keeps its plain name.
                If ComboProdukt.SelectedRow Is Nothing Then Return ""
                ' Product-group sources without a Zusatztext column are allowed; they give an
                ' empty prefix instead of a missing-column exception.
                If Not ComboProdukt.SelectedRow.Band.Columns.Exists("Zusatztext") Then Return ""
                ' A DBNull cell gives an empty string through ToString; a Nothing value throws and
                ' ends in the handler below.
                Return ComboProdukt.SelectedRow.Cells("Zusatztext").Value.ToString
            Catch ex As Exception
                ' After showing the error the property still returns a string, so callers can
                ' prepend the result without a null check.
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Produktgruppe")
                Return ""
            End Try
        End Get
    End Property

    Private Sub ComboWGP_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ComboWGP.InitializeLayout
        Try
            ' Only the Warengruppe column stays visible and the headers are hidden, so the
            ' dropdown is a plain list of names while WgpID and tp stay in each row for
            ' ValueChanged to read.
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            With e.Layout.Bands(0)
                .ColHeadersVisible = False
                For i As Integer = 0 To .Columns.Count - 1
                    .Columns(i).Hidden = .Columns(i).Key <> "Warengruppe"
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preislisten")
        End Try
    End Sub

    ''' <summary>
    ''' Lädt die gewählte Preisliste: Produktgruppen in ComboProdukt und deren Artikel in GridArtikel.
    ''' </summary>
    Private Sub ComboWGP_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboWGP.ValueChanged
        Try
            ' Clearing the selection leaves the current PreisListe and both lists as they are.
            If ComboWGP.SelectedRow Is Nothing Then Exit Sub
            Cursor.Current = Cursors.WaitCursor
            With ComboWGP.SelectedRow
                ' The new list is built from the row's WgpID, name and tp cell; a non-numeric
                ' WgpID or a tp value that can't be cast throws before the assignment, so the
                ' previous PreisListe stays in place.
                PreisListe = New clsDataArtikelliste(CLng(.Cells("WgpID").Value), .Cells("Warengruppe").Value.ToString, CType(.Cells("tp").Value, typPreisliste))
            End With
            ' The handler is detached while the data source is swapped and the first row is
            ' selected, so these value changes don't each start loadArtikel; the single
            ' loadArtikel call afterwards loads the articles once.
            RemoveHandler ComboProdukt.ValueChanged, AddressOf ComboProdukt_ValueChanged
            With ComboProdukt
                .DataSource = PreisListe.viewProduktgruppen(False)
                .ValueMember = "ProID"
                .DisplayMember = "Produkt"
                ' Selecting the first row gives loadArtikel a product-group ID to filter on; with
                ' no rows nothing is selected here.
                If .Rows.Count > 0 Then .PerformAction(UltraComboAction.FirstRow)
            End With
            AddHandler ComboProdukt.ValueChanged, AddressOf ComboProdukt_ValueChanged
            loadArtikel()
            ' While isLoading is set, the user setting StartPriceListID is left unchanged; after
            ' that every manual choice is stored as the start price list.
            If Not isLoading Then CFG.User.FakturaEditParamater.StartPriceListID = ComboWGP.Value
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset here as well, so a failed load doesn't leave the wait cursor
            ' showing.
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preisliste laden")
        End Try
    End Sub

    ''' <summary>
    ''' Attached and detached by hand in ComboWGP_ValueChanged rather than through Handles, so it
    ''' can be suspended while the combo is refilled.
    ''' </summary>
    Private Sub ComboProdukt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        loadArtikel()
    End Sub

    ''' <summary>Artikel der gewählten Produktgruppe (ohne Auswahl alle Artikel der Preisliste).</summary>
    Private Sub loadArtikel()
        Try
            ' Nothing loads before a price list has been chosen.
            If PreisListe Is Nothing Then Exit Sub
            Dim ProID As Long = 0
            ' A combo value of 17 becomes ProID 17; Nothing or a non-numeric value leaves ProID at
            ' 0.
            If ComboProdukt.Value IsNot Nothing AndAlso IsNumeric(ComboProdukt.Value) Then ProID = CLng(ComboProdukt.Value)
            GridArtikel.DataSource = PreisListe.viewArtikel(ProID, False, False)
            ' Row sizing is applied again after every new data source.
            setGridArtikelAutoH()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikel laden")
        End Try
    End Sub

    Private Sub ComboProdukt_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ComboProdukt.InitializeLayout
        Try
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            With e.Layout.Bands(0)
                .ColHeadersVisible = False
                For i As Integer = 0 To .Columns.Count - 1
                    ' Same scheme as the price-list combo: only the Produkt column is shown, and
                    ' ProID stays in the row as the value member.
                    .Columns(i).Hidden = .Columns(i).Key <> "Produkt"
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Produktgruppen")
        End Try
    End Sub

    Private Sub GridArtikel_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridArtikel.DoubleClickRow
        Try
            ' Double-clicks on group, header or summary rows are ignored.
            If e.Row.IsDataRow Then addArtikelPos()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikelposition")
        End Try
    End Sub
#End Region

#Region "Textbausteine und Druckvorlagen"
    ''' <summary>
    ''' One layout handler serves three grids: every column except Bezeichnung is hidden, so each
    ''' grid shows only the name column. The caption is set only when that column exists, because
    ''' the hide loop also runs on column sets without it.
    ''' </summary>
    Private Sub GridTXB_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GridTXB.InitializeLayout, GridVorlagen.InitializeLayout, GridArtikel.InitializeLayout
        Try
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
            With e.Layout.Bands(0)
                For i As Integer = 0 To .Columns.Count - 1
                    ' The key comparison is case-sensitive, so a column named "bezeichnung" would
                    ' be hidden too.
                    .Columns(i).Hidden = .Columns(i).Key <> "Bezeichnung"
                Next
                If .Columns.Exists("Bezeichnung") Then .Columns("Bezeichnung").Header.Caption = "Bezeichnung"
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Vorlagen")
        End Try
    End Sub

    ''' <summary>Rows grow to LinesGridTXB lines (see setGridArtikelAutoH).</summary>
    Private Sub setGridTXBAutoH()
        Try
            ' Before a data source is bound there is no band to configure.
            If IsNothing(GridTXB.DataSource) Then Exit Sub
            Dim Band As UltraGridBand = GridTXB.DisplayLayout.Bands(0)
            If Not Band.Columns.Exists("Bezeichnung") Then Exit Sub
            ' A value of 1 fixes every row to a single line; any other value, for example 3, turns
            ' on multi-line cells and lets rows grow automatically up to 3 lines.
            If LinesGridTXB.Value = 1 Then
                Band.Override.RowSizing = RowSizing.Fixed
                Band.Columns("Bezeichnung").CellMultiLine = DefaultableBoolean.False
            Else
                Band.Columns("Bezeichnung").CellMultiLine = DefaultableBoolean.True
                Band.Override.RowSizing = RowSizing.AutoFixed
                Band.Override.RowSizingAutoMaxLines = LinesGridTXB.Value
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fügt den Textbaustein an der Schreibmarke des Fußtextes ein, wenn dieser zuletzt aktiv war,
    ''' sonst in den Kopftext des aktiven Belegs.
    ''' </summary>
    Private Sub GridTXB_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridTXB.DoubleClickRow
        Try
            If Not e.Row.IsDataRow Then Exit Sub
            ' Also ends silently when the active child is some other form type.
            If Me.ActiveMdiChild Is Nothing OrElse Not TypeOf Me.ActiveMdiChild Is FChild Then Exit Sub
            ' Rows without a stored Vorlage insert nothing.
            If IsDBNull(e.Row.Cells("Vorlage").Value) Then Exit Sub
            Dim frmA As FChild = CType(Me.ActiveMdiChild, FChild)
            ' The header text is the default; the footer is chosen only when activeT is the very
            ' same object as Fusstext, so any other activeT value falls back to the header.
            Dim T As TXTextControl.TextControl = frmA.Kopftext
            If frmA.activeT Is frmA.Fusstext Then T = frmA.Fusstext
            TxT.loadSelection(T, CStr(e.Row.Cells("Vorlage").Value))
            ' Focus goes back to the text control so typing can continue where the block was
            ' inserted.
            T.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textbaustein einfügen")
        End Try
    End Sub

    ''' <summary>Setzt die gewählte Druckvorlage für den aktiven Beleg.</summary>
    Private Sub GridVorlagen_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles GridVorlagen.DoubleClickRow
        Try
            If Not e.Row.IsDataRow Then Exit Sub
            If Me.ActiveMdiChild Is Nothing OrElse Not TypeOf Me.ActiveMdiChild Is FChild Then Exit Sub
            ' An ID cell without a value makes CLng throw, and the error is shown below.
            CType(Me.ActiveMdiChild, FChild).setVorlage(CLng(e.Row.Cells("ID").Value))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Druckvorlage")
        End Try
    End Sub

    ''' <summary>
    ''' Markiert die Druckvorlage, mit der der aktive Beleg gedruckt wurde, in der Vorlagenliste.
    ''' </summary>
    Public Sub activateVorlage(ByVal ID As Long)
        Try
            ' Linear search over the top-level rows; group-by rows fail IsDataRow and are skipped.
            For Each rw As UltraGridRow In GridVorlagen.Rows
                ' AndAlso stops before CLng, so DBNull IDs are never converted.
                If rw.IsDataRow AndAlso Not IsDBNull(rw.Cells("ID").Value) AndAlso CLng(rw.Cells("ID").Value) = ID Then
                    GridVorlagen.ActiveRow = rw
                    Exit Sub
                End If
            Next
            ' When no row matches, for example for ID 0 or a template no longer in the list, the
            ' active row is cleared so no earlier template stays marked.
            GridVorlagen.ActiveRow = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Druckvorlage")
        End Try
    End Sub
#End Region

End Class
