''' <summary>
''' Katalog der Platzhalter (Formularbausteine), die eine Druckvorlage enthalten kann. Ein
''' Platzhalter ist ein Textfeld, dessen Name (Spalte Inhalt) eine Datenspalte oder einen vom
''' Programm gefüllten Wert nennt.
''' Spalten: 0 ID, 1 Gruppe, 2 Feld (Datenspalte), 3 Inhalt (Feldname), 4 Bezeichnung, 5 Set (Text
''' des Felds beim Einfügen, bei formatierten Feldern das Format), 6 HT (Hinweis), 7 Typ (-1 alle
''' Vorlagen, 2 Angebot/Auftrag/Rechnung, 13 Projekt, sonst der Vorlagentyp), 8 Fill (fillPLH:
''' 0 automatisch unformatiert, 1 automatisch formatiert, 2 eigener Code).
''' In der Vorlagenverwaltung erscheinen die Platzhalter unter ihren Gruppen (Relation "PLH").
''' </summary>
Public Class clsPlatzhalterKatalog

    ''' <summary>
    ''' Cached catalog. It stays Nothing until Katalog is first read.
    ''' </summary>
    Private _ds As DataSet

    ''' <summary>
    ''' Builds the catalog on first access and returns the same DataSet afterwards, so Item and
    ''' get_TabelleFormularBausteineGefiltert work on the rows of one instance.
    ''' </summary>
    Private ReadOnly Property Katalog As DataSet
        Get
            If _ds Is Nothing Then _ds = BuildKatalog()
            Return _ds
        End Get
    End Property

    ''' <summary>Gruppen und Platzhalter, deren Platzhalter Filter erfüllen (z.B. "Typ=-1 or Typ=2"); leere Gruppen entfallen.</summary>
    Default Public ReadOnly Property Item(ByVal Filter As String, ByVal Typ As Object) As DataSet
        Get
            ' Clone copies the schema (both tables, the group primary key and the PLH relation)
            ' but no rows, so the result starts empty and the cached catalog is never changed.
            Dim ds As DataSet = Katalog.Clone()
            Dim used As New List(Of Integer)
            ' Filter is a DataTable expression, and rows are sorted by group, then label. An empty
            ' filter returns every row; an invalid expression throws. Example: "Typ=-1 or Typ=2"
            ' keeps all rows of groups 1 to 4 but none of the Projekt rows, whose Typ is 13.
            For Each rw As DataRow In Katalog.Tables("Platzhalter").Select(Filter, "Gruppe, Bezeichnung")
                ds.Tables("Platzhalter").ImportRow(rw)
                ' Records each group that has at least one matching placeholder. The Contains
                ' check keeps the list free of duplicate IDs.
                If Not used.Contains(CInt(rw("Gruppe"))) Then used.Add(CInt(rw("Gruppe")))
            Next
            ' Groups are copied in ID order and only if used, so empty groups drop out. With
            ' "Typ=-1 or Typ=13", groups 1, 2 and 5 remain: group 2 survives through Anschrift,
            ' Anrede and PhoneList, while groups 3 and 4 hold only Typ 2 rows and are dropped.
            For Each rw As DataRow In Katalog.Tables("Gruppen").Select("", "ID")
                If used.Contains(CInt(rw("ID"))) Then ds.Tables("Gruppen").ImportRow(rw)
            Next
            Return ds
        End Get
    End Property

    ''' <summary>Die Platzhalter, die Filter erfüllen (z.B. "Fill &lt; 2 and (Typ=-1 or Typ=2)").</summary>
    Public Function get_TabelleFormularBausteineGefiltert(ByVal Filter As String) As DataView
        ' The view reads the cached table itself, not a copy. An invalid RowFilter expression
        ' throws here.
        Dim dv As New DataView(Katalog.Tables("Platzhalter"))
        dv.RowFilter = Filter
        ' IDs are assigned in the order of the add calls, so sorting by ID lists placeholders as
        ' they are declared below.
        dv.Sort = "ID"
        Return dv
    End Function

    ''' <summary>
    ''' Shared, because the catalog is fixed data independent of any instance. Each instance builds
    ''' its own copy on first use.
    ''' </summary>
    Private Shared Function BuildKatalog() As DataSet
        Dim ds As New DataSet("Formularbausteine")
        Dim g As DataTable = ds.Tables.Add("Gruppen")
        g.Columns.Add("ID", GetType(Integer))
        g.Columns.Add("Bezeichnung", GetType(String))
        g.Columns.Add("HT", GetType(String)) ' kein Hinweis: die Liste liest HT auch in der Gruppenzeile
        ' With this key, adding a second group with an existing ID throws.
        g.PrimaryKey = New DataColumn() {g.Columns("ID")}

        Dim p As DataTable = ds.Tables.Add("Platzhalter")
        p.Columns.Add("ID", GetType(Integer))
        p.Columns.Add("Gruppe", GetType(Integer))
        p.Columns.Add("Feld", GetType(String))
        p.Columns.Add("Inhalt", GetType(String))
        p.Columns.Add("Bezeichnung", GetType(String))
        p.Columns.Add("Set", GetType(String))
        p.Columns.Add("HT", GetType(String))
        p.Columns.Add("Typ", GetType(Integer))
        p.Columns.Add("Fill", GetType(Integer))

        ' Only ID and Bezeichnung are given, so HT stays DBNull in every group row.
        g.Rows.Add(1, "Allgemein")
        g.Rows.Add(2, "Adresse")
        g.Rows.Add(3, "Beleg")
        g.Rows.Add(4, "Belegnummern")
        g.Rows.Add(5, "Projekt")

        ' The lambda captures id and increments it before each insert, so IDs run 1, 2, 3 in call
        ' order: TDate gets 1 and Betreff 6. The Platzhalter table has no key, so nothing rejects
        ' a repeated Inhalt.
        Dim id As Integer = 0
        ' The parameters follow the column order of Platzhalter. A group number without a row in
        ' Gruppen is not rejected, because the relation creates no constraint.
        Dim add = Sub(grp As Integer, feld As String, inhalt As String, bez As String, setText As String, ht As String, typ As Integer, fill As Integer)
                      id += 1
                      p.Rows.Add(id, grp, feld, inhalt, bez, setText, ht, typ, fill)
                  End Sub

        ' Allgemein, in jeder Vorlage
        add(1, "TDate", "TDate", "Datum (heute)", "TT.MM.JJJJ", "Das Datum des Ausdrucks.", -1, 2)
        add(1, "Seite", "Seite", "Seitenanzahl", "n", "Die Anzahl der Seiten des Dokuments.", -1, 2)
        add(1, "SeiteNr", "SeiteNr", "Seitennummer", "#", "Die laufende Seitennummer; nur in Kopf- oder Fußzeilen.", -1, 2)
        add(1, "isCopy", "isCopy", "Kopie-Vermerk", "Kopie", "Bleibt beim Original leer; bei Kopien steht hier der Kopie-Vermerk.", -1, 2)
        add(1, "Pgw", "Pgw", "Seitenumbruch", "[Seitenumbruch]", "Erzwingt an dieser Stelle eine neue Seite.", -1, 2)
        add(1, "Betreff", "Betreff", "Betreff", "Betreff", "Der Betreff eines Briefs.", -1, 2)

        ' Adresse
        add(2, "Anschrift", "Anschrift", "Anschrift", "Anschrift", "Die Anschrift des Empfängers (mehrzeilig).", -1, 2)
        add(2, "Anrede", "Anrede", "Anrede", "Sehr geehrte Damen und Herren,", "Die Briefanrede des Ansprechpartners.", -1, 2)
        add(2, "PhoneList", "PhoneList", "Telefonverbindungen", "Telefonverbindungen", "Telefon-, Fax- und Mobilnummern des Kontakts.", -1, 2)
        add(2, "Debitor", "Debitor", "Debitorennummer", "Debitor", "Die Debitorennummer des Kunden.", 2, 2)
        add(2, "Kunde", "Kunde", "Kunde", "Kunde", "Der Kundenname des Belegs.", 2, 0)
        add(2, "Ort", "Ort", "Ort", "Ort", "Der Ort des Kunden.", 2, 0)

        ' Beleg (Angebot, Auftrag, Rechnung)
        add(3, "Objekt", "Objekt", "Objekt", "Objekt", "Das Bauvorhaben bzw. Objekt des Belegs.", 2, 0)
        add(3, "Zusatz", "Zusatz", "Zusatz", "Zusatz", "Zusatztext des Belegs.", 2, 0)
        add(3, "Lieferung", "Lieferung", "Lieferung", "Lieferung", "Lieferangabe des Belegs.", 2, 0)
        add(3, "ZZBez", "ZZBez", "Zahlungsziel", "Zahlungsziel", "Der Text des Zahlungsziels.", 2, 0)
        ' Feld and Inhalt differ here. The data column is Datum, but templates name the field
        ' Belegdatum. With Fill 1, the Set text "dd.MM.yyyy" is the format the value is written
        ' in.
        add(3, "Datum", "Belegdatum", "Belegdatum", "dd.MM.yyyy", "Das Datum des Belegs; der Feldtext ist das Format.", 2, 1)
        add(3, "ZZ", "Faelligkeit", "Fälligkeit", "dd.MM.yyyy", "Das Fälligkeitsdatum; der Feldtext ist das Format.", 2, 1)
        add(3, "GesamtPreis", "GesamtPreis", "Gesamtbetrag brutto", "#,##0.00", "Der Bruttobetrag; der Feldtext ist das Format.", 2, 1)
        add(3, "MWSTBetrag", "MWSTBetrag", "MwSt.-Betrag", "#,##0.00", "Der Mehrwertsteuerbetrag; der Feldtext ist das Format.", 2, 1)
        ' Feld is ZZSSatz, but the field is named Skontosatz. Its Set text "0.0#" is a numeric
        ' format, giving for example 2.5 for 2.5 percent.
        add(3, "ZZSSatz", "Skontosatz", "Skontosatz", "0.0#", "Der Skontosatz in Prozent.", 2, 1)
        add(3, "ZZSFrist", "ZZSFrist", "Skontofrist (Tage)", "Tage", "Die Skontofrist in Tagen.", 2, 0)
        add(3, "SDatum", "SDatum", "Stornovermerk", "storniert am", "Bei stornierten Rechnungen das Stornodatum; sonst entfällt das Feld.", 2, 2)
        add(3, "Position", "Position", "Format Positionsüberschrift", "Position", "Die Schrift dieses Felds gilt für die Überschriften der Positionsgruppen.", 2, 2)
        add(3, "RType", "RType", "Rechnungsart", "Rechnung", "Die Art der Rechnung (z.B. Abschlagsrechnung).", 2, 2)
        add(3, "RTypeNr", "RTypeNr", "Rechnungsart mit Index", "1. Abschlagsrechnung", "Die Art der Rechnung mit laufender Nummer.", 2, 2)

        ' Belegnummern
        add(4, "RNR", "RNR", "Rechnungsnummer", "RNR", "Die formatierte Rechnungsnummer.", 2, 2)
        add(4, "RDatum", "RDatum", "Rechnungsdatum", "RDatum", "Das Datum der Rechnung.", 2, 2)
        add(4, "ANR", "ANR", "Angebotsnummer", "ANR", "Die formatierte Angebotsnummer.", 2, 2)
        add(4, "ADatum", "ADatum", "Angebotsdatum", "ADatum", "Das Datum des Angebots.", 2, 2)
        add(4, "ABNR", "ABNR", "Auftragsnummer", "ABNR", "Die formatierte Nummer der Auftragsbestätigung.", 2, 2)
        add(4, "ABDatum", "ABDatum", "Auftragsdatum", "ABDatum", "Das Datum der Auftragsbestätigung.", 2, 2)
        add(4, "YNR", "YNR", "Jahres-Rechnungsnummer", "YNR", "Die laufende Nummer im Jahr.", 2, 2)
        add(4, "iRNR", "iRNR", "interne Rechnungsnummer", "iRNR", "Die interne Rechnungsnummer.", 2, 2)

        ' Projekt
        add(5, "Projekt", "Projekt", "Projekt", "Projekt", "Die Bezeichnung des Projekts.", 13, 0)
        add(5, "Beschreibung", "Beschreibung", "Projektbeschreibung", "Beschreibung", "Die Beschreibung des Projekts.", 13, 0)
        ' The field name carries a "P-" prefix while Feld stays erstellt, so the template field
        ' differs from the data column.
        add(5, "erstellt", "P-erstellt", "Projekt erstellt", "P-erstellt", "Das Erstelldatum des Projekts.", 13, 2)
        add(5, "PRID", "PRID", "Projektnummer", "PRID", "Die Nummer des Projekts.", 13, 2)
        add(5, "P-Anschrift", "P-Anschrift", "Projekt-Kundenanschrift", "P-Anschrift", "Die Anschrift des Projektkunden.", 13, 2)
        add(5, "P-Status", "P-Status", "Projektstatus", "P-Status", "Der Status des Projekts.", 13, 2)
        add(5, "P-Netto", "P-Netto", "Projekt Planwert netto", "P-Netto", "Der geplante Nettowert des Projekts.", 13, 2)
        add(5, "Von", "Von", "Projekt von", "Von", "Der Projektbeginn.", 13, 2)
        add(5, "Bis", "Bis", "Projekt bis", "Bis", "Das Projektende.", 13, 2)

        ' The last argument False creates the relation without constraints. This lets Item import
        ' placeholder rows before their group rows, and lets a group be missing without error.
        ds.Relations.Add("PLH", g.Columns("ID"), p.Columns("Gruppe"), False)
        Return ds
    End Function

End Class
