''' <summary>
''' Chooses the layout of the claim table (table 99) of a dunning template and inserts it:
''' the index of the chosen item is the layout (0: 4 rows, 1: 5 rows, 2: 7 rows) that
''' modDruck fill_Mahnung fills in column 3. The caller stores the index (Zeilen) and hands the
''' editor to Tabelle.
''' </summary>
Public Class dlgVorlageMahn

    ''' <summary>The labels of column 2 per layout, row by row.</summary>
    Private Shared Layouts()() As String = {
        New String() {"Rechnungsbetrag:", "abzüglich Zahlungen:", "zuzüglich Mahnkosten:", "offener Betrag:"},
        New String() {"Rechnungsbetrag:", "abzüglich Zahlungen:", "zuzüglich Mahngebühren:", "zuzüglich Verzugszinsen:", "offener Betrag:"},
        New String() {"Rechnungsbetrag:", "abzüglich Zahlungen:", "abzüglich Skonto:", "abzüglich Abzüge:", "zuzüglich Mahngebühren:", "zuzüglich Verzugszinsen:", "offener Betrag:"}}

    Public Sub New()
        Me.InitializeComponent()
        Try
            UltraExplorerBar1.ActiveItem = UltraExplorerBar1.Groups(0).Items(0)
            showPreview()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private ReadOnly Property LayoutIndex() As Integer
        Get
            If IsNothing(UltraExplorerBar1.ActiveItem) Then Return 0
            Return Math.Max(0, Math.Min(Layouts.Length - 1, UltraExplorerBar1.ActiveItem.Index))
        End Get
    End Property

    ''' <summary>
    ''' Inserts the claim table (ID 99, 3 columns) of the chosen layout at the input position of
    ''' the editor; column 3 stays empty for the amounts.
    ''' </summary>
    Public WriteOnly Property Tabelle() As TXTextControl.TextControl
        Set(ByVal T As TXTextControl.TextControl)
            Try
                Dim lbl() As String = Layouts(LayoutIndex)
                If Not T.Tables.Add(lbl.Length, 3, 99) Then
                    Stg.sdsMessage("Die Tabelle konnte an dieser Stelle nicht eingefügt werden.", MsgBoxStyle.Exclamation, Me.Text)
                    Exit Property
                End If
                Dim tbl As TXTextControl.Table = T.Tables.GetItem(99)
                For r As Integer = 1 To lbl.Length
                    tbl.Cells.GetItem(r, 2).Text = lbl(r - 1)
                Next
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
            End Try
        End Set
    End Property

    Private Sub showPreview()
        Dim lbl() As String = Layouts(LayoutIndex)
        Dim sb As New System.Text.StringBuilder
        For Each s As String In lbl
            sb.AppendLine(s.PadRight(26) & "0,00")
        Next
        lblPreview.Text = sb.ToString
    End Sub

    Private Sub UltraExplorerBar1_ActiveItemChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ActiveItemChanged
        Try
            showPreview()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            UltraExplorerBar1.ActiveItem = e.Item
            showPreview()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If IsNothing(UltraExplorerBar1.ActiveItem) Then UltraExplorerBar1.ActiveItem = UltraExplorerBar1.Groups(0).Items(0)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
