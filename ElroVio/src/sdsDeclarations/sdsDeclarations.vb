' Declares shared enumerations in namespace sdsDeclarations, including typZahlungsVerkehr and
' editStatus, which drive ZV's toolbar. After End Namespace it declares root-level enums for
' periods, quantities and help tables.
Imports ElroVio.priveVio.PrintOut
Imports ElroVio.priveVio
Imports ElroVio.priveVio.sdsAdressen

Imports System.Exception
Imports System

Imports System.Data.SqlClient

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinEditors
Namespace sdsDeclarations


    Public Enum formatEURO
        Symbol = 0
        EUR
        ohne
        Standard
    End Enum


#Region "Datumsauswahl"
    ''' <summary>
    ''' Implicitly numbered: abMonat is 0 and idARF is 11.
    ''' </summary>
    Public Enum typDataRange
        abMonat
        fürMonat
        fürDatum
        idZahlung

        idMahnung
        idRechnung
        idAngebot
        idAuftrag
        idKunde
        von_bis_Monat
        MahnVorschlagsListe
        idARF

    End Enum


#End Region


#Region "Liste der Eigenschaften von Ansprechpartner/Kunde"
    Public Enum typAnschrift
        Brief = 0
        Postfach_bevorzugt
        FAX

    End Enum
#End Region


#Region "Adress und Ansprechpartnerauswahl"

    Public Enum typAdressSelect
        AP_Firma_bevorzugt = 0
        AP_Privat_bevorzugt
        Adress_anschrift

    End Enum


#End Region


#Region "Rechnung Angebot Auftrag Liste"

    ''' <summary>
    ''' Offen, Teilzahlung and Mahnung share the values 1 to 3 with StatusBeleg, but the rest
    ''' differ: converting StatusBeleg.Storno (5) by number yields Storniert here, because Storno is
    ''' 6.
    ''' </summary>
    Public Enum typeStateInvoice
        Alle = -1
        unbezahlt = 0
        Offen = 1
        Teilzahlung
        Mahnung
        Zahlung
        Storniert
        Storno
        Ausbuchung

    End Enum

    Public Enum StatusBeleg
        Offen = 1
        Teilzahlung = 2
        Mahnung = 3
        Erledigt = 4
        Storno = 5
    End Enum

    ''' <summary>
    ''' Mirrors StatusBeleg from 2 to 5; there is no short member for Offen (1), so converting it
    ''' gives an unnamed value.
    ''' </summary>
    Public Enum StatusBelegKurz
        TZ = 2
        M = 3
        OK = 4
        S = 5
    End Enum


#End Region


    Public Enum SachKontoDisplay
        UseCFG = 0
        Caption = 1
        Number = 2
        NumberCaption = 3
        CaptionNumber = 4

    End Enum

#Region "Stammdaten"

    Public Enum typStammDaten
        Sachkonto = 0
        Bankkonto = 1

    End Enum

#End Region


#Region "Liste der Vergleichstypen"
    Public Enum typVergleich
        Gleich = 0
        Größer = 1
        Kleiner = 2
        GrößerGleich = 3
        KleinerGleich = 4
    End Enum

    ''' <summary>
    ''' Allgemein is -1, so Muster (0) is the value an unset variable of this type holds.
    ''' </summary>
    Public Enum DruckVorlagenStruktur
        Allgemein = -1 ' allgemeine Druckvorlagen 
        Muster = 0              '   Vorlagen  Stammdaten
        Brief = 1              '   Vorlagen in ADR 
        Faktura = 2             ' Speicher für Rechnungen / Angebote
        Etiketten = 3       ' etiketten grafischer Teil
        Textbaustein_formatiert = 4
        Textbaustein_unformatiert = 5
        KassenJournal = 6
        Mahnung = 7
        Zahlungsgverkehr = 8
        KassenBeleg = 9
        RAB = 10
        OPListe = 11
        Bildschirmliste = 12
        Projekte = 13

        Zahlungsträger = 14
    End Enum

#End Region

#Region "sdsZahlungsverkehr"
    ''' <summary>
    ''' ZV bases its behaviour on these values: Edit handles Ausbuchungen like Zahlungseingang, Copy
    ''' does nothing for it, and search uses the non-incoming branch for it.
    ''' </summary>
    Public Enum typZahlungsVerkehr
        Zahlungseingang = 0
        Zahlungsausgang = 1
        Ausbuchungen = 2
    End Enum

    ''' <summary>
    ''' ZV passes Neu with no row and Kopie or Bearbeiten with the active row; its toolbar never
    ''' passes Gespeichert.
    ''' </summary>
    Public Enum editStatus
        Neu
        Bearbeiten
        Gespeichert
        Kopie
    End Enum

#End Region



End Namespace


#Region "Datumsauswahl"
    ''' <summary>
    ''' Declared outside the namespace, so it belongs to the root namespace; byDatum continues at 3
    ''' and rollJahr is 6.
    ''' </summary>
    Public Enum typZeitraum
        Monat = 0
        Quartal = 1
        Jahr = 2
        byDatum
        rollMonat
        ohne_Wechsel
        rollJahr
    End Enum
#End Region


#Region "Zahlungsverkehr"

    Public Enum typMenge
        Anzahl = 0
        Fläche
        Umfang
        Anzahl_IgnoreFläche
    End Enum


#End Region


#Region "Hilfe"

    Public Enum typHelpTabelle
        bilder = 0
        kapitel = 1
        thema = 2
        vzimages = 3

    End Enum
#End Region
