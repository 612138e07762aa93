''' <summary>
''' Loads documents (Belege) from the table named by typTabelle into DataSet1. It keeps one row as
''' the current document in rwR and exposes that row's columns as typed properties. The constructor
''' builds a SQL filter from typFilter, first resolving a missing customer or document id with extra
''' scalar queries, then picks the current row. getNextBeleg and getPrevBeleg move rwR through the
''' loaded rows using the index iAktuell, while getBelegFromID jumps by FID. Setters only change rwR
''' in memory, and speichernFBeleg is the one method here that hands the table to speichern.
''' </summary>
Public Class clsDataFBeleg
    Inherits clsDataOperator
    ''' <summary>
    ''' Controls both the query the constructor builds and which loaded row becomes current; the
    ''' three OPKunde members differ only in how they find FID and KLID before running the same
    ''' query.
    ''' </summary>
    Enum typFilter
        Zahlungen_idRechnung = 0
        Zahlungen_idKunde = 1
        Einzelbeleg = 2
        Neu = 3
        OPKundeFromIdRechnung = 4
        OPKundeFromRNR = 5
        OPKundeFromYNR = 6
    End Enum
    ''' <summary>
    ''' The current document row; when nothing matched it stays Nothing and most getters fall back
    ''' to "" or 0.
    ''' </summary>
    Private rwR As DataRow
    Private typTabelle As clsFakturaBaseData.TableFakturaModul
    Private blDSNeu As Boolean
    ''' <summary>
    ''' Index of rwR within the loaded table, used by navigation and AktuellerBelegIndex;
    ''' getBelegFromID does not change it.
    ''' </summary>
    Private iAktuell As Integer
    Private strID As String

    ''' <summary>
    ''' Which optional arguments matter depends on filt; for OPKundeFromYNR the RNR argument carries
    ''' the YNR value and Jahr restricts the year.
    ''' </summary>
    Public Sub New(ByVal filt As typFilter, _
                   Optional ByVal typBeleg As clsFakturaBaseData.TableFakturaModul = clsFakturaBaseData.TableFakturaModul.R, _
                   Optional ByVal FID As Long = 0, _
                   Optional ByVal KLID As Long = 0, _
                   Optional ByVal RNR As Long = 0, _
                   Optional ByVal Jahr As Integer = 0)
        MyBase.New()

        Dim strSQL As String = ""

        Try

            ' The enum member's name is used verbatim as the table name in every query and
            ' DataSet1 lookup, so the two must match.
            typTabelle = typBeleg
            If filt = typFilter.Zahlungen_idRechnung Then
                ' Example: FID 7 and KLID 3 load document 7 plus every row of customer 3 whose
                ' Status is below 4.
                strSQL = "select * from " & typTabelle.ToString & " where FID=" & FID.ToString & " or (Status<4 and KLID=" & KLID.ToString & ")"
            ElseIf filt = typFilter.Zahlungen_idKunde Then
                strSQL = "select * from " & typTabelle.ToString & " where Status<4 and GesamtPreis>0 and KLID=" & KLID.ToString
                ' With FID 0 nothing is appended, so only the customer's rows with Status below 4
                ' and positive GesamtPreis are loaded.
                If FID > 0 Then
                    strSQL = strSQL & " or FID=" & FID.ToString
                End If
            ElseIf filt = typFilter.OPKundeFromIdRechnung Then
                If FID > 0 Then
                    ' Takes the customer from the document itself; if the lookup yields no number,
                    ' the KLID passed in is kept.
                    Dim KLIDR As Object = getExecuteVal("select KLID from " & typTabelle.ToString & " where FID=" & FID.ToString, True)
                    If IsNumeric(KLIDR) Then
                        KLID = CLng(KLIDR)
                    End If
                End If
                ' SQL binds AND tighter than OR, so this reads as (Status<4 and GesamtPreis>0 and
                ' KLID=k) or FID=f, which keeps the requested document even when it fails the
                ' other conditions.
                strSQL = "select * from " & typTabelle.ToString & " where Status<4 and GesamtPreis>0 and KLID=" & KLID.ToString & " or FID=" & FID.ToString
            ElseIf filt = typFilter.OPKundeFromRNR Then
                If RNR > 0 Then
                    ' max(FID) picks the highest id when several rows share the RNR; if none
                    ' match, the result is not numeric and FID and KLID stay as passed.
                    Dim FIDR As Object = getExecuteVal("select max(FID) from " & typTabelle.ToString & " where RNR=" & RNR.ToString, True)
                    If IsNumeric(FIDR) Then
                        FID = CLng(FIDR)
                        Dim KLIDR As Object = getExecuteVal("select KLID from " & typTabelle.ToString & " where FID=" & FID.ToString, True)
                        If IsNumeric(KLIDR) Then
                            KLID = CLng(KLIDR)
                        End If
                    End If
                End If
                strSQL = "select * from " & typTabelle.ToString & " where Status<4 and GesamtPreis>0 and KLID=" & KLID.ToString & " or FID=" & FID.ToString
            ElseIf filt = typFilter.OPKundeFromYNR Then
                If RNR > 0 Then
                    ' Compares the RNR argument with the YNR column, limited to rows whose Datum
                    ' falls in the year Jahr.
                    Dim FIDR As Object = getExecuteVal("select max(FID) from " & typTabelle.ToString & " where YNR=" & RNR.ToString & " and year(Datum)=" & Jahr.ToString, True)
                    If IsNumeric(FIDR) Then
                        FID = CLng(FIDR)
                        Dim KLIDR As Object = getExecuteVal("select KLID from " & typTabelle.ToString & " where FID=" & FID.ToString, True)
                        If IsNumeric(KLIDR) Then
                            KLID = CLng(KLIDR)
                        End If
                    End If
                End If
                strSQL = "select * from " & typTabelle.ToString & " where Status<4 and GesamtPreis>0 and KLID=" & KLID.ToString & " or FID=" & FID.ToString
            ElseIf filt = typFilter.Einzelbeleg Then
                strSQL = "select * from " & typTabelle.ToString & " where FID=" & FID.ToString
            ElseIf filt = typFilter.Neu Then
                ' This query serves only to give the table its columns in DataSet1, which NewRow
                ' below relies on.
                strSQL = "select * from " & typTabelle.ToString & " where FID=0"
            End If

            ' The FID used here is the resolved one when an OPKunde lookup succeeded.
            strID = FID.ToString
            loadDaten(typTabelle.ToString, strSQL, False)

            Dim TAB As DataTable = DataSet1.Tables(typTabelle.ToString)

            If filt = typFilter.Neu Then
                ' The new row stays detached until speichernFBeleg adds it, and iAktuell keeps its
                ' default of 0.
                rwR = TAB.NewRow
            ElseIf filt = typFilter.Einzelbeleg Then
                If TAB.Rows.Count > 0 Then
                    rwR = TAB.Rows(0)
                End If
            ElseIf TAB.Rows.Count > 0 Then
                ' The loop variable is iAktuell itself, so on a match it is left at that row's
                ' index; if no row matches, rwR stays Nothing and iAktuell ends equal to
                ' Rows.Count.
                If FID > 0 Then
                    For iAktuell = 0 To TAB.Rows.Count - 1
                        If TAB.Rows(iAktuell).Item("FID") = FID Then
                            rwR = TAB.Rows(iAktuell)
                            Exit For
                        End If
                    Next
                Else
                    ' Without a requested FID, the first loaded row becomes current.
                    rwR = TAB.Rows(0)
                End If
            End If
            TAB = Nothing

        Catch ex As Exception
            ' Errors are shown and swallowed, so the constructor always returns; callers must
            ' check ID or AnzahlBelege to see whether anything loaded.
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Belegdaten laden")
        End Try

    End Sub
    ''' <summary>
    ''' Moves one row forward and beeps at the last row; with zero or one loaded row it does
    ''' nothing.
    ''' </summary>
    Public Sub getNextBeleg()
        Try
            Dim TAB As DataTable = DataSet1.Tables(typTabelle.ToString)
            If TAB.Rows.Count > 1 Then
                If iAktuell < TAB.Rows.Count - 1 Then
                    iAktuell = iAktuell + 1
                    rwR = TAB.Rows(iAktuell)
                Else
                    Beep()
                End If
            End If
            TAB = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of getNextBeleg: with three rows and iAktuell 0 it only beeps; with iAktuell 2 it
    ''' moves to row 1.
    ''' </summary>
    Public Sub getPrevBeleg()
        Try
            Dim TAB As DataTable = DataSet1.Tables(typTabelle.ToString)
            If TAB.Rows.Count > 1 Then
                If iAktuell > 0 Then
                    iAktuell = iAktuell - 1
                    rwR = TAB.Rows(iAktuell)
                Else
                    Beep()
                End If
            End If
            TAB = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Central reader behind most properties: a null column gives "", a value IsDate accepts
    ''' becomes a short-date string via Format "d", and anything else is returned raw. An unknown
    ''' column name throws, shows a message and returns Nothing.
    ''' </summary>
    Private Function getRowValue(ByVal strName As String) As Object

        Try
            If rwR Is Nothing = False Then
                If rwR.IsNull(strName) Then
                    Return ""
                ElseIf IsDate(rwR.Item(strName)) Then
                    Return Format(rwR.Item(strName), "d")
                Else
                    Return rwR.Item(strName)
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Does nothing when rwR is Nothing; a value the column rejects raises an error that is shown
    ''' with the column name as title.
    ''' </summary>
    Private Sub setRowValue(ByVal strName As String, ByVal Val As Object)
        Try
            If rwR Is Nothing = False Then
                rwR.Item(strName) = Val
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, strName)
        End Try

    End Sub
    Public Property Fällig() As Date
        Get
            ' Reads rwR directly instead of getRowValue, which would turn the date into text;
            ' Return Nothing in a Date property yields the Date default value.
            If rwR Is Nothing OrElse rwR.IsNull("ZZ") Then
                Return Nothing
            End If
            Return CDate(rwR.Item("ZZ"))
        End Get
        Set(ByVal Value As Date)
            setRowValue("ZZ", Value)
        End Set
    End Property
    Public Property BelegDatum() As Date
        Get
            If rwR Is Nothing OrElse rwR.IsNull("Datum") Then
                Return Nothing
            End If
            Return CDate(rwR.Item("Datum"))
        End Get
        Set(ByVal Value As Date)
            setRowValue("Datum", Value)
        End Set
    End Property
    Public Property RNRintern() As Long
        Get
            Try
                ' A null column comes back as "", which IsNumeric rejects, so the result is 0.
                Dim objRetVal As Object = getRowValue("RNR")
                If IsNumeric(objRetVal) = False Then
                    Return 0
                Else
                    Return CLng(objRetVal)
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "R-Nr intern auslesen")
                Return 0
            End Try
        End Get
        Set(ByVal Value As Long)
            Try
                setRowValue("RNR", Value)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property
    Public Property Brutto() As Double
        Get
            ' Reads the column twice through getRowValue, once to test and once to convert.
            If IsNumeric(getRowValue("GesamtPreis")) = False Then
                Return 0
            Else
                Return CDbl(getRowValue("GesamtPreis"))
            End If
        End Get
        Set(ByVal Value As Double)
            setRowValue("GesamtPreis", Value)
        End Set
    End Property
    Public Property Kunde() As String
        Get
            Return getRowValue("Kunde")
        End Get
        Set(ByVal Value As String)
            setRowValue("Kunde", Value)
        End Set
    End Property
    Public Property IDKunde() As Long
        Get
            Try
                ' Late-bound comparison treats both "" and 0 as equal to Nothing, so a null or
                ' zero KLID returns 0.
                If getRowValue("KLID") = Nothing Then
                    Return 0
                Else
                    Return getRowValue("KLID")
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kunden-Nr auslesen")
                Return 0
            End Try
        End Get
        Set(ByVal Value As Long)
            setRowValue("KLID", Value)
        End Set
    End Property
    Public Property Anschrift() As String
        Get
            Return getRowValue("Anschrift")
        End Get
        Set(ByVal Value As String)
            setRowValue("Anschrift", Value)
        End Set
    End Property
    Public Property ObjektBeschreibung() As String
        Get
            Return getRowValue("Objekt")
        End Get
        Set(ByVal Value As String)
            setRowValue("Objekt", Value)
        End Set
    End Property
    Public ReadOnly Property ID() As Integer
        Get
            Try
                Dim objRetVal As Object = getRowValue("FID")
                If IsNumeric(objRetVal) = False Then
                    Return 0
                Else
                    Return CInt(objRetVal)
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Beleg-Nr auslesen")
                Return 0
            End Try
        End Get
    End Property
    Public ReadOnly Property InvoiceType() As typeInvoice
        Get
            Try
                ' Reads rwR directly; if rwR is Nothing or keyB is null, the conversion throws and
                ' the catch returns typeInvoice.Rechnung after showing a message.
                Dim intVal As Integer = rwR.Item("keyB")
                Return CType(intVal, typeInvoice)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Rechnungsart auslesen")
                Return typeInvoice.Rechnung
            End Try
        End Get
    End Property
    Public Property KzGliederungsbeleg() As Integer
        Get
            Dim objRetVal As Object = getRowValue("KzGlp")
            If IsNumeric(objRetVal) = False Then
                Return 0
            End If
            Return CInt(objRetVal)
        End Get
        Set(ByVal Value As Integer)
            setRowValue("KzGlp", Value)
        End Set
    End Property
    Public ReadOnly Property SkontoFrist() As Integer
        Get
            Dim objRetVal As Object = getRowValue("ZZSFrist")
            If IsNumeric(objRetVal) = False Then
                Return 0
            End If
            Return CInt(objRetVal)
        End Get
    End Property
    Public ReadOnly Property SkontoDatum() As Date
        Get
            Try
                ' Looks up the Berechnung value for the row's ZZID in StmZahlungsziel and passes
                ' it, with Datum as a short-date string from getRowValue and the ZZSFrist value,
                ' to DateCalcDueDate.
                Dim ZZBERECH As Long = getExecuteLong("select Berechnung from StmZahlungsziel where ZZID=" & getRowValue("ZZID").ToString, 0, True)
                Return DateCalcDueDate(getRowValue("Datum"), getRowValue("ZZSFrist"), CInt(ZZBERECH))
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property SkontoSatz() As Double
        Get
            Dim objRetVal As Object = getRowValue("ZZSSatz")
            If IsNumeric(objRetVal) = False Then
                Return 0
            End If
            Return CDbl(objRetVal)
        End Get
    End Property
    Public ReadOnly Property ZahlungsZielKurztext() As String
        Get
            Return getRowValue("ZZBez")
        End Get
    End Property
    Public ReadOnly Property AnzahlBelege() As Long
        Get
            Try
                ' Counts every row loaded by the constructor's query; a detached row from the Neu
                ' path is not included.
                Return DataSet1.Tables(typTabelle.ToString).Rows.Count
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property AnzahlOffeneRechnungen() As Long
        Get
            Try
                ' Always reads table "R", whatever typTabelle is, and counts rows with Status
                ' below 4; if that table is absent, the error is swallowed and 0 is returned
                ' without a message.
                Dim anz As Long = CLng(DataSet1.Tables("R").Compute("count(FID)", "Status<4"))
                Return anz
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property
    Public ReadOnly Property AktuellerBelegIndex() As Long
        Get
            Try
                ' Converts the zero-based iAktuell to a one-based position for display, so
                ' iAktuell 2 gives 3.
                Return iAktuell + 1
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property Tabelle() As DataTable
        Get
            Try
                Return DataSet1.Tables(typTabelle.ToString)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property WorkflowID() As Long
        Get
            Try
                ' Reads rwR directly, so a missing row or column ends in the catch and returns 0.
                If rwR.IsNull("WorkflowID") Then
                    Return 0
                Else
                    Return rwR.Item("WorkflowID")
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Fortschreibungskette auslesen")
                Return 0
            End Try
        End Get
    End Property
    Public ReadOnly Property YNR() As Long
        Get
            Try
                Dim objRetVal As Object = getRowValue("YNR")
                If IsNumeric(objRetVal) = False Then
                    Return 0
                Else
                    Return CLng(objRetVal)
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Jahreskennziffer auslesen")
                Return 0
            End Try
        End Get
    End Property
    Public Sub getBelegFromID(ByVal FID As Integer)

        Try
            ' Searches only the rows already loaded into DataSet1; no match sets rwR to Nothing,
            ' and iAktuell is left where it was.
            Dim rows() As DataRow = DataSet1.Tables(typTabelle.ToString).Select("FID=" & FID.ToString)
            If rows.Length > 0 Then
                rwR = rows(0)
            Else
                rwR = Nothing
            End If
        Catch ex As Exception
            ' Unlike the other handlers, this one shows ex.ToString, which includes the stack
            ' trace.
            Stg.sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, "Beleg auswählen")
        End Try

    End Sub
    Public Function Überfällig(ByVal ZahlungsDatum As Date) As Integer
        Try
            ' Counts days from the due date ZZ to ZahlungsDatum: ZZ on the 10th and payment on the
            ' 15th gives 5, and earlier payment gives a negative number. A null ZZ makes CDate
            ' fail, and the function then returns the Integer default 0.
            Dim AnzahlTage As Integer = DateDiff(DateInterval.Day, CDate(getRowValue("ZZ")), ZahlungsDatum)
            Return AnzahlTage
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Function
    Public Function speichernFBeleg() As Boolean
        Try

            ' Only a row created through NewRow is detached; adding it marks it Added so it
            ' becomes part of the table's rows and changes, while rows already in the table pass
            ' through unchanged.
            If rwR IsNot Nothing AndAlso rwR.RowState = DataRowState.Detached Then
                DataSet1.Tables(typTabelle.ToString).Rows.Add(rwR)
            End If
            ' Returns whatever speichern reports for this table; any exception along the way gives
            ' False.
            Return speichern(typTabelle.ToString)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function
End Class
