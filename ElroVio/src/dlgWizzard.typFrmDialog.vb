Partial Public Class dlgWizzard

    ''' <summary>
    ''' The page the wizard opens on. The value is the index of the page in UltraTabControl1,
    ''' so the order follows the tabs: Platzhalter, Tabelle, HeaderFooter, AP, Mahnung, KJ, MWST,
    ''' Work, phonemask, tab1 (phone list field), Adressliste.
    ''' </summary>
    Public Enum typFrmDialog As Integer
        TextField = 0
        Tabelle = 1
        HeaderFooter = 2
        ArtikelPreisänderung = 3
        Mahnung = 4
        TabelleKassenjournal = 5
        ArtikelMWSTGesamt = 6
        Arbeitszeitanteil = 7
        PhoneInpuMask = 8
        PhoneListField = 9
        SelectSalesAddress = 10
    End Enum

End Class
