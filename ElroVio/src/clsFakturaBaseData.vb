' Holds the invoicing data in the single inherited DataSet1: document tables R, A and AB, contacts
' KL with Verbindungen and vzkontakt, projects with their clients, and the master tables listed in
' StmTabellen. The master tables, contacts and their relations are loaded together by
' loadStammdaten. ensureStammdaten triggers that load on the first loadDaten through this class or
' the first master-data access. The nested helper classes keep a reference to the owning instance
' and work on its DataSet1, so they see the same rows as everything bound to it. Lookups that miss
' a row fetch it by key with a parameterised query and merge it into the loaded table.
Imports ElroVio.SQLEngine
''' <summary>
''' Das gemeinsame Datenobjekt der Faktura (Stg.cdFaktura): Belegtabellen R, A, AB, die Adressen
''' (KL, vzkontakt, Verbindungen), Projekte (Projekte, vzclient) und die Stammdaten (Stm*) in
''' einem DataSet. Die Stammdaten werden mit dem ersten Laden nachgeladen (loadStammdaten).
''' </summary>
Public Class clsFakturaBaseData
    Inherits clsDataOperator

    ''' <summary>
    ''' Die Tabellen der Faktura-Module (der Name ist der Tabellenname). Die Werte 0 bis 4 sind
    ''' zugleich die Indizes der Datensatzgrenzen der Testversion (modActivation.ExecuteLimitationCheck).
    ''' </summary>
    Public Enum TableFakturaModul
        R = 0
        A = 1
        AB = 2
        KL = 3
        Kasse = 4
    End Enum

#Region "Private Members"
    ''' <summary>
    ''' stmLoaded records that loadStammdaten has started, and isLoadingStm is true only while it
    ''' runs. Together they keep ensureStammdaten from loading twice or re-entering.
    ''' </summary>
    Private stmLoaded As Boolean = False
    Private isLoadingStm As Boolean = False
    Private _contactStatus As ContactStatusData
    Private _sachKonten As SachKontenData
    Private _anrede As AnredeData
    Private _projectClients As ProjectClientsData
    Private _contacts As ContactsData
    Private _phones As ContactPhonesData
    ''' <summary>
    ''' Loaded in this order by loadStammdaten, each under its own name. The code below reads
    ''' StmEinstellungen, StmAnrede, StmKatA, StmLKZ, StmMahnverfahren, StmMahnStufen and StmKasseSK
    ''' from them.
    ''' </summary>
    Private ReadOnly StmTabellen() As String = {"StmEinstellungen", "StmVorlagen", "StmZahlungsziel", "StmMWSt", "StmAnrede", "StmTitel", "StmKatA", "StmLKZ", "StmMahnverfahren", "StmMahnStufen", "StmBank", "StmKasseSK"}
#End Region

    ''' <summary>
    ''' Each helper is created once here and handed out by a read-only property, so callers always
    ''' get the same helper bound to this instance.
    ''' </summary>
    Public Sub New()
        _contactStatus = New ContactStatusData(Me)
        _sachKonten = New SachKontenData(Me)
        _anrede = New AnredeData(Me)
        _projectClients = New ProjectClientsData(Me)
        _contacts = New ContactsData(Me)
        _phones = New ContactPhonesData(Me)
    End Sub

