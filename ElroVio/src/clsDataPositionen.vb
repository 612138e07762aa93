' Loads the line items of one document (offer, order, invoice or price info) into a DataSet. It
' picks the database table family through a prefix taken from the document type, and wires
' relations and expression columns so that grid bands and per-row sums follow Position -> Artikel
' -> ZuAb. Editing methods change rows in memory and then persist them through speichernPos, which
' also refreshes the computed amounts of the invoice-level rates via calcRates. Totals come from
' sumByMWST, which groups article and surcharge lines by VAT rate; GesamtPreiseInvoice then
' applies the summed rate percentages, and the nested PricingSummary types carry the per-rate
' tables. For price-info documents the queries use key -1, and speichernPos and InvoiceRates.Save
' skip the database.
Imports ElroVio.SQLEngine
''' <summary>
''' Die Positionen eines Belegs (Angebot, Auftrag, Rechnung oder Preisinfo) in einem DataSet:
''' "Position" (Gliederung, nur bei Zwischensummenbelegen), "Artikel" und "ZuAb" mit den Relationen
''' "Artikel" (Position -> Artikel) und "ZuAb" (Artikel -> ZuAb), deren Namen die Bänder des Grids tragen.
''' In der Datenbank liegen sie je Belegart in {R|A|AB}Position, {R|A|AB}Artikel, {R|A|AB}ZuAb und img{R|A|AB};
''' die Gesamtpreisraten in IVCRate (TPIVC = typFaktura).
''' </summary>
Public Class clsDataPositionen
    Inherits clsDataOperator

#Region "Typen"
    ''' <summary>
    ''' Used by Preisanpassung: Beleg scales every article of the document, while Position limits
    ''' both the old sum and the scaled rows to one PID.
    ''' </summary>
    Public Enum dpEbene
        Beleg = 0
        Position = 1
    End Enum

    ''' <summary>Art eines Zu- oder Abschlags (Spalte zData)</summary>
    Public Enum zuabData
        ''' <summary>
        ''' new_ZuAb stores this value in zData for every new surcharge row.
        ''' </summary>
        Allgemein = 0
        Prozent = 1
        Elmelia = 2
    End Enum

    ''' <summary>
    ''' Eine Preisaufstellung je MWST-Satz: Spalten Satz, Netto, MWST, Brutto.
    ''' </summary>
    Public Class PricingSummary
        ''' <summary>
        ''' Holds at most one row per distinct rate, because add merges rows with an equal Satz
        ''' instead of appending.
        ''' </summary>
        Private tbl As DataTable

        Public Sub New()
            tbl = New DataTable("PricingSummary")
            With tbl.Columns
                .Add("Satz", GetType(Double))
                .Add("Netto", GetType(Double))
                .Add("MWST", GetType(Double))
                .Add("Brutto", GetType(Double))
            End With
        End Sub

        Public ReadOnly Property Table() As DataTable
            Get
                Return tbl
            End Get
        End Property

        ''' <summary>
        ''' Accumulates into the row for the given rate or creates it. For example, add(19, 100, 19,
        ''' 119) called twice leaves a single row 19 / 200 / 38 / 238.
        ''' </summary>
        Friend Sub add(ByVal Satz As Double, ByVal Netto As Double, ByVal MWST As Double, ByVal Brutto As Double)
            ' The rate is formatted with the invariant culture so that a rate such as 7.7 becomes
            ' "7.7" in the filter expression; a German culture would produce "7,7", which the
            ' expression parser does not read as one number.
            Dim found() As DataRow = tbl.Select("Satz=" & Satz.ToString(Globalization.CultureInfo.InvariantCulture))
            If found.Length > 0 Then
                found(0)("Netto") = CDbl(found(0)("Netto")) + Netto
                found(0)("MWST") = CDbl(found(0)("MWST")) + MWST
                found(0)("Brutto") = CDbl(found(0)("Brutto")) + Brutto
            Else
                tbl.Rows.Add(Satz, Netto, MWST, Brutto)
            End If
        End Sub

        ''' <summary>
        ''' Builds an independent table by replaying every row through add; since the source rates
        ''' are already unique, no rows merge.
        ''' </summary>
        Friend Function Copy() As PricingSummary
            Dim p As New PricingSummary
            For Each rw As DataRow In tbl.Rows
                p.add(rw("Satz"), rw("Netto"), rw("MWST"), rw("Brutto"))
            Next
            Return p
        End Function
    End Class

    ''' <summary>
    ''' Gesamtpreise eines Belegs: die Summen der Artikel- und Zuschlagszeilen je MWST-Satz
    ''' (ToTableOnMWSTComplete) und nach Anwendung der Gesamtpreisraten (ToTableOnMWSTInvoice).
    ''' </summary>
    Public Class PricingSummaryExtended
        Private _complete As New PricingSummary
        Private _invoice As New PricingSummary
        Private _netto As Boolean
        Private _rates As Integer
        Private _hasData As Boolean

        ''' <summary>
        ''' The two summaries are stored as the references passed in, so later changes to them show
        ''' through the properties.
        ''' </summary>
        Friend Sub New(ByVal complete As PricingSummary, ByVal invoice As PricingSummary, ByVal UseNetto As Boolean, ByVal RateCount As Integer, ByVal hasData As Boolean)
            _complete = complete
            _invoice = invoice
            _netto = UseNetto
            _rates = RateCount
            _hasData = hasData
        End Sub

        Public ReadOnly Property ToTableOnMWSTComplete() As PricingSummary
            Get
                Return _complete
            End Get
        End Property

        Public ReadOnly Property ToTableOnMWSTInvoice() As PricingSummary
            Get
                Return _invoice
            End Get
        End Property

        Public ReadOnly Property GesamtNetto() As Double
            Get
                ' Totals are taken from the invoice table, after the rates have been applied, and
                ' rounded to two decimals; an empty table yields 0 through sumOf.
                Return Math.Round(sumOf(_invoice.Table, "Netto"), 2)
            End Get
        End Property

        Public ReadOnly Property GesamtBrutto() As Double
            Get
                Return Math.Round(sumOf(_invoice.Table, "Brutto"), 2)
            End Get
        End Property

        Public ReadOnly Property SumMWST() As Double
            Get
                Return Math.Round(sumOf(_invoice.Table, "MWST"), 2)
            End Get
        End Property

        Public ReadOnly Property IsNettoUsed() As Boolean
            Get
                Return _netto
            End Get
        End Property

        ''' <summary>
        ''' True as soon as the caller passed a rate count above zero; GesamtPreiseInvoice passes
        ''' the row count of the IVCRates table.
        ''' </summary>
        Public ReadOnly Property hasTypeRate() As Boolean
            Get
                Return _rates > 0
            End Get
        End Property

        Public ReadOnly Property hasData() As Boolean
            Get
                Return _hasData
            End Get
        End Property

        ''' <summary>
        ''' Compute returns DBNull for an empty table or all-null column, which fails IsNumeric and
        ''' so becomes 0.
        ''' </summary>
        Private Shared Function sumOf(ByVal t As DataTable, ByVal col As String) As Double
            Dim o As Object = t.Compute("sum(" & col & ")", "")
            If IsNumeric(o) Then Return CDbl(o) Else Return 0
        End Function
    End Class

    ''' <summary>
    ''' Die Gesamtpreisraten eines Belegs (Tabelle IVCRate): Zu- oder Abschläge in Prozent auf den Gesamtpreis.
    ''' </summary>
    Public Class InvoiceRates
        ''' <summary>
        ''' The owner is kept rather than the table itself, so Table always resolves against the
        ''' owner's current DataSet.
        ''' </summary>
        Private cd As clsDataPositionen

        Friend Sub New(ByVal owner As clsDataPositionen)
            cd = owner
        End Sub

        Public ReadOnly Property Table() As DataTable
            Get
                ' The DataSet table is named IVCRates, while the database table is IVCRate; Save
                ' passes both names.
                Return cd.DataSet1.Tables("IVCRates")
            End Get
        End Property

        Public Function getColumnSum(ByVal ColName As String) As Double
            ' Returns 0 when Compute yields DBNull, e.g. when no rate rows exist.
            Dim o As Object = Table.Compute("sum(" & ColName & ")", "")
            If IsNumeric(o) Then Return CDbl(o) Else Return 0
        End Function

        Public Function Save() As Boolean
            ' Price-info documents report success without writing anything.
            If cd.Typ = typFaktura.Preisinfo Then Return True
            For Each rw As DataRow In Table.Rows
                ' Only newly added rows get their missing key values; FID and TPIVC tie the rate
                ' to this document and its type, because IVCRate holds rates for all document
                ' types.
                If rw.RowState = DataRowState.Added Then
                    If rw.IsNull("FID") Then rw("FID") = cd.FID
                    If rw.IsNull("TPIVC") Then rw("TPIVC") = CInt(cd.Typ)
                    If rw.IsNull("Satz") Then rw("Satz") = 0
                End If
            Next
            ' Hands over the DataSet table name together with the database table name.
            Return cd.speichernAliasTable("IVCRates", "IVCRate")
        End Function
    End Class

    Public Class PositionTables
        Private cd As clsDataPositionen
        Private _rates As InvoiceRates

        Friend Sub New(ByVal owner As clsDataPositionen)
            cd = owner
            ' One InvoiceRates object per owner, created together with the table accessors.
            _rates = New InvoiceRates(owner)
        End Sub

        Public ReadOnly Property IVCRates() As InvoiceRates
            Get
                Return _rates
            End Get
        End Property

        Public ReadOnly Property Position() As DataTable
            Get
                Return cd.DataSet1.Tables("Position")
            End Get
        End Property

        Public ReadOnly Property Artikel() As DataTable
            Get
                Return cd.DataSet1.Tables("Artikel")
            End Get
        End Property

        Public ReadOnly Property ZuAb() As DataTable
            Get
                Return cd.DataSet1.Tables("ZuAb")
            End Get
        End Property
    End Class
#End Region

#Region "Private Members"
    ''' <summary>
    ''' Document key; 0 when the constructor received a non-numeric value.
    ''' </summary>
    Private _FID As Long
    Private _typ As typFaktura
    ''' <summary>
    ''' True for a flat document without the Position level; decides which relations and expression
    ''' columns loadPositionen builds and which band is the grid root.
    ''' </summary>
    Private _einfach As Boolean
    ''' <summary>
    ''' Decides whether sums add the Netto or the Brutto of each line; the header column calcnetto
    ''' overrides the default.
    ''' </summary>
    Private _useNetto As Boolean = True
    ''' <summary>
    ''' Negative means no document-wide rate, so new rows fall back to the global VAT rate.
    ''' </summary>
    Private _mwstVorgabe As Double = -1
    Private _tables As PositionTables
    ''' <summary>
    ''' "A", "AB" or "R"; every table name in the queries is built from it.
    ''' </summary>
    Private prefix As String
    Private loadZuAb As Boolean
#End Region

    ''' <summary>
    ''' Lädt die Positionen des Belegs FID der Belegart typ. Aufbau gibt an, ob der Beleg
    ''' Gliederungsebenen (Zwischensummen) hat; withZuAb lädt die Zu- und Abschläge; ReadData liest
    ''' dazu die Gesamtpreis-Einstellung (calcnetto) und den Gliederungstyp aus dem Belegkopf.
    ''' </summary>
    Public Sub New(ByVal FID As String, ByVal typ As typFaktura, Optional ByVal Aufbau As typFBelegAufbau = typFBelegAufbau.Einfachbeleg, Optional ByVal withZuAb As Boolean = True, Optional ByVal ReadData As Boolean = True)
        Try
            ' A non-numeric key becomes 0, which also skips the header read below because that
            ' needs a key above 0.
            If Not IsNumeric(FID) Then FID = "0"
            _FID = CLng(FID)
            _typ = typ
            ' This first value from Aufbau is replaced by the header column KzGlp when the header
            ' is read; KzGlp = 1 turns a document passed as Einfachbeleg into a structured one.
            _einfach = (Aufbau = typFBelegAufbau.Einfachbeleg)
            loadZuAb = True
            _tables = New PositionTables(Me)

            ' Every type other than offer and order, including price info, uses the R tables.
            Select Case typ
                Case typFaktura.Angebot
                    prefix = "A"
                Case typFaktura.Auftrag
                    prefix = "AB"
                Case Else
                    prefix = "R"
            End Select

            ' The header is read only when requested, for a stored document and not for price
            ' info; otherwise the field defaults stay.
            If ReadData And _FID > 0 And typ <> typFaktura.Preisinfo Then
                ' Gesamtpreisberechnung netto/brutto und Aufbau aus dem Belegkopf
                Dim kopf As New clsDataOperator
                ' The header table's name is the bare prefix, e.g. A for offers.
                modFaktura.fillParam(kopf.DataSet1, "Kopf", "select FID, calcnetto, KzGlp, setmwst from " & prefix & " where FID=@p0", _FID)
                With kopf.DataSet1.Tables("Kopf")
                    If .Rows.Count > 0 Then
                        ' A calcnetto value other than 0 selects net calculation; null columns
                        ' leave the current defaults in place.
                        If Not .Rows(0).IsNull("calcnetto") Then _useNetto = (CInt(.Rows(0)("calcnetto")) <> 0)
                        If Not .Rows(0).IsNull("KzGlp") Then _einfach = (CInt(.Rows(0)("KzGlp")) = 0)
                        If Not .Rows(0).IsNull("setmwst") Then _mwstVorgabe = CDbl(.Rows(0)("setmwst"))
                    End If
                End With
            End If

            ' Must run after prefix, _einfach and _useNetto are set, because the queries,
            ' relations and rate amounts depend on them.
            Call loadPositionen()
        Catch ex As Exception
            ' Errors are only reported; the object stays usable with whatever tables were loaded
            ' up to that point.
            Stg.sdsMessage(ex.Message, , "Belegpositionen laden")
        End Try
    End Sub

    Private Sub loadPositionen()
        ' The flag is set for the whole batch of queries and reset in Finally together with
        ' closing the connection, even when a query fails.
        multiOperation = True
        Dim lFID As String = _FID.ToString
        ' Price-info documents query with key -1 rather than their own key; together with FNr 0 in
        ' new_Artikel and the early return in speichernPos, their tables act as an in-memory
        ' worksheet.
        If _typ = typFaktura.Preisinfo Then lFID = "-1"
        Try
            modFaktura.fillParam(DataSet1, "Position", "select * from " & prefix & "Position where RID=@p0 order by Nr", CLng(lFID))
            ' The left join adds the image-query columns per article (AID = refa); ordering by PID
            ' and then Nr keeps the articles of a position together in their print order.
            modFaktura.fillParam(DataSet1, "Artikel", "select * from " & prefix & "Artikel left join qryimg" & prefix & " on " & prefix & "Artikel.AID=qryimg" & prefix & ".refa where FNr=@p0 order by PID, Nr", CLng(lFID))
            modFaktura.fillParam(DataSet1, "ZuAb", "select * from " & prefix & "ZuAb where FNr=@p0 order by ZAID", CLng(lFID))
            ' Rates are filtered by document key and by document type, because IVCRate is shared
            ' by all types.
            modFaktura.fillParam(DataSet1, "IVCRates", "select * from IVCRate where FID=@p0 and TPIVC=@p1 order by ID", CLng(lFID), CInt(_typ))
            ' Only id and refa are loaded, not the image bytes; the table drives the Img flag and
            ' hat_ArtikelBild.
            modFaktura.fillParam(DataSet1, "Bilder", "select id, refa from img" & prefix & " where refa in (select AID from " & prefix & "Artikel where FNr=@p0)", CLng(lFID))
        Finally
            multiOperation = False
            Stg.closeConn()
        End Try

        With DataSet1
            ' Schlüssel als AutoIncrement mit negativen Werten, damit neue Zeilen bis zum Speichern eindeutig sind
            setKey(.Tables("Position"), "PID")
            setKey(.Tables("Artikel"), "AID")
            setKey(.Tables("ZuAb"), "ZAID")
            setKey(.Tables("IVCRates"), "ID")

            With .Tables("IVCRates")
                ' Betrag is not loaded but filled by calcRates. Art is an expression column: a
                ' Satz of -3 shows Abschlag, and 0 or any positive Satz shows Zuschlag.
                If Not .Columns.Contains("Betrag") Then .Columns.Add("Betrag", GetType(Double))
                If Not .Columns.Contains("Art") Then .Columns.Add("Art", GetType(String), "IIF(Satz < 0, 'Abschlag', 'Zuschlag')")
                ' The defaults give rate rows added through the grid the document key, type and a
                ' zero percentage; Save also fills these if they are still null.
                .Columns("Satz").DefaultValue = 0
                .Columns("FID").DefaultValue = _FID
                .Columns("TPIVC").DefaultValue = CInt(_typ)
            End With

            With .Tables("Artikel")
                ' Img marks articles with at least one image. AcceptChanges after each row keeps
                ' this derived flag from turning loaded rows into modified rows that the next save
                ' would write.
                If Not .Columns.Contains("Img") Then .Columns.Add("Img", GetType(Boolean))
                For Each rw As DataRow In .Rows
                    rw("Img") = DataSet1.Tables("Bilder").Select("refa=" & rw("AID").ToString).Length > 0
                    rw.AcceptChanges()
                Next
            End With

            ' Cleared first so the relation names Artikel and ZuAb can be added without clashing;
            ' the grid bands and the child() expressions refer to these names.
            .Relations.Clear()
            ' With createConstraints False no foreign-key constraint is built, so surcharge rows
            ' need no existing parent and parent changes do not cascade.
            .Relations.Add("ZuAb", .Tables("Artikel").Columns("AID"), .Tables("ZuAb").Columns("AID"), False)
            ' Zeilenweise Summen (Artikel inkl. Zu-/Abschläge)
            With .Tables("Artikel")
                ' Example: Netto 100 with surcharges of 10 and -5 gives NettoA 105. isnull turns
                ' the null sum of an article without surcharges into 0.
                If Not .Columns.Contains("NettoA") Then .Columns.Add("NettoA", GetType(Double), "isnull(Netto,0)+isnull(sum(child(ZuAb).Netto),0)")
                If Not .Columns.Contains("BruttoA") Then .Columns.Add("BruttoA", GetType(Double), "isnull(Brutto,0)+isnull(sum(child(ZuAb).Brutto),0)")
            End With
            ' The Position level exists only for structured documents. Its relation must be added
            ' before the Netto and Brutto expression columns, which refer to it by name.
            If Not _einfach Then
                .Relations.Add("Artikel", .Tables("Position").Columns("PID"), .Tables("Artikel").Columns("PID"), False)
                With .Tables("Position")
                    If Not .Columns.Contains("Netto") Then .Columns.Add("Netto", GetType(Double), "isnull(sum(child(Artikel).NettoA),0)")
                    If Not .Columns.Contains("Brutto") Then .Columns.Add("Brutto", GetType(Double), "isnull(sum(child(Artikel).BruttoA),0)")
                End With
            End If
        End With
        ' Fills Betrag for the loaded rates now that all tables and relations exist.
        Call calcRates()
    End Sub

    Private Sub setKey(ByVal t As DataTable, ByVal col As String)
        With t.Columns(col)
            ' New rows get keys -1, -2, … so they cannot collide with the positive keys loaded
            ' from the database.
            .AutoIncrement = True
            .AutoIncrementSeed = -1
            .AutoIncrementStep = -1
        End With
    End Sub

    ''' <summary>Bindet das DataSet an das Grid (Position -> Artikel -> ZuAb oder Artikel -> ZuAb)</summary>
    Public Sub setDatasource(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid)
        ' The root band follows _einfach; the child bands take the relation names Artikel and
        ' ZuAb.
        Try
            ' DataSource und DataMember in einem Schritt, damit das Layout nur mit den richtigen Bändern entsteht
            grid.SetDataBinding(DataSet1, If(_einfach, "Artikel", "Position"))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Belegpositionen anzeigen")
        End Try
    End Sub

#Region "Properties"
    Public ReadOnly Property FID() As Long
        Get
            Return _FID
        End Get
    End Property

    Public ReadOnly Property Typ() As typFaktura
        Get
            Return _typ
        End Get
    End Property

    Public ReadOnly Property dsP() As DataSet
        Get
            ' Returns the live DataSet, so changes through it affect every sum and save of this
            ' object.
            Return DataSet1
        End Get
    End Property

    Public ReadOnly Property Tables() As PositionTables
        Get
            Return _tables
        End Get
    End Property

    Public Property EinfachBeleg() As Boolean
        Get
            Return _einfach
        End Get
        Set(ByVal value As Boolean)
            ' Changes only the flag; relations and expression columns built during loading stay as
            ' they are, while setDatasource and ToVolumeData read the new value.
            _einfach = value
        End Set
    End Property

    Public Property UseNetto() As Boolean
        Get
            Return _useNetto
        End Get
        Set(ByVal value As Boolean)
            ' calcRates runs at once because the rate base switches between net and gross sums.
            _useNetto = value
            calcRates()
        End Set
    End Property

    ''' <summary>MWST-Vorgabe des Belegs für neue Zeilen (negativ = keine)</summary>
    Public Property MWST_Vorgabe() As Double
        Get
            Return _mwstVorgabe
        End Get
        Set(ByVal value As Double)
            ' changeMWST writes the same field; new_Artikel and new_ZuAb read it, falling back to
            ' the global rate when it is negative.
            _mwstVorgabe = value
        End Set
    End Property

    Public ReadOnly Property hat_Artikelpositionen() As Boolean
        Get
            ' CurrentRows leaves out rows marked as deleted.
            Return DataSet1.Tables("Artikel").Select("", "", DataViewRowState.CurrentRows).Length > 0
        End Get
    End Property

    Public ReadOnly Property hat_ArtikelBild() As Boolean
        Get
            ' Counts the images loaded at start plus those added through add_ArtikelBild, minus
            ' those removed through delete_ArtikelBild.
            Return DataSet1.Tables("Bilder").Rows.Count > 0
        End Get
    End Property

    ''' <summary>Ein Elmelia-Werkstattrabatt ist ein Abschlag (negativer Netto-Betrag) auf einen Elmelia-Artikel</summary>
    Public ReadOnly Property hat_ElmeliaWerkstattRabatt() As Boolean
        Get
            Try
                ' Returns True at the first non-deleted surcharge with a negative Netto whose
                ' article has plID Elmelia; any exception is reported as False.
                For Each rw As DataRow In DataSet1.Tables("ZuAb").Select("", "", DataViewRowState.CurrentRows)
                    If Fkts.get_DataRow_Double(rw, "Netto") < 0 Then
                        Dim art() As DataRow = DataSet1.Tables("Artikel").Select("AID=" & rw("AID").ToString)
                        If art.Length > 0 AndAlso Fkts.get_DataRow_Double(art(0), "plID") = PreislistenVerzeichnis.Elmelia Then Return True
                    End If
                Next
                Return False
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    ''' <summary>Die Artikelzeile mit der grössten Fläche (Breite x Höhe)</summary>
    Public ReadOnly Property get_Row_maxQM() As DataRowView
        Get
            Try
                ' A DataView shows current rows by default, so deleted articles are not compared.
                Dim dv As New DataView(DataSet1.Tables("Artikel"))
                If dv.Count = 0 Then Return Nothing
                Dim best As DataRowView = dv(0)
                Dim qm As Double = -1
                For Each drv As DataRowView In dv
                    Dim f As Double = Fkts.get_DataRow_Double(drv.Row, "Breite") * Fkts.get_DataRow_Double(drv.Row, "Höhe")
                    ' The strict comparison keeps the earlier row on ties: areas 2 x 3 and 1 x 6
                    ' both give 6, so the first row wins. When every area is 0, the first row
                    ' still wins because 0 > -1.
                    If f > qm Then
                        qm = f
                        best = drv
                    End If
                Next
                Return best
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property

    Public ReadOnly Property viewPositionen() As DataView
        Get
            ' A new view on each call, sorted by Nr and without deleted rows.
            Return New DataView(DataSet1.Tables("Position"), "", "Nr", DataViewRowState.CurrentRows)
        End Get
    End Property

    Public ReadOnly Property GesamtPreise() As priveVio.PreisData
        Get
            ' Copies the rounded invoice totals, after the rates, into the PreisData structure.
            Dim pd As New priveVio.PreisData
            Dim ps As PricingSummaryExtended = GesamtPreiseInvoice
            pd.Netto = ps.GesamtNetto
            pd.MWSTBetrag = ps.SumMWST
            pd.Brutto = ps.GesamtBrutto
            Return pd
        End Get
    End Property

    Public ReadOnly Property GesamtPreiseExtended() As PricingSummaryExtended
        Get
            Return GesamtPreiseInvoice
        End Get
    End Property

    ''' <summary>
    ''' Summen je MWST-Satz: erst alle Artikel- und Zuschlagszeilen, dann die Gesamtpreisraten
    ''' (Prozent auf den Gesamtpreis, je Satz anteilig).
    ''' </summary>
    Public ReadOnly Property GesamtPreiseInvoice() As PricingSummaryExtended
        Get
            ' Per-rate sums of all current articles and surcharges across the whole document.
            Dim complete As PricingSummary = sumByMWST("")
            ' Rates are added, not compounded: +10 and +10 give a factor of 1.20, not 1.21.
            Dim rateSum As Double = Tables.IVCRates.getColumnSum("Satz")
            Dim invoice As New PricingSummary
            For Each rw As DataRow In complete.Table.Rows
                Dim satz As Double = rw("Satz")
                If _useNetto Then
                    ' Net mode, for example: a 19 % row with Netto 1000 and rates +5 and -2 gives
                    ' n = 1030; the VAT part comes from calcMWST_Anteil_fromNetto, and gross is n
                    ' plus that part.
                    Dim n As Double = Math.Round(CDbl(rw("Netto")) * (100 + rateSum) / 100, 2)
                    Dim m As Double = Fkts.calcMWST_Anteil_fromNetto(satz, n)
                    invoice.add(satz, n, m, n + m)
                Else
                    ' Gross mode scales Brutto instead and derives net from it; VAT is the
                    ' difference, so net plus VAT always equals the rounded gross.
                    Dim b As Double = Math.Round(CDbl(rw("Brutto")) * (100 + rateSum) / 100, 2)
                    Dim n As Double = Fkts.calcBruttoNetto(satz, b)
                    invoice.add(satz, n, b - n, b)
                End If
            Next
            ' hasData is true when at least one rate row exists in the complete summary, that is,
            ' when there is at least one current article.
            Return New PricingSummaryExtended(complete, invoice, _useNetto, Tables.IVCRates.Table.Rows.Count, complete.Table.Rows.Count > 0)
        End Get
    End Property

    ''' <summary>Der Arbeitszeitanteil (Spalte azeit in Prozent vom Artikel-Netto)</summary>
    Public ReadOnly Property ArbeitszeitAnteil() As PricingSummaryExtended
        Get
            ' Only articles count, never surcharges. Example: Netto 500 with azeit 40 gives 200
            ' net for that rate. Each part is net-based, so the same summary serves as complete
            ' and invoice, with no rates.
            Dim ps As New PricingSummary
            Dim hasData As Boolean = False
            For Each rw As DataRow In DataSet1.Tables("Artikel").Select("", "", DataViewRowState.CurrentRows)
                Dim az As Double = Fkts.get_DataRow_Double(rw, "azeit")
                If az <> 0 Then
                    hasData = True
                    Dim satz As Double = Fkts.get_DataRow_Double(rw, "MWSt")
                    Dim n As Double = Math.Round(Fkts.get_DataRow_Double(rw, "Netto") * az / 100, 2)
                    Dim m As Double = Fkts.calcMWST_Anteil_fromNetto(satz, n)
                    ps.add(satz, n, m, n + m)
                End If
            Next
            Return New PricingSummaryExtended(ps, ps, True, 0, hasData)
        End Get
    End Property
#End Region

#Region "Berechnungen"
    ''' <summary>Summen der Artikel- und Zuschlagszeilen je MWST-Satz (optional nur einer Position)</summary>
    Private Function sumByMWST(ByVal PID As String) As PricingSummary
        Dim ps As New PricingSummary
        Dim filter As String = ""
        ' An empty PID or "0" means the whole document; any other value limits the sum to that
        ' position.
        If PID <> "" AndAlso PID <> "0" Then filter = "PID=" & PID
        ' Lines are summed per rate first and rounded only afterwards: two 19 % lines of 10.004
        ' give 20.008, and so 20.01.
        Dim sums As New Dictionary(Of Double, Double)
        For Each rw As DataRow In DataSet1.Tables("Artikel").Select(filter, "", DataViewRowState.CurrentRows)
            addLine(sums, rw)
            ' Surcharges are added only when the ZuAb relation exists.
            If rw.Table.DataSet.Relations.Contains("ZuAb") Then
                For Each z As DataRow In rw.GetChildRows("ZuAb")
                    ' GetChildRows also returns children marked as deleted; reading their values
                    ' would throw, so they are skipped.
                    If z.RowState <> DataRowState.Deleted Then addLine(sums, z)
                Next
            End If
        Next
        For Each k As Double In sums.Keys
            ' In net mode the VAT is derived from the rounded net; in gross mode the net is
            ' derived from the rounded gross and VAT is the difference.
            If _useNetto Then
                Dim n As Double = Math.Round(sums(k), 2)
                Dim m As Double = Fkts.calcMWST_Anteil_fromNetto(k, n)
                ps.add(k, n, m, n + m)
            Else
                Dim b As Double = Math.Round(sums(k), 2)
                Dim n As Double = Fkts.calcBruttoNetto(k, b)
                ps.add(k, n, b - n, b)
            End If
        Next
        Return ps
    End Function

    Private Sub addLine(ByVal sums As Dictionary(Of Double, Double), ByVal rw As DataRow)
        Dim satz As Double = Fkts.get_DataRow_Double(rw, "MWSt")
        Dim v As Double
        ' The mode picks which column is added, so every bucket holds either net or gross amounts,
        ' never a mix.
        If _useNetto Then v = Fkts.get_DataRow_Double(rw, "Netto") Else v = Fkts.get_DataRow_Double(rw, "Brutto")
        If sums.ContainsKey(satz) Then sums(satz) += v Else sums.Add(satz, v)
    End Sub

    ''' <summary>Rechnet die Beträge der Gesamtpreisraten neu (Spalte Betrag)</summary>
    Private Sub calcRates()
        Try
            ' Guard for calls that arrive before the rates table has been loaded.
            If Not DataSet1.Tables.Contains("IVCRates") Then Exit Sub
            ' The base is the document sum in the current mode, net or gross, before any rate is
            ' applied.
            Dim basis As Double = ArtikelSumme("", _useNetto)
            For Each rw As DataRow In DataSet1.Tables("IVCRates").Rows
                If rw.RowState <> DataRowState.Deleted Then
                    Dim st As DataRowState = rw.RowState
                    ' Example: base 2000 and Satz -2.5 give Betrag -50.
                    rw("Betrag") = Math.Round(basis * Fkts.get_DataRow_Double(rw, "Satz") / 100, 2)
                    ' A rate row that was unchanged is accepted again, so the derived amount does
                    ' not count as an edit; added or modified rows keep their state for saving.
                    If st = DataRowState.Unchanged Then rw.AcceptChanges()
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Summe aller Artikel- und Zuschlagszeilen (einer Position oder des ganzen Belegs), netto oder brutto</summary>
    Public Function ArtikelSumme(ByVal PID As String, ByVal Netto As Boolean) As Double
        Try
            ' sumByMWST sums in the document's mode, and Netto only picks the column of the
            ' per-rate result. So in gross mode a net request returns net amounts derived per rate
            ' from the gross sums.
            Dim ps As PricingSummary = sumByMWST(PID)
            Dim o As Object
            If Netto Then o = ps.Table.Compute("sum(Netto)", "") Else o = ps.Table.Compute("sum(Brutto)", "")
            If IsNumeric(o) Then Return Math.Round(CDbl(o), 2) Else Return 0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Artikelsumme")
            Return 0
        End Try
    End Function

    ''' <summary>Offene Posten nach MWST-Satz: Satz, Netto, MWST, Brutto, ZE (bezahlt)</summary>
    Public Function listOPnachMWST() As DataTable
        Try
            ' Works on a copy of the invoice table, so filling ZE does not touch the summary.
            Dim t As DataTable = GesamtPreiseInvoice.ToTableOnMWSTInvoice.Table.Copy
            t.TableName = "OPnachMWST"
            t.Columns.Add("ZE", GetType(Double))
            For Each rw As DataRow In t.Rows
                ' Every rate starts with nothing paid, so Saldo first equals Brutto.
                rw("ZE") = 0
            Next
            ' The open amount per rate (dlgZVOP reads Saldo after filling ZE).
            t.Columns.Add("Saldo", GetType(Double), "Brutto - ZE")
            Return t
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Offene Posten nach MWST")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Passt die Preise aller Artikel (des Belegs oder einer Position) so an, dass ihre Summe
    ''' den neuen Preis ergibt; Proz gibt alternativ einen Prozentsatz vor (wenn Preis 0 ist).
    ''' </summary>
    Public Sub Preisanpassung(ByVal PID As String, ByVal Preis As Double, ByVal Brutto As Boolean, ByVal Ebene As dpEbene, Optional ByVal Proz As Double = 0)
        Try
            ' The old sum is gross when Brutto is True, else net, and covers one position only at
            ' the Position level.
            Dim alt As Double = ArtikelSumme(If(Ebene = dpEbene.Beleg, "", PID), Not Brutto)
            Dim faktor As Double
            ' A zero Preis with a percentage gives, for example, Proz -10 -> factor 0.9. Otherwise
            ' the factor is the ratio: old 800 and Preis 1000 give 1.25. Preis 0 with Proz 0 and a
            ' non-zero old sum gives factor 0, which zeroes every price.
            If Preis = 0 And Proz <> 0 Then
                faktor = (100 + Proz) / 100
            ElseIf alt <> 0 Then
                faktor = Preis / alt
            Else
                ' An old sum of 0 cannot give a ratio, so nothing changes.
                Exit Sub
            End If
            Dim filter As String = ""
            If Ebene = dpEbene.Position Then filter = "PID=" & PID
            For Each rw As DataRow In DataSet1.Tables("Artikel").Select(filter, "", DataViewRowState.CurrentRows)
                scaleRow(rw, faktor)
                ' Surcharges are scaled with the same factor and their gross is recomputed from
                ' the rounded net, so the new total can differ from Preis by a few cents.
                For Each z As DataRow In rw.GetChildRows("ZuAb")
                    If z.RowState <> DataRowState.Deleted Then
                        z("Netto") = Math.Round(Fkts.get_DataRow_Double(z, "Netto") * faktor, 2)
                        z("Brutto") = Fkts.calcNettoBrutto(Fkts.get_DataRow_Double(z, "MWSt"), z("Netto"))
                    End If
                Next
            Next
            ' Articles are saved before surcharges; each save also refreshes the rate amounts.
            speichernPos("Artikel")
            speichernPos("ZuAb")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Preisanpassung")
        End Try
    End Sub

    Private Sub scaleRow(ByVal rw As DataRow, ByVal faktor As Double)
        ' Unit price and net are scaled and rounded separately, and Anzahl stays unchanged; gross
        ' follows from the new net and the row's rate.
        rw("StückPreis") = Math.Round(Fkts.get_DataRow_Double(rw, "StückPreis") * faktor, 2)
        rw("Netto") = Math.Round(Fkts.get_DataRow_Double(rw, "Netto") * faktor, 2)
        rw("Brutto") = Fkts.calcNettoBrutto(Fkts.get_DataRow_Double(rw, "MWSt"), rw("Netto"))
    End Sub

    ''' <summary>Setzt den MWST-Satz aller Zeilen und rechnet die Bruttobeträge neu</summary>
    Public Function changeMWST(ByVal MWST As Object) As Boolean
        Try
            Dim satz As Double
            ' A non-numeric argument selects the global rate; the chosen rate also becomes the
            ' default for new rows.
            If IsNumeric(MWST) Then satz = CDbl(MWST) Else satz = CFG.Globale.MWST
            _mwstVorgabe = satz
            For Each tn As String In New String() {"Artikel", "ZuAb"}
                For Each rw As DataRow In DataSet1.Tables(tn).Select("", "", DataViewRowState.CurrentRows)
                    rw("MWSt") = satz
                    ' Gross is recomputed from the unchanged net.
                    rw("Brutto") = Fkts.calcNettoBrutto(satz, Fkts.get_DataRow_Double(rw, "Netto"))
                Next
            Next
            ' The non-short-circuit And saves both tables even if the first save fails; the result
            ' is True only when both succeed.
            Return speichernPos("Artikel") And speichernPos("ZuAb")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "MWST ändern")
            Return False
        End Try
    End Function

    ''' <summary>Setzt den Arbeitszeitanteil (Prozent) aller Artikelzeilen</summary>
    Public Sub changeArbeitszeitanteil(ByVal Anteil As Object)
        Try
            For Each rw As DataRow In DataSet1.Tables("Artikel").Select("", "", DataViewRowState.CurrentRows)
                ' Every current article gets the same share; a non-numeric argument sets 0.
                rw("azeit") = If(IsNumeric(Anteil), CDbl(Anteil), 0)
            Next
            speichernPos("Artikel")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Arbeitszeitanteil")
        End Try
    End Sub

    ''' <summary>Zuschlag in Prozent auf die Artikelposition gesamt (Artikel netto und die übrigen Zuschläge)</summary>
    Public Function calc_ZuschlagArtikelpositioneGesamtNetto(ByVal ZAID As Object, ByVal AID As Object, ByVal Prozent As Object) As Double
        Try
            ' The base is the article's net plus the net of its other surcharges. Example: article
            ' 1000 with other surcharges 50 and -20 gives 1030, which is passed with the
            ' percentage and two decimals to Prozent.val_ProzentWert.
            Dim basis As Double = 0
            Dim a() As DataRow = DataSet1.Tables("Artikel").Select("AID=" & AID.ToString)
            If a.Length > 0 Then basis = Fkts.get_DataRow_Double(a(0), "Netto")
            Dim filter As String = "AID=" & AID.ToString
            ' The surcharge being computed is excluded only when its ZAID is numeric; otherwise
            ' all surcharges of the article count.
            If IsNumeric(ZAID) Then filter &= " and ZAID<>" & ZAID.ToString
            Dim o As Object = DataSet1.Tables("ZuAb").Compute("sum(Netto)", filter)
            ' Compute yields DBNull when the article has no other surcharges, which leaves the
            ' base at the article's net.
            If IsNumeric(o) Then basis += CDbl(o)
            Return ElroVio.Prozent.val_ProzentWert(basis, If(IsNumeric(Prozent), CDbl(Prozent), 0), 2)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Zuschlag berechnen")
            Return 0
        End Try
    End Function

    ''' <summary>Rechnet einen Zu- oder Abschlag nach Änderung seiner Artikelzeile neu (Prozentzuschläge)</summary>
    Public Sub recalc_ZuAb(ByVal AID As Object, ByVal Netto As Double, ByVal MWST As Double, ByVal Modus As Integer)
        Try
            ' A non-numeric AID changes nothing.
            If Not IsNumeric(AID) Then Exit Sub
            For Each z As DataRow In DataSet1.Tables("ZuAb").Select("AID=" & AID.ToString)
                ' keyP picks the rule: Stückpreis keeps the stored amount,
                ' Prozent_Artikelposition_Gesamt uses the combined base, and every other key takes
                ' Anzahl as a percentage of the passed net.
                Select Case CInt(Fkts.get_DataRow_Double(z, "keyP"))
                    Case typPreis.Stückpreis
                        ' fester Betrag
                    Case typPreis.Prozent_Artikelposition_Gesamt
                        z("Netto") = calc_ZuschlagArtikelpositioneGesamtNetto(z("ZAID"), AID, z("Anzahl"))
                    Case Else
                        z("Netto") = ElroVio.Prozent.val_ProzentWert(Netto, Fkts.get_DataRow_Double(z, "Anzahl"), 2)
                End Select
                ' Every surcharge takes the article's rate, even a fixed amount, and its gross is
                ' recomputed from the current net.
                z("MWSt") = MWST
                z("Brutto") = Fkts.calcNettoBrutto(MWST, Fkts.get_DataRow_Double(z, "Netto"))
            Next
            ' Saved once for all surcharges of the article.
            speichernPos("ZuAb")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Zuschläge neu berechnen")
        End Try
    End Sub

    ''' <summary>Rechnet alle Prozentzuschläge neu</summary>
    Public Sub update_CalcCols()
        Try
            For Each rw As DataRow In DataSet1.Tables("Artikel").Select("", "", DataViewRowState.CurrentRows)
                ' Only articles that have surcharges are recalculated; each recalc_ZuAb call saves
                ' ZuAb, which also refreshes the rates.
                If rw.GetChildRows("ZuAb").Length > 0 Then recalc_ZuAb(rw("AID"), Fkts.get_DataRow_Double(rw, "Netto"), Fkts.get_DataRow_Double(rw, "MWSt"), 0)
            Next
            calcRates()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Berechnete Spalten")
        End Try
    End Sub
