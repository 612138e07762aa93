''' <summary>
''' Copies the rows selected in a document grid into empty local tables "Position", "Artikel" and
''' "ZuAb" of the inherited DataSet1, along with the child rows under each selected row. The
''' constructor picks the target tables from the band key of the first selected row. On a cut it
''' also keeps the selected rows. checkDoCutting later deletes those rows from the source grid once.
''' After that has run, clear_CuttedImgages removes the stored image records of copied Artikel rows.
''' getImages and resetImageTable load and clear "VZIMG" from the image table named after the source
''' document type.
''' </summary>
Public Class clsClipBeleg
    Inherits clsDataOperator
    ''' <summary>
    ''' Its NameTabelle value builds the "img" table name used by getImages and clear_CuttedImgages.
    ''' </summary>
    Public sourceType As clsTypFaktura
    ''' <summary>
    ''' checkDoCutting only tests this for being set; the rows it deletes come from rwCutRows.
    ''' </summary>
    Public rwCut As Infragistics.Win.UltraWinGrid.SelectedRowsCollection
    ''' <summary>
    ''' Set by the constructor and cleared by checkDoCutting, so the cut deletion runs at most once
    ''' per instance.
    ''' </summary>
    Public blCut As Boolean = False
    ''' <summary>
    ''' Becomes True only after the cut rows were deleted, and gates the image deletion in
    ''' clear_CuttedImgages.
    ''' </summary>
    Public CutExecuted As Boolean = False
    ''' <summary>
    ''' Overwritten in the constructor with the band key of the first selected row; "Artikel" is
    ''' only the value before that.
    ''' </summary>
    Public SouceBandKey As String = "Artikel"
    Public sourceForm As FChild = Nothing
    ''' <summary>
    ''' Holds the selected rows as they were when the copy was made, so a later change of the grid
    ''' selection does not change which rows a cut deletes.
    ''' </summary>
    Private rwCutRows As New List(Of Infragistics.Win.UltraWinGrid.UltraGridRow)


    ''' <summary>
    ''' An empty selection makes rwSource(0) throw; the Catch shows the message, and the fields set
    ''' before that point keep their values.
    ''' </summary>
    Public Sub New(ByVal source As clsTypFaktura, ByVal FrmSource As FChild, ByRef rwSource As Infragistics.Win.UltraWinGrid.SelectedRowsCollection, Optional ByVal cut As Boolean = False)
        Try
            Dim stbl As DataTable = Nothing
            Dim rwCopy As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim tbl As DataTable 'Artikeltbl
            Dim ztbl As DataTable 'zuAbz
            Dim i As Integer
            sourceType = source
            blCut = cut
            sourceForm = FrmSource

            With DataSet1
                SouceBandKey = rwSource(0).Band.Key
                ' Each target table is loaded with a filter on id 0 to give it its columns before
                ' copied rows are added.
                loadDaten("ZuAb", "select * from RZuAb where ZAID=0", False)
                ztbl = .Tables("ZuAb")

                loadDaten("Artikel", "select * from RArtikel left join qryimgR on RArtikel.AID=qryimgR.refa where RArtikel.AID=0", False)
                tbl = .Tables("Artikel")

                If SouceBandKey = "Position" Then
                    loadDaten("Position", "select * from RPosition where PID=0", False)
                    stbl = .Tables("Position")
                End If

                If SouceBandKey = "Position" Then
                    fillDataRowCopySelection(rwSource, stbl)
                    For i = 0 To rwSource.Count - 1
                        If rwSource(i).HasChild Then
                            rwCopy = rwSource(i).GetChild(Infragistics.Win.UltraWinGrid.ChildRow.First)
                            fillDataRowCopy(rwCopy, tbl)
                            If rwCopy.HasChild Then fillDataRowCopy(rwCopy.GetChild(Infragistics.Win.UltraWinGrid.ChildRow.First), ztbl)
                        Else
                            Continue For
                        End If
                        ' rwCopy still points at the first child here, because fillDataRowCopy
                        ' takes its row ByVal and walks a local copy.
                        Do Until rwCopy.HasNextSibling = False
                            rwCopy = rwCopy.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next)
                            If rwCopy.HasChild Then fillDataRowCopy(rwCopy.GetChild(Infragistics.Win.UltraWinGrid.ChildRow.First), ztbl)
                        Loop
                    Next
                ElseIf SouceBandKey = "Artikel" Then
                    fillDataRowCopySelection(rwSource, tbl)
                    For i = 0 To rwSource.Count - 1
                        If rwSource(i).HasChild Then
                            rwCopy = rwSource(i).GetChild(Infragistics.Win.UltraWinGrid.ChildRow.First)
                            fillDataRowCopy(rwCopy, ztbl)
                        Else
                            Continue For
                        End If
                    Next
                Else
                    fillDataRowCopySelection(rwSource, ztbl)
                End If
            End With
            If cut = True Then
                rwCut = rwSource
                For Each rwSel As Infragistics.Win.UltraWinGrid.UltraGridRow In rwSource
                    rwCutRows.Add(rwSel)
                Next
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, , "Zeilen kopieren")
        End Try
    End Sub
 
    ''' <summary>
    ''' Copies cells by position, so cell j of the grid row must match column j of dsT. Read-only
    ''' columns are skipped, and a cell holding Nothing leaves the column's default. If an error
    ''' occurs, rows already added stay in dsT.
    ''' </summary>
    Private Sub fillDataRowCopySelection(ByVal rwCopySel As Infragistics.Win.UltraWinGrid.SelectedRowsCollection, ByRef dsT As DataTable)
        Dim i As Integer
        Dim j As Integer
        Dim dsR As DataRow
        Try


            If rwCopySel.Count > 0 Then
                For i = 0 To rwCopySel.Count - 1
                    dsR = dsT.NewRow
                    For j = 0 To dsR.Table.Columns.Count - 1
                        If dsR.Table.Columns(j).ReadOnly = False Then
                            If Not rwCopySel(i).Cells(j).Value Is Nothing Then dsR(j) = rwCopySel(i).Cells(j).Value
                        End If
                    Next
                    dsT.Rows.Add(dsR)
                Next
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, , "Zeile kopieren (1)")
        End Try
    End Sub
    ''' <summary>
    ''' Copies the given row and then every following sibling, so passing a first child copies all
    ''' children of that parent.
    ''' </summary>
    Private Sub fillDataRowCopy(ByVal rwSource As Infragistics.Win.UltraWinGrid.UltraGridRow, ByRef dsT As DataTable)
        Try
            Dim i As Integer
            Dim dsR As DataRow
            dsR = dsT.NewRow
            For i = 0 To dsR.Table.Columns.Count - 1
                If dsR.Table.Columns(i).ReadOnly = False Then
                    If Not rwSource.Cells(i).Value Is Nothing Then dsR(i) = rwSource.Cells(i).Value
                End If
            Next
            dsT.Rows.Add(dsR)
            Do Until rwSource.HasNextSibling = False
                rwSource = rwSource.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next)
                dsR = dsT.NewRow
                For i = 0 To dsR.Table.Columns.Count - 1
                    If dsR.Table.Columns(i).ReadOnly = False Then
                        If Not rwSource.Cells(i).Value Is Nothing Then dsR(i) = rwSource.Cells(i).Value
                    End If
                Next
                dsT.Rows.Add(dsR)
            Loop

        Catch ex As Exception
            sdsMessage(ex.Message, , "Zeile kopieren")
        End Try
    End Sub
    ''' <summary>
    ''' Loads the images whose refa equals the given id into "VZIMG" and returns that table, or
    ''' Nothing after showing an error.
    ''' </summary>
    Public Function getImages(ByVal refa As Long) As DataTable
        Try
            loadDaten("VZIMG", "select * from img" & sourceType.NameTabelle & " where refa=" & refa.ToString, False)
            Return DataSet1.Tables("VZIMG")
        Catch ex As Exception
            sdsMessage(ex.Message, , "Zwischenablage: Bilder")
            Return Nothing
        End Try
    End Function
    Public Sub resetImageTable()
        Try
            clear_TableRows("VZIMG")
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The isCutting flag of the source form is True only while the stored rows are deleted. If a
    ''' Delete throws, the flag stays True, CutExecuted stays False and blCut is not reset.
    ''' </summary>
    Public Sub checkDoCutting()
        Try
            If blCut = True Then
                If sourceForm IsNot Nothing And rwCut IsNot Nothing Then
                    If rwCutRows.Count > 0 Then
                        sourceForm.isCutting = True
                        ' The rows selected at cut time are deleted one by one, independent of
                        ' the grid's current selection.
                        For Each rwDel As Infragistics.Win.UltraWinGrid.UltraGridRow In rwCutRows
                            rwDel.Delete()
                        Next
                        sourceForm.isCutting = False
                        CutExecuted = True
                    End If
                End If
                ' Cleared even when there were no rows to delete, so a later call does nothing.
                blCut = False
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Every row of the local Artikel table with Bild above zero has its image records deleted by
    ''' its AID. In Position mode this includes the articles copied under the positions.
    ''' </summary>
    Public Sub clear_CuttedImgages()
        Try
            If CutExecuted = True Then
                Dim dvImgs As New DataView(DataSet1.Tables("Artikel"))
                dvImgs.RowFilter = "Bild>0"
                If dvImgs.Count > 0 Then
                    For i As Integer = 0 To dvImgs.Count - 1
                        executeCommand("delete from img" & sourceType.NameTabelle & " where refa=" & dvImgs(i)("AID").ToString, True)
                    Next
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, , "Zwischenablage leeren")
        End Try
    End Sub
End Class
