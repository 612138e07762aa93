''' <summary>
''' Ein Kontakt (KL) mit optionalem Ansprechpartner: Anschrift, Briefanrede, Kurzbezeichnung und
''' die Konditionen (Zahlungsziel, Preisgruppe, Zu-/Abschlag) für Belege.
''' </summary>
Public Class clsAdress
    ''' <summary>
    ''' rw holds the contact row and rwAP the contact person row. Both come from readRow and stay
    ''' Nothing when the ID is not positive or not found. The getters read through txt and num, so a
    ''' missing row yields "" or 0 instead of an error.
    ''' </summary>
    Private rw As DataRow = Nothing
    Private rwAP As DataRow = Nothing
    Private _id As Long = 0
    Private _apID As Long = 0

    ''' <summary>
    ''' The default of -1, and any other ID of zero or below, becomes _apID 0, meaning no contact
    ''' person, and rwAP is only looked up for a positive ID. A failed lookup is shown as a message,
    ''' so the object can exist with rw left as Nothing.
    ''' </summary>
    Public Sub New(ByVal ContactID As Long, Optional ByVal ContactPersonID As Long = -1)
        Try
            _id = ContactID
            _apID = If(ContactPersonID > 0, ContactPersonID, 0)
            rw = readRow(ContactID)
            If _apID > 0 Then rwAP = readRow(_apID)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Adresse")
        End Try
    End Sub

    ''' <summary>
    ''' Prefers the contacts already loaded in Stg.cdFaktura and falls back to a parameterized query
    ''' on KL. It returns the first matching row, or Nothing, and returns Nothing at once for IDs of
    ''' zero or below.
    ''' </summary>
    Private Function readRow(ByVal KLID As Long) As DataRow
        If KLID <= 0 Then Return Nothing
        If Not IsNothing(Stg.cdFaktura) Then
            Dim rws() As DataRow = Stg.cdFaktura.Contacts.GetFromID(KLID, True)
            If rws.Length > 0 Then Return rws(0)
        End If
        ' Also reached when cdFaktura is loaded but does not contain this contact.
        Dim t As DataTable = modFaktura.tableParam("KL", "select * from KL where KLID=@p0", KLID)
        If t.Rows.Count > 0 Then Return t.Rows(0)
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns "" when the row is missing, the column is absent or the value is null; otherwise it
    ''' returns the trimmed text.
    ''' </summary>
    Private Function txt(ByVal r As DataRow, ByVal col As String) As String
        If IsNothing(r) OrElse Not r.Table.Columns.Contains(col) OrElse r.IsNull(col) Then Return ""
        Return r(col).ToString.Trim
    End Function

    Private Function num(ByVal r As DataRow, ByVal col As String) As Double
        If IsNothing(r) OrElse Not r.Table.Columns.Contains(col) Then Return 0
        Return modFaktura.toDouble(r(col))
    End Function

    Public ReadOnly Property AdressID() As Long
        Get
            Return _id
        End Get
    End Property

    Public ReadOnly Property AnsprechpartnerID() As Long
        Get
            Return _apID
        End Get
    End Property

    Public ReadOnly Property istFirma() As Boolean
        Get
            ' Flags are numeric, and any nonzero KzFirma counts as a company.
            Return num(rw, "KzFirma") <> 0
        End Get
    End Property

    Public ReadOnly Property istAktiv() As Boolean
        Get
            Return num(rw, "KzAktiv") <> 0
        End Get
    End Property

    Public ReadOnly Property Ort() As String
        Get
            Return txt(rw, "Ort")
        End Get
    End Property

    Public ReadOnly Property Zusatz() As String
        Get
            Return txt(rw, "Zusatz")
        End Get
    End Property

    Public ReadOnly Property DebitorNr() As Long
        Get
            Return CLng(num(rw, "Debitor"))
        End Get
    End Property

    Public ReadOnly Property PreisGruppe() As Integer
        Get
            Return CInt(num(rw, "PG"))
        End Get
    End Property

    Public ReadOnly Property ZahlungszielID() As Integer
        Get
            Return CInt(num(rw, "ZZID"))
        End Get
    End Property

    Public ReadOnly Property ZuAbKundenKonditionen() As Double
        Get
            Return num(rw, "ZuAb")
        End Get
    End Property

    Public Property Status() As Object
        Get
            ' Unlike txt and num, this reads kStatus directly without checking that the column
            ' exists. With no row it returns DBNull.
            If IsNothing(rw) OrElse rw.IsNull("kStatus") Then Return DBNull.Value
            Return rw("kStatus")
        End Get
        Set(ByVal value As Object)
            ' A set is ignored when there is no row, and Nothing is stored as DBNull.
            If Not IsNothing(rw) Then rw("kStatus") = If(IsNothing(value), DBNull.Value, value)
        End Set
    End Property

    ''' <summary>Speichert die Änderungen (Status) des Kontakts</summary>
    Public Function speichern() As Boolean
        Try
            ' Without a row there is nothing to save, so the result is False.
            If IsNothing(rw) Then Return False
            ' When rw belongs to the shared KL table in cdFaktura, saving goes through
            ' speichernAdressen for that dataset. A row from the fallback query is written by the
            ' single-column update below, keyed by _id.
            If Not IsNothing(Stg.cdFaktura) AndAlso Stg.cdFaktura.DataSet1.Tables.Contains("KL") AndAlso rw.Table Is Stg.cdFaktura.DataSet1.Tables("KL") Then
                Return Stg.cdFaktura.speichernAdressen()
            End If
            modFaktura.executeParam("update KL set kStatus=@p0 where KLID=@p1", rw("kStatus"), _id)
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kontakt speichern")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds "Titel Vorname Nachname" and skips empty parts; for example, Titel "Dr.", Vorname "A"
    ''' and Nachname "B" give "Dr. A B".
    ''' </summary>
    Private Function Name(ByVal r As DataRow) As String
        Dim n As String = txt(r, "Nachname")
        If txt(r, "Vorname") <> "" Then n = txt(r, "Vorname") & " " & n
        If txt(r, "Titel") <> "" Then n = txt(r, "Titel") & " " & n
        Return n.Trim
    End Function

    ''' <summary>Firma oder "Nachname, Vorname"; optional mit Ort</summary>
    Public ReadOnly Property KurzBezeichung(Optional ByVal mitOrt As Boolean = False) As String
        Get
            Dim s As String
            ' Companies show the Firma field, and persons show "Nachname, Vorname". For example,
            ' "B, A" becomes "B, A (C)" when mitOrt is set and Ort is "C".
            If istFirma Then
                s = txt(rw, "Firma")
            Else
                s = txt(rw, "Nachname")
                If txt(rw, "Vorname") <> "" Then s &= ", " & txt(rw, "Vorname")
            End If
            If mitOrt And Ort <> "" Then s &= " (" & Ort & ")"
            Return s
        End Get
    End Property

    ''' <summary>Die Zeile "Strasse, PLZ Ort"</summary>
    Public ReadOnly Property LocationLine() As String
        Get
            Dim s As String = txt(rw, "Strasse")
            ' Trim removes the joining space when PLZ or Ort is empty.
            Dim o As String = (txt(rw, "PLZ") & " " & txt(rw, "Ort")).Trim
            ' The comma is added only when both parts exist; otherwise the result is whichever
            ' part is non-empty, or "".
            If s <> "" And o <> "" Then Return s & ", " & o
            Return s & o
        End Get
    End Property

    ''' <summary>Name und Ort für Anzeigen</summary>
    Public ReadOnly Property Location() As String
        Get
            Return KurzBezeichung(False) & vbCrLf & LocationLine
        End Get
    End Property

    ''' <summary>Die Briefanrede (an den Ansprechpartner, sonst an die Person oder die Firma)</summary>
    Public ReadOnly Property Anrede() As String
        Get
            ' The contact person row takes priority over the contact row. A company row or no row
            ' at all gives the neutral greeting.
            Dim r As DataRow = If(IsNothing(rwAP), rw, rwAP)
            If IsNothing(r) Then Return "Sehr geehrte Damen und Herren,"
            If num(r, "KzFirma") <> 0 Then Return "Sehr geehrte Damen und Herren,"
            Dim anr As String = ""
            Dim rws() As DataRow = Nothing
            If Not IsNothing(Stg.cdFaktura) AndAlso Stg.cdFaktura.DataSet1.Tables.Contains("StmAnrede") Then
                ' The salutation word is looked up in StmAnrede by AnrID. If that table is not
                ' loaded or no row matches, anr stays "" and the Case Else greeting applies.
                rws = Stg.cdFaktura.DataSet1.Tables("StmAnrede").Select("AnrID=" & CInt(num(r, "AnrID")).ToString)
            End If
            If Not IsNothing(rws) AndAlso rws.Length > 0 Then anr = rws(0)("Anrede").ToString
            Dim nn As String = (txt(r, "Titel") & " " & txt(r, "Nachname")).Trim
            ' Only an exact "Herr" or "Frau" produces a personal greeting with Titel and Nachname,
            ' for example "Sehr geehrter Herr Dr. B,".
            Select Case anr
                Case "Herr"
                    Return "Sehr geehrter Herr " & nn & ","
                Case "Frau"
                    Return "Sehr geehrte Frau " & nn & ","
                Case Else
                    Return "Sehr geehrte Damen und Herren,"
            End Select
        End Get
    End Property

    Public ReadOnly Property Anschrift(Optional ByVal Typ As sdsDeclarations.typAnschrift = sdsDeclarations.typAnschrift.Brief) As String
        Get
            Return getAnschrift(Typ)
        End Get
    End Property

    ''' <summary>clsA(typAnschrift): die Anschrift in der gewünschten Form</summary>
    Default Public ReadOnly Property Item(ByVal Typ As sdsDeclarations.typAnschrift) As String
        Get
            Return getAnschrift(Typ)
        End Get
    End Property

    ''' <summary>Die Anschrift als mehrzeiliger Text (Postfach statt Strasse, wenn bevorzugt und vorhanden)</summary>
    Public Function getAnschrift(ByVal Typ As sdsDeclarations.typAnschrift) As String
        Try
            If IsNothing(rw) Then Return ""
            Dim z As New List(Of String)
            ' Company lines are Firma, then Zusatz, then the contact person with salutation text.
            ' For a person, the salutation and name come first, followed by Zusatz.
            If istFirma Then
                z.Add(txt(rw, "Firma"))
                If Zusatz <> "" Then z.Add(Zusatz)
                If Not IsNothing(rwAP) Then z.Add(getAnredeText(rwAP) & Name(rwAP))
            Else
                z.Add((getAnredeText(rw) & Name(rw)).Trim)
                If Zusatz <> "" Then z.Add(Zusatz)
            End If
            ' The post box line replaces the street only for Postfach_bevorzugt when PF is
            ' non-empty; otherwise the street is added, even if it is empty.
            If Typ = sdsDeclarations.typAnschrift.Postfach_bevorzugt And txt(rw, "PF") <> "" Then
                z.Add("Postfach " & txt(rw, "PF"))
            Else
                z.Add(txt(rw, "Strasse"))
            End If
            z.Add((txt(rw, "PLZ") & " " & txt(rw, "Ort")).Trim)
            ' Land holds the StmLKZ ID (the contact dialog's combo): the country's name, none for the own (CFG.Globale.MyCountry)
            If IsNumeric(txt(rw, "Land")) Then
                If num(rw, "Land") <> CFG.Globale.MyCountry Then z.Add(countryName(txt(rw, "Land")))
            ElseIf txt(rw, "Land") <> "" Then
                z.Add(txt(rw, "Land"))
            End If
            ' Empty entries are dropped before joining with CRLF, so missing fields leave no blank
            ' lines in the address.
            Return String.Join(vbCrLf, z.FindAll(Function(s) s <> "").ToArray)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Anschrift")
            Return ""
        End Try
    End Function

    Private Function countryName(ByVal id As String) As String
        ' The caller has already checked that id is numeric. When the master data is not loaded or
        ' has no match, the raw ID text is returned as the country.
        Dim r As DataRow = stmRow("StmLKZ", "ID=" & CLng(id).ToString)
        If IsNothing(r) Then Return id
        Return txt(r, "Land")
    End Function

    Private Function getAnredeText(ByVal r As DataRow) As String
        Dim a As DataRow = stmRow("StmAnrede", "AnrID=" & CInt(num(r, "AnrID")).ToString)
        ' The salutation is prefixed only when keyF is zero. It ends with a space so the name can
        ' follow directly; otherwise nothing is prefixed.
        If Not IsNothing(a) AndAlso modFaktura.toDouble(a("keyF")) = 0 Then Return a("Anrede").ToString & " "
        Return ""
    End Function

    ''' <summary>Die erste Zeile der Stammdatentabelle zum Filter (Nothing, wenn die Stammdaten nicht geladen sind oder keine passt)</summary>
    Private Function stmRow(ByVal table As String, ByVal filter As String) As DataRow
        ' Works only on master data already loaded into cdFaktura and never queries the database.
        If Not IsNothing(Stg.cdFaktura) AndAlso Stg.cdFaktura.DataSet1.Tables.Contains(table) Then
            Dim rws() As DataRow = Stg.cdFaktura.DataSet1.Tables(table).Select(filter)
            If rws.Length > 0 Then Return rws(0)
        End If
        Return Nothing
    End Function

    Public ReadOnly Property toAdressCombination() As priveVio.sdsAdressen.AdressCombination
        Get
            ' Only the two IDs are carried over; none of the loaded row data goes into the
            ' combination.
            Dim ac As New priveVio.sdsAdressen.AdressCombination
            ac.ID = _id
            ac.AnsprechpartnerID = _apID
            Return ac
        End Get
    End Property
End Class
