' Manages the table that maps each printable document type to a print template: one row per
' document, holding its id, caption, program module, a structure code and the assigned template
' id. The parameterless constructor seeds the default rows, and the byte constructor restores a
' table previously produced by ParameterValue. The lookup functions query the table by id with
' DataTable.Select and return 0 or Nothing when nothing is found. getParameterSource wraps the
' table in a DataSet, together with a module table and a relation, for bound selection lists.
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports ElroVio.priveVio
Imports ElroVio.sdsDeclarations


Namespace sdsConfiguration
    Public Class ParameterDruckVorlagen
#Region "Property Procedures"
        ''' <summary>
        ''' Has the columns id, Ausdruck, Modul, TypCopy and Vorlage. Vorlage holds the template id
        ''' read by the lookups and is DBNull in the seeded rows.
        ''' </summary>
        Public Table As DataTable
        ''' <summary>
        ''' Built by getParameterSource on its first call and reused afterwards.
        ''' </summary>
        Public DS As DataSet = Nothing

        ''' <summary>
        ''' Member values are stored in the id column and persisted with the table.
        ''' getRechnungVorlageID also hard-codes several of them (1, 11, 13, 14, 15, 16), so
        ''' renumbering members would break both saved tables and that mapping.
        ''' </summary>
        Public Enum TypDruckDokument
            Brief = 0
            Angebot = 2
            Auftrag = 3
            Rechnung = 1
            Anzahlungsrechnung = 14
            Abschlagsrechnung = 11
            AbschlagsrechnungARF = 15
            Teilrechnung = 16
            SchlussrechnungARF = 13
            Storno = 4
            Lieferschein = 5
            OPListe = 17
            Kassenjournal = 6
            KasseEinzahlungsbeleg = 9
            KasseAuszahlungsbeleg = 20
            Mahnung = 7
            Zahlungseingang = 8
            ZahlungsverkehrAndere = 10
            Bildschirmliste = 12
            Druckmanager = 99
            Blanko = 100
            ohne = 101
        End Enum
        ''' <summary>
        ''' Values go into the Modul column and become the ids of the Programmmodul table. Because
        ''' this enum is private, the public addTemplateRow has to take a plain Integer instead.
        ''' </summary>
        Private Enum typDruckModul
            Fakturabelege = 0
            Kasse = 1
            Zahlungsverkehr = 2
            Schriftverkehr = 3
            Listen = 4
        End Enum
#End Region

