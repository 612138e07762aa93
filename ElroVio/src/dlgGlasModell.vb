''' <summary>
''' Shows glass models from a caller-supplied DataView in a list, stores the picked row's values in
''' public fields and closes with DialogResult.OK. Load filters the view to rows with nonzero K1 and
''' adds one item per row, keyed by its ID. Activating an item looks that ID up in the underlying
''' table and fills ModellID, ModellName, valEinfach and valIso, which the caller reads after the
''' dialog closes. The constructor flag decides whether the label shows both percentages or only the
''' Isolierglas value.
''' </summary>
Public Class dlgGlasModell
    Private dvM As DataView
    ''' <summary>
    ''' True shows both percentages in LabelVal; False shows only valIso.
    ''' </summary>
    Private showEinfach As Boolean = True
    ''' <summary>
    ''' These public results keep their initial values until ItemActivated runs for a row.
    ''' </summary>
    Public valEinfach As Double = 0.0
    Public valIso As Double = 0.0
    Public ModellName As String = ""
    Public ModellID As Long = 0
    Public Sub New(ByVal Modelle As DataView, Optional ByVal EinfachIso As Boolean = True)
        MyBase.New()
        InitializeComponent()
        Try
            Me.dvM = Modelle
            Me.showEinfach = EinfachIso
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Initialisieren")
        End Try
    End Sub

    Private Sub dlgGlasModell_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Int32
        Dim j As Int32
        Dim itm As Infragistics.Win.UltraWinListView.UltraListViewItem
        Try
            With UltraListView1

                ' The filter is set on the caller's own DataView object, so it stays on that view
                ' after the dialog closes, and rows with K1 = 0 are never listed.
                dvM.RowFilter = "K1<>0"
                For i = 0 To dvM.Count - 1

                    ' The item key is the row's ID as text, which ItemActivated reuses both as
                    ' ModellID and in its row filter.
                    itm = New Infragistics.Win.UltraWinListView.UltraListViewItem(dvM(i)("ID").ToString)
                    itm.Value = dvM(i)("Bezeichnung").ToString

                    ' K1 is a 1-based image number, e.g. K1 = 3 shows image index 2. Negative K1
                    ' keeps the default image; a K1 above the image count also keeps the default
                    ' image.
                    j = dvM(i)("K1")
                    If j > 0 AndAlso j <= Me.ImageGlasModelle.Images.Count Then
                        itm.Appearance.Image = Me.ImageGlasModelle.Images(j - 1)
                    End If
                    .Items.Add(itm)
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closing without setting DialogResult leaves a modal dialog with Cancel, so the caller should
    ''' ignore the public fields.
    ''' </summary>
    Private Sub cmdCl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCl.Click
        Try
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' OK is refused until an item is active, because only activation fills the result
            ' fields.
            If UltraListView1.ActiveItem Is Nothing Then
                Stg.sdsMessage("Bitte markieren Sie ein Modell.", MsgBoxStyle.Exclamation)
            Else
                Me.DialogResult = DialogResult.OK
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraListView1_ItemActivated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles UltraListView1.ItemActivated
        Try
            With Me
                .ModellID = e.Item.Key
                ' A separate view on the same table holds only the clicked row, which dvSel(0)
                ' relies on. The caller's DataView keeps its filter.
                Dim dvSel As New DataView(.dvM.Table, "ID=" & e.Item.Key.ToString, "", DataViewRowState.CurrentRows)
                ' valEinfach comes from K3 and valIso from K2. If no row matches, dvSel(0) throws,
                ' ModellID is already set and the handler only shows the message.
                .valEinfach = dvSel(0)("K3")
                .valIso = dvSel(0)("K2")
                .ModellName = dvSel(0)("Bezeichnung")
                If Me.showEinfach = True Then
                    .LabelVal.Text = .ModellName & " -  Einfachglas: " & .valEinfach.ToString & "%" & "  Isolierglas: " & .valIso.ToString & "%"
                Else
                    ' For example, ModellName "A" with valIso 12.5 gives "A - 12.5%".
                    .LabelVal.Text = .ModellName & " - " & .valIso.ToString & "%"
                End If

            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Modellauswahl")
        End Try
    End Sub

    Private Sub UltraListView1_ItemDoubleClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles UltraListView1.ItemDoubleClick
        Try
            ' Unlike OK, a double-click accepts without checking ActiveItem.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub

    Private Sub UltraOptionSet1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraOptionSet1.ValueChanged
        Try
            With UltraListView1
                ' Values 0 to 3 pick a specific view; any other value falls through to Tiles.
                If UltraOptionSet1.Value = 0 Then
                    .View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
                ElseIf UltraOptionSet1.Value = 1 Then
                    .View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Icons
                ElseIf UltraOptionSet1.Value = 2 Then
                    .View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
                ElseIf UltraOptionSet1.Value = 3 Then
                    .View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Thumbnails
                Else
                    .View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Tiles
                End If
                ' After the layout changes, the active item is scrolled back into view and focus
                ' returns to the list.
                If Not .ActiveItem Is Nothing Then
                    .ActiveItem.BringIntoView()
                    .Focus()
                End If


            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
End Class