#End Region

#Region "Zeilen"
    ''' <summary>Neue Artikelzeile (optional in der Position onPID), am Ende angefügt</summary>
    Public Function new_Artikel(Optional ByVal onPID As Long = 0) As DataRow
        Try
            Dim t As DataTable = DataSet1.Tables("Artikel")
            Dim rw As DataRow = t.NewRow
            ' Price-info rows get FNr 0 instead of the document key.
            rw("FNr") = If(_typ = typFaktura.Preisinfo, 0, _FID)
            rw("PID") = onPID
            ' Appends within the same position: a largest Nr of 4 gives 5, and no rows (Compute
            ' returns DBNull) gives 1.
            Dim o As Object = t.Compute("max(Nr)", "PID=" & onPID.ToString)
            rw("Nr") = If(IsNumeric(o), CInt(o) + 1, 1)
            rw("ErstDat") = Today
            ' Numeric columns start at 0 so the sums and expression columns never see null values
            ' for a new row.
            rw("Anzahl") = 1
            rw("Breite") = 0
            rw("Höhe") = 0
            rw("Dicke") = 0
            rw("keyA") = 0
            rw("PGrp") = 0
            rw("azeit") = 0
            rw("MWSt") = If(_mwstVorgabe >= 0, _mwstVorgabe, CFG.Globale.MWST)
            rw("Netto") = 0
            rw("Brutto") = 0
            rw("StückPreis") = 0
            rw("ArtID") = 0
            rw("plVersion") = 0
            rw("ME") = CFG.Globale.textMengeneinheit
            ' The row is only added to the table; it gets the next negative AID and is not saved
            ' until speichernPos is called.
            t.Rows.Add(rw)
            Return rw
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Neue Artikelzeile")
            Return Nothing
        End Try
    End Function

    ''' <summary>Neuer Zu- oder Abschlag zur Artikelzeile AID</summary>
    Public Function new_ZuAb(ByVal AID As Integer) As DataRow
        Try
            Dim t As DataTable = DataSet1.Tables("ZuAb")
            Dim rw As DataRow = t.NewRow
            ' The parent is set only through AID; with no foreign-key constraint, an AID without a
            ' matching article is still accepted.
            rw("FNr") = _FID
            rw("AID") = AID
            rw("Anzahl") = 1
            rw("keyP") = 0
            rw("zData") = zuabData.Allgemein
            rw("MWSt") = If(_mwstVorgabe >= 0, _mwstVorgabe, CFG.Globale.MWST)
            rw("Netto") = 0
            rw("Brutto") = 0
            rw("StückPreis") = 0
            t.Rows.Add(rw)
            Return rw
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Neuer Zu-/Abschlag")
            Return Nothing
        End Try
    End Function

    ''' <summary>Verschiebt die Artikel der Position onPID hinter afterNr um eins nach hinten</summary>
    Public Sub set_Reihenfolge_insertArtikel(ByVal onPID As Long, ByVal afterNr As Integer)
        Try
            ' Example: Nr 3, 4, 5 with afterNr 3 become 3, 5, 6, which frees Nr 4. The change is
            ' saved at once.
            For Each rw As DataRow In DataSet1.Tables("Artikel").Select("PID=" & onPID.ToString & " and Nr>" & afterNr.ToString)
                rw("Nr") = CInt(rw("Nr")) + 1
            Next
            speichernPos("Artikel")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Reihenfolge")
        End Try
    End Sub

    ''' <summary>Die Nummer für einen neuen Artikel hinter der aktiven Zeile (Folgende werden verschoben)</summary>
    Public Function GetInsertArticleNr(ByVal PID As Long, ByVal ActiveNr As Integer) As Integer
        Try
            ' Without an active row the new article goes to the end and nothing is shifted.
            If ActiveNr <= 0 Then
                Dim o As Object = DataSet1.Tables("Artikel").Compute("max(Nr)", "PID=" & PID.ToString)
                Return If(IsNumeric(o), CInt(o) + 1, 1)
            End If
            ' Example: ActiveNr 2 moves Nr 3 and above up by one and returns 3. Any error returns
            ' 1.
            set_Reihenfolge_insertArtikel(PID, ActiveNr)
            Return ActiveNr + 1
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Artikelnummer")
            Return 1
        End Try
    End Function

    ''' <summary>Nummeriert Positionen und Artikel (je Position) fortlaufend neu</summary>
    Public Sub ReihenfolgeNummern_aktualisieren()
        Try
            Dim i As Integer = 0
            ' Positions are renumbered 1..n in their current Nr order, e.g. 2, 5, 9 become 1, 2,
            ' 3. Only differing numbers are written, so unchanged rows do not become modified.
            ' Nothing is saved here.
            For Each drv As DataRowView In New DataView(DataSet1.Tables("Position"), "", "Nr", DataViewRowState.CurrentRows)
                i += 1
                If Fkts.get_DataRow_Double(drv.Row, "Nr") <> i Then drv.Row("Nr") = i
            Next
            Dim pids As New List(Of String)
            For Each rw As DataRow In DataSet1.Tables("Artikel").Select("", "", DataViewRowState.CurrentRows)
                ' Articles are grouped by the text form of PID; a null PID becomes "" and is
                ' matched with "PID is null".
                Dim p As String = rw("PID").ToString
                If Not pids.Contains(p) Then pids.Add(p)
            Next
            For Each p As String In pids
                ' The counter restarts for each position, so articles are numbered from 1 within
                ' their own position.
                i = 0
                Dim f As String = If(p = "", "PID is null", "PID=" & p)
                For Each drv As DataRowView In New DataView(DataSet1.Tables("Artikel"), f, "Nr", DataViewRowState.CurrentRows)
                    i += 1
                    If Fkts.get_DataRow_Double(drv.Row, "Nr") <> i Then drv.Row("Nr") = i
                Next
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Reihenfolge aktualisieren")
        End Try
    End Sub

    ''' <summary>Löscht die Artikel (und deren Zuschläge und Bilder) einer gelöschten Position in der Datenbank</summary>
    Public Sub delete_DurchgriffArtikelebene(ByVal PID As Long)
        Try
            multiOperation = True
            ' Images and surcharges go first because their subselects look up the position's
            ' articles, which must still exist at that point.
            modFaktura.executeParam("delete from img" & prefix & " where refa in (select AID from " & prefix & "Artikel where PID=@p0)", PID)
            modFaktura.executeParam("delete from " & prefix & "ZuAb where AID in (select AID from " & prefix & "Artikel where PID=@p0)", PID)
            modFaktura.executeParam("delete from " & prefix & "Artikel where PID=@p0", PID)
        Finally
            multiOperation = False
            Stg.closeConn()
        End Try
    End Sub

    ''' <summary>Löscht die Zuschläge und Bilder eines gelöschten Artikels in der Datenbank</summary>
    Public Sub delete_DurchgriffZuschlagsebene(ByVal AID As Long)
        Try
            multiOperation = True
            modFaktura.executeParam("delete from " & prefix & "ZuAb where AID=@p0", AID)
            modFaktura.executeParam("delete from img" & prefix & " where refa=@p0", AID)
        Finally
            multiOperation = False
            Stg.closeConn()
        End Try
    End Sub

    ''' <summary>Speichert eine Tabelle (Position, Artikel, ZuAb) oder die Tabelle einer Grid-Zeile</summary>
    Public Function speichernPos(ByVal Tabelle As Object) As Boolean
        Try
            Dim tn As String
            ' A grid row is mapped to its band key, which equals the DataSet table name because
            ' the bands are named after the root table and the relations.
            If TypeOf Tabelle Is Infragistics.Win.UltraWinGrid.UltraGridRow Then
                tn = CType(Tabelle, Infragistics.Win.UltraWinGrid.UltraGridRow).Band.Key
            Else
                tn = Tabelle.ToString
            End If
            ' Price-info documents recalculate the rate amounts but never write, and report
            ' success.
            If _typ = typFaktura.Preisinfo Then
                calcRates()
                Return True
            End If
            Dim ok As Boolean
            Select Case tn
                Case "Position"
                    ok = speichernAliasTable("Position", prefix & "Position")
                Case "Artikel"
                    ok = speichernAliasTable("Artikel", prefix & "Artikel")
                Case "ZuAb"
                    ok = speichernAliasTable("ZuAb", prefix & "ZuAb")
                Case "IVCRates"
                    ok = Tables.IVCRates.Save()
                Case Else
                    ' An unknown name saves nothing and returns False, but the rates are still
                    ' recalculated.
                    ok = False
            End Select
            ' Refreshes Betrag after every save, since each table can change the rate base.
            calcRates()
            Return ok
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Positionen speichern")
            Return False
        End Try
    End Function
