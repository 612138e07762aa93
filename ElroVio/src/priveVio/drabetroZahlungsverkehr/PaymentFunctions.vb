' Supplies payment mode and invoice compensation choices to grids and data binding. The value list
' builders add a list to an UltraGrid layout only when its key is not yet present, so repeated
' layout setup adds nothing twice. InvoiceCompensationTypeToTable gives the compensation types as
' an id/text DataTable. Payment modes are stored by their position in PaymenModeString, and
' compensation types by their InvoiceCompensationType value.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace priveVio.drabetroZahlungsverkehr
    <HideModuleName()>
    Public Module PaymentFunctions

        ''' <summary>
        ''' Each text's index is its stored value: 0 is "Auf Rechnung" and 2 is "Barzahlung Kasse",
        ''' so reordering the texts changes what stored numbers mean.
        ''' </summary>
        Public ReadOnly Property PaymenModeString() As String()
            Get
                Return {"Auf Rechnung", "Barzahlung", "Barzahlung Kasse"}
            End Get
        End Property
        ''' <summary>
        ''' An existing list under VLKey is left untouched, items included.
        ''' </summary>
        Public Sub ValueListGetPaymentMode(ByVal e As UltraGridLayout, Optional ByVal VLKey As String = "PMD")
            Dim eVL As ValueList
            Try
                With e.ValueLists
                    If Not .Exists(VLKey) Then
                        eVL = New ValueList
                        eVL.Key = VLKey
                        Dim sList As String() = PaymenModeString
                        For iInt As Integer = 0 To sList.Length - 1


                            eVL.ValueListItems.Add(iInt, sList(iInt))

                        Next

                        .Add(eVL)
                    End If

                End With

            Catch ex As Exception
                drabetroMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Column "id" is Int64 and holds the enum value, and "Bezeichnung" takes the default
        ''' String type. Errors go to MsgBox rather than drabetroMessage and return Nothing.
        ''' </summary>
        Public Function InvoiceCompensationTypeToTable() As DataTable
            Try
                Dim ERG As New DataTable
                With ERG.Columns
                    .Add("id", GetType(System.Int64))
                    .Add("Bezeichnung")
                End With
                With ERG.Rows
                    .Add(New Object() {sdsZahlungsverkehr.InvoiceCompensationType.Zahlungseingang, "Zahlungseingang: Erlös"})
                    .Add(New Object() {sdsZahlungsverkehr.InvoiceCompensationType.Mahnkosten, "Zahlungseingang: Mahnkosten steuerfrei"})
                    .Add(New Object() {sdsZahlungsverkehr.InvoiceCompensationType.Forderungsverlust, "Ausbuchen: Forderungsverlust"})
                    .Add(New Object() {sdsZahlungsverkehr.InvoiceCompensationType.Abzug, "Ausbuchen: Abzug"})
                    .Add(New Object() {sdsZahlungsverkehr.InvoiceCompensationType.Gutschrift, "Ausbuchen: Gutschrift"})
                End With
                Return ERG

            Catch ex As Exception
                MsgBox(ex.Message)
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' The payment-received entry shows PaymentCaption, a single space by default, so that type
        ''' appears nearly blank in the grid while the others are labelled; an existing list under
        ''' VLKey is kept unchanged.
        ''' </summary>
        Public Sub ValueListGetCompensationType(ByVal e As UltraGridLayout, Optional ByVal VLKey As String = "CMPT", Optional ByVal PaymentCaption As String = " ")
            Dim eVL As ValueList
            Try
                With e.ValueLists
                    If Not .Exists(VLKey) Then
                        eVL = New ValueList
                        eVL.Key = VLKey

                        eVL.ValueListItems.Add(sdsZahlungsverkehr.InvoiceCompensationType.Zahlungseingang, PaymentCaption)
                        eVL.ValueListItems.Add(sdsZahlungsverkehr.InvoiceCompensationType.Mahnkosten, "Mahnkosten")
                        eVL.ValueListItems.Add(sdsZahlungsverkehr.InvoiceCompensationType.Forderungsverlust, "Ausbuchung")
                        eVL.ValueListItems.Add(sdsZahlungsverkehr.InvoiceCompensationType.Abzug, "Abzug")
                        eVL.ValueListItems.Add(sdsZahlungsverkehr.InvoiceCompensationType.Gutschrift, "Gutschrift")

                        .Add(eVL)
                    End If

                End With

            Catch ex As Exception
                drabetroMessage(ex.Message)
            End Try
        End Sub

    End Module
End Namespace