#Region "Initialization"
        Public Sub New()
            Try
                Table = New DataTable("Vorlagen")
                With Table.Columns
                    .Add("id", GetType(Int32))
                    .Add("Ausdruck")
                    .Add("Modul", GetType(Int32))
                    .Add("TypCopy", GetType(Int32))
                    .Add("Vorlage", GetType(Int64))
                End With
                ' Rows.Add fills columns by position, so each Struktur value lands in TypCopy and
                ' Vorlage is left null. The order of these calls only sets row order, because the
                ' lookups select by id.
                addTableRow(TypDruckDokument.Angebot, DruckVorlagenStruktur.Faktura, typDruckModul.Fakturabelege)
                addTableRow(TypDruckDokument.Auftrag, DruckVorlagenStruktur.Faktura, typDruckModul.Fakturabelege)
                addTableRow(TypDruckDokument.Rechnung, DruckVorlagenStruktur.Faktura, typDruckModul.Fakturabelege)
                addTableRow(TypDruckDokument.Anzahlungsrechnung, DruckVorlagenStruktur.Faktura, typDruckModul.Fakturabelege)
                addTableRow(TypDruckDokument.Abschlagsrechnung, DruckVorlagenStruktur.Faktura, typDruckModul.Fakturabelege)
                addTableRow(TypDruckDokument.Teilrechnung, DruckVorlagenStruktur.Faktura, typDruckModul.Fakturabelege)
                addTableRow(TypDruckDokument.AbschlagsrechnungARF, DruckVorlagenStruktur.Faktura, "Abschlagsrechnung Projektfortschreibung", typDruckModul.Fakturabelege)
                addTableRow(TypDruckDokument.SchlussrechnungARF, DruckVorlagenStruktur.Faktura, "Schlussrechnung Projektfortschreibung", typDruckModul.Fakturabelege)
                addTableRow(TypDruckDokument.Lieferschein, DruckVorlagenStruktur.Faktura, typDruckModul.Fakturabelege)
                addTableRow(TypDruckDokument.OPListe, DruckVorlagenStruktur.OPListe, typDruckModul.Listen)
                addTableRow(TypDruckDokument.Bildschirmliste, DruckVorlagenStruktur.Allgemein, "Bildschirmliste", typDruckModul.Listen)
                addTableRow(TypDruckDokument.Kassenjournal, DruckVorlagenStruktur.KassenJournal, typDruckModul.Kasse)
                addTableRow(TypDruckDokument.KasseEinzahlungsbeleg, DruckVorlagenStruktur.KassenBeleg, "Einzahlungsbeleg Kasse", typDruckModul.Kasse)
                addTableRow(TypDruckDokument.KasseAuszahlungsbeleg, DruckVorlagenStruktur.KassenBeleg, "Auszahlungsbeleg Kasse", typDruckModul.Kasse)

                addTableRow(TypDruckDokument.Mahnung, DruckVorlagenStruktur.Mahnung, typDruckModul.Zahlungsverkehr)
                addTableRow(TypDruckDokument.Zahlungseingang, DruckVorlagenStruktur.Zahlungsgverkehr, "Zahlungseingang auf Rechnung", typDruckModul.Zahlungsverkehr)
                addTableRow(TypDruckDokument.Brief, DruckVorlagenStruktur.Brief, "Standardbrief", typDruckModul.Schriftverkehr)
                addTableRow(TypDruckDokument.Blanko, DruckVorlagenStruktur.Allgemein, "Blanko-Vorlage", typDruckModul.Schriftverkehr)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
        ''' <summary>
        ''' The table comes only from the bytes and no default rows are added, so ids absent from
        ''' the saved data stay absent. On failure, Table remains Nothing.
        ''' </summary>
        Public Sub New(ByVal ParameterData() As Byte)
            Try
                Dim BinaryHandler As New sdsHandler.BinaryHandler
                Table = CType(BinaryHandler.BinaryObjectFromByte(ParameterData), DataTable)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
        Private Sub addTableRow(ByVal indexVorlage As TypDruckDokument, ByVal Struktur As DruckVorlagenStruktur, ByVal indexModul As typDruckModul)
            Try
                ' The caption is the enum member name; for example, Angebot gives "Angebot".
                Table.Rows.Add(indexVorlage, indexVorlage.ToString, indexModul, Struktur)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
        Private Sub addTableRow(ByVal indexVorlage As TypDruckDokument, ByVal Struktur As DruckVorlagenStruktur, ByVal TypeCaption As String, ByVal indexModul As typDruckModul)
            Try
                Table.Rows.Add(indexVorlage, TypeCaption, indexModul, Struktur)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
        ''' <summary>
        ''' Public variant for callers adding further template rows. The row is added as given; if
        ''' its id is a duplicate, the lookups read only the first row that Select returns.
        ''' </summary>
        Public Sub addTemplateRow(ByVal indexVorlage As TypDruckDokument, ByVal Struktur As DruckVorlagenStruktur, ByVal TypeCaption As String, ByVal indexModul As Integer)
            Try
                Table.Rows.Add(indexVorlage, TypeCaption, indexModul, Struktur)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
#End Region

