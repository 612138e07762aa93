' Declares root-level enumerations for document lists, price-list directories, view sizing,
' total-price print layouts, database and file kinds, price kinds, surcharge and article IDs,
' column hiding and stock checks. It also declares the txFont structure for TX Text Control
' formatting. Enums with no explicit values number their members 0, 1, 2 in declaration order.
Imports Infragistics.Win.UltraWinGrid

Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports TXTextControl
Imports System
Imports System.Exception


#Region "Liste der Programm Datenbanktypen"

''' <summary>
''' Starts at 1, so 0, the default for an unset value of this type, matches no member.
''' </summary>
Public Enum InvoiceListType
    Angebot = 1
    Auftrag = 2
    Rechnung = 3
End Enum

#End Region

#Region "PreislistenVerzeichnis"
Public Enum PreislistenVerzeichnis
    OhneSignatur = 0
    Elmelia = 1
    Gothaer = 2
    GIMO = 3
    StLBZ = 4
End Enum
#End Region

#Region "Ansicht"
Public Enum SizingMode
    Complete = 0
    Middle = 1
    Collapsed = 2
End Enum
#End Region

#Region "Gesamtpreisdruck"
Public Enum druckGesamtPreisTyp
    keineSummen = 0
    Nebeneinander = 1
    Vertikal_Brutto_MWST_Netto = 2
    Vertikal_Netto_MWST_Brutto = 3
End Enum
#End Region

#Region " PLHöhe aus Breite Ermitteln"
Public Enum fillPLH
    automatisch_unformatiert
    automatisch_formatiert
    separater_code
End Enum
#End Region

#Region "text in TX"
''' <summary>
''' As a Structure it is copied on assignment, but FontBase is a reference, so copies share one Font
''' object. FontUnderline uses the TXTextControl type imported above.
''' </summary>
Structure txFont
    Public FontBase As Font
    Public FontBold As Boolean
    Public FontItalic As Boolean
    Public FontUnderline As FontUnderlineStyle
    Public FontColor As Drawing.Color
End Structure

#End Region

#Region "Liste der Programm Datenbanktypen"

''' <summary>
''' Starts at 1 like InvoiceListType, so an unset value of this type matches none of the four kinds.
''' </summary>
Public Enum typDatenbank
    Access = 1
    MySQL = 2
    MSSQL = 3
    XML = 4

End Enum

#End Region

#Region "Liste der Programm Module"

Public Enum typPreisliste
    Zentral = 0
    Local = 1
    Extern = 2
End Enum

#End Region

#Region "Liste der zur Verfügung stehenden Files"

''' <summary>
''' Numbered 0 to 10 in declaration order; docx and xhtml come after conf rather than next to doc
''' and html.
''' </summary>
Public Enum typFile
    txt = 0
    xml = 1
    mdb = 2
    doc = 3
    rtf = 4
    xls = 5
    html = 6
    pdf = 7
    conf = 8
    docx = 9
    xhtml = 10
End Enum

#End Region

#Region "Pöisliste"
''' <summary>
''' Prozent_Artikel is -1, so Stückpreis (0) is the value an unset typPreis holds.
''' </summary>
Public Enum typPreis
    Prozent_Artikel = -1
    Stückpreis = 0
    Prozent_Artikelposition_Gesamt = 1
    Staffelpreis = 2
    RichtWertTabelle = 3
    Gewichtet = 4
    ZuschlagUmfangEffektiv = 5
End Enum

''' <summary>
''' Values are sparse (2, 3, 6, 7); converting any other number, for example CType(4,
''' typElmeliaArtikel), yields a value with no named member.
''' </summary>
Public Enum typElmeliaArtikel

    FahrtkostenZuschlag = 2
    KleinstBetragsZuschlag = 3
    StandardIsolierglas = 6
    Gothaer_Fahrtkosten = 7
End Enum

Public Enum typGothaerArtikel
    DrahtGlas = 1
    Kunststoff = 2
End Enum

''' <summary>
''' 16 is skipped between UnsichtbareSpiegelbefestigung (15) and the first Notverglasung member
''' (17).
''' </summary>
Public Enum typElmeLiaR
    Kantenschleifenundpolieren = 1
    Kantensäumen = 2
    Rundeckenbis50mmRadius = 3
    Rundeckenüber50mmRadius = 4
    Facettenschliff = 5
    Bohrlöcher = 6
    Ausschnitte = 7
    KantenfürGanzglaskonstruktionSchaufenster = 8
    Sandstrahlmattierungen = 9
    Glaskantenverklebt = 10
    GlaskantenverklebtmitLösenuReinigenundWiederherstellen = 11
    Sprossen = 12
    Entsorgung = 13
    RabattfürWerkstattarbeiten = 14
    UnsichtbareSpiegelbefestigung = 15
    NotverglasunginnerhalbderregelmäßigenArbeitszeit = 17
    NotverglasungaußerhalbderregelmäßigenArbeitszeit = 18
    ArbeitenaußerhregelmArbeitszeit = 19
    ArbeitenaufDächernGerüsten = 20
    FreistehendeKantenESG = 21
    Modell = 22
End Enum

Public Enum typGothZRGlasart
    Einfachglas
    Isolierglas
    Kunststoffe

End Enum
Public Enum typGothZR
    Allgemein
    Einsetzkosten
    Kleben
    Entsorgung
    Feinschliff
    Gehrung_Stoßkante
    Rundecken
    Bohrloch
    Isolierglas
    Modelle
End Enum


''' <summary>
''' IDs jump from Entsorgung (7) to Feingeschliffene_Kante (10), so 8 and 9 have no member.
''' </summary>
Public Enum typGothZRID
    Einsetzkosten_Rahmen = 1
    Werkstattarbeit = 2
    Liefern_ohne_Montage = 3
    Einsetzkosten_Dachverglasung = 4
    Klebearbeiten_Glaskanten = 5
    Sprossen = 6
    Entsorgung = 7
    Feingeschliffene_Kante = 10
    Gehrungskante = 11
    Stoßkante = 12
    Facettenschliff_20 = 13
    Facettenschliff_30 = 14
    Facettenschliff_40 = 15
    RundSchrägecken_10 = 16
    RundSchrägecken_50 = 17
    Eckausschnitt_10x10 = 18
    Eckausschnitt_über_10x10 = 19
    Randausschnitt_10x10 = 20
    Randausschnitt_über_10x10 = 21
    Möbelbänder = 22
    Durchsprecher_rund = 23
    Durchsprecher_oval = 24
    Durchreiche = 25
    Lochbohrungen_10 = 26
    Lochbohrungen_20 = 27
    Lochbohrungen_30 = 28
    Lochbohrungen_50 = 29
    Handgriffe = 30
    Folie = 31
    Sprossen_innen = 32
    Iso_Stufen = 33
End Enum

#End Region

#Region "Artikel"

Public Enum typHideCol
    never = 0
    always = 1
    manual = 2
End Enum

''' <summary>
''' aus is 0, so an unset stock-check setting means aus; the same holds for never in typHideCol.
''' </summary>
Public Enum typBestandsprüfung
    aus = 0
    Rückfrage = 1
    erzwingen = 2
End Enum

#End Region