#Region "Laden"
    ''' <summary>Lädt die Stammdaten (Stm*) und die Adressen</summary>
    Public Function loadStammdaten() As Boolean
        Dim ok As Boolean = True
        ' Both flags are set before any load, so a nested ensureStammdaten does nothing. stmLoaded
        ' stays set whatever the result, so the master data is requested only once per instance.
        isLoadingStm = True
        stmLoaded = True
        Try
            ' multiOperation stays True for the whole series. It is reset in Finally, together
            ' with closing the connection, even when a load throws.
            multiOperation = True
            For Each t As String In StmTabellen
                ' MyBase.loadDaten bypasses the shadowing overload and its ensureStammdaten check.
                ' Because VB's And does not short-circuit, every remaining table is still loaded
                ' after a failure; ok just stays False.
                ok = ok And MyBase.loadDaten(t)
            Next
            ' Contacts and their Verbindungen come after the master tables, then vzkontakt; the
            ' relations below need all three.
            ok = ok And Adressen_loadKontaktData()
            ok = ok And Adressen_loadVerbindungData()
            ok = ok And MyBase.loadDaten("vzkontakt")
            ' Die Verbindungen eines Ansprechpartners (Adressen GridAP, Band VerbindungAP)
            With DataSet1
                ' Added only when every load succeeded and the relation is not yet present.
                ' Because createConstraints is False, no unique or foreign-key constraints are
                ' created and child rows without a parent are allowed.
                If ok AndAlso Not .Relations.Contains("VerbindungAP") Then .Relations.Add("VerbindungAP", .Tables("vzkontakt").Columns("KID"), .Tables("Verbindungen").Columns("KID"), False)
                ' Die Ansprechpartner einer Adresse (Band AP unter KL: dlgSelectContact, dlgSelectionGrid, FMDI, frmMailMerge)
                If ok AndAlso Not .Relations.Contains("AP") Then .Relations.Add("AP", .Tables("KL").Columns("KLID"), .Tables("vzkontakt").Columns("RID"), False)
                ' Die Mahnstufen eines Mahnverfahrens (frmStamm GridStamm, Band Mahnstufe)
                If ok AndAlso Not .Relations.Contains("Mahnstufe") Then .Relations.Add("Mahnstufe", .Tables("StmMahnverfahren").Columns("MS"), .Tables("StmMahnStufen").Columns("MS"), False)
                ' Firma (keyF) einer neuen Anrede ohne Haken ist 0 (keine Firmenanrede), nicht leer
                If ok Then .Tables("StmAnrede").Columns("keyF").DefaultValue = 0
            End With
        Finally
            multiOperation = False
            isLoadingStm = False
            Stg.closeConn()
        End Try
        Return ok
    End Function

    Private Sub ensureStammdaten()
        ' Does nothing after the first load or while loadStammdaten is running.
        If Not stmLoaded And Not isLoadingStm Then loadStammdaten()
    End Sub

    ''' <summary>Lädt eine Tabelle (beim ersten Aufruf mit den Stammdaten)</summary>
    Public Shadows Function loadDaten(ByVal strTBL As String, Optional ByVal strSQL As String = "", Optional ByVal merge As Boolean = False) As Boolean
        ' Shadows the inherited overload so that every load through this class first has the
        ' master data in place. Code inside the class that must skip this check calls
        ' MyBase.loadDaten instead.
        ensureStammdaten()
        Return MyBase.loadDaten(strTBL, strSQL, merge)
    End Function

    Public Shadows Function loadDaten(ByVal strTBL As String, ByVal colExpression As String, ByVal colName As String, Optional ByVal strSQL As String = "", Optional ByVal strColTyp As String = "System.Double") As Boolean
        ' Same check for the overload that adds a computed column.
        ensureStammdaten()
        Return MyBase.loadDaten(strTBL, colExpression, colName, strSQL, strColTyp)
    End Function

    ''' <summary>Die geladene Belegtabelle (R, A, AB, KL, Kasse); leer wenn nicht geladen</summary>
    Public Function getTable(ByVal e As TableFakturaModul) As DataTable
        ' A table that is not loaded yields a new, empty DataTable with no columns, not Nothing.
        ' It is not added to DataSet1; SearchInvoiceRow detects this case by its column count.
        If DataSet1.Tables.Contains(e.ToString) Then Return DataSet1.Tables(e.ToString)
        Return New DataTable(e.ToString)
    End Function

    Public Sub removeTable(ByVal e As TableFakturaModul)
        remove_TBL(e.ToString)
    End Sub

    Public Sub removeInvoiceTables()
        ' Only the three document tables are removed; KL and Kasse stay loaded.
        removeTable(TableFakturaModul.R)
        removeTable(TableFakturaModul.A)
        removeTable(TableFakturaModul.AB)
    End Sub
#End Region

#Region "Adressen"
    ''' <summary>Die aktiven Kontakte in KL (mit der Anzeigespalte Bezeichnung)</summary>
    Public Function Adressen_loadKontaktData() As Boolean
        ' Only active contacts (KzAktiv not 0); the inactive ones are appended on demand by
        ' Adressen_initialInaktivData.
        Dim ok As Boolean = MyBase.loadDaten("KL", "select * from KL where KzAktiv<>0")
        addBezeichnung()
        Return ok
    End Function

    ''' <summary>Fügt die inaktiven Kontakte an KL an (einmal)</summary>
    Public Function Adressen_initialInaktivData() As Boolean
        If Not DataSet1.Tables.Contains("KL") Then Adressen_loadKontaktData()
        ' The ExtendedProperties entry inaktiv marks KL as already extended, so the inactive rows
        ' are appended once per loaded KL table.
        If DataSet1.Tables("KL").ExtendedProperties.Contains("inaktiv") Then Return True
        ' Passes merge True for KL and for their Verbindungen. Only the KL result goes into ok,
        ' and addBezeichnung adds nothing if the column already exists.
        Dim ok As Boolean = MyBase.loadDaten("KL", ADDRESSES.AddressStrings.Adressen_InAktive, True)
        MyBase.loadDaten("Verbindungen", ADDRESSES.AddressStrings.Phones_InAktive, True)
        DataSet1.Tables("KL").ExtendedProperties("inaktiv") = True
        addBezeichnung()
        Return ok
    End Function

    Public Function Adressen_loadVerbindungData() As Boolean
        ' The join to KL limits the rows to connections of active contacts.
        Dim ok As Boolean = MyBase.loadDaten("Verbindungen", "select Verbindungen.* from Verbindungen inner join KL on Verbindungen.KID=KL.KLID where KzAktiv<>0")
        addVerbindungAnzeige()
        Return ok
    End Function

    ''' <summary>Die Anzeigespalten der Verbindungen: LVN (Nummer bzw. Adresse) und Verbindung (mit Bezeichnung)</summary>
    Private Sub addVerbindungAnzeige()
        With DataSet1.Tables("Verbindungen")
            ' Shows Internet when it is set, otherwise the phone number: Vorwahl 040, Nummer 1234
            ' and DW 56 give "040 1234-56". Without DW the hyphen is dropped, and TRIM removes the
            ' space when Vorwahl or Nummer is empty.
            If Not .Columns.Contains("LVN") Then .Columns.Add("LVN", GetType(String), "IIF(ISNULL(Internet,'')<>'', Internet, TRIM(ISNULL(Vorwahl,'') + ' ' + ISNULL(Nummer,'') + IIF(ISNULL(DW,'')='', '', '-' + DW)))")
            ' Bezeichnung is appended after two spaces, and only when it is not empty.
            If Not .Columns.Contains("Verbindung") Then .Columns.Add("Verbindung", GetType(String), "LVN + IIF(ISNULL(Bezeichnung,'')='', '', '  ' + Bezeichnung)")
        End With
    End Sub

    Private Sub addBezeichnung()
        With DataSet1.Tables("KL")
            ' Kein Primärschlüssel: ein neuer Kontakt wird mit KLID = Null angefügt (clsKontakt.speichern)
            If Not .Columns.Contains("Bezeichnung") Then
                ' Companies (KzFirma not 0) show Firma; persons show "Nachname, Vorname", or only
                ' Nachname when Vorname is empty. Nulls count as empty or 0.
                .Columns.Add("Bezeichnung", GetType(String), "IIF(ISNULL(KzFirma,0)<>0, ISNULL(Firma,''), ISNULL(Nachname,'') + IIF(ISNULL(Vorname,'')='', '', ', ' + Vorname))")
            End If
        End With
    End Sub

    ''' <summary>Die Adresstabelle KL, sortiert nach sort (lädt sie bei Bedarf)</summary>
    Public Function Table_Adressen(ByVal sort As String) As DataTable
        ' Loads the active contacts the first time; later calls return KL as it stands, including
        ' any merged inactive rows.
        If Not DataSet1.Tables.Contains("KL") Then Adressen_loadKontaktData()
        Return DataSet1.Tables("KL")
    End Function

    ''' <summary>Die Kontakte als Ansicht: Firmen und/oder Personen, aktive und/oder inaktive</summary>
    Default Public ReadOnly Property item(ByVal sort As String, ByVal Firmen As Boolean, ByVal Personen As Boolean, ByVal Aktive As Boolean, ByVal Inaktive As Boolean) As DataView
        Get
            Dim t As DataTable = Table_Adressen(sort)
            ' Asking for inactive contacts first merges them into the shared KL table.
            If Inaktive Then Adressen_initialInaktivData()
            Dim f As New List(Of String)
            ' A condition is added only when exactly one of a pair is chosen; both or neither
            ' leave that pair unfiltered. For example, Firmen and Aktive alone give
            ' "ISNULL(KzFirma,0)<>0 and ISNULL(KzAktiv,0)<>0".
            If Firmen And Not Personen Then f.Add("ISNULL(KzFirma,0)<>0")
            If Personen And Not Firmen Then f.Add("ISNULL(KzFirma,0)=0")
            If Aktive And Not Inaktive Then f.Add("ISNULL(KzAktiv,0)<>0")
            If Inaktive And Not Aktive Then f.Add("ISNULL(KzAktiv,0)=0")
            ' With no conditions the filter is empty, and every current row is shown.
            Return New DataView(t, String.Join(" and ", f.ToArray), sort, DataViewRowState.CurrentRows)
        End Get
    End Property

    ''' <summary>Die Kunden (KNR>0) als Ansicht; ohne Angabe die aktiven Firmen (dlgSelectContact: Firmen, Personen)</summary>
    Public Function Kunden(ByVal sort As String, Optional ByVal Firmen As Boolean = True, Optional ByVal Personen As Boolean = False, Optional ByVal Aktive As Boolean = True, Optional ByVal Inaktive As Boolean = False) As DataView
        Dim dv As DataView = item(sort, Firmen, Personen, Aktive, Inaktive)
        ' The customer condition is joined to the filter from item. With the defaults the view
        ' holds active companies whose KNR is not 0.
        If dv.RowFilter = "" Then dv.RowFilter = "ISNULL(KNR,0)<>0" Else dv.RowFilter &= " and ISNULL(KNR,0)<>0"
        Return dv
    End Function

    Public Function speichernAdressen() As Boolean
        Return speichernAliasTable("KL", "KL")
    End Function

    Public Function speichernVerbindungen() As Boolean
        Return speichern("Verbindungen")
    End Function

    Public Function speichernKontaktZuordnungen() As Boolean
        Return speichern("vzkontakt")
    End Function

    ''' <summary>Löscht die Zuordnungen (Ansprechpartner) eines Kontakts, auch in der Datenbank; closeCon schließt danach die Verbindung</summary>
    Public Sub removeVzKontaktFromKLID(ByVal KLID As Long, ByVal closeCon As Boolean)
        Try
            If DataSet1.Tables.Contains("vzkontakt") Then
                With DataSet1.Tables("vzkontakt")
                    ' Assignments where the contact is on either side are removed. Delete followed
                    ' by AcceptChanges drops the rows locally without leaving pending deletions
                    ' for speichernKontaktZuordnungen. The database rows go with the direct delete
                    ' below.
                    For Each rw As DataRow In .Select("KID=" & KLID.ToString & " or RID=" & KLID.ToString)
                        rw.Delete()
                    Next
                    .AcceptChanges()
                End With
            End If
            Stg.openConn()
            ' The same KLID fills both parameters, matching the KID-or-RID condition used locally.
            modFaktura.createCommand("delete from vzkontakt where KID=@p0 or RID=@p1", New Object() {KLID, KLID}).ExecuteNonQuery()
            If closeCon Then Stg.closeConn()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zuordnungen entfernen")
        End Try
    End Sub

    Public Function createRowAnsprechpartner() As DataRow
        If Not DataSet1.Tables.Contains("vzkontakt") Then MyBase.loadDaten("vzkontakt")
        Dim rw As DataRow = DataSet1.Tables("vzkontakt").NewRow
        ' The row is preset and added at once, so the caller fills in the rest on a row already in
        ' vzkontakt.
        rw("TypR") = 1
        DataSet1.Tables("vzkontakt").Rows.Add(rw)
        Return rw
    End Function

    ''' <summary>Neue E-Mail-Adresse eines Kontakts (Verbindungen, Typ E-Mail)</summary>
    Public Function createRowEMailAdress(ByVal KLID As Long, ByVal Adresse As String, ByVal Bezeichnung As String) As Boolean
        Try
            ' The new address is saved immediately. The result of speichernVerbindungen is
            ' returned, and an exception is shown and gives False.
            If Not DataSet1.Tables.Contains("Verbindungen") Then Adressen_loadVerbindungData()
            Dim rw As DataRow = DataSet1.Tables("Verbindungen").NewRow
            rw("KID") = KLID
            rw("Typ") = 3 ' E-Mail (Adressen.typVerbindung.Mail)
            rw("Internet") = Adresse
            rw("Bezeichnung") = Bezeichnung
            DataSet1.Tables("Verbindungen").Rows.Add(rw)
            Return speichernVerbindungen()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "E-Mail-Adresse")
            Return False
        End Try
    End Function

    Public ReadOnly Property Contacts() As ContactsData
        Get
            Return _contacts
        End Get
    End Property

    Public ReadOnly Property ContactPhones() As ContactPhonesData
        Get
            Return _phones
        End Get
    End Property

    Public ReadOnly Property ContactStatus() As ContactStatusData
        Get
            Return _contactStatus
        End Get
    End Property

    Public ReadOnly Property StmAnrede() As AnredeData
        Get
            Return _anrede
        End Get
    End Property
#End Region

#Region "Editor-Combos"
    Private Function newCombo(ByVal source As Object, ByVal value As String, ByVal display As String) As Infragistics.Win.UltraWinGrid.UltraCombo
        Dim uc As New Infragistics.Win.UltraWinGrid.UltraCombo
        uc.DataSource = source
        uc.ValueMember = value
        uc.DisplayMember = display
        Return uc
    End Function

    ''' <summary>Combo der Kontakte (KLID, Bezeichnung) für Grid-Spalten</summary>
    Public Function getGridEditorComboAdressen() As Infragistics.Win.UltraWinGrid.UltraCombo
        ' Value KLID, text Bezeichnung, sorted by it. The view covers all of KL, including
        ' inactive rows if they were merged.
        Return newCombo(New DataView(Table_Adressen("Bezeichnung"), "", "Bezeichnung", DataViewRowState.CurrentRows), "KLID", "Bezeichnung")
    End Function

    Public Function getEditorComboKatA() As Infragistics.Win.UltraWinGrid.UltraCombo
        ensureStammdaten()
        Dim t As DataTable = DataSet1.Tables("StmKatA")
        ' The first column is the value and the second the text, so the combo depends on the
        ' column order of StmKatA.
        Return newCombo(t, t.Columns(0).ColumnName, t.Columns(1).ColumnName)
    End Function

    Public Function getEditorComboCountry() As Infragistics.Win.UltraWinGrid.UltraCombo
        ensureStammdaten()
        Dim t As DataTable = DataSet1.Tables("StmLKZ")
        ' Value and text are both the second column of StmLKZ.
        Return newCombo(t, t.Columns(1).ColumnName, t.Columns(1).ColumnName)
    End Function
