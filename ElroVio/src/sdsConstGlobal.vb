' Declares root-level enums for receipt structure and print-row codes, and AdressCombination,
' which pairs an address ID with a contact-person ID.
Imports System
Imports System.Drawing.Text

Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports System.Windows.Forms

Imports Infragistics.Win.UltraWinGrid


#Region "Rechnung"

Public Enum typFBelegAufbau
    Einfachbeleg = 0
    ''' <summary>
    ''' -1 equals CInt(True) and Einfachbeleg's 0 equals CInt(False), so a Boolean converted with
    ''' CInt maps onto this enum.
    ''' </summary>
    Zwischensummenbeleg = -1
End Enum

#End Region

#Region "Druck"

Public Enum typDruckZuAb
    Standard = 0
    Standard_OhnePreis = 1
    Ohne_ZuAb = 2
    ZuAb_TextIntegriert = 3
End Enum

Public Enum typDruckFZeilenCode
    Zwischensumme = 0
    LZÜberschrift_Artikelpositionen = 1
    LZArtikelpositionen_ZwischenSumme = 2
    TBLÜberschrift_NeueSeite = 3
    DruckZuAb = 4
End Enum
#End Region

Namespace priveVio.sdsAdressen
    Public Structure AdressCombination
        Dim ID As Long
        Dim AnsprechpartnerID As Long
    End Structure
End Namespace
