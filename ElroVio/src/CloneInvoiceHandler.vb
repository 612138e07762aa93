''' <summary>
''' Kopiert die Positionen eines Belegs (Gliederung, Artikel, Zu-/Abschläge, Bilder und
''' Gesamtpreisraten) aus der Belegtabelle vonTabelle (R, A, AB) in einen Beleg von nachTabelle.
''' Der Belegkopf wird vom Aufrufer angelegt (CloneFunctions.CloneInvoice).
''' </summary>
Public Class CloneInvoiceHandler
    Inherits clsDataOperator

    ''' <summary>
    ''' Key of the source document; only cloneHeader reads it, and the constructor uses the same
    ''' value to load the positions.
    ''' </summary>
    Private SourceFID As Long
    ''' <summary>
    ''' Table prefix of the source document type, such as R, A or AB; it is put straight into the
    ''' table names of every source query.
    ''' </summary>
    Private vonT As String
    ''' <summary>
    ''' Table prefix of the target document type; it names the target tables and, through typIndex,
    ''' sets TPIVC on copied rates.
    ''' </summary>
    Private nachT As String

    Public Sub New(ByVal FID As Long, ByVal vonTabelle As String, ByVal nachTabelle As String)
        Try
            SourceFID = FID
            vonT = vonTabelle
            nachT = nachTabelle
            multiOperation = True
            ' All child rows of the source document are loaded up front, so that cloneInvoiceData
            ' works only on these in-memory tables.
            modFaktura.fillParam(DataSet1, "SPosition", "select * from " & vonT & "Position where RID=@p0 order by Nr", FID)
            modFaktura.fillParam(DataSet1, "SArtikel", "select * from " & vonT & "Artikel where FNr=@p0 order by PID, Nr", FID)
            modFaktura.fillParam(DataSet1, "SZuAb", "select * from " & vonT & "ZuAb where FNr=@p0 order by ZAID", FID)
            ' Images have no document key of their own; they are found through the AIDs of the
            ' source document's articles.
            modFaktura.fillParam(DataSet1, "SImg", "select * from img" & vonT & " where refa in (select AID from " & vonT & "Artikel where FNr=@p0)", FID)
            ' Rates are shared by all document types in one table, so the type index from vonT
            ' narrows them to the source type.
            modFaktura.fillParam(DataSet1, "SRate", "select * from IVCRate where FID=@p0 and TPIVC=@p1", FID, typIndex(vonT))
            ' leere Zieltabellen für die neuen Zeilen
            loadDaten("TPosition", "select * from " & nachT & "Position where PID=-1")
            ' These structures decide which columns copyRow can fill: only column names present in
            ' both source and target are copied.
            loadDaten("TArtikel", "select * from " & nachT & "Artikel where AID=-1")
            loadDaten("TZuAb", "select * from " & nachT & "ZuAb where ZAID=-1")
            loadDaten("TImg", "select * from img" & nachT & " where id=-1")
            loadDaten("TRate", "select * from IVCRate where ID=-1")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Beleg kopieren")
        Finally
            ' Resetting the flag and closing the connection run on failure too; on failure some
            ' source tables may never be loaded, which ArticleRowsCount checks for.
            multiOperation = False
            Stg.closeConn()
        End Try
    End Sub

    Private Shared Function typIndex(ByVal Tabelle As String) As Integer
        ' Matching is case-insensitive: "ab" gives Auftrag, and any other value, including "R" or
        ' an unknown prefix, gives Rechnung.
        Select Case Tabelle.ToUpper
            Case "A"
                Return typFaktura.Angebot
            Case "AB"
                Return typFaktura.Auftrag
            Case Else
                Return typFaktura.Rechnung
        End Select
    End Function

    Public ReadOnly Property ArticleRowsCount() As Integer
        Get
            If Not DataSet1.Tables.Contains("SArtikel") Then Return 0
            Return DataSet1.Tables("SArtikel").Rows.Count
        End Get
    End Property

    ''' <summary>Kopiert eine Zeile ohne ihren Schlüssel (erste Spalte) in die Zieltabelle</summary>
    Private Function copyRow(ByVal src As DataRow, ByVal target As DataTable) As DataRow
        Dim rw As DataRow = target.NewRow
        ' Starting at index 1 skips the first column, taken as the key, so the target assigns its
        ' own key; read-only target columns are skipped as well.
        For i As Integer = 1 To src.Table.Columns.Count - 1
            Dim cn As String = src.Table.Columns(i).ColumnName
            If target.Columns.Contains(cn) AndAlso Not target.Columns(cn).ReadOnly Then rw(cn) = src(i)
        Next
        target.Rows.Add(rw)
        Return rw
    End Function

    ''' <summary>
    ''' Kopiert die Positionen in den Beleg CopyID. Chaptered legt die Gliederung mit an; sonst
    ''' kommen alle Artikel ohne Gliederung (PID 0) in den Beleg.
    ''' </summary>
    Public Function cloneInvoiceData(ByVal CopyID As Long, ByVal Chaptered As Boolean) As Boolean
        Try
            Dim mapP As New Dictionary(Of String, Object)
            Dim mapA As New Dictionary(Of String, Object)

            If Chaptered Then
                ' Each position is saved inside the loop, so that its new PID can be read back
                ' from rw before the next row and mapped from the old PID.
                For Each s As DataRow In DataSet1.Tables("SPosition").Rows
                    Dim rw As DataRow = copyRow(s, DataSet1.Tables("TPosition"))
                    rw("RID") = CopyID
                    speichernAliasTable("TPosition", nachT & "Position")
                    mapP(s("PID").ToString) = rw("PID")
                Next
            End If

            For Each s As DataRow In DataSet1.Tables("SArtikel").Rows
                Dim rw As DataRow = copyRow(s, DataSet1.Tables("TArtikel"))
                rw("FNr") = CopyID
                ' Articles whose old PID has no mapped chapter, including PID 0, also end up with
                ' PID 0.
                If Chaptered AndAlso mapP.ContainsKey(s("PID").ToString) Then
                    rw("PID") = mapP(s("PID").ToString)
                Else
                    rw("PID") = 0
                End If
                speichernAliasTable("TArtikel", nachT & "Artikel")
                ' Old AID to new AID, used below to move surcharges and images to the copied
                ' articles.
                mapA(s("AID").ToString) = rw("AID")
            Next

            For Each s As DataRow In DataSet1.Tables("SZuAb").Rows
                ' Surcharges or images whose article is not in mapA are dropped; nothing maps to
                ' them, so each table is saved once after its loop.
                If mapA.ContainsKey(s("AID").ToString) Then
                    Dim rw As DataRow = copyRow(s, DataSet1.Tables("TZuAb"))
                    rw("FNr") = CopyID
                    rw("AID") = mapA(s("AID").ToString)
                End If
            Next
            speichernAliasTable("TZuAb", nachT & "ZuAb")

            For Each s As DataRow In DataSet1.Tables("SImg").Rows
                If mapA.ContainsKey(s("refa").ToString) Then
                    Dim rw As DataRow = copyRow(s, DataSet1.Tables("TImg"))
                    rw("refa") = mapA(s("refa").ToString)
                End If
            Next
            speichernAliasTable("TImg", "img" & nachT)

            For Each s As DataRow In DataSet1.Tables("SRate").Rows
                Dim rw As DataRow = copyRow(s, DataSet1.Tables("TRate"))
                rw("FID") = CopyID
                ' A rate copied from A to AB is re-tagged with the Auftrag index, so it belongs to
                ' the new document's type.
                rw("TPIVC") = typIndex(nachT)
            Next
            speichernAliasTable("TRate", "IVCRate")
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Belegpositionen kopieren")
            Return False
        End Try
    End Function

    ''' <summary>Kopiert den Belegkopf (alle Spalten außer FID) in die Zieltabelle; gibt die neue FID zurück</summary>
    Friend Function cloneHeader() As Long
        Try
            modFaktura.fillParam(DataSet1, "SKopf", "select * from " & vonT & " where FID=@p0", SourceFID)
            loadDaten("TKopf", "select * from " & nachT & " where FID=-1")
            ' Returns 0 when the source header is missing, as it does on an error, so callers
            ' can't tell these two cases apart.
            If DataSet1.Tables("SKopf").Rows.Count = 0 Then Return 0
            Dim rw As DataRow = copyRow(DataSet1.Tables("SKopf").Rows(0), DataSet1.Tables("TKopf"))
            ' Only the creation date is reset; every other non-key column keeps the source
            ' header's values.
            rw("Erstelldatum") = Now
            speichernAliasTable("TKopf", nachT)
            ' The new FID is read back from the saved row and is meant to be passed as CopyID to
            ' cloneInvoiceData.
            Return CLng(rw("FID"))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Belegkopf kopieren")
            Return 0
        End Try
    End Function

End Class
