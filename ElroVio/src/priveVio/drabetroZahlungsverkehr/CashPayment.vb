' Books payments for an invoice from a table of amounts split by tax rate. Each row of that table
' becomes a payment row in OPZE. With the second constructor, each row also becomes a cash book
' entry in Kasse. The constructors do all the work, so creating the object is the booking. Each
' row is saved right after it is added, one save per booking. ID carries the invoice number into
' the rows and into the error captions.
Namespace priveVio.drabetroZahlungsverkehr
    Public Class CashPayment
        Inherits clsDataOperator
        Private ID As Long

        Public Sub New(ByVal InvoiceID As Long, _
                       ByVal FromOP As DataTable, _
                       ByVal Bank As Long)

            Try
                ID = InvoiceID

                ' The query only supplies the OPZE table to add new rows to; none of the loaded
                ' rows are read here.
                loadDaten("OPZE", "select * from OPZE where ZID=0", False)
                With FromOP
                    If .Rows.Count > 0 Then
                        ' An empty FromOP books nothing. Errors inside addZahlung are reported
                        ' there and the loop goes on. An error raised in this loop itself ends it,
                        ' and the rows booked before it stay saved.
                        For i As Integer = 0 To .Rows.Count - 1
                            Dim ze As Double = get_DataRow_Double(.Rows(i), "Brutto")
                            Dim m As Double = get_DataRow_Double(.Rows(i), "Satz")

                            addZahlung(ze, m, Bank)
                        Next
                    End If
                End With
            Catch ex As Exception
                Stg.drabetroMessage(ex.Message, , "Zahlungsverkehr (OP) Rechnung Nr.: " & ID.ToString)

            End Try
        End Sub
        Public Sub New(ByVal InvoiceID As Long, _
                       ByVal FromOP As DataTable, _
                       ByVal Bank As Long, _
                       ByVal Account As Long, _
                       ByVal CashBoxText As String)

            Try
                ID = InvoiceID

                loadDaten("OPZE", "select * from OPZE where ZID=0", False)
                loadDaten("Kasse", "select * from Kasse where Beleg=0", False)

                With FromOP
                    If .Rows.Count > 0 Then
                        For i As Integer = 0 To .Rows.Count - 1
                            Dim ze As Double = get_DataRow_Double(.Rows(i), "Brutto")
                            Dim m As Double = get_DataRow_Double(.Rows(i), "Satz")

                            addZahlung(ze, m, Bank)
                            ' CDbl on MWST runs after addZahlung has saved. A null or non-numeric
                            ' MWST therefore leaves that row's payment booked without its cash
                            ' entry and stops the loop.
                            AddCashboxRow(ze, m, CDbl(.Rows(i).Item("MWST")), CashBoxText, CStr(Account))
                        Next
                    End If
                End With

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message, , "Zahlungsverkehr (OP) Rechnung Nr.: " & ID.ToString)

            End Try
        End Sub

        Private Function addZahlung(ByVal ZE As Double, _
                                    ByVal TaxPercent As Double, _
                                    ByVal BK As Long) As Boolean

            Try
                Dim row As DataRow

                row = DataSet1.Tables("OPZE").NewRow
                row("FID") = ID
                ' Marks the row as a payment: the full amount goes to Betrag with no Skonto, dated
                ' today, and Konto is the bank passed in.
                row("TZID") = sdsDeclarations.typeStateInvoice.Zahlung
                row("Betrag") = ZE
                row("Skonto") = 0
                row("Datum") = Today()
                row("MWST") = TaxPercent
                row("Vermerk") = ""
                row("Konto") = BK
                row("SK") = 0
                row("ErstDat") = Now()

                DataSet1.Tables("OPZE").Rows.Add(row)
                speichern("OPZE")

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message, , "Zahlungsverkehr (OP) Rechnung Nr.: " & ID.ToString)
                Return False

            End Try
        End Function
        Private Sub AddCashboxRow(ByVal Value As Double, _
                                  ByVal TaxPercent As Double, _
                                  ByVal TaxValue As Double, _
                                  ByVal cbComment As String, _
                                  ByVal DebitorNr As String)

            Try
                Dim row As DataRow

                row = DataSet1.Tables("Kasse").NewRow
                row("Datum") = Today()
                row("Ausgabe") = 0
                row("Buchungstext") = cbComment
                row("Einnahme") = Value
                row("MWST") = TaxPercent
                row("UST") = TaxValue

                ' Links the cash entry to the invoice; Konto receives the account number converted
                ' to text.
                row("ID") = ID
                row("Konto") = DebitorNr

                DataSet1.Tables("Kasse").Rows.Add(row)
                speichern("Kasse", "Beleg", True)

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message, , "Zahlungsverkehr (Kassenbuchung) Rechnung Nr.: " & ID.ToString)

            End Try
        End Sub
    End Class
End Namespace
