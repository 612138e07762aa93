''' <summary>
''' Loads the RStorno rows for one FID. With getNew, it appends a row carrying that FID and today's
''' date and saves it at once. Otherwise it keeps the first row's date as SDatum, in short date
''' format.
''' </summary>
Public Class clsStorno
    Inherits clsDataOperator
    Dim RID As Integer
    Public SDatum As String

    Public strTBL As String = "RStorno"

    Public Sub New(ByVal FID As Integer, Optional ByVal getNew As Boolean = False)
        Try
            RID = FID
            loadDaten(strTBL, "select * from " & strTBL & " where FID=" & RID.ToString, False)
            ' Exceptions in either branch are only reported, so a failed load or save leaves
            ' SDatum Nothing and gives the caller no failure result.
            If getNew Then
                Dim NewROW As DataRow = DataSet1.Tables(strTBL).NewRow
                NewROW.Item("FID") = RID
                NewROW.Item("Datum") = Today
                DataSet1.Tables(strTBL).Rows.Add(NewROW)
                speichernStorno()
            Else
                ' Without a matching row, SDatum stays Nothing.
                If DataSet1.Tables(strTBL).Rows.Count > 0 Then
                    SDatum = Format(DataSet1.Tables(strTBL).Rows(0).Item("Datum"), "d")
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


    Sub speichernStorno()
        Try
            speichern(strTBL)
        Catch ex As Exception
            sdsMessage(ex.Message, , "Beleg speichern")
        End Try

    End Sub


End Class
