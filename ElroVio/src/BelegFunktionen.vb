''' <summary>
''' Kleine Beleg-Hilfen, die Druck, Listen, Belegfenster und das Kopieren von Belegen ohne
''' Qualifizierung aufrufen: Texte der Rechnungsarten, Belegart aus dem Tabellennamen,
''' Fälligkeit aus Zahlungsziel, interne Rechnungsnummer, Sachkonto-Text.
''' </summary>
<HideModuleName()>
Public Module BelegFunktionen

    ''' <summary>
    ''' Dateiformate für saveFileT/OpenFilePrameters (DocFormat = Position im Dateifilter, wie
    ''' TxT.StreamTypeFromDocFormat und TxT.DocFormatFromFileName sie zählen).
    ''' </summary>
    Public Enum typeFile
        TXTextControl = 1
        RTF = 2
        DOCX = 3
        TXTextControlHTML = 4
        XHTML = 5
        PlainText = 6
        PDF = 7
    End Enum

#Region "Rechnungsarten und Belegtabellen"

    ''' <summary>Der Titel einer Rechnungsart auf dem Ausdruck (R.keyB).</summary>
    Public Function InvoiceTypePrint(ByVal Art As typeInvoice) As String
        Select Case Art
            Case typeInvoice.Abschlagsrechnung, typeInvoice.AbschlagsrechnungPauschal, typeInvoice.AbschlagsrechnungProgressiv
                Return "Abschlagsrechnung"
            Case typeInvoice.Schlussrechnung
                Return "Schlussrechnung"
            Case typeInvoice.Vorausrechnung
                Return "Vorausrechnung"
            Case typeInvoice.Teilrechnung
                Return "Teilrechnung"
            Case Else
                Return "Rechnung"
        End Select
    End Function

    ''' <summary>Die Kurzbezeichnung einer Rechnungsart für Listenspalten (R.keyB).</summary>
    Public Function InvoiceTypeShort(ByVal Art As Integer) As String
        Select Case Art
            Case typeInvoice.Abschlagsrechnung : Return "Abschlag"
            Case typeInvoice.Schlussrechnung : Return "Schluss"
            Case typeInvoice.Vorausrechnung : Return "Voraus"
            Case typeInvoice.AbschlagsrechnungPauschal : Return "Abschlag pauschal"
            Case typeInvoice.AbschlagsrechnungProgressiv : Return "Abschlag progressiv"
            Case typeInvoice.Teilrechnung : Return "Teilrechnung"
            Case Else : Return "Rechnung"
        End Select
    End Function

    ''' <summary>Die Belegart zu einer Belegtabelle: R Rechnung, A Angebot, AB Auftrag, sonst Preisinfo.</summary>
    Public Function get_typFaktura_fromTBL(ByVal TBL As String) As typFaktura
        Select Case UCase(Trim(If(TBL, "")))
            Case "R" : Return typFaktura.Rechnung
            Case "A" : Return typFaktura.Angebot
            Case "AB" : Return typFaktura.Auftrag
            Case Else : Return typFaktura.Preisinfo
        End Select
    End Function

    ''' <summary>Der Name eines Belegs einer Faktura-Tabelle in der Einzahl (für Rückfragen).</summary>
    Public Function TableFakturaModulToSingleName(ByVal Tabelle As clsFakturaBaseData.TableFakturaModul) As String
        Select Case Tabelle
            Case clsFakturaBaseData.TableFakturaModul.R : Return "Rechnung"
            Case clsFakturaBaseData.TableFakturaModul.A : Return "Angebot"
            Case clsFakturaBaseData.TableFakturaModul.AB : Return "Auftrag"
            Case clsFakturaBaseData.TableFakturaModul.KL : Return "Kontakt"
            Case clsFakturaBaseData.TableFakturaModul.Kasse : Return "Kassenbeleg"
            Case Else : Return Tabelle.ToString
        End Select
    End Function

#End Region

#Region "Fälligkeit"

    ''' <summary>
    ''' Das Fälligkeitsdatum: Datum plus Tage, gezählt nach Berechnung (StmZahlungsziel.Berechnung):
    ''' 0 Wochentage (Kalendertage), 1 Werktage der 5-Tage-Woche, 2 Werktage der 6-Tage-Woche.
    ''' Ein ungültiges Datum zählt ab heute, ungültige Tage als 0.
    ''' </summary>
    Public Function DateCalcDueDate(ByVal Datum As Object, ByVal Tage As Object, ByVal Berechnung As Object) As Date
        Try
            Dim d As Date = If(IsDate(Datum), CDate(Datum).Date, Today)
            Dim n As Integer = If(IsNumeric(Tage), CInt(Tage), 0)
            Dim modus As Integer = If(IsNumeric(Berechnung), CInt(Berechnung), 0)
            If modus <> 1 And modus <> 2 Then Return d.AddDays(n)
            Dim schritt As Integer = If(n < 0, -1, 1)
            Dim rest As Integer = Math.Abs(n)
            Do While rest > 0
                d = d.AddDays(schritt)
                If d.DayOfWeek = DayOfWeek.Sunday Then Continue Do
                If modus = 1 And d.DayOfWeek = DayOfWeek.Saturday Then Continue Do
                rest -= 1
            Loop
            Return d
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Fälligkeit berechnen")
            Return Today
        End Try
    End Function

    ''' <summary>Die Fälligkeit nach dem Zahlungsziel ZZID ab Datum (ohne Datum: ab heute).</summary>
    Public Function ZahlungsZiel_von_Datum(ByVal ZZID As Integer, Optional ByVal Datum As Date = Nothing) As Date
        Try
            If Datum = Nothing Then Datum = Today
            Dim t As DataTable = modFaktura.tableParam("StmZahlungsziel", "select Zahlungsziel, Berechnung from StmZahlungsziel where ZZID=@p0", ZZID)
            If t.Rows.Count = 0 Then Return Datum
            Return DateCalcDueDate(Datum, t.Rows(0)("Zahlungsziel"), t.Rows(0)("Berechnung"))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zahlungsziel")
            Return Today
        End Try
    End Function

#End Region

#Region "Rechnungsnummern"

    ''' <summary>
    ''' Die Nummer, unter der eine Rechnung (FID) genannt wird: die interne Rechnungsnummer (R.RNR),
    ''' wenn sie angezeigt wird (CFG.Globale.showRechnungsNrIntern) und vergeben ist, sonst die FID.
    ''' </summary>
    Public Function getChceckRNrIntern(ByVal FID As Object) As Long
        Try
            If Not IsNumeric(FID) Then Return 0
            If CFG.Globale.showRechnungsNrIntern Then
                Dim rnr As Double = modFaktura.toDouble(modFaktura.scalarParam("select RNR from R where FID=@p0", CLng(FID)))
                If rnr > 0 Then Return CLng(rnr)
            End If
            Return CLng(FID)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Rechnungsnummer")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Nach dem Speichern einer Rechnung (FID): weist darauf hin, wenn ihre interne Rechnungsnummer
    ''' RNR schon eine andere Rechnung trägt.
    ''' </summary>
    Public Sub checkRNR(ByVal RNR As Object, ByVal FID As Object)
        Try
            If Not IsNumeric(RNR) OrElse Not IsNumeric(FID) Then Exit Sub
            If CLng(RNR) <= 0 Then Exit Sub
            Dim anz As Double = modFaktura.toDouble(modFaktura.scalarParam("select count(*) from R where RNR=@p0 and FID<>@p1", CLng(RNR), CLng(FID)))
            If anz > 0 Then
                Stg.sdsMessage("Die interne Rechnungsnummer " & CLng(RNR).ToString & " ist bereits einer anderen Rechnung zugeordnet. Bitte prüfen Sie die Nummer.", MsgBoxStyle.Exclamation, "Interne Rechnungsnummer")
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Interne Rechnungsnummer")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Der Text eines Sachkontos (StmKasseSK.ID) aus der Tabelle SK: mit KontoCaption die
    ''' Bezeichnung, sonst die Kontonummer. Leer, wenn die ID fehlt.
    ''' </summary>
    Public Function get_SachkontoFromID(ByVal ID As Long, ByVal KontoCaption As Boolean, ByVal SK As DataTable) As String
        Try
            If IsNothing(SK) OrElse ID <= 0 Then Return ""
            Dim rws() As DataRow = SK.Select("ID=" & ID.ToString)
            If rws.Length = 0 Then Return ""
            If KontoCaption Then
                Return rws(0)("Bezeichnung").ToString
            Else
                Return rws(0)("Konto").ToString
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Sachkonto")
            Return ""
        End Try
    End Function

End Module
