' Declares PreisData, which groups Netto, MWSTBetrag and Brutto as Doubles, and, in
' priveVio.sdsZahlungsverkehr, enumerations for payment mode and invoice compensation type.
Imports System.Data.SqlClient
Imports System

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinChart

Imports Infragistics.Win.Misc

Imports System.Exception



Namespace priveVio

    Public Structure PreisData
        Dim Netto As Double
        Dim MWSTBetrag As Double
        Dim Brutto As Double
    End Structure

    Namespace sdsZahlungsverkehr

        Public Enum TypePaymentMode

            Credit = 0
            Cash = 1
            CashBox = 2
        End Enum

        ''' <summary>
        ''' Values are sparse and out of order: Gutschrift (20) is declared after Abzug (21), and 0
        ''' has no member.
        ''' </summary>
        Public Enum InvoiceCompensationType

            Mahnkosten = 3
            Zahlungseingang = 4
            Forderungsverlust = 7
            Abzug = 21
            Gutschrift = 20


        End Enum

    End Namespace
End Namespace