#End Region

#Region "Kostenstellen, Sachkonten"
    ''' <summary>Die Kostenstellen (StmEinstellungen K=CostCenterTable)</summary>
    Public ReadOnly Property StmCostCenter() As DataView
        Get
            ensureStammdaten()
            Dim t As DataTable = DataSet1.Tables("StmEinstellungen")
            ' The enum value of CostCenterTable selects the settings group K. Setting it as K's
            ' DefaultValue means rows added through the view land in that group.
            Dim k As String = CInt(CFG.clsConfiguration.typConfiguration.CostCenterTable).ToString
            t.Columns("K").DefaultValue = CInt(k)
            Return New DataView(t, "K=" & k, "Wert", DataViewRowState.CurrentRows)
        End Get
    End Property

    Public Sub StmCostCenterBind(ByVal uc As Infragistics.Win.UltraWinGrid.UltraCombo)
        Try
            uc.DataSource = StmCostCenter
            ' Value and text are both Wert, so the cost centre is stored as its text.
            uc.ValueMember = "Wert"
            uc.DisplayMember = "Wert"
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kostenstellen")
        End Try
    End Sub

    Public ReadOnly Property SachKonten() As SachKontenData
        Get
            Return _sachKonten
        End Get
    End Property
#End Region

#Region "Rechnungen"
    ''' <summary>Die nächste interne Rechnungsnummer (max(RNR)+1)</summary>
    Public ReadOnly Property InvoiceGetNextInternRNR() As Long
        Get
            ' Highest RNR across all of R plus one; for example, 41 gives 42. It is read from the
            ' database, so unsaved rows are not counted.
            Return CLng(modFaktura.toDouble(modFaktura.scalarParam("select max(RNR) from R"))) + 1
        End Get
    End Property

    ''' <summary>Die nächste laufende Nummer eines Jahres in einer Belegtabelle (max(YNR)+1)</summary>
    Public Function InvoiceGetNextYearIndex(ByVal Jahr As Integer, ByVal Tabelle As String) As Long
        Try
            ' Only R, A and AB (any letter case) are kept; any other name becomes R, so the table
            ' name placed in the SQL is one of these three.
            Select Case Tabelle.ToUpper
                Case "R", "A", "AB"
                Case Else
                    Tabelle = "R"
            End Select
            ' Counts within the calendar year of Datum, from the start of that year up to the
            ' start of the next; a highest YNR of 7 gives 8. On an error the message is shown and
            ' 1 is returned.
            Dim von As New Date(Jahr, 1, 1)
            Return CLng(modFaktura.toDouble(modFaktura.scalarParam("select max(YNR) from " & Tabelle & " where Datum>=@p0 and Datum<@p1", von, von.AddYears(1)))) + 1
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Belegnummer")
            Return 1
        End Try
    End Function

    ''' <summary>Sucht die Zeile eines Belegs in der geladenen Tabelle (lädt sie notfalls nach)</summary>
    Public Function SearchInvoiceRow(ByVal ID As Long, ByVal e As TableFakturaModul) As priveVio.RowSearchArgs
        Dim r As New priveVio.RowSearchArgs
        Try
            Dim t As DataTable = getTable(e)
            Dim rws() As DataRow = t.Select("FID=" & ID.ToString)
            ' A document missing from a loaded table is fetched by FID and merged so later lookups
            ' find it. An unloaded table (no columns, from getTable) is left alone.
            If rws.Length = 0 And t.Columns.Count > 0 Then
                Dim add As DataTable = modFaktura.tableParam(e.ToString, "select * from " & e.ToString & " where FID=@p0", ID)
                ' MissingSchemaAction.Ignore drops fetched columns that the loaded table does not
                ' have.
                t.Merge(add, False, MissingSchemaAction.Ignore)
                rws = t.Select("FID=" & ID.ToString)
            End If
            ' Without a match the default RowSearchArgs is returned.
            If rws.Length > 0 Then r = New priveVio.RowSearchArgs(rws(0))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Beleg suchen")
        End Try
        Return r
    End Function

    ''' <summary>
    ''' Vor dem Storno einer progressiven Abschlagsrechnung: die Zahlungen der Rechnung gehen an
    ''' die vorherige Rechnung des Workflows (ARFID), damit sie dort erhalten bleiben.
    ''' </summary>
    Public Function PrepairStornoARF(ByVal FID As Object, ByRef ARFID As Object) As Boolean
        Try
            Dim lFID As Long = CLng(FID)
            Dim wf As Object = modFaktura.scalarParam("select WorkflowID from R where FID=@p0", lFID)
            ' Without a workflow there is no previous invoice: ARFID becomes Nothing and no
            ' payments are moved.
            If Not IsNumeric(wf) Then
                ARFID = Nothing
                Return True
            End If
            ' The previous invoice is the highest uncancelled FID of the same workflow below this
            ' one. With invoices 10, 12 and 15 and 12 cancelled, cancelling 15 moves its payments
            ' to 10.
            Dim prev As Object = modFaktura.scalarParam("select max(FID) from R where WorkflowID=@p0 and FID<@p1 and storniert=0", CLng(wf), lFID)
            If IsNumeric(prev) Then
                ARFID = CLng(prev)
                ' The order matters: ARFID first keeps this FID for rows that have none, then
                ' every OPZE row of this invoice moves to the previous one. In reverse order the
                ' first update would find no rows left with this FID.
                modFaktura.executeParam("update OPZE set ARFID=FID where ARFID is null and FID=@p0", lFID)
                modFaktura.executeParam("update OPZE set FID=@p0 where FID=@p1", CLng(prev), lFID)
            Else
                ' With no earlier uncancelled invoice in the workflow, the payments stay where
                ' they are.
                ARFID = Nothing
            End If
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Storno vorbereiten")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Projektfortschreibung: kopiert die Rechnung FID (mit Positionen) als nächste Rechnung
    ''' desselben Workflows; gibt die neue FID zurück (0 bei Fehler).
    ''' </summary>
    Public Function cloneProjektfortschreibung(ByVal FID As Long) As Long
        Try
            Dim h As New CloneInvoiceHandler(FID, "R", "R")
            Dim newID As Long = h.cloneHeader()
            ' Copying from R to R; only a positive ID returned by cloneHeader continues.
            If newID > 0 Then
                Dim glp As Double = modFaktura.toDouble(modFaktura.scalarParam("select KzGlp from R where FID=@p0", FID))
                ' A KzGlp other than 0 on the source sets the second argument of cloneInvoiceData.
                h.cloneInvoiceData(newID, glp <> 0)
                Dim wf As Object = modFaktura.scalarParam("select WorkflowID from R where FID=@p0", FID)
                ' The workflow is the source's WorkflowID, or the source FID itself when it has
                ' none.
                If Not IsNumeric(wf) Then wf = FID
                ' The copy gets a new year number and RNR, today's date, Status 1, and is marked
                ' not cancelled and not booked.
                modFaktura.executeParam("update R set WorkflowID=@p0, YNR=@p1, RNR=@p2, Status=1, storniert=0, gebucht=0, Datum=@p3 where FID=@p4", CLng(wf), InvoiceGetNextYearIndex(Today.Year, "R"), InvoiceGetNextInternRNR, Today, newID)
                ' A source without a workflow gets its own FID as WorkflowID, so the source and
                ' the copy share the same workflow value.
                If Not IsNumeric(modFaktura.scalarParam("select WorkflowID from R where FID=@p0", FID)) Then
                    modFaktura.executeParam("update R set WorkflowID=@p0 where FID=@p1", FID, FID)
                End If
                ' Merges the new invoice into R if R is loaded, so anything bound to R sees it.
                SearchInvoiceRow(newID, TableFakturaModul.R)
            End If
            Return newID
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Projektfortschreibung")
            Return 0
        End Try
    End Function
