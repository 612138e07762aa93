' Declares root-level enumerations for master-data kinds, program modules, invoice kinds and
' invoice metadata, settings-dialog pages and faktura document kinds.
#Region "Programm interne Stammdaten"
Public Enum typStamm
    Anrede = 0
    Titel = 1
    KategorieA = 2
    ContactStatus = 3

    Zahlungsgziele = 4
    Mahnverfahren = 5

    Sachkonten = 6

    Bank = 7
    MWST = 8
    CostCenter = 9
End Enum
#End Region


#Region "Liste der Programm Module"


Public Enum typProgrammModul

    Adressen = 0
    Artikelverwaltung = 1
    Druckvorlagen = 2
    Kasse = 3
    Mahnwesen = 4
    Statistik = 5
    StatistikeOPL = 6
    StatistikRAB = 7
    Zahlungsverkehr = 8
    EMail = 9
    ''' <summary>
    ''' ZV's modCalc tool opens the calculator by passing Rechner (10) to openForm.
    ''' </summary>
    Rechner = 10

End Enum

#End Region


#Region "Rechnungstypen"

Public Enum typeInvoice
    Rechnung = 0
    Abschlagsrechnung = 1
    Schlussrechnung = 2
    Vorausrechnung = 3
    AbschlagsrechnungPauschal = 4
    AbschlagsrechnungProgressiv = 5
    Teilrechnung = 6
End Enum

Public Enum typeInvoiceMetaData
    None = 0
    ProjektFortschreibung = 1
    ProjektFortschreibungLocked = 2
    downPaymentFixed = 3
    downPaymentQuote = 4
    downPaymentBundle = 5
End Enum

#End Region


#Region "Einstellungsdialog"

''' <summary>
''' No explicit values, so Allgemein is 0 and Druck is 5.
''' </summary>
Public Enum typEinstellungen
    Allgemein
    Beleg
    Glaser
    Adressen
    Zahlungsgverkehr
    Druck
End Enum

#End Region

#Region "Artikel"
''' <summary>
''' Angebot, Auftrag and Rechnung have the same numbers, 1 to 3, as in InvoiceListType; Preisinfo
''' (0) and Projekte (4) have no counterpart there.
''' </summary>
Public Enum typFaktura
    Preisinfo = 0
    Angebot = 1
    Auftrag = 2
    Rechnung = 3
    Projekte = 4


End Enum


#End Region
