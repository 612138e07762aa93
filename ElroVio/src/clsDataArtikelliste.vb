''' <summary>
''' Gives one price list's article data through a single DataSet, whether that data is held by the
''' central data operator or by an external list file opened through the Access operator. The
''' constructor picks the backend from the list type, points ds at that backend's DataSet1 and
''' preloads the product groups, the column settings and, for files, the Wgp header. Every later
''' load, save and command goes through the same TypListe switch to DataZentral or DataExtern. Most
''' tables are loaded on first access and kept, and the view properties wrap them in sorted
''' DataViews whose edit rights come from their flags. Each member catches its own exceptions,
''' passes the message to Stg.sdsMessage and returns Nothing, False, 0, DBNull or an empty string
''' instead of throwing.
''' </summary>
Public Class clsDataArtikelliste
    ''' <summary>
    ''' Created by the constructor only when the list type is not Zentral, so it stays Nothing for
    ''' central lists; members that call it directly without the TypListe check need an external
    ''' list.
    ''' </summary>
    Public DataExtern As clsAccessOperator
    ''' <summary>
    ''' Created by the constructor only for central lists, and otherwise left Nothing.
    ''' </summary>
    Public DataZentral As clsDataOperator
    Public WgpID As Long = 0
    ''' <summary>
    ''' Assigned in the constructor from the chosen operator's DataSet1; the loaders below fill
    ''' tables through the operator and then read them here by name, so both must refer to the same
    ''' DataSet.
    ''' </summary>
    Public ds As DataSet
    Public Warengruppe As String
    ''' <summary>
    ''' Decides which operator every call uses; the constructor overwrites this default with its
    ''' TypPL argument.
    ''' </summary>
    Public TypListe As typPreisliste = typPreisliste.Zentral
    ''' <summary>
    ''' When above 0, TableArtikel and the reloads in deleteProduktGruppe fetch only the articles of
    ''' this product group. Set it before the Artikel table is first loaded, because a later change
    ''' does not reload a table that already exists.
    ''' </summary>
    Public activeProID As Long = 0


#Region "Preisliste allgemein"
    Public ReadOnly Property VersionPreisliste() As Integer
        Get
            Try
                Dim iVersion As Integer = 0
                ' Only the first Wgp row is read, and an empty table or a null Version leaves 0.
                ' Wgp is loaded only by the constructor for an existing external file; otherwise
                ' ds.Tables("Wgp") is Nothing, the With block throws and the catch also yields 0.
                With ds.Tables("Wgp")
                    If .Rows.Count > 0 Then
                        If Not .Rows(0).IsNull("Version") Then iVersion = CInt(.Rows(0)("Version"))
                    End If
                End With
                Return iVersion
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preislistenversion")
                Return 0
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Sends a load to the active operator. An empty SQLString is passed on unchanged, so the
    ''' operator decides what to query; the central call always adds False as a third argument, as
    ''' the direct central loads elsewhere in this class do.
    ''' </summary>
    Private Sub loadDaten(ByVal TBLName As String, Optional ByVal SQLString As String = "")
        Try
            If TypListe = typPreisliste.Zentral Then
                DataZentral.loadDaten(TBLName, SQLString, False)
            Else
                DataExtern.loadDaten(TBLName, SQLString)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikelliste (Daten laden)")
        End Try
    End Sub

    ''' <summary>
    ''' Used by viewMengeneinheit to drop the rows of an earlier call before reloading, so results
    ''' from two calls are not mixed in one table.
    ''' </summary>
    Private Sub clearTableRows(ByVal TBLName As String)
        Try
            If TypListe = typPreisliste.Zentral Then
                DataZentral.clear_TableRows(TBLName)
            Else
                DataExtern.clear_TableRows(TBLName)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabelle leeren")
        End Try
    End Sub

    ''' <summary>
    ''' Writes pending ArtikelSettings changes; addDefinitionRow calls it right after adding a row.
    ''' Unlike the other save members it returns no result, so a failure shows only through the
    ''' catch.
    ''' </summary>
    Public Sub speichernSettings()
        Try
            If TypListe = typPreisliste.Zentral Then
                DataZentral.speichern("ArtikelSettings")
            Else
                DataExtern.speichern("ArtikelSettings", "")
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the operator's save result, or False after an exception. Every external save in this
    ''' class passes an empty string as the second argument.
    ''' </summary>
    Public Function speichernArtikel() As Boolean
        Try
            If TypListe = typPreisliste.Zentral Then
                Return DataZentral.speichern("Artikel")
            Else
                Return DataExtern.speichern("Artikel", "")
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikel speichern")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Both deleteProduktGruppe overloads call this after marking the group row deleted, so the
    ''' deletion reaches the backend at once.
    ''' </summary>
    Public Function speichernProduktgruppen() As Boolean
        Try
            If TypListe = typPreisliste.Zentral Then
                Return DataZentral.speichern("Produkt")
            Else
                Return DataExtern.speichern("Produkt", "")
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Produktgruppen speichern")
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Saves ArtikelVKS, which TablePreisStaffel keeps limited to the rows of one article, so only
    ''' that article's tiers can have pending changes.
    ''' </summary>
    Public Function speichernPreisStaffel() As Boolean
        Try
            If TypListe = typPreisliste.Zentral Then
                Return DataZentral.speichern("ArtikelVKS")
            Else
                Return DataExtern.speichern("ArtikelVKS", "")
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preisstaffel speichern")
            Return False
        End Try
    End Function

    Public Function speichernZuAbschlag() As Boolean
        Try
            If TypListe = typPreisliste.Zentral Then
                Return DataZentral.speichern("ZuAbschlag")
            Else
                Return DataExtern.speichern("ZuAbschlag", "")
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zu-Abschlag speichern")
            Return False
        End Try
    End Function
    Public Function speichernRichtwert() As Boolean
        Try
            If TypListe = typPreisliste.Zentral Then
                Return DataZentral.speichern("ArtikelRWP")
            Else
                Return DataExtern.speichern("ArtikelRWP", "")
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Richtwert speichern")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the statement directly on the backend, bypassing ds. Tables that are already loaded
    ''' keep their old rows until they are reloaded, which is why deleteProduktGruppe reloads
    ''' Artikel after its command.
    ''' </summary>
    Public Sub executeCommand(ByVal commnd As String, Optional ByVal closeCn As Boolean = True)
        Try
            If TypListe = typPreisliste.Zentral Then
                DataZentral.executeCommand(commnd, closeCn)
            Else
                DataExtern.executeCommand(commnd, closeCn)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikelliste")
        End Try
    End Sub

    ''' <summary>
    ''' Returns whatever the backend yields for the statement, or DBNull.Value after an exception.
    ''' Callers therefore test the result with IsNumeric (HatArtikelBilder) or convert it inside
    ''' their own Try (getRichtwertFromID).
    ''' </summary>
    Public Function getExecuteVal(ByVal commnd As String, Optional ByVal closeCn As Boolean = True) As Object
        Try
            If TypListe = typPreisliste.Zentral Then
                Return DataZentral.getExecuteVal(commnd, closeCn)
            Else
                Return DataExtern.getExecuteVal(commnd, closeCn)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikelliste")
            Return System.DBNull.Value
        End Try
    End Function
#End Region

#Region "Elmelia"
    ''' <summary>
    ''' Elmelia and Gothaer views share the viewKombinationsglas table, so changes made through one
    ''' view show in the other.
    ''' </summary>
    Public ReadOnly Property viewElmeliaKombinationsGlas(Optional ByVal Edit As Boolean = False, Optional ByVal Delete As Boolean = False) As DataView
        Get
            Try
                ' Loaded only once; after that the same table is reused by both views, whichever
                ' of them asked first.
                If Not ds.Tables.Contains("viewKombinationsglas") Then loadDaten("viewKombinationsglas")
                Dim dv As New DataView(ds.Tables("viewKombinationsglas"))
                With dv
                    .Sort = "Bezeichnung"
                    ' Edit grants both editing and adding rows, while deleting needs the separate
                    ' Delete flag.
                    .AllowDelete = Delete
                    .AllowEdit = Edit
                    .AllowNew = Edit
                End With
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Elmelia Kombinationsglas")
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property viewElmeliaZuAbschlag() As DataView
        Get
            Try
                With ds
                    ' If viewGothaerZuAbschlag ran first, ZuAbschlag was loaded ordered by
                    ' Bezeichnung; that loaded table is reused here as it is.
                    If Not .Tables.Contains("ZuAbschlag") Then loadDaten("ZuAbschlag")
                    If Not .Tables.Contains("ElmeliaZR") Then
                        loadDaten("ElmeliaZR")

                        ' The relation is created without constraints, so ZuAbschlag rows without
                        ' a matching TID do not make the add fail. It is added only when ElmeliaZR
                        ' is first loaded. viewGothaerZuAbschlag may have taken the name already,
                        ' and a DataSet holds each relation name only once.
                        .Relations.Add(If(.Relations.Contains("ZuAbschlag"), "ElmeliaZuAbschlag", "ZuAbschlag"), .Tables("ElmeliaZR").Columns("TID"), .Tables("ZuAbschlag").Columns("TID"), False)
                    End If
                End With
                ' Read-only view of the parent table; the ZuAbschlag rows that match a row's TID
                ' are reached through the relation added above.
                Dim dv As New DataView(ds.Tables("ElmeliaZR"))
                With dv
                    .Sort = "Typ"
                    .AllowDelete = False
                    .AllowEdit = False
                    .AllowNew = False
                End With
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preisliste Elmelia Zuschläge")
                Return Nothing
            End Try
        End Get
    End Property
#End Region

#Region "Gothaer"
    Public ReadOnly Property viewGothaerKombinationsGlas(Optional ByVal Edit As Boolean = False, Optional ByVal Delete As Boolean = False) As DataView
        Get
            Try
                ' Same table and same edit rules as viewElmeliaKombinationsGlas, so edits through
                ' either view land in one shared table.
                If Not ds.Tables.Contains("viewKombinationsglas") Then loadDaten("viewKombinationsglas")
                Dim dv As New DataView(ds.Tables("viewKombinationsglas"))
                With dv
                    .Sort = "Bezeichnung"
                    .AllowDelete = Delete
                    .AllowEdit = Edit
                    .AllowNew = Edit
                End With
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Gothaer Kombinationsglas")
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property viewGothaerWärmeschutzGlas() As DataView
        Get
            Try
                ' IsoTyp is loaded on first use and only ever offered as a read-only list sorted
                ' by Bezeichnung.
                If Not ds.Tables.Contains("IsoTyp") Then loadDaten("IsoTyp")

                Dim dv As New DataView(ds.Tables("IsoTyp"))
                With dv
                    .Sort = "Bezeichnung"
                    .AllowDelete = False
                    .AllowEdit = False
                    .AllowNew = False
                End With
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Gothaer Wärmeschutzglas-Typen")
                Return Nothing
            End Try
        End Get
    End Property

    Public ReadOnly Property viewGothaerZuAbschlag() As DataView
        Get
            Try
                With ds
                    ' Unlike the Elmelia view, this load requests ZuAbschlag ordered by
                    ' Bezeichnung, but only when no earlier access has loaded the table yet.
                    If Not .Tables.Contains("ZuAbschlag") Then loadDaten("ZuAbschlag", "select * from ZuAbschlag order by Bezeichnung")
                    If Not .Tables.Contains("GothZR") Then
                        loadDaten("GothZR")

                        ' Same relation name as in viewElmeliaZuAbschlag unless that name is already
                        ' taken, and it is added only on the first load of GothZR.
                        .Relations.Add(If(.Relations.Contains("ZuAbschlag"), "GothZuAbschlag", "ZuAbschlag"), .Tables("GothZR").Columns("TID"), .Tables("ZuAbschlag").Columns("TID"), False)
                    End If
                End With
                ' Read-only view of GothZR; its ZuAbschlag rows hang off the TID relation created
                ' on the first load.
                Dim dv As New DataView(ds.Tables("GothZR"))
                With dv
                    .Sort = "Bezeichnung"
                    .AllowDelete = False
                    .AllowEdit = False
                    .AllowNew = False
                End With
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preisliste Gothaer Zuschläge")
                Return Nothing
            End Try
        End Get
    End Property
#End Region

#Region "Preisliste Extern"

#Region "gemeinsam"
    Public ReadOnly Property viewGlasModelle(Optional ByVal Edit As Boolean = False, Optional ByVal Delete As Boolean = False) As DataView
        Get
            Try
                ' Loaded once and shared by every caller; Edit also allows new rows, while Delete
                ' is a separate flag.
                If Not ds.Tables.Contains("Modelle") Then loadDaten("Modelle")

                Dim dv As New DataView(ds.Tables("Modelle"))
                With dv
                    .Sort = "Bezeichnung"
                    .AllowDelete = Delete
                    .AllowEdit = Edit
                    .AllowNew = Edit
                End With
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Elmelia Modelle")
                Return Nothing
            End Try
        End Get
    End Property


#End Region

    Public Sub New(ByVal Preisliste As Long, ByVal PreislistenName As String, ByVal TypPL As typPreisliste, Optional ByVal create As Boolean = False)
        Try

            ' The type is stored first because loadDaten, called below, reads TypListe to choose
            ' the operator.
            TypListe = TypPL
            WgpID = Preisliste
            Warengruppe = PreislistenName

            If TypPL = typPreisliste.Zentral Then
                DataZentral = New clsDataOperator
                ds = DataZentral.DataSet1
                ' The central backend loads product groups with the shared SQL string and then the
                ' column settings; Wgp is not loaded on this path.
                loadDaten("Produkt", SQLEngine.SQLStrings.ProduktGruppen)
                loadDaten("ArtikelSettings")
            Else
                DataExtern = New clsAccessOperator()
                ' Extern lists use the .xart extension and every other non-central type uses .art,
                ' both in the shared client directory under the list name; for example the name
                ' "Fenster" gives DirectoryShared & "\Fenster.xart" for an Extern list.
                If TypPL = typPreisliste.Extern Then
                    DataExtern.DatabasePath = CFG.Client.DirectoryShared & "\" & PreislistenName & ".xart"
                Else
                    DataExtern.DatabasePath = CFG.Client.DirectoryShared & "\" & PreislistenName & ".art"
                End If

                ' ds is set before the file check, so even a missing file leaves the view
                ' properties working on an empty DataSet instead of Nothing.
                ds = DataExtern.DataSet1

                Dim fi As New IO.FileInfo(DataExtern.DatabasePath)
                If fi.Exists Then
                    ' With create set, nothing is loaded, so the tables appear later only through
                    ' the lazy properties or through the caller.
                    If Not create Then
                        loadDaten("Produkt", SQLEngine.SQLStrings.ProduktGruppen)

                        loadDaten("Wgp")
                        loadDaten("ArtikelSettings")

                        ' The update object is only constructed, with the external operator; any
                        ' work it does happens in its constructor, before the list is used.
                        Dim pl As New ElroVio.DataBaseUpdate.clsPriceListUpdate(DataExtern)
                    End If
                Else
                    ' The list name is shown as the message text, and no table is loaded for a
                    ' missing file.
                    Stg.sdsMessage(PreislistenName, MsgBoxStyle.Exclamation, "Preisliste nicht gefunden:")
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region


#Region "Artikel und Produktgruppen"
    Public ReadOnly Property TableArtikel() As DataTable
        Get
            Try

                ' The table is loaded and extended only on the first access; later calls return
                ' the cached table even if activeProID has changed since.
                If Not ds.Tables.Contains("Artikel") Then

                    If activeProID > 0 Then
                        loadDaten("Artikel", "select * from Artikel where ProID=" & activeProID.ToString)
                    Else
                        loadDaten("Artikel")
                    End If

                    With ds.Tables("Artikel")
                        ' EKB and VKB are computed columns that derive gross from net: with EK 10
                        ' and MWSt 19, EKB = 10 * ((100 + 19) / 100) = 11.9. The Nothing checks
                        ' stop a second add if the table already carries the columns.
                        If .Columns("EKB") Is Nothing Then
                            Dim col As New DataColumn("EKB", System.Type.GetType("System.Double"))
                            col.Expression = "EK * ((100 + MWSt)/100)"
                            .Columns.Add(col)
                        End If

                        If .Columns("VKB") Is Nothing Then
                            Dim col As New DataColumn("VKB", System.Type.GetType("System.Double"))
                            col.Expression = "VK * ((100 + MWSt)/100)"
                            .Columns.Add(col)
                        End If
                    End With
                End If

                Return ds.Tables("Artikel")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property

    Public ReadOnly Property TableASettings() As DataTable
        Get
            Try

                If Not ds.Tables.Contains("ArtikelSettings") Then loadDaten("ArtikelSettings")
                With ds.Tables("ArtikelSettings")
                    ' colhead shows colcaption when it has text and falls back to colname, the
                    ' same rule getColCaptionFromRow applies row by row.
                    If Not .Columns.Contains("colhead") Then
                        .Columns.Add("colhead", GetType(String), "iif(len(colcaption)>0,colcaption,colname)")
                    End If
                End With

                Return ds.Tables("ArtikelSettings")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property

    Public ReadOnly Property TablePreisStaffel(ByVal AID As Long) As DataTable
        Get
            Try
                ' The rows are cleared and then reloaded for this AID only, so the table always
                ' holds a single article's price tiers, namely those of the last AID asked for.
                If TypListe = typPreisliste.Zentral Then
                    With DataZentral
                        .clear_TableRows("ArtikelVKS")
                        .loadDaten("ArtikelVKS", "select * from ArtikelVKS where AID=" & AID.ToString, False)
                    End With
                Else
                    With DataExtern
                        .clear_TableRows("ArtikelVKS")
                        .loadDaten("ArtikelVKS", "select * from ArtikelVKS where AID=" & AID.ToString)
                    End With
                End If
                With ds.Tables("ArtikelVKS")
                    ' VKB is added as a plain Double column with no expression, so it holds
                    ' whatever values callers write into it.
                    If Not .Columns.Contains("VKB") Then .Columns.Add("VKB", GetType(System.Double))
                End With

                Return ds.Tables("ArtikelVKS")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    Public Function getStaffelPG(ByVal PG As Integer, ByVal ArtikelID As Long) As Double
        Try
            ' Picks the tier price for quantity PG: rows with PG at or below the requested value
            ' are sorted descending and the first row wins. For tiers 1, 5 and 10, PG 7 yields
            ' rows 5 and 1, so the price of tier 5 is returned.
            If TypListe = typPreisliste.Zentral Then
                With DataZentral
                    ' The PG table is removed first so that rows and schema from an earlier call
                    ' cannot stay behind.
                    If .DataSet1.Tables.Contains("PG") Then .DataSet1.Tables.Remove("PG")
                    .loadDaten("PG", "select PG, Preis from ArtikelVKS where AID=" & ArtikelID.ToString & " and PG<=" & PG.ToString & " order by PG desc", False)
                End With
                With DataZentral.DataSet1.Tables("PG")
                    If .Rows.Count > 0 Then Return CDbl(.Rows(0)("Preis"))
                End With
            Else
                With DataExtern
                    If .DataSet1.Tables.Contains("PG") Then .DataSet1.Tables.Remove("PG")
                    .loadDaten("PG", "select PG, Preis from ArtikelVKS where AID=" & ArtikelID.ToString & " and PG<=" & PG.ToString & " order by PG desc")
                End With
                With DataExtern.DataSet1.Tables("PG")
                    If .Rows.Count > 0 Then Return CDbl(.Rows(0)("Preis"))
                End With
            End If
            ' Reached when no tier is at or below PG, for example PG 0 against tiers starting at
            ' 1.
            Return 0.0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Staffelpreis ermitteln (PG)")
            Return 0.0
        End Try
    End Function

    Public ReadOnly Property TableProduktGruppe() As DataTable
        Get
            Try
                ' Not loaded on demand: it returns the Produkt table from the constructor, or
                ' Nothing when the constructor loaded nothing (create set or file missing).
                Return ds.Tables("Produkt")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property

    Public ReadOnly Property TableZuAbschlag() As DataTable
        Get
            Try
                ' Loaded once with no SQL unless one of the Zu/Abschlag views loaded it earlier.
                If Not ds.Tables.Contains("ZuAbschlag") Then loadDaten("ZuAbschlag")
                Return ds.Tables("ZuAbschlag")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Tabelle Richtwerte abrufen
    ''' </summary>
    Public ReadOnly Property TableRichtwerte() As DataTable
        Get
            Try
                ' Loaded on first access and then cached for viewRichtwerte and the save member.
                If Not ds.Tables.Contains("ArtikelRWP") Then loadDaten("ArtikelRWP")
                Return ds.Tables("ArtikelRWP")
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Richtwert-Tabelle")
                Return Nothing
            End Try
        End Get
    End Property

    Public ReadOnly Property viewArtikel(Optional ByVal ProID As Long = 0, Optional ByVal Edit As Boolean = False, Optional ByVal Delete As Boolean = False) As DataView
        Get
            Try
                ' Goes through TableArtikel, so the first call triggers the load and the computed
                ' columns, and the rows are limited by activeProID as loaded.
                Dim dv As New DataView(TableArtikel)
                With dv
                    If ProID > 0 Then
                        ' ProID 0 or less applies no filter and shows every loaded article.
                        .RowFilter = "ProID=" & ProID.ToString
                    End If
                    .Sort = "Bezeichnung"
                    .AllowDelete = Delete
                    .AllowEdit = Edit
                    .AllowNew = Edit
                End With
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property viewProduktgruppenAll(Optional ByVal Edit As Boolean = False) As DataView
        Get
            Try
                ' No row filter, unlike viewProduktgruppen, and the single Edit flag also grants
                ' adding and deleting; refreshAnzahlPgpArtikel needs this to write countA.
                Dim dv As New DataView(ds.Tables("Produkt"))
                With dv
                    .AllowNew = Edit
                    .AllowEdit = Edit
                    .AllowDelete = Edit
                    .Sort = "Produkt"
                End With
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Produktgruppen")
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property viewProduktgruppen(Optional ByVal edit As Boolean = False) As DataView
        Get
            Try
                Dim dv As New DataView(ds.Tables("Produkt"))
                With dv
                    .AllowNew = edit
                    .AllowEdit = edit
                    .AllowDelete = edit
                    .Sort = "Produkt"
                    ' Hides groups whose keyS is negative; the deleteProduktGruppe overloads
                    ' search through this view, so such groups cannot be deleted there.
                    .RowFilter = "keyS>=0"
                End With
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Produktgruppen")
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Selects the row filter used by viewColSettings; all applies none.
    ''' </summary>
    Public Enum colSettingsGroup
        all = 0
        showOptional = 1
        isNotBasic = 2
    End Enum
    Public ReadOnly Property viewColSettings(ByVal filter As colSettingsGroup) As DataView
        Get
            Try
                Dim dv As New DataView(TableASettings)
                ' showOptional keeps rows with colhide 2, which columnParameter reads as hidden
                ' but available; isNotBasic keeps rows with isbasic 0.
                If filter = colSettingsGroup.showOptional Then
                    dv.RowFilter = "colhide=2"
                ElseIf filter = colSettingsGroup.isNotBasic Then
                    dv.RowFilter = "isbasic=0"
                End If
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property viewPreisstaffel(ByVal AID As Long, Optional ByVal edit As Boolean = False) As DataView
        Get
            Try
                Dim dv As New DataView(TablePreisStaffel(AID))
                With dv
                    .AllowDelete = edit
                    .AllowEdit = edit
                    .AllowNew = edit
                    ' Sorts tiers by B, then H, then PG, then K over the one-article table that
                    ' TablePreisStaffel just reloaded.
                    .Sort = "B,H,PG,K"
                End With
                Return dv
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preisstaffel")
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property viewZuAbschlag(Optional ByVal Edit As Boolean = False) As DataView
        Get
            Try
                ' Wraps the cached ZuAbschlag table, so it shows the row order of whichever load
                ' happened first, resorted by Bezeichnung.
                Dim dv As New DataView(TableZuAbschlag)
                With dv
                    .AllowNew = Edit
                    .AllowEdit = Edit
                    .AllowDelete = Edit
                    .Sort = "Bezeichnung"
                End With
                Return dv

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zu-Abschlagsliste")
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property viewRichtwerte(Optional ByVal Edit As Boolean = False) As DataView
        Get
            Try
                ' Wraps the cached ArtikelRWP table; the single Edit flag controls adding, editing
                ' and deleting together.
                Dim dv As New DataView(TableRichtwerte)
                With dv
                    .AllowNew = Edit
                    .AllowEdit = Edit
                    .AllowDelete = Edit
                    .Sort = "Preiseinheit"
                End With
                Return dv

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Richtwerte")
                Return Nothing
            End Try
        End Get
    End Property

    Public ReadOnly Property viewRichtwertArtikelInfo(ByVal idRW As Long) As DataView
        Get
            Try
                With ds
                    ' Old rows are cleared so the view lists only articles whose VKRW points to
                    ' idRW; the result holds only AID, ProID and Bezeichnung.
                    If .Tables.Contains("InfoRW") Then .Tables("InfoRW").Clear()
                    loadDaten("InfoRW", "select AID, ProID, Bezeichnung from Artikel where VKRW=" & idRW.ToString)
                    Dim view As New DataView(.Tables("InfoRW"))
                    view.Sort = "Bezeichnung"
                    view.AllowDelete = False
                    view.AllowNew = False
                    view.AllowEdit = False
                    Return view
                End With
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Info Richtwert-Artikel")
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property viewMengeneinheit() As DataView
        Get
            Try
                ' Rebuilt on every access from the distinct ME values in Artikel, so units entered
                ' since the last call appear.
                clearTableRows("stmME")
                loadDaten("stmME", "select distinct ME from Artikel")
                Dim view As New DataView(ds.Tables("stmME"))
                view.Sort = "ME"
                Return view
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabelle Mengneienheiten")
                Return Nothing
            End Try
        End Get
    End Property

    Public Function getRichtwertFromID(ByVal ID As Long) As Double
        Try
            ' A missing or null Netto cannot be converted by CDbl, so the exception lands in the
            ' catch and 0.0 is returned.
            Return CDbl(getExecuteVal("select Netto from ArtikelRWP where ID=" & ID.ToString))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Richtwert")
            Return 0.0
        End Try
    End Function

    ''' <summary>
    ''' Display parameters for one article column, filled by columnParameter from an ArtikelSettings
    ''' row.
    ''' </summary>
    Public Structure colParameterArtikel
        Public Caption As String
        Public Hide As Boolean
        Public Info As String
        Public isBool As Boolean
        Public isNotAvailable As Boolean
    End Structure
    Public ReadOnly Property columnParameter(ByVal key As String) As colParameterArtikel
        Get
            Try
                ' Takes the first settings row with a matching colname; any other duplicates are
                ' ignored.
                Dim rws As DataRow() = TableASettings.Select("colname='" & key & "'")
                Dim prAS As New colParameterArtikel
                If rws.Length > 0 Then
                    prAS.Caption = getColCaptionFromRow(rws(0))
                    ' colhide is read as a code: 0 shows the column, any other value hides it, and
                    ' only 1 also marks it as not available, so 2 means hidden but available.
                    prAS.Hide = rws(0)("colhide") <> 0
                    prAS.isNotAvailable = rws(0)("colhide") = 1
                    prAS.Info = rws(0)("colinfo").ToString
                    prAS.isBool = rws(0)("isbool") <> 0
                Else
                    ' A key with no settings row counts as hidden and not available, with empty
                    ' caption and info.
                    prAS.Caption = ""
                    prAS.Hide = True
                    prAS.Info = ""
                    prAS.isBool = False
                    prAS.isNotAvailable = True
                End If
                Return prAS
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Spalteneinstellungen (Artikel)")
                ' Returning Nothing from a Structure property yields its default value, so after
                ' an error Hide and isNotAvailable are False.
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Returns every colname in the order of the settings rows, or an empty collection when there
    ''' are none.
    ''' </summary>
    Public Function GetColumnKeys() As Collections.ObjectModel.Collection(Of String)
        Try
            Dim coll As New Collections.ObjectModel.Collection(Of String)
            With TableASettings
                If .Rows.Count > 0 Then
                    For i As Integer = 0 To .Rows.Count - 1
                        coll.Add(CStr(.Rows(i)("colname")))
                    Next
                End If
            End With
            Return coll
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function
    Public ReadOnly Property DBPathExtern() As String
        Get
            Try
                ' A central list has no file, so the path is empty for it.
                If TypListe = typPreisliste.Zentral Then
                    Return ""
                Else
                    Return DataExtern.DatabasePath
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preislisten-Datei")
                Return ""
            End Try
        End Get
    End Property
    Public ReadOnly Property ArtikelHatPreisStaffel() As Boolean
        Get
            Try
                ' Reflects only the article that TablePreisStaffel loaded last, and is False if
                ' the tier table was never loaded.
                If ds.Tables.Contains("ArtikelVKS") Then Return ds.Tables("ArtikelVKS").Rows.Count > 0
                Return False
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    Public Function getArtikelRow(ByVal ID As Long, Optional ByVal edit As Boolean = False) As DataRow
        Try
            ' Builds the view without a ProID filter and then swaps in an AID filter, so the
            ' search covers every loaded article, which is still limited by activeProID.
            Dim dv As DataView = viewArtikel(0, edit, edit)
            dv.RowFilter = "AID=" & ID.ToString
            ' With edit set, the view also allows deletes, but the row is returned as a plain
            ' DataRow and the view is dropped.
            If dv.Count > 0 Then Return dv.Item(0).Row
            Return Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikelzeile")
            Return Nothing
        End Try
    End Function

    Public Function getArtikelRow() As DataRow
        Try
            ' The new row is added to the table at once, so it counts as Added and the next
            ' speichernArtikel inserts it unless the caller removes it.
            Dim rw As DataRow = TableArtikel.NewRow
            TableArtikel.Rows.Add(rw)
            Return rw
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikelzeile")
            Return Nothing
        End Try
    End Function
#End Region

#Region "Bilder"
    Public ReadOnly Property HatArtikelBilder() As Boolean
        Get
            Try
                ' The largest image ID is used as the test: an empty Bilder table gives no numeric
                ' value, and only an ID above 0 counts as having images.
                Dim cnt As Object = getExecuteVal("select max(ID) from Bilder")
                If IsNumeric(cnt) Then Return cnt > 0
                Return False
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikelliste (Bilder)")
                Return False
            End Try
        End Get
    End Property
    Public Function getArtikelImage(ByVal AID As Long) As Byte()
        Try
            Dim bt As Byte() = Nothing
            ' Loads the image rows of this article, takes the first row's Bild when it is not
            ' null, and clears the table again, so Bilder holds no rows between calls.
            If TypListe = typPreisliste.Zentral Then
                With DataZentral
                    .loadDaten("Bilder", "select * from Bilder where AID=" & AID.ToString, False)
                    If .DataSet1.Tables("Bilder").Rows.Count > 0 Then
                        If Not .DataSet1.Tables("Bilder").Rows(0).IsNull("Bild") Then bt = CType(.DataSet1.Tables("Bilder").Rows(0)("Bild"), Byte())
                    End If
                    .clear_TableRows("Bilder")
                End With
            Else
                With DataExtern
                    .loadDaten("Bilder", "select * from Bilder where AID=" & AID.ToString)
                    If .DataSet1.Tables("Bilder").Rows.Count > 0 Then
                        If Not .DataSet1.Tables("Bilder").Rows(0).IsNull("Bild") Then bt = CType(.DataSet1.Tables("Bilder").Rows(0)("Bild"), Byte())
                    End If
                    .clear_TableRows("Bilder")
                End With
            End If
            Return bt
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function
    Public Function setArtikelImage(ByVal AID As Long, ByVal bt() As Byte) As Boolean
        Try
            ' Updates the article's first image row, or creates one with its AID set, then saves
            ' and clears the rows; the result is the save result.
            Dim rw As DataRow = Nothing
            Dim sp As Boolean = False
            If TypListe = typPreisliste.Zentral Then
                With DataZentral
                    .loadDaten("Bilder", "select * from Bilder where AID=" & AID.ToString, False)
                    If .DataSet1.Tables("Bilder").Rows.Count > 0 Then
                        rw = .DataSet1.Tables("Bilder").Rows(0)
                    Else
                        rw = .DataSet1.Tables("Bilder").NewRow
                        rw("AID") = AID
                        .DataSet1.Tables("Bilder").Rows.Add(rw)
                    End If
                    rw("Bild") = bt
                    sp = .speichern("Bilder")
                    .clear_TableRows("Bilder")
                End With
            Else
                With DataExtern
                    .loadDaten("Bilder", "select * from Bilder where AID=" & AID.ToString)
                    If .DataSet1.Tables("Bilder").Rows.Count > 0 Then
                        rw = .DataSet1.Tables("Bilder").Rows(0)
                    Else
                        rw = .DataSet1.Tables("Bilder").NewRow
                        rw("AID") = AID
                        .DataSet1.Tables("Bilder").Rows.Add(rw)
                    End If
                    rw("Bild") = bt
                    sp = .speichern("Bilder", "")
                    .clear_TableRows("Bilder")
                End With
            End If
            Return sp
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function
    Public Sub deleteArtikelImage(ByVal AID As Long)
        Try
            If TypListe = typPreisliste.Zentral Then
                ' Deletes the rows in the backend directly; any Bilder rows in ds are untouched,
                ' which fits because the image members keep that table empty.
                DataZentral.executeCommand("delete from Bilder where AID=" & AID.ToString, True)
            Else
                DataExtern.executeCommand("delete from Bilder where AID=" & AID.ToString, True)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

    Public Sub deletePreisStaffel(ByVal AID As Long)
        Try
            If TypListe = typPreisliste.Zentral Then
                ' Removes every tier of the article in the backend; an ArtikelVKS table already
                ' loaded keeps its rows until TablePreisStaffel reloads it.
                DataZentral.executeCommand("delete from ArtikelVKS where AID=" & AID.ToString, True)
            Else
                DataExtern.executeCommand("delete from ArtikelVKS where AID=" & AID.ToString, True)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub deleteProduktGruppe(ByVal ProID As Long)
        Try
            With viewProduktgruppen()
                ' viewProduktgruppen is created without edit rights, so delete is enabled here
                ' before the row is deleted through the view.
                .AllowDelete = True
                .RowFilter = "ProID=" & ProID.ToString
                If .Count > 0 Then

                    ' countA is the cached article count of the group row; when it is above 0, the
                    ' group's articles are deleted in the backend before the group itself.
                    If Fkts.get_DataRow_Long(.Item(0).Row, "countA") > 0 Then
                        executeCommand("delete from Artikel where ProID=" & ProID.ToString)
                        ' The loaded Artikel table is cleared and refetched with the same
                        ' activeProID rule as TableArtikel, so it no longer shows the deleted
                        ' articles; it is left alone if it was never loaded.
                        If ds.Tables.Contains("Artikel") Then
                            ds.Tables("Artikel").Clear()
                            If activeProID > 0 Then
                                loadDaten("Artikel", "select * from Artikel where ProID=" & activeProID.ToString)
                            Else
                                loadDaten("Artikel")
                            End If
                        End If
                    End If

                    ' The group row is marked deleted and saved at once; with no matching row,
                    ' nothing happens.
                    .Item(0).Delete()
                    speichernProduktgruppen()
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Public Sub deleteProduktGruppe(ByVal ProID As Long, ByVal replaceID As Long)
        Try
            With viewProduktgruppen()
                .AllowDelete = True
                .RowFilter = "ProID=" & ProID.ToString
                If .Count > 0 Then

                    If Fkts.get_DataRow_Long(.Item(0).Row, "countA") > 0 Then
                        ' Same flow as the first overload, except that the group's articles are
                        ' moved to replaceID through an update of the ProID column instead of
                        ' being deleted.
                        executeCommand(SQLEngine.SQLStrings.updateTableVal("Artikel", "ProID", replaceID.ToString, " ProID=" & ProID.ToString))
                        If ds.Tables.Contains("Artikel") Then
                            ds.Tables("Artikel").Clear()
                            If activeProID > 0 Then
                                loadDaten("Artikel", "select * from Artikel where ProID=" & activeProID.ToString)
                            Else
                                loadDaten("Artikel")
                            End If
                        End If
                    End If

                    .Item(0).Delete()
                    speichernProduktgruppen()
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub



    Public Sub addDefinitionRow(ByVal colname As String, ByVal colcaption As String, Optional ByVal hidden As typHideCol = typHideCol.manual, Optional ByVal isbool As Boolean = False, Optional ByVal isbasic As Boolean = False, Optional ByVal colinfo As String = "", Optional ByVal inmask As String = "")
        Try
            ' The new settings row is filled and saved immediately; the hidden enum value is
            ' stored in colhide, which columnParameter reads as 0, 1 or other codes.
            Dim rw As DataRow = TableASettings.NewRow
            rw("colname") = colname
            rw("colcaption") = colcaption
            rw("colhide") = hidden
            rw("isbool") = isbool
            rw("isbasic") = isbasic
            rw("colinfo") = colinfo
            rw("inmask") = inmask
            TableASettings.Rows.Add(rw)
            speichernSettings()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub setTypeShowExternPL(ByVal val As Integer)
        Try
            ' Writes into the first Wgp row and saves through DataExtern directly, so it expects
            ' an external list whose Wgp table the constructor loaded.
            ds.Tables("Wgp").Rows(0)("list") = val
            DataExtern.speichern("Wgp", "")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Externe Liste: Verfügbarkeit speichern")
        End Try
    End Sub

    Public Function getColCaptionFromRow(ByVal rw As DataRow) As String
        Try
            ' A null caption also reads as an empty string through ToString, so it falls back to
            ' colname, as the colhead column does.
            If rw("colcaption").ToString = "" Then
                Return rw("colname").ToString
            Else
                Return rw("colcaption").ToString
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return "-Fehler-"
        End Try
    End Function

    Public Sub refreshAnzahlPgpArtikel(ByVal id As Long)
        Try
            ' The edit flag is needed because writing through a DataRowView of a view that does
            ' not allow editing throws.
            Dim dv As DataView = viewProduktgruppenAll(True)
            dv.RowFilter = "ProID=" & id.ToString
            If dv.Count > 0 Then
                Dim tbl As DataTable = TableArtikel
                ' Counts only articles in the loaded Artikel table, so with activeProID set to
                ' another group the count is 0; the new count stays in ds until
                ' speichernProduktgruppen is called.
                dv.Item(0)("countA") = tbl.Compute("count(AID)", "ProID=" & id.ToString)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
