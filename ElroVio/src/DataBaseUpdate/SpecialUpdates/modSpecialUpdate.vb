' Holds one-off data corrections that are run by hand: copying print templates from a chosen
' Access file, rewriting the Erstellt dates of archived correspondence from a binary correction
' file, and setting one mType value with a single SQL update. Each routine loads its rows, changes
' them in the DataTable, saves the table and reports in a message box.
Imports System.Windows.Forms
Imports ElroVio.modMain
Namespace DataBaseUpdate.SpecialUpdates
Public Module modSpecialUpdate
    Public Sub ImportDruckvorlagenFromAccess()
        Try
            Dim OFN As New OpenFileDialog
            If OFN.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim DT As DataTable
                Dim clsA As New clsAccessOperator

                Const conTn As String = "StmVorlagen"
                Dim dtZRv As DataTable = cdFaktura.DataSet1.Tables(conTn)
                clsA.AccessDBFile = OFN.FileName
                ' Templates of type 5 are left out, only rows whose ID already exists locally are
                ' changed, and no rows are added.
                clsA.loadDaten(conTn, "select * from StmVorlagen where Typ<>5")
                DT = clsA.DataSet1.Tables(conTn)
                For Each dr As DataRow In DT.Rows
                    Dim R() As DataRow = dtZRv.Select("ID=" & dr.Item("ID").ToString)
                    If R.Length > 0 Then
                        R(0).Item("Vorlage") = dr.Item("Vorlage")
                        ' Saves the whole table after every matched row, so a failure halfway
                        ' leaves the earlier copies stored.
                        cdFaktura.speichern(conTn)
                    End If
                Next
                MsgBox("Fertig")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub SeeleArchivSchriftverkehr(F As Form)
        Dim cd As New clsDataOperator
        cd.loadDaten("TSK", "select * from TSK where id>2000", False)

        Dim BH As New priveVio.sdsHandler.BinaryHandler
        Dim ofD As New OpenFileDialog
        ofD.Title = "Archiv Schriftverkehr berichtigen"
        If ofD.ShowDialog(F) = DialogResult.OK Then
            ' The chosen file must hold a serialized DataTable with id and Erstellt columns; there
            ' is no Try here, so read or cast errors reach the caller.
            Dim DTkor As DataTable = BH.BinaryObjectFromByte(BH.BinaryFileToByte(ofD.FileName))
            Dim DT As DataTable = cd.DataSet1.Tables("TSK")
            For i = 0 To DT.Rows.Count - 1
                Dim R() As DataRow = DTkor.Select("id=" & DT.Rows(i).Item("id").ToString)
                ' Fortschreibung erneuern
                If R.Length > 0 Then
                    DT.Rows(i).Item("Erstellt") = R(0).Item("Erstellt")
                Else
                    ' Rows with id above 2000 that are absent from the correction file get the
                    ' current time.
                    DT.Rows(i).Item("Erstellt") = Now
                End If
                cd.speichern("TSK")
            Next i
            DT = Nothing
            MsgBox("Die Korrekturen wurden durchgeführt.")
        End If
    End Sub
    Public Sub SeeleFonrtschreibungsStatus4233()
        Try
            Dim cd As New clsDataOperator
            cd.executeCommand("update R set mType=1 where FID=4233", True)
            MsgBox("Die Korrektur wurde durchgeführt.")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Module
End Namespace