#End Region

#Region "Projekte"
    ''' <summary>Lädt die Projekte (optional nach Zeitraum-Bedingung) mit dem Kundennamen</summary>
    Public Function loadProjectData(Optional ByVal Condition As String = "") As Boolean
        ' The left join keeps projects without a customer; the name fields feed the Kunde column.
        Dim strSQL As String = "select Projekte.*, KL.Firma, KL.Nachname, KL.Vorname from Projekte left join KL on Projekte.KLID=KL.KLID"
        If Condition <> "" Then strSQL &= " where " & Condition
        Dim ok As Boolean = MyBase.loadDaten("Projekte", strSQL)
        With DataSet1.Tables("Projekte")
            ' The key and the auto-numbering are set only the first time the table is loaded.
            If .PrimaryKey.Length = 0 Then .PrimaryKey = New DataColumn() {.Columns("ID")}
            ' Reuses setKey so that new projects get IDs -1, -2, … until saved.
            If Not .Columns("ID").AutoIncrement Then ProjectClientsData.setKey(DataSet1.Tables("Projekte"))
            ' Links each project ID to the PRID of vzclient without creating constraints. Reading
            ' ProjectClients.ToView loads vzclient if it is missing.
            If Not DataSet1.Relations.Contains("ProjektClients") Then DataSet1.Relations.Add("ProjektClients", .Columns("ID"), ProjectClients.ToView(0).Table.Columns("PRID"), False)
            ' Firma when it is not empty, otherwise "Nachname, Vorname". Unlike Bezeichnung in KL,
            ' this tests Firma rather than KzFirma.
            If Not .Columns.Contains("Kunde") Then .Columns.Add("Kunde", GetType(String), "IIF(ISNULL(Firma,'')<>'', Firma, ISNULL(Nachname,'') + IIF(ISNULL(Vorname,'')='', '', ', ' + Vorname))")
        End With
        Return ok
    End Function

    Public ReadOnly Property ViewProjects() As DataView
        Get
            If Not DataSet1.Tables.Contains("Projekte") Then loadProjectData()
            ' Newest first by ID, so unsaved projects with negative IDs come last.
            Return New DataView(DataSet1.Tables("Projekte"), "", "ID desc", DataViewRowState.CurrentRows)
        End Get
    End Property

    ''' <summary>Die Belege (Tabellen R, A und AB) eines Projekts</summary>
    Public Function loadProjectInvoiceData(ByVal PRID As Long) As Boolean
        ' Because VB's And does not short-circuit, all three fills run; the result is true only if
        ' every one succeeds.
        Return modFaktura.fillParam(DataSet1, "R", SQLEngine.FAKTURA.DataFAKTURA.Rechnungsliste() & " where R.PRID=@p0", PRID) _
            And modFaktura.fillParam(DataSet1, "A", SQLStrings.AngebotsListe() & " where PRID=@p0", PRID) _
            And modFaktura.fillParam(DataSet1, "AB", SQLStrings.AuftragsListe() & " where PRID=@p0", PRID)
    End Function

    ''' <summary>Die Zeile eines Projekts oder (ohne ID) eine neue Zeile</summary>
    Public Function getProjectRow(Optional ByVal ID As Object = Nothing) As DataRow
        If Not DataSet1.Tables.Contains("Projekte") Then loadProjectData()
        With DataSet1.Tables("Projekte")
            ' Nothing, a non-numeric value or 0 creates a preset row already added to Projekte;
            ' saving is left to SpeichernProjekte.
            If IsNothing(ID) OrElse Not IsNumeric(ID) OrElse CLng(ID) = 0 Then
                Dim rw As DataRow = .NewRow
                rw("erstellt") = Now
                rw("Status") = 0
                rw("TP") = 0
                .Rows.Add(rw)
                Return rw
            End If
            ' The loaded table is searched first, then the project is fetched and merged. Nothing
            ' is returned if the database has no such ID either.
            Dim rws() As DataRow = .Select("ID=" & CLng(ID).ToString)
            If rws.Length > 0 Then Return rws(0)
            Dim add As DataTable = modFaktura.tableParam("Projekte", "select * from Projekte where ID=@p0", CLng(ID))
            .Merge(add, False, MissingSchemaAction.Ignore)
            rws = .Select("ID=" & CLng(ID).ToString)
            If rws.Length > 0 Then Return rws(0)
            Return Nothing
        End With
    End Function

    Public Function SpeichernProjekte() As Boolean
        ' When nothing is loaded there is nothing to save, and that counts as success.
        If Not DataSet1.Tables.Contains("Projekte") Then Return True
        Return speichernAliasTable("Projekte", "Projekte")
    End Function

    Public ReadOnly Property ProjectClients() As ProjectClientsData
        Get
            Return _projectClients
        End Get
    End Property
#End Region

#Region "Nested: Kontaktstatus"
    ''' <summary>
    ''' Die Kontaktstatus: Zeilen der StmEinstellungen mit K=ContactStaus (ID = Status, Bezeichnung = Text,
    ''' BVal = Bild).
    ''' </summary>
    Public Class ContactStatusData
        Private cd As clsFakturaBaseData

        Public Class ContactStatusArgs
            Public IsValid As Boolean = False
            Public GetStatus As Long = 0
            Public StatusCaption As String = ""
            Public StatusImage As Image = Nothing
        End Class

        Friend Sub New(ByVal owner As clsFakturaBaseData)
            cd = owner
        End Sub

        Private ReadOnly Property K() As Integer
            Get
                Return CInt(CFG.clsConfiguration.typConfiguration.ContactStaus)
            End Get
        End Property

        Public ReadOnly Property ToView() As DataView
            Get
                cd.ensureStammdaten()
                Dim t As DataTable = cd.DataSet1.Tables("StmEinstellungen")
                ' Setting the DefaultValue on the shared table makes rows added through the view
                ' belong to the status group.
                t.Columns("K").DefaultValue = K
                Return New DataView(t, "K=" & K.ToString, "Bezeichnung", DataViewRowState.CurrentRows)
            End Get
        End Property

        Public Sub BindDataSource(ByVal uc As Infragistics.Win.UltraWinGrid.UltraCombo)
            Try
                ' A copy of the rows, headed by the null entry "- Standard -" (no status), so the shared table gets no row
                Dim t As DataTable = ToView.ToTable
                ' Auto-numbering is turned off and null allowed on the copy's ID, so the inserted
                ' row keeps a null ID rather than a generated value.
                t.Columns("ID").AutoIncrement = False
                t.Columns("ID").AllowDBNull = True
                Dim rw As DataRow = t.NewRow
                rw("Bezeichnung") = "- Standard -"
                t.Rows.InsertAt(rw, 0)
                uc.DataSource = t
                uc.ValueMember = "ID"
                uc.DisplayMember = "Bezeichnung"
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktstatus")
            End Try
        End Sub

        ''' <summary>Füllt ein Listen-Werkzeug der Toolbar mit den Status (Schlüssel "S"+ID, Kategorie Category) und einem Eintrag zum Zurücksetzen</summary>
        Public Sub BindDataSource(ByVal Tool As Object, ByVal Category As String, ByVal ResetKey As String)
            Try
                ' Popup-Menü der Toolbar (spät gebunden): ein Button je Status und einer zum Zurücksetzen
                Dim mgr As Object = Tool.ToolbarsManager
                ' The list is rebuilt on every call, while the buttons live in the manager and are
                ' reused by key.
                Tool.Tools.Clear()
                For Each drv As DataRowView In ToView
                    ' The key is "S" plus the status ID, so ID 4 gives "S4". The reset entry is
                    ' added last.
                    addMenuTool(mgr, Tool, "S" & drv("ID").ToString, drv("Bezeichnung").ToString, Category)
                Next
                addMenuTool(mgr, Tool, ResetKey, "Status zurücksetzen", Category)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontaktstatus")
            End Try
        End Sub

        Private Sub addMenuTool(ByVal mgr As Object, ByVal Menu As Object, ByVal Key As String, ByVal Caption As String, ByVal Category As String)
            ' A button is created only once per key, but caption and category are refreshed on
            ' every call, so renamed statuses show their new text.
            If Not mgr.Tools.Exists(Key) Then
                Dim b As New Infragistics.Win.UltraWinToolbars.ButtonTool(Key)
                mgr.Tools.Add(b)
            End If
            mgr.Tools(Key).SharedProps.Caption = Caption
            mgr.Tools(Key).SharedProps.Category = Category
            Menu.Tools.AddTool(Key)
        End Sub

        Public Function GetStatus(ByVal Status As Object) As ContactStatusArgs
            Dim a As New ContactStatusArgs
            ' Any error ends the search silently and returns the fields set so far.
            Try
                ' A non-numeric status returns IsValid False with an empty caption and no image.
                If Not IsNumeric(Status) Then Return a
                For Each drv As DataRowView In ToView
                    If CLng(drv("ID")) = CLng(Status) Then
                        a.IsValid = True
                        a.GetStatus = CLng(Status)
                        a.StatusCaption = drv("Bezeichnung").ToString
                        If Not IsDBNull(drv("BVal")) Then
                            ' BVal holds the image bytes. The Bitmap copy is made while the stream
                            ' is open, so the image stays usable after the stream is disposed.
                            Using ms As New IO.MemoryStream(CType(drv("BVal"), Byte()))
                                a.StatusImage = New Bitmap(Image.FromStream(ms))
                            End Using
                        End If
                        Exit For
                    End If
                Next
            Catch ex As Exception
            End Try
            Return a
        End Function
    End Class
