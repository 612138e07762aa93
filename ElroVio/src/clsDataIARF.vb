' Gathers the data for a follow-up invoice within a workflow chain. The constructor takes the
' current invoice row and loads three tables into one shared data set: the workflow's last invoice
' (LARF), the invoice before the current one (PARF), and payments (ZE) keyed by values from LARF
' and the current invoice date. The properties read these tables or the invoice row. The pricing
' functions combine the previous invoice's per-VAT-rate totals with payments summed per rate to
' get open amounts. Every member catches its own exceptions, mostly showing the message in a box
' and returning a neutral value such as 0, False or Nothing.
Imports ElroVio.SQLEngine

Public Class clsDataIARF
    ''' <summary>
    ''' Owns the data set that receives LARF, PARF, ZE and, on demand, ZESUM; every table-based
    ''' property reads from it.
    ''' </summary>
    Private cd As New clsDataOperator
    Private INV As DataRow ' Aktuelle Fakturadaten (aus Aktuellem Invoice übernommen)
    ''' <summary>
    ''' Positions of the previous invoice, created on first use by either pricing function and then
    ''' shared by both.
    ''' </summary>
    Private INVA As clsDataPositionen = Nothing

    Sub New(ByVal rwInvoice As DataRow)
        Try
            INV = rwInvoice
            ' LARF must be loaded first because the ZE query below reads LastFID and LastRNR from
            ' it; if any load throws, the remaining loads are skipped.
            cd.loadDaten("LARF", SQLStrings.InvoiceLastARF(Me.WorkflowID), False)
            cd.loadDaten("PARF", SQLStrings.InvoicePreviousARF(Me.CurrentID, Me.WorkflowID), False)
            cd.loadDaten("ZE", IARF.DataIARF.ZE(Me.LastFID, Me.LastRNR, Me.CurrentInvoiceDate), False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>Sucht den aktuellen Index in der Workflow</summary>
    ''' <returns>Index des aktuellen innerhalb seiner Workflow</returns>
    Function InvoiceIndex() As Integer
        Try
            ' Counts the same workflow's invoices with a smaller FID and adds one, giving a
            ' 1-based position; for example, two earlier invoices give 3. On error it returns 0,
            ' which a successful count never yields.
            Return CInt(cd.getExecuteLong("select count(FID) from R where WorkflowID=" & WorkflowID & " and FID<" & INV("FID"), 0, True) + 1)
        Catch ex As Exception
            MsgBox(ex.Message)
            Return 0
        End Try
    End Function
    ''' <summary>Rechnungs-Workflow</summary>
    Public ReadOnly Property WorkflowID() As Long
        Get
            Try
                Return CLng(INV("WorkflowID"))
            Catch ex As Exception
                MsgBox(ex.Message)
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>Aktuelle Rechnung-ID</summary>
    Public ReadOnly Property CurrentID() As Long
        Get
            Try
                Return CLng(INV("FID"))
            Catch ex As Exception
                MsgBox(ex.Message)
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>Letzte FID aus DB</summary>
    Public ReadOnly Property LastFID() As Long
        Get
            Try
                ' Reads only the first row; an empty LARF makes the indexing throw, so the box
                ' appears and 0 is returned.
                Return CLng(cd.DataSet1.Tables("LARF").Rows(0)("FID"))
            Catch ex As Exception
                MsgBox(ex.Message)
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>Letzte RNR aus DB</summary>
    Public ReadOnly Property LastRNR() As Long
        Get
            Try
                Return CLng(cd.DataSet1.Tables("LARF").Rows(0)("FID"))
            Catch ex As Exception
                MsgBox(ex.Message)
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>ID der vorgehenden Rechnung</summary>
    Public ReadOnly Property PreviousFID() As Long
        Get
            Try
                ' An empty PARF gives 0 here, and the pricing functions then build their positions
                ' with that 0.
                Return CLng(cd.DataSet1.Tables("PARF").Rows(0)("FID"))
            Catch ex As Exception
                MsgBox(ex.Message)
                Return 0
            End Try
        End Get
    End Property
    Public ReadOnly Property PreviousInvoiceBrutto() As Double
        Get
            Try
                With cd.DataSet1.Tables("PARF")
                    ' Unlike PreviousFID, this checks the row count first, so a missing previous
                    ' invoice quietly gives 0 without a message box.
                    If (.Rows.Count > 0) Then
                        Return CDbl(.Rows(0)("GesamtPreis"))
                    End If
                End With
                Return 0
            Catch ex As Exception
                MsgBox(ex.Message)
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>Rechnungsdatum (aktuell in Bearbeitung)</summary>
    Public ReadOnly Property CurrentInvoiceDate() As Date
        Get
            Try
                Return CDate(INV("Datum"))
            Catch ex As Exception
                MsgBox(ex.Message)
                ' Nothing converted to Date yields the default date value, not a null.
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>Zahlungs-Datatable</summary>
    Public ReadOnly Property PreviousPayments() As DataTable
        Get
            Try
                Return cd.DataSet1.Tables("ZE")
            Catch ex As Exception
                MsgBox(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>Anzahl der vorgehenden Zahlungen</summary>
    Public ReadOnly Property PreviousPaymentsListingsCount() As Integer
        Get
            Try
                ' Rows with ZE above zero and rows with Skonto above zero are counted separately
                ' and added, so a row with both counts twice; one such row plus one plain payment
                ' gives 3.
                Dim i1 As Integer = CInt(PreviousPayments.Compute("count(ZID)", "ZE>0"))
                Dim i2 As Integer = CInt(PreviousPayments.Compute("count(ZID)", "Skonto>0"))
                Return i1 + i2
            Catch ex As Exception
                MsgBox(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>Zahlungssumme über alle vorgehenden Rechnungen</summary>
    Public ReadOnly Property PreviousPaymentSum() As Double
        Get
            Try
                ' The empty filter sums all rows; on an empty table Compute returns DBNull, which
                ' IsNumeric rejects, so the result is 0.
                Dim o As Object = PreviousPayments.Compute("sum(Betrag)", "")
                If IsNumeric(o) Then Return CDbl(o)
                Return 0
            Catch ex As Exception
                MsgBox(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>Datum der letzten abgerechneten Faktura</summary>
    Public ReadOnly Property PreviousInvoiceDate() As Date
        Get
            Try
                Return CDate(cd.DataSet1.Tables("PARF").Rows(0)("Datum"))
            Catch ex As Exception
                MsgBox(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>Offene Forderung Füsse-Element</summary>
    Public Function GetPrevoiusPaymentSummary() As DataTable
        Try
            Dim tn As String = "ZESUM"
            With cd.DataSet1
                ' ZESUM is loaded only on the first call and kept in the data set, so later calls
                ' return the same cached table.
                If Not .Tables.Contains(tn) Then
                    cd.loadDaten(tn, IARF.DataIARF.ZESummary(Me.LastFID, Me.CurrentInvoiceDate), False)
                End If
                Return .Tables(tn)
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>Letzte Faktura-Preise in Datatable oder null im Fehlerfall</summary>
    ''' <returns>Faktura-Preise</returns>
    Public Function GetPreviousInvoicePricing() As DataTable
        Try
            If IsNothing(INVA) Then INVA = New clsDataPositionen(Me.PreviousFID, typFaktura.Rechnung)
            Dim t As DataTable
            t = INVA.GesamtPreiseInvoice.ToTableOnMWSTInvoice.Table
            ' Details
            With t.Columns
                .Add("ZE", GetType(Double))              ' Bezahlt -> aus Zahlung-Tabelle zusammenzählen
                .Add("ZEMWST", GetType(Double))          ' Bezahlt -> aus Zahlung-Tabelle zusammenzählen
                ' Expression columns compute open amounts per rate from the filled-in payments;
                ' for example, Brutto 108 with ZE 54 gives OPBrutto 54, and OPNetto is then
                ' OPBrutto minus OPMWST.
                .Add("OPBrutto", GetType(Double), "Brutto-isnull(ZE,0)")
                .Add("OPMWST", GetType(Double), "MWST-isnull(ZEMWST,0)")
                .Add("OPNetto", GetType(Double), "OPBrutto-OPMWST")
            End With
            Dim dt As DataTable = PreviousPayments
            For Each r As DataRow In t.Rows
                ' Payments are matched to a pricing row when their MWST column equals the row's
                ' Satz, with the rate inserted into the filter as text.
                Dim zeb As Object = dt.Compute("sum(Betrag)", "MWST=" & r("Satz"))
                If (IsNumeric(zeb)) Then
                    r("ZE") = zeb
                    ' The VAT share of the paid gross is derived from the row's rate, with 2
                    ' passed as the last argument.
                    r("ZEMWST") = Fkts.calcMWST_Anteil_fromBrutto(CDbl(r("Satz")), CDbl(zeb), 2)
                Else
                    r("ZE") = 0
                    r("ZEMWST") = 0
                End If
            Next
            Return t
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>Es müssen Zahlungen vorliegen</summary>
    Public ReadOnly Property ContainsPreviousPayments() As Boolean
        Get
            Try
                Return (PreviousPayments.Rows.Count > 0)
            Catch ex As Exception
                MsgBox(ex.Message)
                Return False
            End Try
        End Get
    End Property
    ''' <summary>Vorgehende Faktura</summary>
    Public ReadOnly Property ContainsPreviousInvoice() As Boolean
        Get
            Try
                Return (cd.DataSet1.Tables("PARF").Rows.Count > 0)
            Catch ex As Exception
                MsgBox(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property ContainsPreviousData() As Boolean
        Get
            ' Payments are checked before the previous invoice, and either one alone is enough for
            ' True.
            If ContainsPreviousPayments Then Return True
            If ContainsPreviousInvoice Then Return True
            Return False
        End Get
    End Property
    ''' <summary>Formulliert die Zahlungszeile für die aktuelle und die vorgehende Rechnung</summary>
    ''' <param name="CurrentNumber">Die Rechnungsnummer der aktuellen Rechnung</param>
    ''' <param name="PreviousNumber">Die Rechnungsnummer der vorgehenden Rechnung</param>
    ''' <param name="CurrentPartBrutto">Der Bruttowert-Anteil der aktuellen Faktura (ohne vorgehende)</param>
    ''' <param name="PreviousBrutto">Der Bruttowert der vorgehenden Faktura</param>
    ''' <param name="strFormat">Formatstring für CurrentPartBrutto und PreviousBrutto</param>
    Public Function PaymentDate(ByVal CurrentNumber As String, ByVal PreviousNumber As String, ByVal CurrentPartBrutto As Double, ByVal PreviousBrutto As Double, ByVal strFormat As String) As String
        Try
            Dim PayDate As String = ""
            ' Text is produced only when the combined gross is positive; otherwise the empty
            ' string is returned.
            If (PreviousBrutto + CurrentPartBrutto > 0) Then
                ' Requires a PARF row; without one the exception is caught below and "-Fehler-" is
                ' returned without a message box.
                Dim r As DataRow = cd.DataSet1.Tables("PARF").Rows(0)
                ' Looks up the previous invoice's payment-terms text by its ZZID; if no terms row
                ' matches, PayDate stays empty and only the due date follows the colon.
                Dim zr() As DataRow = Stg.cdFaktura.DataSet1.Tables("StmZahlungsziel").Select("ZZID=" & r("ZZID"), "")
                If (zr.Length > 0) Then
                    PayDate = ConvertPaymentString(zr(0)("ZahlungszielText").ToString())
                End If
                ' A positive current share gives two lines, for example 100 under the previous
                ' number with its ZZ date and 50 under the current number with its own terms and
                ' date. Otherwise a single line attributes the combined sum to the previous
                ' invoice.
                If (CurrentPartBrutto > 0) Then
                    PayDate = "Offene Forderung " & Format(PreviousBrutto, strFormat) & " aus Rechnung Nr. " & PreviousNumber & ": " & PayDate & Format(r("ZZ"), CFG.Globale.formatStringDatum)
                    PayDate = PayDate & vbCrLf & "Offene Forderung " & Format(CurrentPartBrutto, strFormat) & " aus Rechnung Nr. " & CurrentNumber & ": " & ConvertPaymentString(INV("ZZBez").ToString()) & " " & Format(INV("ZZ"), CFG.Globale.formatStringDatum)
                Else
                    PayDate = "Offene Forderung " & Format(PreviousBrutto + CurrentPartBrutto, strFormat) & " aus Rechnung Nr. " & PreviousNumber & ": " & PayDate & Format(r("ZZ"), CFG.Globale.formatStringDatum)
                End If
            End If
            Return PayDate
        Catch ex As Exception
            ' Errors are returned as text, so they appear in the generated wording instead of a
            ' box.
            Return "-Fehler-"
        End Try
    End Function
    ''' <summary>Fügt an eine Preis-DataTable Zahlungs-Infos an</summary>
    ''' <param name="CurrentPricing">MUSS eine Tabelle sein die via "GesamtPreiseInvoice().ToTableOnMWSTInvoice.Table" erstellt wurde.</param>
    Public Function GetCurrentRemainingPricing(ByVal CurrentPricing As DataTable) As DataTable
        Try
            ' Alte Preise
            If IsNothing(INVA) Then INVA = New clsDataPositionen(Me.PreviousFID, typFaktura.Rechnung)
            Dim t As DataTable
            ' t holds the previous invoice's per-rate totals. CurrentPricing is changed in place,
            ' so it must not already contain the added columns, or Add throws and Nothing is
            ' returned.
            t = INVA.GesamtPreiseInvoice.ToTableOnMWSTInvoice.Table
            ' Details
            With CurrentPricing.Columns
                .Add("PBrutto", GetType(Double))         ' Bezahlt -> aus der letzten aktuellen Rechnung
                .Add("PMWST", GetType(Double))           ' Bezahlt -> aus der letzten aktuellen Rechnung
                .Add("ZE", GetType(Double))              ' Bezahlt -> aus Zahlung-Tabelle zusammenzählen
                .Add("ZEMWST", GetType(Double))          ' Bezahlt -> aus Zahlung-Tabelle zusammenzählen
                ' If payments exceed what the previous invoice charged, payments are subtracted;
                ' otherwise the previous charge is. With Brutto 200 and PBrutto 100, ZE 120 gives
                ' 80 and ZE 60 gives 100.
                .Add("OPBrutto", GetType(Double), "iif(isnull(ZE,0)>isnull(PBrutto,0),Brutto-ZE,Brutto-isnull(PBrutto,0))")
                .Add("OPMWST", GetType(Double), "iif(isnull(ZEMWST,0)>isnull(PMWST,0),MWST-ZEMWST,MWST-isnull(PMWST,0))")
                .Add("OPNetto", GetType(Double), "OPBrutto-OPMWST")
            End With
            For Each r As DataRow In CurrentPricing.Rows
                ' Alt belastet Brutto
                r("PBrutto") = Fkts.ObjectToDouble(t.Compute("sum(Brutto)", "Satz=" & r("Satz")))
                ' Alt belastet Mwst
                r("PMWST") = Fkts.ObjectToDouble(t.Compute("sum(MWST)", "Satz=" & r("Satz")))
                ' Payments are summed for each rate with the same MWST=Satz filter used in
                ' GetPreviousInvoicePricing.
                r("ZE") = Fkts.ObjectToDouble(PreviousPayments.Compute("sum(Betrag)", "MWST=" & r("Satz")))
                ' The VAT share is computed from the stored ZE, so it follows the rate-matched
                ' payment sum of the same row.
                r("ZEMWST") = Fkts.calcMWST_Anteil_fromBrutto(CDbl(r("Satz")), CDbl(r("ZE")), 2)
            Next
            Return CurrentPricing
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try
    End Function
    Private Function ConvertPaymentString(ByVal value As String) As String
        ' Values of length 0 or 1 become empty. Texts starting with "Zahlung" are kept as they
        ' are, and others get a lowercase first letter so they read on after the colon in
        ' PaymentDate.
        If (value.Length > 1) Then
            If value.StartsWith("Zahlung") Then
                Return value
            Else
                Return value.Substring(0, 1).ToLower & value.Substring(1) ' Kleinschreiben
            End If
        Else
            Return ""
        End If
    End Function
End Class
