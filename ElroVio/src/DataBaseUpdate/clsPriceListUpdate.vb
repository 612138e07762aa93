' Brings the price list table Wgp up to date when a clsPriceListUpdate is created with an access
' operator whose DataSet already holds Wgp. A missing Revision column triggers the first
' migration, which adds and stamps that column and also copies payment keys from Produkt to
' Artikel; otherwise the revision of the first row is compared with the running version.
Imports Infragistics.Win.UltraWinGrid
Imports ElroVio.sdsExceptions
Imports ElroVio.priveVio
Imports ElroVio.sdsDatenbank

Namespace DataBaseUpdate
Public Class clsPriceListUpdate
    Dim cd As clsAccessOperator
    Public Sub New(cda As clsAccessOperator)
        Try
            cd = cda
            ' If Wgp was not loaded, DT is Nothing and the resulting exception ends in the message
            ' below.
            Dim DT As DataTable = cd.DataSet1.Tables("Wgp")

            ' Preislisten-Tabelle IO? 

            If Not DT.Columns.Contains("Revision") Then
                PriceList_Update_N2209()
                ' Returning here skips the comparison, which would read the column just added.
                Return
            End If

            If DT.Rows.Count > 0 Then
                Dim r As String = DT.Rows(0).Item("Revision").ToString()
                Dim sVersion As New sdsVersionsNummer(r)
                Select Case sVersion.VersionIs(Application.ProductVersion.ToString())
                    Case sdsVersionsNummer.typSDSVersionsVergleich.older
                        ' Hier weitere Updates einfügen
                End Select
            End If
            DT = Nothing

        Catch ex As Exception
            sdsMessage(ex.Message, vbOKOnly, "Preislisten-Update")
        End Try
    End Sub

    Private Sub PriceList_Update_N2209()
        ' Preislisten-Tabelle Revisionsnummer fehlt
        Try
            cd.executeCommand("alter table Wgp add column Revision  varchar(255) with compression null", True)
            ' Only rows with tp null or 0 get a revision; other rows keep Null.
            cd.executeCommand("update Wgp set Revision='" & Application.ProductVersion.ToString() & "' where isnull(tp) or tp=0", True)

            ' Zahlungseingänge verweisen manchmal noch auf Produkt. Bei dieser Gelegenheit gleich updaten:
            Dim iCount As Integer
            cd.loadDaten("P", "select * from Produkt where keyS>0")
            If cd.DataSet1.Tables("P").Rows.Count > 0 Then
                For iCount = 0 To cd.DataSet1.Tables("P").Rows.Count - 1
                    ' Each Produkt key is copied to every Artikel row sharing its ProID; the
                    ' values are placed straight into the SQL text.
                    cd.executeCommand("update Artikel set keyS=" & cd.DataSet1.Tables("P").Rows(iCount).Item("keyS").ToString & " where ProID=" & cd.DataSet1.Tables("P").Rows(iCount).Item("ProID").ToString, True)
                    cd.executeCommand("update Artikel set keyP='2' where keyS>0", True)
                Next iCount
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, vbOKOnly, "Update 1.2")
        End Try
    End Sub

End Class
End Namespace
