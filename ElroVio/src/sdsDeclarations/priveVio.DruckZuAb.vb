' Declares typDruckBeleg, the document kinds ZV passes to druckZahlungsBeleg.
Namespace sdsDeclarations

#Region "Druck Zu Abschlag"

    Public Enum typDruckBeleg
        Brief = 0
        Rechnung
        Angebot
        Auftrag
        Storno
        Lieferschein
        Kassenjournal
        Mahnung
        Zahlungsverkehr
        Kassenbeleg_Ein
        Kassenbeleg_Aus = 9
        ''' <summary>
        ''' Implicit numbering continues after Kassenbeleg_Aus = 9, so this member is 10 and
        ''' Projektblatt is 14.
        ''' </summary>
        Zahlungsverkehr_andere
        Abschlagsrechnung
        Bildschirmliste
        Schlussrechnung
        Projektblatt
        Druckmanager = 99
        Blanko = 100
        ohne = 101
    End Enum
#End Region

End Namespace