#Region "Public Functions"
        Public Function getVorlageID(ByVal index As TypDruckDokument) As Int64
            Try
                Dim i As Integer = index
                ' Filters on the numeric id; for example, Rechnung gives "id=1". A missing row and
                ' a null Vorlage both yield 0.
                Dim rows() As DataRow = Table.Select("id=" & i.ToString)
                If rows.Length > 0 Then
                    If rows(0).IsNull("Vorlage") Then Return 0
                    Return rows(0)("Vorlage")
                Else
                    Return 0
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Standard-Druckvorlage")
                Return 0
            End Try
        End Function

        Public Function getRechnungVorlageID(ByVal index As typeInvoice) As Int64
            Try
                Dim i As Integer
                ' Maps the invoice type to a document id: Rechnung 1, Schlussrechnung 13,
                ' Vorausrechnung 14, Teilrechnung 16, AbschlagsrechnungProgressiv 15, and any
                ' other type 11.
                If index = typeInvoice.Rechnung Then
                    i = 1
                ElseIf index = typeInvoice.Schlussrechnung Then
                    i = 13
                ElseIf index = typeInvoice.Vorausrechnung Then
                    i = 14
                ElseIf index = typeInvoice.Teilrechnung Then
                    i = 16
                ElseIf index = typeInvoice.AbschlagsrechnungProgressiv Then
                    i = 15
                Else
                    i = 11
                End If

                'Vorlagen-ID auslesen
                Dim rows() As DataRow = Table.Select("id=" & i.ToString)

                If rows.Length > 0 Then
                    If Not rows(0).IsNull("Vorlage") Then Return rows(0)("Vorlage")
                Else
                    ' The fallback to id 1 happens only when no row exists for the mapped id. A
                    ' row that exists with a null Vorlage returns 0 without falling back. For
                    ' example, Teilrechnung on a table restored without an id 16 row yields the
                    ' Rechnung template.
                    If Not index = typeInvoice.Rechnung Then
                        i = 1
                        rows = Table.Select("id=" & i.ToString)
                        If rows.Length > 0 Then
                            If Not rows(0).IsNull("Vorlage") Then Return rows(0)("Vorlage")
                        End If
                    End If
                End If
                Return 0
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Standard-Druckvorlage")
                Return 0
            End Try
        End Function
        ''' <summary>
        ''' Returns the whole first matching row, or Nothing when there is none, so callers can also
        ''' read the caption, module and structure.
        ''' </summary>
        Public Function getVorlageRow(ByVal index As TypDruckDokument) As DataRow
            Try
                Dim i As Integer = index
                Dim rows() As DataRow = Table.Select("id=" & i.ToString)
                If rows.Length > 0 Then
                    Return rows(0)
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Standard-Druckvorlage")
                Return Nothing
            End Try
        End Function

#End Region

#Region "Combobox Handling"
        Public Function getParameterSource() As DataView
            Try
                ' Built only once, because a DataTable can belong to just one DataSet and adding
                ' Table a second time would throw.
                If IsNothing(DS) Then
                    DS = New DataSet
                    DS.Tables.Add(Table)
                    Dim TableModule As New DataTable("Programmmodul")
                    With TableModule.Columns
                        .Add("id", GetType(Int32))
                        .Add("Modulname")
                    End With
                    Dim TypModul As Type = GetType(typDruckModul)
                    ' Adds one module row per typDruckModul member, ids 0 to 4, with the member
                    ' name as Modulname.
                    For Each TypeDefinition As Integer In [Enum].GetValues(TypModul)
                        Dim tDef As typDruckModul = TypeDefinition
                        TableModule.Rows.Add(TypeDefinition, tDef.ToString)
                    Next
                    DS.Tables.Add(TableModule)
                    ' Links the parent module id to the child Modul column. With createConstraints
                    ' set to False, no unique or foreign-key constraints are added, so a Modul
                    ' value that has no module row still loads.
                    DS.Relations.Add("Druckvorlagen", TableModule.Columns("id"), Table.Columns("Modul"), False)
                End If
                ' Each call returns a new view of the module table that blocks adding and deleting
                ' rows. Template rows are reached through the Druckvorlagen relation.
                Dim DV As New DataView(DS.Tables("Programmmodul"))
                With DV
                    .AllowDelete = False
                    .AllowNew = False
                End With
                Return DV
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Function
#End Region

#Region "ParameterValue"

        Public ReadOnly Property ParameterValue() As Byte()
            Get
                Try
                    Dim BinaryHandler As New sdsHandler.BinaryHandler
                    ' Serializes the whole Table, as the counterpart of the byte constructor;
                    ' after reporting a failure it returns Nothing.
                    Return BinaryHandler.BinaryObjectToByte(Table)
                Catch ex As Exception
                    sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Einstellungen Druckvorlagen")
                    Return Nothing
                End Try

            End Get
        End Property
#End Region

    End Class
End Namespace