#End Region

#Region "Ansichten"
    Public Function viewArtikel(Optional ByVal PID As String = "") As DataView
        Dim f As String = ""
        ' An empty PID shows all current articles, sorted by Nr.
        If PID <> "" Then f = "PID=" & PID
        Return New DataView(DataSet1.Tables("Artikel"), f, "Nr", DataViewRowState.CurrentRows)
    End Function

    Public Function viewZuAb(Optional ByVal AID As Object = "") As DataView
        Dim f As String = ""
        ' Nothing or an empty value shows all surcharges. Sorting by ZAID lists new unsaved
        ' surcharges, with their negative keys, before the stored ones.
        If Not IsNothing(AID) AndAlso AID.ToString <> "" Then f = "AID=" & AID.ToString
        Return New DataView(DataSet1.Tables("ZuAb"), f, "ZAID", DataViewRowState.CurrentRows)
    End Function

    ''' <summary>Anzahl der Druckzeilen: Artikel plus (je nach Druckmodus) ihre Zuschläge</summary>
    Public Function countArtikelRows(ByVal PID As String, ByVal DruckModus As typDruckZuAb) As Integer
        Dim n As Integer = 0
        For Each drv As DataRowView In viewArtikel(PID)
            n += 1
            ' Only the two standard modes print surcharge lines: three articles with two
            ' surcharges each give 9 lines there and 3 in every other mode.
            If DruckModus = typDruckZuAb.Standard Or DruckModus = typDruckZuAb.Standard_OhnePreis Then
                n += viewZuAb(drv("AID")).Count
            End If
        Next
        Return n
    End Function

    ''' <summary>Die Artikelbezeichnung mit den Zuschlägen in einer Zeile</summary>
    Public Function ArtikelTextCompressed(ByVal AID As Object) As String
        Dim s As New System.Text.StringBuilder
        For Each drv As DataRowView In viewZuAb(AID)
            ' Example: surcharges named A and B give " (A, B)" with a leading space; an article
            ' without surcharges gives "".
            If s.Length > 0 Then s.Append(", ")
            s.Append(drv("Bezeichnung").ToString)
        Next
        If s.Length > 0 Then Return " (" & s.ToString & ")"
        Return ""
    End Function

    ''' <summary>
    ''' Die Artikel (bei Gliederung mit ihren Positionen) für den Volumen-Dialog: ohne die Summenspalten,
    ''' deren Relationen hier fehlen, mit vol und volsum (den Ausdruck setzt der Dialog) und keyuse (anrechnen).
    ''' </summary>
    Public Function ToVolumeData() As DataSet
        Dim ds As New DataSet("Volume")
        For Each t As String In If(_einfach, {"Artikel"}, {"Position", "Artikel"})
            Dim src As DataTable = DataSet1.Tables(t)
            ' Copies the current rows with every non-expression column into detached tables, so
            ' edits made in the dialog do not reach DataSet1.
            ds.Tables.Add(New DataView(src).ToTable(t, False, src.Columns.Cast(Of DataColumn).Where(Function(c) c.Expression = "").Select(Function(c) c.ColumnName).ToArray))
        Next
        ds.Tables("Artikel").Columns.Add("vol", GetType(Double))
        ds.Tables("Artikel").Columns.Add("volsum", GetType(Double))
        ' keyuse starts as True for every copied article.
        ds.Tables("Artikel").Columns.Add(New DataColumn("keyuse", GetType(Boolean)) With {.DefaultValue = True})
        ' The relation mirrors the original one, again without constraints, and exists only for
        ' structured documents.
        If Not _einfach Then ds.Relations.Add("Artikel", ds.Tables("Position").Columns("PID"), ds.Tables("Artikel").Columns("PID"), False)
        Return ds
    End Function
