Namespace priveVio.PrintOut
    ''' <summary>
    ''' Several members share 98 and 99, so a value maps to more than one name and ToString may
    ''' return any of them. Compare by value, not by name; 104, 105 and 166 are unique.
    ''' </summary>
    Public Enum TypeListingTable

        ''' <summary>
        ''' first columns table in listing printout
        ''' </summary>
        Main = 98

        ''' <summary>
        ''' second columns table in listing printout
        ''' </summary>
        Main2nd = 99

        ''' <summary>
        ''' ID of main table in faktura
        ''' </summary>
        FakturaArtikelPositionen = 98

        ''' <summary>
        ''' ID of expension table in cashjournal
        ''' </summary>
        KassenjournalAusgabenSeparat = 98

        ''' <summary>
        ''' ID of expension table in faktura
        ''' </summary>
        FakturaGesamtPreise = 99

        ''' <summary>
        ''' ID of cashjournal table
        ''' </summary>
        Kassenjournal = 99

        ''' <summary>
        ''' ID of main table in OPListe
        ''' </summary>
        OPliste = 99

        ''' <summary>
        ''' ID of additional table in faktura for advance payments
        ''' </summary>
        FakturaZahlungenARF = 104

        ''' <summary>
        ''' ID of additional table in faktura for workingtime share 
        ''' </summary>
        FakturaArbeitszeitanteil = 166

        ''' <summary>
        ''' ID of additional table in faktura for factoring
        ''' </summary>
        FakturaInvoiceRates = 105


    End Enum
End Namespace
