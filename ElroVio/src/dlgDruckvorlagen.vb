' Runs a six-tab wizard in which the user picks the article-position columns and summary rows for
' a print template, then writes matching placeholder tables into the owning form's TX Text Control
' document. cmdOK and cmdBack move between the tabs. Leaving tab 2 for tab 3 rebuilds the empty
' DataTable tbl from the checkboxes and binds it to UltraGrid1, where the user can reorder the
' columns. On the last tab, setTabelle reads that column order, replaces the tables with ids 98
' and 99, saves the choices in the owner's active grid row and calls its tblInfo.
Imports TXTextControl

Public Class dlgDruckvorlagen
    ''' <summary>
    ''' Owning template form. setTabelle writes into its TextControl1 and into the active row of its
    ''' UltraGrid1.
    ''' </summary>
    Public frmDV As frmDruckvorlagen
    ''' <summary>
    ''' Holds only a column schema and no rows. Its column keys become the values stored in the
    ''' "Spalten" cell.
    ''' </summary>
    Public tbl As New DataTable("A")

#Region "Methoden"
    ''' <summary>
    ''' The parameter is typed Form but is assigned to a frmDruckvorlagen field, so the caller must
    ''' pass a frmDruckvorlagen or the implicit conversion fails at runtime.
    ''' </summary>
    Public Sub New(ByVal frmDV As Form)
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie die Initialisierung nach dem Aufruf InitializeComponent() hinzu.
        Me.frmDV = frmDV
    End Sub

    ''' <summary>
    ''' Called only from cmdOK_Click on the last tab, after UltraGrid1 has been bound to tbl.
    ''' </summary>
    Public Sub setTabelle()
        Dim c As Integer
        'festlegen der OptionsWerte
        Dim arrOpt() As String = {"0", "0", "0", "0", "0"}
        'für alle Spalten die entsprecheung aus dem Key des ultraGrids
        Dim arrSpalten(UltraGrid1.DisplayLayout.Bands(0).Columns.Count - 1) As String
        ' Each key is stored at its header's VisiblePosition, so the array follows the on-screen
        ' order after the user drags columns. This assumes the positions are exactly 0 to Count-1.
        With UltraGrid1.DisplayLayout.Bands(0)
            For c = 0 To .Columns.Count - 1
                arrSpalten(.Columns(c).Header.VisiblePosition) = .Columns(c).Key
            Next
        End With


        If chZwiSumme.Checked Then arrOpt(0) = "1"
        If chLeer1.Checked Then arrOpt(1) = "1"
        If chLeer2.Checked Then arrOpt(2) = "1"
        If chHead.Checked Then arrOpt(3) = "1"
        ' The first four slots are "0"/"1" flags; the fifth holds typZuAb's value. All five are
        ' stored together in the "Zeilen" cell.
        arrOpt(4) = typZuAb.Value


        Dim TXTextControl As TXTextControl.TextControl
        TXTextControl = frmDV.TextControl1
        'Prüfen ob die tabelle für die Posiotionen schon einmal erstellt wurde.
        'es kann nicht sein, dass zwei mal eine tabelle abgelegt wird, da sollte überschrieben werden.
        'Das ganze muss vor der Methode getTool Bar passieren, da ansonsten der Bereich nicht abgefragt werden kann, ob die Tabelle vorhanden ist.
        Dim bolTab As Boolean
        bolTab = False
        ' A table counts as present when Item returns a non-Nothing object for id 98 (positions)
        ' or 99 (sums).
        If Not TXTextControl.Tables.Item(98) Is Nothing Then
            bolTab = True
        End If
        If Not TXTextControl.Tables.Item(99) Is Nothing Then
            bolTab = True
        End If
        ' Cancel closes the dialog without changing the document or the owner's grid. OK removes
        ' both tables so the new ones can reuse their ids.
        If bolTab Then
            If Stg.sdsMessage("Es ist bereits eine Tabelle für die Artikelpositionen in der Vorlage vorhanden. Möchten Sie diese ersetzen?", MsgBoxStyle.OkCancel) = DialogResult.Cancel Then
                'wen cancel
                Me.Close()
                Exit Sub
            Else
                'wenn no
                If Not TXTextControl.Tables.Item(98) Is Nothing Then
                    TXTextControl.Tables.Remove(98)
                End If
                If Not TXTextControl.Tables.Item(99) Is Nothing Then
                    TXTextControl.Tables.Remove(99)
                End If
            End If
        End If

        'Tabelle für die Auflistung der Positionen anelgen, immer an Position 98- einen Versehntlichen Abstand ausschließen!
        Dim lngAnzRow As Integer = 2 + arrOpt(0) + arrOpt(1) + arrOpt(2)


        'aktuelle tabelle zeichnen
        TXTextControl.Tables.Add(lngAnzRow, arrSpalten.Length, 98)
        For i = 0 To arrSpalten.Length - 1
            ' Row 1 receives the grid captions in the same order as arrSpalten.
            TXTextControl.Tables.Item(98).Cells.Item(1, i + 1).Text = UltraGrid1.DisplayLayout.Bands(0).Columns(arrSpalten(i)).Header.Caption
        Next
        ' The placeholder row comes directly after the header, or one row lower when blank row 1
        ' is enabled. In the example above it is row 3.
        lngAnzRow = 2 + arrOpt(1) '= Überschriftszeile + evt.Leerzeile1
        For i = 0 To arrSpalten.Length - 1
            TXTextControl.Tables.Item(98).Cells.Item(lngAnzRow, i + 1).Text = "Z1"
        Next
        If chZwiSumme.Checked Then
            ' The subtotal row is always the last row, row 4 in the example, and only the
            ' total-price columns ppn/ppb get the "Sum" marker.
            lngAnzRow = 2 + arrOpt(0) + arrOpt(1) + arrOpt(2)
            For i = 0 To arrSpalten.Length - 1
                If arrSpalten(i) = "ppn" Or arrSpalten(i) = "ppb" Then TXTextControl.Tables.Item(98).Cells.Item(lngAnzRow, i + 1).Text = "Sum"
            Next
        End If

        'Position für die Summen einfügen
        TXTextControl.Selection.Text = vbNewLine
        ' Value 1 gives a two-row table with labels in row 1 and placeholders in row 2. Values 2
        ' and 3 give three-row tables with labels in column 2 and "Betrag" placeholders in column
        ' 4, in opposite order. Any other value adds no table 99.
        If typGesamtpreis.Value = 1 Then
            'Tabelle mit Summen
            TXTextControl.Tables.Add(2, 5, 99)
            TXTextControl.Tables.Item(99).Cells.Item(1, 2).Text = "Netto"
            TXTextControl.Tables.Item(99).Cells.Item(1, 3).Text = "MWST-Satz"
            TXTextControl.Tables.Item(99).Cells.Item(1, 4).Text = "MWST"
            TXTextControl.Tables.Item(99).Cells.Item(1, 5).Text = "Brutto"
            TXTextControl.Tables.Item(99).Cells.Item(2, 2).Text = "Betrag"
            TXTextControl.Tables.Item(99).Cells.Item(2, 3).Text = "Satz"
            TXTextControl.Tables.Item(99).Cells.Item(2, 4).Text = "Betrag"
            TXTextControl.Tables.Item(99).Cells.Item(2, 5).Text = "Betrag"
        ElseIf typGesamtpreis.Value = 3 Then
            'Brutto - MWST - Netto
            TXTextControl.Tables.Add(3, 4, 99)
            TXTextControl.Tables.Item(99).Cells.Item(1, 2).Text = "Netto"
            TXTextControl.Tables.Item(99).Cells.Item(2, 2).Text = "MWST"
            TXTextControl.Tables.Item(99).Cells.Item(2, 3).Text = "%"
            TXTextControl.Tables.Item(99).Cells.Item(3, 2).Text = "Brutto"

            TXTextControl.Tables.Item(99).Cells.Item(1, 4).Text = "Betrag"
            TXTextControl.Tables.Item(99).Cells.Item(2, 4).Text = "Betrag"
            TXTextControl.Tables.Item(99).Cells.Item(3, 4).Text = "Betrag"
        ElseIf typGesamtpreis.Value = 2 Then
            'Netto - MWST - Brutto
            TXTextControl.Tables.Add(3, 4, 99)
            TXTextControl.Tables.Item(99).Cells.Item(1, 2).Text = "Brutto"
            TXTextControl.Tables.Item(99).Cells.Item(2, 2).Text = "MWST"
            TXTextControl.Tables.Item(99).Cells.Item(2, 3).Text = "%"
            TXTextControl.Tables.Item(99).Cells.Item(3, 2).Text = "Netto"

            TXTextControl.Tables.Item(99).Cells.Item(1, 4).Text = "Betrag"
            TXTextControl.Tables.Item(99).Cells.Item(2, 4).Text = "Betrag"
            TXTextControl.Tables.Item(99).Cells.Item(3, 4).Text = "Betrag"
        End If

        With frmDV.UltraGrid1
            ' Stores the chosen column keys in display order, for example "n,m,me,a,ppn", so the
            ' owner form can reproduce the layout.
            .ActiveRow.Cells.Item("Spalten").Value = getStringFromArray(arrSpalten, ",")
            .ActiveRow.Cells.Item("Zeilen").Value = getStringFromArray(arrOpt, ",")
            ' Both price formats are saved in one cell, each followed by ">".
            .ActiveRow.Cells.Item("Format1").Value = formatPreisT.Value & ">" & formatPreisG.Value & ">"
            .ActiveRow.Cells.Item("TypSumme").Value = typGesamtpreis.Value
        End With

        ' Runs only after the active row has been updated, so tblInfo sees the new settings.
        frmDV.tblInfo()

        Me.Close()
    End Sub

    Public Sub setDesign()
        Try

        Catch ex As Exception
            ' Errors are shown in a message box titled "Design" rather than being propagated to
            ' the Load handler.
            sdsMessage(ex.Message, , "Design")
        End Try

    End Sub
#End Region

#Region "Events"
    Private Sub dlgDruckvorlagen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every control in GroupBox2 is cast to UltraCheckEditor, so placing any other control
        ' type in that group box makes Load fail.
        For i = 0 To GroupBox2.Controls.Count - 1
            Dim opt As Infragistics.Win.UltraWinEditors.UltraCheckEditor = GroupBox2.Controls.Item(i)
            AddHandler opt.MouseUp, AddressOf optBArtikelBez_CheckedClick

        Next

        setDesign()
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        'Zurück-Button beschriften
        If e.Tab.Index = 0 Then
            cmdBack.Text = "Abbrechen"
        Else
            cmdBack.Text = "< Zurück"
        End If
        'OK-Button beschriften
        If e.Tab.Index = 5 Then
            cmdOK.Text = "Fertigstellen"
        Else
            cmdOK.Text = "Weiter >"
        End If

        'Anzeige des Ultra Grids steuern
        If e.PreviousSelectedTab Is Nothing = False Then
            ' The table is rebuilt only when moving forward from tab 2 to tab 3. Returning to tab
            ' 3 from tab 4 keeps the user's column order.
            If e.Tab.Index = 3 And e.PreviousSelectedTab.Index = 2 Then
                'aktive Tabelle über tbl definieren
                If UltraGrid1.DataSource Is Nothing = False Then UltraGrid1.DataSource = Nothing
                With tbl.Columns
                    .Clear()
                    If chNr.Checked Then .Add("n", Type.GetType("System.Int32"))
                    ' The quantity is one combined column ("mem") unless optM1 asks for separate
                    ' quantity and unit columns.
                    If optM1.Checked Then
                        .Add("m", Type.GetType("System.Int32"))
                        .Add("me", Type.GetType("System.Int32"))
                    Else
                        .Add("mem", Type.GetType("System.Int32"))
                    End If
                    ' The options are checked in priority order. Without optBH1, optBH2 or optBH3,
                    ' only the article column "a" is added.
                    If optBH1.Checked Then
                        .Add("b", Type.GetType("System.Int32"))
                        .Add("h", Type.GetType("System.Int32"))
                        .Add("a", Type.GetType("System.Int32"))
                    Else
                        If optBH2.Checked Then
                            .Add("bh", Type.GetType("System.Int32"))
                            .Add("a", Type.GetType("System.Int32"))
                        Else
                            If optBH3.Checked Then
                                .Add("bha", Type.GetType("System.Int32"))
                            Else
                                .Add("a", Type.GetType("System.Int32"))
                            End If
                        End If
                    End If
                    If chMSatz.Checked Then .Add("mws", Type.GetType("System.Int32"))
                    If chSP.Checked Then
                        ' optPreisB chooses the gross key and otherwise the net key is used, for
                        ' both unit and total price. setTabelle looks for ppn/ppb when placing the
                        ' subtotal marker.
                        If optPreisB.Checked Then
                            .Add("spb", Type.GetType("System.Int32"))
                        Else
                            .Add("spn", Type.GetType("System.Int32"))
                        End If
                    End If
                    If chPreis.Checked Then
                        If optPreisB.Checked Then
                            .Add("ppb", Type.GetType("System.Int32"))
                        Else
                            .Add("ppn", Type.GetType("System.Int32"))
                        End If
                    End If
                End With
                UltraGrid1.DataSource = tbl
            End If

        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        With UltraTabControl1
            ' Tabs 0 to 4 only advance. On tab 5 the same button builds the tables.
            If .SelectedTab.Index < 5 Then
                .SelectedTab = .Tabs.Item(.SelectedTab.Index + 1)
            Else
                setTabelle()
            End If
        End With
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        With UltraTabControl1
            If .SelectedTab.Index > 0 Then
                .SelectedTab = .Tabs.Item(.ActiveTab.Index - 1)
            Else
                Close()
            End If
        End With
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        With UltraGrid1.DisplayLayout
            ' Columns can be reordered by dragging. That order is what setTabelle reads through
            ' VisiblePosition.
            .Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinGroup
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        End With
        With UltraGrid1.DisplayLayout.Bands(0)
            For c = 0 To .Columns.Count - 1
                ' Keys without a match here keep their default caption, which is the column key.
                If .Columns(c).Key = "n" Then
                    .Columns(c).Header.Caption = "Nr."
                ElseIf .Columns(c).Key = "m" Then
                    .Columns(c).Header.Caption = "Menge"
                ElseIf .Columns(c).Key = "me" Then
                    .Columns(c).Header.Caption = "ME"
                ElseIf .Columns(c).Key = "mem" Then
                    .Columns(c).Header.Caption = "Menge/ME"
                ElseIf .Columns(c).Key = "b" Then
                    .Columns(c).Header.Caption = "Breite"
                ElseIf .Columns(c).Key = "h" Then
                    .Columns(c).Header.Caption = "Höhe"
                ElseIf .Columns(c).Key = "bh" Then
                    .Columns(c).Header.Caption = "Breite/Höhe"
                ElseIf .Columns(c).Key = "bha" Then
                    .Columns(c).Header.Caption = "Breite/Höhe/Artikel"
                ElseIf .Columns(c).Key = "a" Then
                    .Columns(c).Header.Caption = "Artikel"
                ElseIf .Columns(c).Key = "spn" Then
                    .Columns(c).Header.Caption = "Stückpreis"
                ElseIf .Columns(c).Key = "mws" Then
                    .Columns(c).Header.Caption = "% MWST"
                ElseIf .Columns(c).Key = "spb" Then
                    .Columns(c).Header.Caption = "Stückpreis"
                ElseIf .Columns(c).Key = "ppn" Then
                    .Columns(c).Header.Caption = "Gesamtpreis"
                ElseIf .Columns(c).Key = "ppb" Then
                    .Columns(c).Header.Caption = "Gesamtpreis"
                End If

            Next
        End With
    End Sub

    ''' <summary>
    ''' Attached to MouseUp of every check editor in GroupBox2 in Load. It makes the clicked editor
    ''' the only checked one, so the group behaves like radio buttons.
    ''' </summary>
    Private Sub optBArtikelBez_CheckedClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        For i = 0 To GroupBox2.Controls.Count - 1
            Dim optB As Infragistics.Win.UltraWinEditors.UltraCheckEditor = GroupBox2.Controls.Item(i)
            If optB Is sender Then
                optB.Checked = True
            Else
                optB.Checked = False
            End If

        Next

    End Sub

    ''' <summary>
    ''' optM1/optM2 and optPreisB/optPreisN are cleared pairwise, so at most one of each pair stays
    ''' checked after a click.
    ''' </summary>
    Private Sub optM1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optM1.Click
        optM2.Checked = False
    End Sub

    Private Sub optM2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optM2.Click
        optM1.Checked = False
    End Sub

    Private Sub optPreisB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPreisB.Click
        optPreisN.Checked = False
    End Sub

    Private Sub optPreisN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPreisN.Click
        optPreisB.Checked = False
    End Sub
#End Region

End Class