#End Region

#Region "Bilder"
    Public Sub add_ArtikelBild(ByVal img As Object, ByVal AID As Object)
        Try
            ' Price-info documents cannot store images.
            If _typ = typFaktura.Preisinfo Then Exit Sub
            Dim op As New clsDataOperator
            ' The query on id -1 is used to get the column layout of the image table for the new
            ' row.
            op.loadDaten("img", "select * from img" & prefix & " where id=-1")
            Dim rw As DataRow = op.DataSet1.Tables("img").NewRow
            rw("refa") = AID
            rw("img") = img
            op.DataSet1.Tables("img").Rows.Add(rw)
            op.speichernAliasTable("img", "img" & prefix)
            ' The local Bilder row and the Img flags are updated so the grid shows the image
            ' without reloading.
            DataSet1.Tables("Bilder").Rows.Add(rw("id"), AID)
            For Each a As DataRow In DataSet1.Tables("Artikel").Select("AID=" & AID.ToString)
                a("Img") = True
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Artikelbild")
        End Try
    End Sub

    Public Sub delete_ArtikelBild(ByVal AID As Object)
        Try
            ' Deletes in the database at once, then removes the local rows with Rows.Remove, so no
            ' pending deletion is left in Bilder.
            modFaktura.executeParam("delete from img" & prefix & " where refa=@p0", AID)
            For Each rw As DataRow In DataSet1.Tables("Bilder").Select("refa=" & AID.ToString)
                DataSet1.Tables("Bilder").Rows.Remove(rw)
            Next
            For Each a As DataRow In DataSet1.Tables("Artikel").Select("AID=" & AID.ToString)
                a("Img") = False
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Artikelbild löschen")
        End Try
    End Sub

    Public Function get_ArtikelBildByte(ByVal AID As Object) As Byte()
        Try
            Dim op As New clsDataOperator
            ' Loaded into a separate operator so the image bytes are not kept in DataSet1; only
            ' the first row is read.
            modFaktura.fillParam(op.DataSet1, "img", "select * from img" & prefix & " where refa=@p0", AID)
            With op.DataSet1.Tables("img")
                If .Rows.Count > 0 AndAlso Not .Rows(0).IsNull("img") Then Return CType(.Rows(0)("img"), Byte())
            End With
            ' No row, a null image or any error returns Nothing.
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region

End Class