#End Region

#Region "Nested: Sachkonten, Anrede, Kontakte, Projekt-Kunden"
    ''' <summary>Die Sachkonten (StmKasseSK)</summary>
    Public Class SachKontenData
        Private cd As clsFakturaBaseData
        Public DisplayColumn As String = "Bezeichnung"

        Friend Sub New(ByVal owner As clsFakturaBaseData)
            cd = owner
        End Sub

        Public ReadOnly Property Table() As DataTable
            Get
                cd.ensureStammdaten()
                Dim t As DataTable = cd.DataSet1.Tables("StmKasseSK")
                ' The display columns are added the first time the table is read.
                If t IsNot Nothing Then addDisplayColumns(t)
                Return t
            End Get
        End Property

        ''' <summary>
        ''' The display columns of a StmKasseSK table that CFG.User.showColumnSachkonto and the payment
        ''' dialogs name ("nk" = account - name, "kn" = name - account).
        ''' </summary>
        Public Shared Sub addDisplayColumns(ByVal t As DataTable)
            ' Both columns are added together, so checking nk is enough. Konto 4400 with
            ' Bezeichnung Erlöse gives nk "4400 - Erlöse" and kn "Erlöse - 4400".
            If t.Columns.Contains("nk") Then Exit Sub
            t.Columns.Add("nk", GetType(String), "trim(isnull(Konto,'') + ' - ' + isnull(Bezeichnung,''))")
            t.Columns.Add("kn", GetType(String), "trim(isnull(Bezeichnung,'') + ' - ' + isnull(Konto,''))")
        End Sub

        ''' <summary>Alle (oder nur aktive) Konten</summary>
        Public Function ToView(ByVal NurAktive As Boolean) As DataView
            Return New DataView(Table, If(NurAktive, "aktiv<>0", ""), "Konto", DataViewRowState.CurrentRows)
        End Function

        ''' <summary>Die Erlöskonten der Rechnungen (Vorgang gesetzt)</summary>
        Public Function ToViewInvoice(ByVal sort As String) As DataView
            ' The accounts whose Vorgang is set and not -1; ToViewExpense takes exactly the
            ' remaining rows.
            Return New DataView(Table, "Vorgang is not null and Vorgang<>-1", sort, DataViewRowState.CurrentRows)
        End Function

        Public Function ToViewMisc(ByVal sort As String, ByVal filter As String) As DataView
            Return New DataView(Table, filter, sort, DataViewRowState.CurrentRows)
        End Function

        ''' <summary>Die Aufwandskonten (sonstige Konten)</summary>
        Public Function ToViewExpense(ByVal NurAktive As Boolean, ByVal sort As String) As DataView
            Dim f As String = "(Vorgang is null or Vorgang=-1)"
            If NurAktive Then f &= " and aktiv<>0"
            Return New DataView(Table, f, sort, DataViewRowState.CurrentRows)
        End Function

        Public Function AccountFromID(ByVal ID As Long) As DataRow()
            ' An empty array means no account has this ID.
            Return Table.Select("ID=" & ID.ToString)
        End Function

        Public Function Save() As Boolean
            Return cd.speichern("StmKasseSK")
        End Function
    End Class

    Public Class AnredeData
        Private cd As clsFakturaBaseData

        Friend Sub New(ByVal owner As clsFakturaBaseData)
            cd = owner
        End Sub

        ''' <summary>Ob die Anrede eine Firmenanrede ist (keyF)</summary>
        Public Function AnredeIsCompany(ByVal AnrID As Object) As Boolean
            cd.ensureStammdaten()
            ' Non-numeric or unknown AnrIDs give False; a keyF other than 0 means a company
            ' salutation.
            If Not IsNumeric(AnrID) Then Return False
            Dim rws() As DataRow = cd.DataSet1.Tables("StmAnrede").Select("AnrID=" & CLng(AnrID).ToString)
            If rws.Length = 0 Then Return False
            Return modFaktura.toDouble(rws(0)("keyF")) <> 0
        End Function
    End Class

    Public Class ContactsData
        Private cd As clsFakturaBaseData

        Friend Sub New(ByVal owner As clsFakturaBaseData)
            cd = owner
        End Sub

        ''' <summary>Die Zeile eines Kontakts aus KL (optional aus der Datenbank nachgeladen)</summary>
        Public Function GetFromID(ByVal KLID As Long, ByVal LoadIfMissing As Boolean) As DataRow()
            Dim t As DataTable = cd.Table_Adressen("Bezeichnung")
            Dim rws() As DataRow = t.Select("KLID=" & KLID.ToString)
            ' Only with LoadIfMissing is a contact not in KL, such as an inactive one, fetched and
            ' merged. The array is empty if it is still not found.
            If rws.Length = 0 And LoadIfMissing Then
                Dim add As DataTable = modFaktura.tableParam("KL", "select * from KL where KLID=@p0", KLID)
                t.Merge(add, False, MissingSchemaAction.Ignore)
                rws = t.Select("KLID=" & KLID.ToString)
            End If
            Return rws
        End Function
    End Class

    Public Class ContactPhonesData
        Private cd As clsFakturaBaseData

        Friend Sub New(ByVal owner As clsFakturaBaseData)
            cd = owner
        End Sub

        Public Function ToView(ByVal KLID As Long) As DataView
            If Not cd.DataSet1.Tables.Contains("Verbindungen") Then cd.Adressen_loadVerbindungData()
            ' KID holds the contact's KLID; the rows are sorted by Typ.
            Return New DataView(cd.DataSet1.Tables("Verbindungen"), "KID=" & KLID.ToString, "Typ", DataViewRowState.CurrentRows)
        End Function
    End Class

    ''' <summary>Die weiteren Kunden eines Projekts (vzclient: PRID, kid = Kontakt oder Ansprechpartner, pid = Firma des Ansprechpartners)</summary>
    Public Class ProjectClientsData
        Private cd As clsFakturaBaseData

        Friend Sub New(ByVal owner As clsFakturaBaseData)
            cd = owner
        End Sub

        Private ReadOnly Property Table() As DataTable
            Get
                If Not cd.DataSet1.Tables.Contains("vzclient") Then
                    ' Goes through the shadowing loadDaten, so the master data is loaded first if
                    ' needed. pid is joined to KL for the company names.
                    cd.loadDaten("vzclient", "select vzclient.*, KL.Firma, KL.Nachname, KL.Vorname from vzclient left join KL on vzclient.pid=KL.KLID")
                    setKey(cd.DataSet1.Tables("vzclient"))
                End If
                Return cd.DataSet1.Tables("vzclient")
            End Get
        End Property

        Friend Shared Sub setKey(ByVal t As DataTable)
            With t.Columns("ID")
                .AutoIncrement = True
                ' Counting down from -1 keeps new rows apart from loaded ones until they are
                ' saved.
                .AutoIncrementSeed = -1
                .AutoIncrementStep = -1
            End With
        End Sub

        Public Function ToView(ByVal PRID As Object) As DataView
            ' A non-numeric PRID shows the rows with PRID 0.
            Dim id As Long = If(IsNumeric(PRID), CLng(PRID), 0)
            Return New DataView(Table, "PRID=" & id.ToString, "", DataViewRowState.CurrentRows)
        End Function

        Public Sub AddNewData(ByVal PRID As Object, ByVal Contact As priveVio.sdsAdressen.AdressCombination)
            Try
                Dim rw As DataRow = Table.NewRow
                rw("PRID") = PRID
                ' For a contact person, pid holds the company (Contact.ID) and kid the contact
                ' person; otherwise only kid is set, to Contact.ID.
                If Contact.AnsprechpartnerID > 0 Then rw("pid") = Contact.ID
                rw("kid") = If(Contact.AnsprechpartnerID > 0, Contact.AnsprechpartnerID, Contact.ID)
                Table.Rows.Add(rw)
                ' Saved at once; errors are shown rather than thrown.
                save()
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Projekt-Kunde")
            End Try
        End Sub

        Public Sub deleteProjectClients(ByVal ID As Object)
            ' Deletes every client row of the project and saves at once; ID must be convertible by
            ' CLng.
            For Each rw As DataRow In Table.Select("PRID=" & CLng(ID).ToString)
                rw.Delete()
            Next
            save()
        End Sub

        Public Function save() As Boolean
            Return cd.speichernAliasTable("vzclient", "vzclient")
        End Function
    End Class
#End Region

End Class
