' Gathers quotes and order confirmations in a list and, on request, turns them into one new
' invoice. AddInvoice keeps two collections in step: Items holds the source rows with their list
' types, and TBL holds one display row per item at the same index. cmdRemove_Click deletes the
' same grid index from both. createBundleInvoice takes the customer, contact (KLPID) and project
' from the first item and creates the invoice. It then copies each item's articles in list order
' through one InvoiceBundleCloneOperator and marks and saves each source. Finally it hands the new
' invoice on and closes.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Collects quotes and order confirmations of one customer and turns them into one invoice
''' (Sammelrechnung): CloneFunctions.CreateBundleInvoice creates the invoice from the first
''' document, InvoiceBundleCloneOperator copies the articles of every document (as chapters
''' when chosen) and FListe.FinishBundleClonedInvoice opens it. While this window is open, a
''' double click in a document list adds the document here (sdsInvoiceGrid).
''' </summary>
Public Class dlgInvoiceMultiClone

    ''' <summary>
    ''' The list type is kept with the row because duplicates are detected by FID and type together.
    ''' </summary>
    Private Class BundleItem
        Public Row As DataRow
        Public TypeI As InvoiceListType
    End Class

    ''' <summary>
    ''' Index i here corresponds to row i of TBL; both are appended together in AddInvoice.
    ''' </summary>
    Private Items As New List(Of BundleItem)
    Private TBL As New DataTable("Bundle")

    Public Sub New()
        Me.InitializeComponent()
        Try
            TBL.Columns.Add("FID", GetType(Long))
            TBL.Columns.Add("Beleg", GetType(String))
            TBL.Columns.Add("Datum", GetType(Date))
            TBL.Columns.Add("Kunde", GetType(String))
            TBL.Columns.Add("Objekt", GetType(String))
            UltraGrid1.DataSource = TBL
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a quote or order confirmation. Documents of another customer and documents already in
    ''' the list are refused with a message.
    ''' </summary>
    Public Sub AddInvoice(ByVal rw As DataRow, ByVal TypeI As InvoiceListType, ByVal ActivateHelp As Boolean)
        Try
            If TypeI = InvoiceListType.Rechnung Then
                Stg.sdsMessage("Rechnungen können nicht in eine Sammelrechnung übernommen werden.", MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End If
            Dim fid As Long = CLng(rw("FID"))
            For Each it As BundleItem In Items
                ' The same FID under another type is accepted, e.g. quote 100 and order 100
                ' together.
                If CLng(it.Row("FID")) = fid AndAlso it.TypeI = TypeI Then
                    Stg.sdsMessage("Der Beleg ist bereits in der Liste.", MsgBoxStyle.Exclamation, Me.Text)
                    Exit Sub
                End If
            Next
            ' The first item's KLID is the reference customer. After the first item is removed,
            ' the next one becomes the reference.
            If Items.Count > 0 Then
                If CLng(Items(0).Row("KLID")) <> CLng(rw("KLID")) Then
                    Stg.sdsMessage("Eine Sammelrechnung kann nur Belege desselben Kunden enthalten.", MsgBoxStyle.Exclamation, Me.Text)
                    Exit Sub
                End If
            End If

            Dim it2 As New BundleItem
            it2.Row = rw
            it2.TypeI = TypeI
            Items.Add(it2)

            ' Any type other than Angebot gets the label Auftrag.
            Dim prefix As String = If(TypeI = InvoiceListType.Angebot, "Angebot ", "Auftrag ")
            Dim nr As DataRow = TBL.NewRow
            nr("FID") = fid
            nr("Beleg") = prefix & fid.ToString
            ' A null date leaves the Datum cell as DBNull.
            If Not rw.IsNull("Datum") Then nr("Datum") = rw("Datum")
            nr("Kunde") = rw("Kunde").ToString
            If rw.Table.Columns.Contains("Objekt") Then nr("Objekt") = rw("Objekt").ToString
            TBL.Rows.Add(nr)

            ' The object text comes from the first document only, so later additions keep the
            ' user's edits.
            If Items.Count = 1 AndAlso rw.Table.Columns.Contains("Objekt") Then txObjekt.Text = rw("Objekt").ToString
            If ActivateHelp Then lblInfo.Visible = True
            Me.BringToFront()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub createBundleInvoice()
        If Items.Count = 0 Then
            Stg.sdsMessage("Bitte nehmen Sie zuerst mindestens einen Beleg auf.", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If
        ' Anything but Yes cancels without changes.
        If Stg.sdsMessage("Soll aus den " & Items.Count.ToString & " Belegen jetzt eine Rechnung erstellt werden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text) <> DialogResult.Yes Then Exit Sub

        Cursor.Current = Cursors.WaitCursor
        Dim master As DataRow = Items(0).Row
        Dim klpid As Long = 0
        ' A missing column or a null value gives 0 for the contact and for the project.
        If master.Table.Columns.Contains("KLPID") AndAlso Not master.IsNull("KLPID") Then klpid = CLng(master("KLPID"))
        Dim customer As New clsAdress(CLng(master("KLID")), klpid)
        Dim prid As Long = 0
        If master.Table.Columns.Contains("PRID") AndAlso Not master.IsNull("PRID") Then prid = CLng(master("PRID"))
        Dim chapters As Boolean = checkChapters.Checked

        ' A result of 0 or less counts as no invoice created; only the cursor is reset.
        Dim newFID As Long = Cloning.CloneFunctions.CreateBundleInvoice(customer, chapters, txObjekt.Text, prid, master)
        If newFID <= 0 Then
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        Dim op As New Cloning.InvoiceBundleCloneOperator(newFID, chapters)
        For Each it As BundleItem In Items
            Dim fid As Long = CLng(it.Row("FID"))
            Dim isChaptered As Boolean = False
            ' A nonzero KzGlp marks a source that already has chapters; this is passed on to the
            ' operator.
            If it.Row.Table.Columns.Contains("KzGlp") AndAlso Not it.Row.IsNull("KzGlp") Then isChaptered = (CInt(it.Row("KzGlp")) <> 0)
            If chapters Then
                ' Chapter caption, e.g. "Angebot 100 - Umbau" when Objekt is Umbau, or just
                ' "Angebot 100" without Objekt.
                Dim caption As String = If(it.TypeI = InvoiceListType.Angebot, "Angebot ", "Auftrag ") & fid.ToString
                If it.Row.Table.Columns.Contains("Objekt") AndAlso it.Row("Objekt").ToString <> "" Then caption &= " - " & it.Row("Objekt").ToString
                op.CloneInvoiceBundleRow(fid, it.TypeI, isChaptered, caption)
            Else
                op.CloneInvoiceBundleRow(fid, it.TypeI, isChaptered)
            End If
            ' Wie die einzelne Wandlung (CloneFunctions.CloneInvoice): Quelle verweist auf die Rechnung und ist erledigt.
            it.Row("RNR") = newFID
            it.Row("Status") = 4
            ' Each source table is saved inside the loop. An exception on a later item reaches
            ' cmdCreate_Click after the earlier sources have already been marked and saved.
            Stg.cdFaktura.speichern(it.Row.Table.TableName)
        Next
        Cursor.Current = Cursors.Default

        ' Reached only after every item has been processed without an exception.
        Stg.frmL.FinishBundleClonedInvoice(newFID)
        Me.Close()
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            SGrid.StandardGridLayout(e.Layout, AutoFitStyle.ResizeAllColumns, False)
            With e.Layout.Bands(0)
                .Columns("FID").Hidden = True
                .Columns("Datum").Format = "dd.MM.yyyy"
                For Each clm As UltraGridColumn In .Columns
                    clm.CellActivation = Activation.NoEdit
                Next
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        Try
            With UltraGrid1
                ' Nothing is removed without an active data row.
                If IsNothing(.ActiveRow) OrElse Not .ActiveRow.IsDataRow Then Exit Sub
                Dim i As Integer = .ActiveRow.Index
                Items.RemoveAt(i)
                TBL.Rows.RemoveAt(i)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreate.Click
        Try
            createBundleInvoice()
        Catch ex As Exception
            ' The cursor is reset here because createBundleInvoice can throw while the wait cursor
            ' is set.
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
