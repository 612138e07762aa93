''' <summary>
''' Keeps the price-list directory for the program: a local "Wgp" table in DataSet1 plus WgpGesamt,
''' a merged copy that also holds one row per ".xart" database found in the shared client directory.
''' The constructor and refreshPriceLists both run loadPriceLists, which rebuilds WgpGesamt and
''' numbers its rows with a positional "id", so that id only stays stable until the next refresh.
''' Lookups, renames and additions work either on the local table or on the merged copy, and changes
''' to the local table are saved and then followed by a refresh so the merged copy matches again.
''' Opened article lists are cached in collectionPL by list type, WgpID and name, so repeated
''' requests reuse one object.
''' </summary>
Public Class clsDataPreislisten
    Inherits clsDataOperator

    ''' <summary>
    ''' Kopie der Gruppen gesamt. Es werden auch Preislisten anderer Programme aufgefüllt
    ''' </summary>
    Private WgpGesamt As New DataTable

    ''' <summary>
    ''' Cache of clsDataArtikelliste objects (1-based VB Collection), searched by DataPreisListe and
    ''' setTypShowExtern; nothing in this class removes entries, and refreshPriceLists leaves it
    ''' untouched.
    ''' </summary>
    Private collectionPL As New Collection

#Region " Subs und Functions "
    Public Sub New()
        Try
            ' Errors inside loadPriceLists are already caught there, so this handler only sees
            ' failures outside that method.
            loadPriceLists()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
        
    End Sub

    Private Sub loadPriceLists()
        Try
            'zuerst alle "lokalen Eintragungen abrufen
            loadDaten("Wgp")
            ' The "id" column is added before the merge so that WgpGesamt takes it over from the
            ' schema and the numbering loop below has a column to write to.
            With DataSet1.Tables("Wgp")
                If Not .Columns.Contains("id") Then
                    .Columns.Add("id", GetType(Integer))
                End If
            End With
            WgpGesamt.Merge(DataSet1.Tables("Wgp"))
            'jetzt noch die "KNDVO Verzeichnisse
            Dim DI As New IO.DirectoryInfo(CFG.Client.DirectoryShared)
            If DI.Exists Then
                ' Each matching file is opened as its own database through clsAccessOperator; only
                ' the first row of its "Wgp" table is read.
                Dim arrF As IO.FileInfo() = DI.GetFiles("*.xart")
                If arrF.Length > 0 Then
                    For Each fi As IO.FileInfo In arrF
                        Dim _DB As New clsAccessOperator
                        With _DB
                            .DatabasePath = fi.FullName
                            .loadDaten("Wgp", "")
                            With .DataSet1.Tables("Wgp")
                                If .Rows.Count > 0 Then
                                    ' In FakturaGlas mode every external list with at least one
                                    ' Wgp row is added; otherwise only files whose first row's
                                    ' WgpID equals PreislistenVerzeichnis.OhneSignatur are added,
                                    ' and all others are skipped.
                                    If CFG.Globale.ProgrammTyp = CFG.clsConfiguration.typAnwendung.FakturaGlas Then
                                        'beim Faktura-Glas müssen alle verfügbaren Preislisten angezeigt werden.
                                        addExternalPriceListRow(.Rows(0), fi)
                                    Else
                                        Dim tpWGP As PreislistenVerzeichnis = .Rows(0)("WgpID")
                                        If tpWGP = PreislistenVerzeichnis.OhneSignatur Then
                                            addExternalPriceListRow(.Rows(0), fi)
                                        End If
                                    End If

                                End If
                            End With
                        End With
                    Next
                End If
            End If

            ' Numbers all merged rows 1..n in their current table order, local rows first, then
            ' external rows in file order; for example 3 local rows and 2 external files give ids
            ' 1 to 5, and removing a local row shifts the external ids down by one on the next
            ' load.
            With WgpGesamt
                If .Rows.Count > 0 Then
                    For i As Integer = 0 To .Rows.Count - 1
                        .Rows(i)("id") = i + 1
                    Next
                End If
            End With
        Catch ex As Exception
            ' Any failure here stops the rest of the scan, so WgpGesamt may then hold local rows
            ' without ids or only part of the external rows.
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preislisten initialisieren")
        End Try

    End Sub
    ''' <summary>
    ''' Builds a merged-table row for one external file from that file's first Wgp row; errors are
    ''' reported per call, so the loop in loadPriceLists goes on with the next file.
    ''' </summary>
    Private Sub addExternalPriceListRow(ByVal rwEx As DataRow, ByVal FI As IO.FileInfo)
        Try
            Dim rwNew As DataRow = WgpGesamt.NewRow
            rwNew("WgpID") = rwEx("WgpID")
            rwNew("list") = rwEx("list")
            rwNew("Version") = rwEx("Version")
            ' Dropping the last 5 characters strips ".xart", e.g. "Glas.xart" becomes "Glas";
            ' PreisListenPath adds the extension back to rebuild the file path.
            rwNew("Warengruppe") = FI.Name.Substring(0, FI.Name.Length - 5)
            ' Marks the row as external, which PreisListenPath uses to choose the ".xart"
            ' extension.
            rwNew("tp") = typPreisliste.Extern
            WgpGesamt.Rows.Add(rwNew)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Public Sub refreshPriceLists()
        Try
            ' Both tables are cleared before reloading because loadPriceLists merges and appends
            ' rows and would otherwise duplicate them; the id column is renumbered from 1 again.
            DataSet1.Tables("Wgp").Clear()
            WgpGesamt.Clear()
            loadPriceLists()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Liefert eine Dataview direkt auf die Warengruppen (Pritzlisten). Nur Eigene Artikel sind schreibbar
    ''' </summary>
    ''' <param name="Edit">Schreibmmodus für alle Warengruppen (eigene + Externe)</param>
    Public ReadOnly Property viewWarengruppen(Optional ByVal Edit As Boolean = False) As DataView
        Get
            Try
                ' A new view is created on every call, so a RowFilter set by one caller does not
                ' affect the view of another.
                Dim _dv As New DataView(DataSet1.Tables("Wgp"))
                _dv.Sort = "Warengruppe"
                _dv.AllowNew = Edit
                _dv.AllowEdit = Edit
                _dv.AllowDelete = Edit
                Return _dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Warengruppen")
                Return Nothing
            End Try

        End Get
    End Property
    ''' <summary>
    ''' Same as viewWarengruppen but over the merged table; in read-only mode only rows with list=0
    ''' are shown, while edit mode shows every row.
    ''' </summary>
    Public ReadOnly Property viewMergedWarengruppen(Optional ByVal edit As Boolean = False) As DataView
        Get
            Try
                Dim _dv As New DataView(WgpGesamt)
                _dv.Sort = "Warengruppe"
                _dv.AllowNew = edit
                _dv.AllowEdit = edit
                _dv.AllowDelete = edit
                If edit = False Then _dv.RowFilter = "list=0"
                Return _dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Warengruppen")
                Return Nothing
            End Try

        End Get
    End Property
    Public ReadOnly Property FirstWgpID() As Long
        Get
            Try
                ' Uses the first row in table order, not in Warengruppe sort order; an empty table
                ' raises an exception here and the property returns 0.
                Return DataSet1.Tables("Wgp").Rows(0)("WgpID")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preisliste Eigene Artikel")
                Return 0
            End Try
        End Get
    End Property
   
    ''' <summary>
    ''' Erzeugt den Komletten Pfad zu einer <b>Preisliste</b>.
    ''' </summary>
    ''' <param name="WgpID">ID der Warengruppe</param>
    ''' <param name="TypPL">Interne oder externe, bzw. bei FakturaGlas. Typ der Datei.
    ''' </param>
    ''' <param name="Version">Die Auszüge haben die selbe ID wie die Vorlagen, also muss versiondes Datums hinzugefügt werden</param>
    ''' <returns>String. Beinhaltet Versions- oder Export-Signatur.</returns>
    Public Function PreisListenPath(ByVal WgpID As Long, ByVal TypPL As typPreisliste, ByVal Version As Integer) As String
        Try
            ' Setting RowFilter below replaces this view's "list=0" filter, so rows are matched on
            ' WgpID, tp and Version alone.
            Dim _v As DataView = viewMergedWarengruppen(False)
            Dim i As Integer = TypPL
            ' The enum is converted to Integer first so the filter compares a number, e.g. WgpID
            ' 7, Version 3 gives "WgpID=7 and tp=<enum value> and Version =3".
            _v.RowFilter = "WgpID=" & WgpID.ToString & " and tp=" & i.ToString & " and Version =" & Version.ToString
            ' When several rows match, the first in Warengruppe sort order wins; with no match the
            ' caller gets an empty string, the same as on an error.
            If _v.Count > 0 Then
                If TypPL = typPreisliste.Extern Then
                    Return CFG.Client.DirectoryShared & "\" & _v(0)("Warengruppe").ToString & ".xart"
                Else
                    Return CFG.Client.DirectoryShared & "\" & _v(0)("Warengruppe").ToString & ".art"
                End If
            Else
                Return ""
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Lade die Daten ohne Bilder
    ''' </summary>
    ''' <param name="Preisliste">der Zugriffspfad der Preisliste. Zuunterst handelt es sich nur um den Warengruppennamen</param>
    Public Function DataPreisListe(ByVal WgpID As Long, ByVal Preisliste As String, ByVal typPL As typPreisliste) As clsDataArtikelliste
        Try
            ' A cached list is reused only when type, WgpID and name all match; any difference
            ' opens a new clsDataArtikelliste.
            If collectionPL.Count > 0 Then
                'prüfen, ob die Warengruppe schon geöffnet ist
                For i As Integer = 1 To collectionPL.Count
                    Dim DP As clsDataArtikelliste = collectionPL(i)
                    If DP.TypListe = typPL And DP.WgpID = WgpID And DP.Warengruppe = Preisliste Then
                        Return DP
                    End If
                Next
            End If
            ' The new list is cached before it is returned, so the next call with the same three
            ' keys gets this same object.
            Dim DPL As New clsDataArtikelliste(WgpID, Preisliste, typPL, False)
            collectionPL.Add(DPL)

            Return DPL
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preisliste")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Liefert die Datenreihe einer Warengruppe (Warengruppe.wgp)
    ''' </summary>
    Public Function getRowWarengruppe(ByVal WgpID As Long) As DataRow
        Try
            ' Searches only the local table, so external lists from WgpGesamt are never returned;
            ' with several matches the first in table order is used.
            Dim _dv As New DataView(DataSet1.Tables("Wgp"))
            _dv.RowFilter = "WgpID=" & WgpID.ToString
            If _dv.Count > 0 Then
                Return _dv(0).Row
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Erzeugt eine Datenbank für eine Artikelliste Und kopiert Strukturen aus der Master-Liste.
    ''' </summary>
    ''' <param name="WgpID">Die ID der Wargengruppe</param>
    ''' <param name="plName">Der Archivname der Preisliste</param>
    ''' <returns>True oder False</returns>
    Public Function createArtikelListe(ByVal WgpID As Long, ByVal plName As String) As Boolean
        Try
            ' Opens a local article list with the last argument True, then builds its schema with
            ' the CREATE TABLE statements below on its DataExtern connection.
            Dim objArtikelListe As New clsDataArtikelliste(WgpID, plName, typPreisliste.Local, True)
            With objArtikelListe
                ' The first five statements pass False as second argument and the last three pass
                ' True; the order matters only in that the settings rows below need the
                ' ArtikelSettings table to exist.
                .DataExtern.executeCommand("CREATE TABLE Artikel (AID counter primary key, WgpID long null, ProID long null, Bezeichnung memo with compression null, MWST double null, ME varchar(255) with compression null, EK double null, VK double null, keyP  varchar(50) with compression null, keyA short null, keyS short null, VKRW short null, keyZ short null, EAN  varchar(30) with compression null, DIN  varchar(50) with compression null, Dicke double null, Lieferant long null, ANr  varchar(255) with compression null, BestellNr  varchar(255) with compression null,Bemerkung memo with compression null, Datum date null, gelistet short null)", False)

                .DataExtern.executeCommand("CREATE TABLE Bilder (ID counter primary key, AID long null, Bild longbinary null, Bemerkung memo with compression null)", False)
                .DataExtern.executeCommand("CREATE TABLE ArtikelSettings (ID counter primary key, colname  varchar(255) with compression null, colcaption  varchar(255) with compression null, colinfo  varchar(255) with compression null, colhide short null, isbool short null, isbasic short null, inmask varchar(255) null)", False)
                .DataExtern.executeCommand("CREATE TABLE Wgp (WgpID counter primary key, Warengruppe  varchar(255) with compression null, Sort integer null, list short null, tp short null, Stand date null, btinfo longbinary null, Version long null, Revison  varchar(255) with compression null)", False)
                .DataExtern.executeCommand("CREATE TABLE Produkt (ProID counter primary key, Produkt  varchar(255) with compression null, Zusatztext  varchar(255) with compression null, Gruppe  varchar(255) with compression null, keyS long null)", False)

                .DataExtern.executeCommand("CREATE TABLE ZuAbschlag (ID counter primary key, Bezeichnung memo with compression null, Bemerkung memo with compression null, Betrag double null, keyz short null)", True)
                .DataExtern.executeCommand("CREATE TABLE ArtikelVKS (ID counter primary key, AID long null, B double null, H double null, K double null, PG integer null, Preis double null, Datum date null)", True)
                .DataExtern.executeCommand("CREATE TABLE ArtikelRWP (ID counter primary key, Preiseinheit varchar(255) with compression null, Bezeichnung varchar(255) with compression null, Netto double null)", True)

                'muss in der Datenbank eingetragen werden, die als Preisliste angebunden wird. Welche bleibt unverändert
                Dim _TableA As DataTable = .TableASettings
                ' Each call records one column definition (name, caption, hide mode, flags, hint);
                ' captions left empty, such as for "WgpID", fall back to whatever addDefinitionRow
                ' does with an empty caption.
                .addDefinitionRow("AID", "Nr", typHideCol.never, False)
                .addDefinitionRow("WgpID", "", typHideCol.always, False)
                .addDefinitionRow("ProID", "", typHideCol.always, False)
                .addDefinitionRow("Bezeichnung", "", typHideCol.never, False)
                .addDefinitionRow("ME", "", , False, , "Mengeneinheit")
                .addDefinitionRow("BestellNr", "Bestell Nr", , False)
                .addDefinitionRow("Lieferant", "", , False)
                .addDefinitionRow("EK", "Netto-EK", typHideCol.never, False)
                .addDefinitionRow("VK", "Netto-VK", typHideCol.never, False)
                .addDefinitionRow("EKB", "Brutto-EK", typHideCol.never, False)
                .addDefinitionRow("VKB", "Brutto-VK", typHideCol.never, False)
                .addDefinitionRow("BestellMin", "Min-Menge", , False, , "Mindest-Abnahmemenge für den Verkauf.")
                .addDefinitionRow("EAN", "", , False, , "Europäische Artikel Nummer")
                .addDefinitionRow("DIN", "", , False)
                .addDefinitionRow("Datum", "", typHideCol.never, False)
                .addDefinitionRow("keyP", "Preis", , False, , "Preisberechnungs-Schema: Stückpreis, Richtwerttabelle, Staffelpreise etc.")
                .addDefinitionRow("keyA", "Berechnung", , False, , "Typ Mengenberechnung")
                .addDefinitionRow("keyS", "Staffelpreis", typHideCol.never, False, , "Typ Preisstaffel: Menge, Aufmass etc.")
                .addDefinitionRow("Dicke", "", , False, False, , "-n,nnn.nn mm")
                .addDefinitionRow("gelistet", "", , True)
                .addDefinitionRow("VKRW", "Richtwert", typHideCol.always, False)
                .addDefinitionRow("keyZ", "Zeit", , True, , "Ist Arbeitszeit")
                .addDefinitionRow("MWST", "", , False)

            End With
            ' True only means no exception occurred; if a later step fails the method returns
            ' False, but tables already created remain in the new database.
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Kinds of price graduation; KombinationsArtikel is the only negative value, below ohne = 0
    ''' (no graduation).
    ''' </summary>
    Public Enum typStaffelPreis
        KombinationsArtikel = -1
        ohne = 0
        Menge = 1
        Aufmass = 2
        LangeSeite = 3
        PreisGruppeKunde = 4
    End Enum

    ''' <summary>
    ''' Grundsätzlich mit allen Daten
    ''' </summary>
    Public ReadOnly Property rwEigeneArtikel() As DataRow
        Get
            Try
                Dim _dv As DataView = viewWarengruppen()
                ' tp=0 marks the own-article list; with several such rows the first in Warengruppe
                ' sort order is returned, and Nothing when there is none.
                _dv.RowFilter = "tp=0" 'immer der erste Datensatz
                If _dv.Count > 0 Then
                    Return _dv(0).Row
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, Stg.Language.TranslateMessageBox("Eigene Artikel"))
                Return Nothing
            End Try

        End Get
    End Property

    ''' <summary>
    ''' Versicherung, ob eine Externe Preisliste im Client angezeigt werden sollen 
    ''' </summary>
    ''' <remarks>Die Anmeldung mit CFG_Globale.list=True</remarks>
    Public Sub setTypShowExtern(ByVal plName As String, ByVal WgpID As Long, ByVal TypPL As typPreisliste, ByVal val As Integer)
        Try
            Dim DP As clsDataArtikelliste
            ' If the list is already open, the setting is applied to the cached object so its
            ' state stays consistent with what was saved.
            If collectionPL.Count > 0 Then
                'prüfen, ob die Warengruppe schon geöffnet ist
                For i As Integer = 1 To collectionPL.Count
                    DP = collectionPL(i)
                    If DP.TypListe = TypPL And DP.WgpID = WgpID And DP.Warengruppe = plName Then
                        DP.setTypeShowExternPL(val)
                        Exit Sub
                    End If
                Next
            End If
            'bei Öffnung in einer Preisliste wird die Selektion automatisch gespeichert.
            Dim _v As New clsDataArtikelliste(WgpID, plName, typPreisliste.Extern, False)
            _v.setTypeShowExternPL(val)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Verfügbarkeit speichern")
        End Try

    End Sub
    ''' <summary>
    ''' Ändert bei lokalen Preislisten den Namen der Warengruppe
    ''' </summary>
    Public Sub renameLocalPricelist(ByVal WgpID As Long, ByVal NewName As String)
        Try
            Dim _dv As DataView = viewWarengruppen(True)
            ' tp=1 restricts renaming to local lists, so external or own-article rows with the
            ' same WgpID are never changed.
            _dv.RowFilter = "tp=1 and WgpID=" & WgpID.ToString
            If _dv.Count > 0 Then
                ' The name is not checked against checkPreislistenNameExists here; a caller
                ' wanting unique names has to check first.
                _dv.Item(0)("Warengruppe") = NewName
                ' Saving before the refresh is required because refreshPriceLists clears the local
                ' table and reloads it through loadPriceLists.
                speichern("Wgp")
                refreshPriceLists()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Prüft den Namn der neuen Pricielist bereits existiert, da die Warengruppe eindeutig sein muss.
    ''' </summary>
    ''' <param name="plName">Name der neuen Warengruppe</param>
    ''' <param name="raiseMSG">Falls False wird keine Fehlermeldung ausgelöst.</param>
    Public Function checkPreislistenNameExists(ByVal plName As String, Optional ByVal raiseMSG As Boolean = True) As Boolean
        Try
            ' Searches the merged table, so names of external lists count as taken too; single
            ' quotes are doubled for the filter, e.g. O'Neil becomes 'O''Neil'.
            Dim aRows() As DataRow = WgpGesamt.Select("Warengruppe='" & Replace(plName, "'", "''") & "'")
            If aRows.Length > 0 Then
                If raiseMSG Then Stg.sdsMessage("Eine Preisliste mit dieser Bezeichnung ist bereits vorhanden", MsgBoxStyle.Exclamation)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            'sicher ist sicher
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Prüft über die <b>ID</b> ob die Preisliste bereits existent ist. Wird benötigt, um herauszufinden ob die in der 
    ''' <see cref="clsDataArtikelliste.DataExternName"></see> gespeicherte Preisliste archiviert ist.
    ''' </summary>
    Public Function checkPreislistenExistsID(ByVal plID As Integer) As Boolean
        Try
            ' Compares with the positional id set in loadPriceLists, so the result refers to the
            ' row order of the last refresh.
            Dim aRows() As DataRow = WgpGesamt.Select("id=" & plID.ToString)
            Return aRows.Length > 0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return False
        End Try
    End Function
    ''' <param name="plName">Neue Bezeichnung der Warengruppe</param>
    ''' <param name="Stand">Datum wird nicht übernommen. Nur für die Abgleichung der Parameterfrage.</param>
    Public Function addLocalPreisliste(ByVal plName As String, ByVal Stand As Date) As Long
        Try
            Dim r As DataRow = DataSet1.Tables("Wgp").NewRow
            r("Warengruppe") = plName
            ' tp=1 marks a local list, which renameLocalPricelist requires, and list=0 keeps it
            ' visible in the read-only merged view.
            r("Sort") = 0
            r("list") = 0
            r("tp") = 1
            ' The passed date is stored in the row as "Stand".
            r("Stand") = Stand
            r("Version") = 0
            ' Stores the running application's product version as the row's revision text.
            r("Revision") = System.Windows.Forms.Application.ProductVersion.ToString
            DataSet1.Tables("Wgp").Rows.Add(r)
            speichern("Wgp")
            ' WgpID is read after saving so it holds the value assigned on save, and before the
            ' refresh, which clears the table holding this row.
            Dim lngID As Long = r("WgpID")
            refreshPriceLists()
            Return lngID
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Preisliste hinzufügen")
            ' 0 signals failure to the caller, both when the row could not be added and when
            ' saving failed.
            Return 0
        End Try
    End Function


#End Region

  
End Class
