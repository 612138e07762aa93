' The constructor loads the reminders dated today into a clsDataMahn, binds its view to the grid
' and puts the date and the row count into the window title. The grid layout then shows only four
' columns, read-only, with multi-row selection. Printing hands the whole grid and the state of
' checkOption to modDruck.druckMahnung. The dialog closes with OK only when that call returns
' without an exception.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Shown after a dunning run without errors (MW): lists the reminders created today and prints
''' them (all, or only the marked ones) through modDruck.druckMahnung.
''' </summary>
Public Class dlgMahnlauf

    Private clsM As clsDataMahn

    Public Sub New()
        Me.InitializeComponent()
        Try
            cmdFile.Visible = False
            clsM = New clsDataMahn(sdsDeclarations.typDataRange.fürDatum)
            clsM.loadDatenMahn(Today)
            UltraGrid1.DataSource = clsM.viewMahnungen(False, False, "Datum, FID")
            ' The title is built after binding, so the count is the number of grid rows; three
            ' reminders give a title ending in " - 3 Mahnungen".
            Me.Text = "Mahnlauf vom " & Format(Today, "dd.MM.yyyy") & " - " & UltraGrid1.Rows.Count.ToString & " Mahnungen"
        Catch ex As Exception
            ' On a load failure the grid stays unbound and the dialog still opens, so cmdOK then
            ' finds no rows.
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mahnlauf")
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            ' Extended selection lets the user mark several rows, which druckMahnung can read from
            ' the grid it receives.
            e.Layout.Override.SelectTypeRow = SelectType.Extended
            For Each clm As UltraGridColumn In e.Layout.Bands(0).Columns
                clm.CellActivation = Activation.NoEdit
                Select Case clm.Key.ToLower
                    Case "fid" : clm.Header.Caption = "Rechnung"
                    Case "kunde" : clm.Header.Caption = "Kunde"
                    Case "datum"
                        clm.Header.Caption = "Datum"
                        clm.Format = "dd.MM.yyyy"
                    Case "ms" : clm.Header.Caption = "Mahnstufe"
                    Case Else : clm.Hidden = True
                End Select
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' Stops before a print job is created when there is nothing to print.
            If UltraGrid1.Rows.Count = 0 Then
                Stg.sdsMessage("Es liegen keine Mahnungen vom heutigen Tag vor.", MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End If
            Cursor.Current = Cursors.WaitCursor
            modDruck.druckMahnung(UltraGrid1, New System.Drawing.Printing.PrintDocument, checkOption.Checked)
            Cursor.Current = Cursors.Default
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' Resets the wait cursor, which would otherwise stay on when druckMahnung throws.
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mahnungen drucken")
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
