' Gathers the open amounts of one invoice per tax rate from its grid row and can book them all as
' paid. The constructor takes the invoice id from the row and gets the per-rate table from
' clsDataPositionen. It optionally folds reminder fees into that table. It then fills each rate's
' ZE with what OPZE already holds for that rate. setCompletePayed writes one OPZE payment per rate
' and marks the grid row as Erledigt. IsReadyToPay gates both the constructor's work and
' setCompletePayed, so an invoice whose Status is already Erledigt or beyond is left untouched.
Imports Microsoft.VisualBasic
Imports System

Namespace priveVio.drabetroZahlungsverkehr
    Public Class RechnungsOP
        Inherits clsDataOperator
        Public DataPos As clsDataPositionen
        Public ID As Long = 0
        ''' <summary>
        ''' Grid row the invoice came from; IsReadyToPay reads its Status cell and setCompletePayed
        ''' writes it.
        ''' </summary>
        Public rw As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing
        Public OpData As DataTable = Nothing
        Public DataMahn As clsDataMahn

        Public Sub New(ByVal GridRow As Infragistics.Win.UltraWinGrid.UltraGridRow, _
                       Optional ByVal IncludeMahnKosten As Boolean = False)

            Try
                ID = CType(GridRow.Cells("FID").Value, Long)
                rw = GridRow

                If IsReadyToPay Then
                    Dim KzGlp As Integer = SGrid.get_Cell_Long(rw, "KzGlp")
                    DataPos = New clsDataPositionen(ID, typFaktura.Rechnung, KzGlp, True, True)
                    OpData = DataPos.listOPnachMWST()

                    DataMahn = New clsDataMahn(sdsDeclarations.typDataRange.idRechnung, ID, "", 0)

                    ' Mahnkosten
                    If IncludeMahnKosten Then
                        ' Fees from GesamtZinsPlusGebühr(0) go to the zero-rate row, in Netto or
                        ' Brutto as DataPos uses. E.g. 12.50 added to a zero-rate row of 100 gives
                        ' 112.50. With no zero-rate row, a new row holding only 12.50 is added.
                        If DataMahn.AnzahlBelege > 0 Then
                            Dim mValue As Double = DataMahn.GesamtZinsPlusGebühr(0)

                            If mValue > 0 Then
                                Dim valueType = "Brutto"
                                If DataPos.UseNetto Then
                                    valueType = "Netto"
                                End If

                                Dim dv As New DataView(OpData)
                                dv.RowFilter = "Satz=0"
                                If dv.Count > 0 Then
                                    dv(0)(valueType) += mValue
                                Else
                                    Dim row As DataRow = OpData.NewRow
                                    row(valueType) = mValue
                                    row("MWST") = 0
                                    row("Satz") = 0
                                    row("ZE") = 0
                                    OpData.Rows.Add(row)
                                End If
                            End If
                        End If
                    End If

                    ' Loads the OPZE rows booked for this invoice, leaving out TZID 3, for
                    ' GesamtAusgleich to sum.
                    loadDaten("OPZE", "select * from OPZE where FID=" & ID.ToString & " and TZID<>3", False)

                    With OpData
                        If .Rows.Count > 0 Then
                            For i As Integer = 0 To .Rows.Count - 1
                                ' Satz and the stored MWST are both scaled by 100 so the filter
                                ' compares whole numbers; e.g. Satz 7.5 yields the filter (MWST *
                                ' 100)=750.
                                Dim mst As Integer = .Rows(i).Item("Satz") * 100
                                .Rows(i).Item("ZE") = GesamtAusgleich("(MWST * 100)=" & mst.ToString)
                            Next
                        End If
                    End With
                End If

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message, , "Zahlungsverkehr (OP) Rechnung Nr.: " & ID.ToString)

            End Try
        End Sub

        ReadOnly Property IsReadyToPay As Boolean
            Get
                Try
                    ' With no grid row the getter runs to its end and returns the Boolean default,
                    ' False.
                    If Not IsNothing(rw) Then
                        Dim Status As Integer = SGrid.get_Cell_Integer(rw, "Status")
                        Return Status < sdsDeclarations.StatusBeleg.Erledigt
                    End If

                Catch ex As Exception
                    Stg.drabetroMessage(ex.Message, , "Zahlungsverkehr (OP) Rechnung Nr.: " & ID.ToString)
                    Return False

                End Try
            End Get
        End Property
        Public Sub setCompletePayed(ByVal am As Date, _
                                    Optional ByVal Bank As Long = 0, _
                                    Optional ByVal Vermerk As String = "")

            Try
                If IsReadyToPay Then
                    With OpData
                        If .Rows.Count > 0 Then
                            For i As Integer = 0 To .Rows.Count - 1
                                Dim ze As Double = get_DataRow_Double(.Rows(i), "Saldo")
                                Dim m As Double = get_DataRow_Double(.Rows(i), "Satz")
                                ' Books the Saldo of each rate with the given date, bank and note;
                                ' SK is always 0 from here.
                                addZahlung(ze, am, m, Bank, 0, Vermerk)
                            Next
                        End If
                    End With

                    ' Once Status is Erledigt, IsReadyToPay turns False, so calling this again
                    ' books nothing more. Update commits the edited cell to the row.
                    Dim n As sdsDeclarations.StatusBeleg = sdsDeclarations.StatusBeleg.Erledigt
                    With rw
                        .Cells("Status").Value = n
                        .Update()
                    End With
                End If

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message, , "Zahlungsverkehr (OP) Rechnung Nr.: " & ID.ToString)

            End Try
        End Sub
        Private Function addZahlung(ByVal ZE As Double, _
                                    ByVal Datum As Date, _
                                    ByVal MWST As Double, _
                                    Optional ByVal BK As Long = 0, _
                                    Optional ByVal SK As Long = 0, _
                                    Optional ByVal V As String = "") As Boolean

            Try
                Dim row As DataRow

                row = DataSet1.Tables("OPZE").NewRow
                row("FID") = ID
                row("TZID") = sdsDeclarations.typeStateInvoice.Zahlung
                row("Betrag") = ZE
                row("Skonto") = 0
                row("Datum") = Datum
                row("MWST") = MWST
                row("Vermerk") = V
                row("Konto") = BK
                row("SK") = SK
                row("ErstDat") = Now()

                DataSet1.Tables("OPZE").Rows.Add(row)
                speichern("OPZE")

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message, , "Zahlungsverkehr (OP) Rechnung Nr.: " & ID.ToString)
                Return False

            End Try
        End Function
        Private Function GesamtAusgleich(Optional ByVal strFilter As String = "") As Double
            Try
                Dim retVal As Double
                ' Compute returns DBNull when no row matches, which IsNumeric rejects, so a rate
                ' with no bookings sums to 0. E.g. Betrag 50 and 30 with Skonto 2 gives 82.
                Dim tmp As Object = DataSet1.Tables("OPZE").Compute("sum(Betrag)", strFilter)

                If IsNumeric(tmp) Then
                    retVal = CDbl(tmp)
                End If

                tmp = DataSet1.Tables("OPZE").Compute("sum(Skonto)", strFilter)
                If IsNumeric(tmp) Then
                    Return retVal + tmp
                Else
                    Return retVal
                End If

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message, , "Zahlungseingänge")
                ' On error 0 is returned, which the constructor then stores as that rate's ZE.
                Return 0

            End Try
        End Function
    End Class
End Namespace
