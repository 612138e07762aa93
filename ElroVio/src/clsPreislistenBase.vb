' Resolves the selling price of one article from a price list: the constructor uses the list type
' to open either the central database (clsDataOperator) or an external price-list database
' (clsAccessOperator), and every later query branches on that type. Three tier lookups read
' ArtikelVKS: by quantity, by the longer side of a piece, or by rounding width and height up to
' the next grid size. The first two fall back to the article's base VK when no tier matches. Each
' price is multiplied by PreisListenFaktor and rounded to two decimals. readArtikelParameter must
' run after construction, because the article type set there decides what it deserializes; the
' glass/insulation settings it loads only affect the grid lookup. clsArtikelRate holds one
' calculation line, keeps its net and gross unit prices in step through MWST, and supplies the
' list of calculation types for grid editors.
#Region "Artikelposition und Standard-Preislistenstruktur"
Public Class clsArtikelPosBase

    ''' <summary>
    ''' Marked Serializable so that readArtikelParameter can restore the whole structure from a
    ''' BinaryFormatter byte stream.
    ''' </summary>
    <Serializable()> Public Structure parameterGlasIsoKombination
        Public AID() As Long            ' IDs aller einzurechnenden Preise für Artikel
        Public Dicke() As Double        ' Dicke des am teuersten gewordenen Artikels
        ''' <summary>
        ''' Net amount added to the grid price after the multiplier is applied and before
        ''' PreisListenFaktor.
        ''' </summary>
        Public KombinationsGlasNetto As Double
        ''' <summary>
        ''' Multiplier on the grid price; a value of 0 means the multiplication is skipped, not that
        ''' the price becomes zero.
        ''' </summary>
        Public DreifachZuschlag As Double
    End Structure

    ''' <summary>
    ''' Filled only by readArtikelParameter when typArtikel is GlasIsoKombination; read only by
    ''' getStaffelPreisAufmass.
    ''' </summary>
    Public SettingsGlasIso As parameterGlasIsoKombination

#Region "NEW Glas/Iso - Kombination"
    Public Enum typArtikelParameter
        Allgemein
        GlasIsoKombination
        TextOnly
        SplittingText
    End Enum
    ''' <summary>
    ''' Keeps -1 until readArtikelParameter deserializes an Integer into it for any article type
    ''' other than GlasIsoKombination.
    ''' </summary>
    Public SettingTypenIndex As Integer = -1

    Public typArtikel As typArtikelParameter = typArtikelParameter.Allgemein

    ''' <summary>
    ''' Expects bytes written by a BinaryFormatter. An empty array changes nothing. If the stored
    ''' object does not match the type chosen by typArtikel, the cast throws, and the error is
    ''' reported without changing any field.
    ''' </summary>
    Public Sub readArtikelParameter(ByVal Parameter() As Byte)
        Try
            If Parameter.Length > 0 Then
                Dim binaryFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                Dim txpStream As New System.IO.MemoryStream
                ' Write leaves the stream positioned at its end, so the position must be reset
                ' before Deserialize; reading from the end would fail.
                txpStream.Position = 0
                txpStream.Write(Parameter, 0, Parameter.Length)
                txpStream.Position = 0
                If typArtikel = typArtikelParameter.GlasIsoKombination Then
                    SettingsGlasIso = CType(binaryFormatter.Deserialize(txpStream), parameterGlasIsoKombination)
                Else
                    SettingTypenIndex = CType(binaryFormatter.Deserialize(txpStream), Integer)
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Deklarationen für Erhalt/Kopie Preislistenstruktur"
    ''' <summary>
    ''' Holds the price list id; for external lists the same number is also read as the
    ''' PreislistenVerzeichnis signature.
    ''' </summary>
    Private WgpID As Long
    Private tpPl As typPreisliste
    Private AID As Long
    Private Version As Integer
    ''' <summary>
    ''' Applied to every price this class returns; it stays 1 unless the constructor loads the
    ''' configured location factor for one external signature.
    ''' </summary>
    Private PreisListenFaktor As Double = 1
    ''' <summary>
    ''' Only one of cdExtern and cdZentral is created, depending on tpPl; the other stays Nothing,
    ''' which is why every query checks tpPl first.
    ''' </summary>
    Private cdExtern As clsAccessOperator
    Private cdZentral As clsDataOperator
#End Region

#Region "Deklarationen für Artikelpreis und Staffelpreis"
    ''' <summary>
    ''' VK is read from the database once per instance and then reused; it stays 0 if the stored
    ''' value is not numeric.
    ''' </summary>
    Private VK As Double = 0
    Private isCheckedVK As Boolean = False
#End Region

#Region "Initialisierung/Konstruktoren"
    ''' <summary>
    ''' The fields are assigned before PreislistenSignatur is read, because that property depends on
    ''' tpPl and WgpID. An exception is reported and leaves the instance partly initialised.
    ''' </summary>
    Public Sub New(ByVal Preisliste As Long, ByVal plTyp As typPreisliste, ByVal plVersion As Integer, ByVal typParameter As typArtikelParameter, ByVal ArtikelID As Long)
        Try
            Me.WgpID = Preisliste
            Me.tpPl = plTyp
            Me.Version = plVersion
            Me.typArtikel = typParameter
            Me.AID = ArtikelID

            If plTyp = typPreisliste.Zentral Then
                ' Verbindung zur Hauptdatenbank
                Me.cdZentral = New clsDataOperator
            Else
                ' eventuell Ortsfaktor hinzurechnen!
                If Me.PreislistenSignatur = PreislistenVerzeichnis.Elmelia Then
                    ' The location factor is only loaded for external lists with this signature,
                    ' so central lists always keep the factor 1.
                    PreisListenFaktor = CFG.Globale.ElmeliaOrtsfaktor
                End If
                ' Verbindung DB extern Programmpreisliste
                Me.cdExtern = New clsAccessOperator
                ' The database path comes from the list id, the external list type and the list
                ' version.
                Me.cdExtern.DatabasePath = Stg.cdPreislisten.PreisListenPath(Preisliste, typPreisliste.Extern, plVersion)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region

#Region "Properties zur Identifikation der Position"
    ''' <summary>
    ''' For external lists the list id is cast directly to the signature enum; central lists always
    ''' report OhneSignatur.
    ''' </summary>
    Public ReadOnly Property PreislistenSignatur() As PreislistenVerzeichnis
        Get
            Try
                If Me.tpPl = typPreisliste.Extern Then
                    Return CType(WgpID, PreislistenVerzeichnis)
                Else
                    Return PreislistenVerzeichnis.OhneSignatur
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikelposition - Preislistensignatur")
                Return PreislistenVerzeichnis.OhneSignatur
            End Try
        End Get
    End Property
    Public ReadOnly Property ArtikelListenID() As Long
        Get
            Return AID
        End Get
    End Property
#End Region

#Region "VK zum Originalpreis für Identifikation und Bestimmung des Staffelpreises"
    ''' <summary>
    ''' Returns the base price times PreisListenFaktor, rounded to two decimals. For example, VK
    ''' 12.345 with factor 1.1 gives 13.5795, which becomes 13.58. FormatNumber produces a string
    ''' that CDbl parses back under the same culture.
    ''' </summary>
    Private Function ArtikelVK() As Double
        Try
            Dim tmpVK As Object
            ' isCheckedVK is set even when the result is not numeric, so a missing article is not
            ' queried again and VK stays 0.
            If Not Me.isCheckedVK Then
                If Me.tpPl = typPreisliste.Zentral Then
                    tmpVK = cdZentral.getExecuteVal("select VK from Artikel where AID=" & Me.AID.ToString, True)
                Else
                    tmpVK = cdExtern.getExecuteVal("select VK from Artikel where AID=" & Me.AID.ToString, True)
                End If
                If IsNumeric(tmpVK) Then VK = CDbl(tmpVK)
                Me.isCheckedVK = True
            End If
            Return CDbl(FormatNumber((VK * PreisListenFaktor), 2))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Function
#End Region

#Region "Staffelpreis ermitteln (konfigurierte Staffelpreise)"
    ''' <summary>
    ''' Picks the tier row with the largest K that does not exceed Menge. For example, with tiers
    ''' K=1 at 10, K=10 at 8 and K=50 at 7, a quantity of 25 matches K=10 and returns 8 times the
    ''' factor. A quantity below the smallest K finds no row and falls back to ArtikelVK. A quantity
    ''' of 0 returns 0 without any query.
    ''' </summary>
    Public Function getStaffelPreisMenge(ByVal Menge As Double) As Double
        Try
            If Menge = 0 Then
                Return 0
            End If
            Dim sqlStr As String
            Dim tmpVal As Object

            If Me.tpPl = typPreisliste.Zentral Then
                ' MySQL needs LIMIT, while the other engines use TOP 1 over an ordered subquery.
                ' Numbers are formatted with the en-us culture, so 2.5 is written with a point
                ' regardless of the user's locale.
                If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    sqlStr = "select Preis from ArtikelVKS where AID=" & Me.AID.ToString & " and K <=" & Menge.ToString(New System.Globalization.CultureInfo("en-us")) & " order by K desc limit 0,1"
                Else
                    sqlStr = "select TOP 1 Preis from (select Preis from ArtikelVKS where AID=" & Me.AID.ToString & " and K <=" & Menge.ToString(New System.Globalization.CultureInfo("en-us")) & " order by K desc)"
                End If
                tmpVal = cdZentral.getExecuteVal(sqlStr, True)
            Else
                sqlStr = "select TOP 1 Preis from (select Preis from ArtikelVKS where AID=" & Me.AID.ToString & " and K <=" & Menge.ToString(New System.Globalization.CultureInfo("en-us")) & " order by K desc)"
                tmpVal = cdExtern.getExecuteVal(sqlStr, True)
            End If

            ' A tier price of 0 is treated like a missing tier. ArtikelVK already includes the
            ' factor, so it is returned as is.
            If IsNumeric(tmpVal) Then
                If tmpVal <> 0 Then
                    Return CDbl(FormatNumber(tmpVal * PreisListenFaktor, 2))
                Else
                    Return Me.ArtikelVK
                End If
            Else
                Return Me.ArtikelVK
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Staffelpreis ermitteln (1)")
            Return 0
        End Try
    End Function
#End Region

#Region "Staffelpreis ermitteln (Glaspreise werden nach längster Seite bemessen!)"
    ''' <summary>
    ''' Only the longer side is priced. For 800 x 1200 the side is 1200, and the row with the
    ''' largest B not above 1200 is used. With equal sides Breite is used. A zero dimension returns
    ''' 0.
    ''' </summary>
    Public Function getStaffelPreisLangeSeite(ByVal Breite As Double, ByVal Höhe As Double) As Double
        Try
            If Breite = 0 Or Höhe = 0 Then
                Return 0
            End If
            ' When Höhe equals Breite, Seite keeps Breite, which has the same value.
            Dim Seite As Double = Breite
            If Höhe > Breite Then
                Seite = Höhe
            End If

            Dim sqlStr As String
            Dim tmpVal As Object
            If Me.tpPl = typPreisliste.Zentral Then
                If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                    sqlStr = "select Preis from ArtikelVKS where AID=" & Me.AID.ToString & " and B <=" & Seite.ToString(New System.Globalization.CultureInfo("en-us")) & " order by B desc limit 0,1"
                Else
                    sqlStr = "select TOP 1 Preis from (select Preis from ArtikelVKS where AID=" & Me.AID.ToString & " and B <=" & Seite.ToString(New System.Globalization.CultureInfo("en-us")) & " order by B desc)"
                End If
                tmpVal = cdZentral.getExecuteVal(sqlStr, True)
            Else
                sqlStr = "select TOP 1 Preis from (select Preis from ArtikelVKS where AID=" & Me.AID.ToString & " and B <=" & Seite.ToString(New System.Globalization.CultureInfo("en-us")) & " order by B desc)"
                tmpVal = cdExtern.getExecuteVal(sqlStr, True)
            End If

            If IsNumeric(tmpVal) Then
                If tmpVal <> 0 Then
                    Return CDbl(FormatNumber(tmpVal * PreisListenFaktor, 2))
                Else
                    Return Me.ArtikelVK
                End If
            Else
                Return Me.ArtikelVK
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Staffelpreis ermitteln (1)")
            Return 0
        End Try
    End Function
#End Region

#Region "Staffelpreis ermitteln (Aufmaß-Preise mit Flächenberechnung!)"
    ''' <summary>
    ''' Rounds each dimension up to the next grid value and then requires an exact B and H match.
    ''' For example, with B values {500, 1000, 1500} and H values {500, 1000}, a piece of 730 x 480
    ''' looks up B=1000, H=500. If either dimension exceeds the grid, its rounded value is 0 and the
    ''' first query is skipped.
    ''' </summary>
    Public Function getStaffelPreisAufmass(ByVal Breite As Double, ByVal Höhe As Double) As Double
        Try
            If Breite = 0 Or Höhe = 0 Then
                Return 0
            End If

            Dim sqlStr As String = ""
            Dim tmpVal As Object = Nothing
            Dim originSeiten As Boolean = False

            ' getNextAufmassLength returns 0 when no grid value is large enough; the check below
            ' uses that 0 as the signal for no first query.
            Dim nextGrösse_B As Double = getNextAufmassLength(Breite, "B")
            Dim nextGrösse_H As Double = getNextAufmassLength(Höhe, "H")

            ' Berechnung mit Fläche
            If nextGrösse_B > 0 And nextGrösse_H > 0 Then
                If Me.tpPl = typPreisliste.Zentral Then
                    If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                        sqlStr = "select Preis from ArtikelVKS where AID=" & Me.AID.ToString & " and H=" & nextGrösse_H.ToString(New System.Globalization.CultureInfo("en-us")) & " and B=" & nextGrösse_B.ToString(New System.Globalization.CultureInfo("en-us")) & " order by B, H limit 0,1"
                    Else
                        sqlStr = "select TOP 1 Preis from (select Preis from ArtikelVKS where AID=" & Me.AID.ToString & " and H=" & nextGrösse_H.ToString(New System.Globalization.CultureInfo("en-us")) & " and B=" & nextGrösse_B.ToString(New System.Globalization.CultureInfo("en-us")) & " order by B, H)"
                    End If
                    tmpVal = cdZentral.getExecuteVal(sqlStr, True)
                Else
                    sqlStr = "select TOP 1 Preis from (select Preis from ArtikelVKS where AID=" & Me.AID.ToString & " and H=" & nextGrösse_H.ToString(New System.Globalization.CultureInfo("en-us")) & " and B=" & nextGrösse_B.ToString(New System.Globalization.CultureInfo("en-us")) & " order by B, H)"
                    tmpVal = cdExtern.getExecuteVal(sqlStr, True)
                End If
            End If

            ' A non-numeric result or a zero price triggers the second attempt. VB evaluates the
            ' single-line If/Else If here as either condition.
            If Not IsNumeric(tmpVal) Then originSeiten = True Else If tmpVal = 0 Then originSeiten = True

            ' Berechnung mit Seitenlängen
            If originSeiten Then
                ' The second attempt swaps orientation: Höhe is rounded up on the H column and
                ' matched against B, and Breite is rounded up on the B column and matched against
                ' H.
                nextGrösse_B = getNextAufmassLength(Höhe, "H")
                nextGrösse_H = getNextAufmassLength(Breite, "B")

                If Me.tpPl = typPreisliste.Zentral Then
                    If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
                        sqlStr = "select Preis from ArtikelVKS where AID=" & Me.AID.ToString & " and H=" & nextGrösse_H.ToString(New System.Globalization.CultureInfo("en-us")) & " and B=" & nextGrösse_B.ToString(New System.Globalization.CultureInfo("en-us")) & " order by B, H limit 0,1"
                    Else
                        sqlStr = "select TOP 1 Preis from (select Preis from ArtikelVKS where AID=" & Me.AID.ToString & " and H=" & nextGrösse_H.ToString(New System.Globalization.CultureInfo("en-us")) & " and B=" & nextGrösse_B.ToString(New System.Globalization.CultureInfo("en-us")) & " order by B, H)"
                    End If
                    tmpVal = cdZentral.getExecuteVal(sqlStr, True)
                Else
                    sqlStr = "select TOP 1 Preis from (select Preis from ArtikelVKS where AID=" & Me.AID.ToString & " and H=" & nextGrösse_H.ToString(New System.Globalization.CultureInfo("en-us")) & " and B=" & nextGrösse_B.ToString(New System.Globalization.CultureInfo("en-us")) & " order by B, H)"
                    tmpVal = cdExtern.getExecuteVal(sqlStr, True)
                End If
            End If

            ' Unlike the other tier lookups there is no fallback to ArtikelVK; if neither attempt
            ' yields a number, the result is 0. A numeric zero still passes here and can pick up
            ' the combination addend.
            If IsNumeric(tmpVal) Then
                ' For the two signatures checked below, price = grid price × DreifachZuschlag
                ' (when non-zero) + KombinationsGlasNetto. For example, 100 × 1.2 + 30 = 150,
                ' which gives 150.00 with factor 1. Other signatures and article types get no
                ' adjustment.
                If Me.typArtikel = typArtikelParameter.GlasIsoKombination Then

                    If Me.PreislistenSignatur = PreislistenVerzeichnis.Elmelia Then
                        ' neue Kombination Glas/Iso
                        ' addiere 3-Fachglaszuschlag und addiere Kombinationsglas ISO 20mm

                        If Me.SettingsGlasIso.DreifachZuschlag <> 0 Then
                            tmpVal = tmpVal * Me.SettingsGlasIso.DreifachZuschlag
                        End If
                        tmpVal = tmpVal + Me.SettingsGlasIso.KombinationsGlasNetto

                    ElseIf Me.PreislistenSignatur = PreislistenVerzeichnis.Gothaer Then
                        ' neue Kombination Glas/Iso
                        ' addiere 3-Fachglaszuschlag und addiere Kombinationsglas ISO 20mm
                        If Me.SettingsGlasIso.DreifachZuschlag <> 0 Then
                            tmpVal = tmpVal * Me.SettingsGlasIso.DreifachZuschlag
                        End If
                        tmpVal = tmpVal + Me.SettingsGlasIso.KombinationsGlasNetto
                    End If

                End If
                Return CDbl(FormatNumber(tmpVal * PreisListenFaktor, 2))
            Else
                Return 0
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Staffelpreis ermitteln (2)")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the smallest value in the given column that is at least OriginVal for this article,
    ''' so an exact grid value returns itself. MIN over no rows yields NULL, which is not numeric
    ''' and becomes 0. Spalte goes straight into the SQL text; the callers pass only "B" or "H".
    ''' </summary>
    Private Function getNextAufmassLength(ByVal OriginVal As Double, ByVal Spalte As String) As Double
        Try
            Dim tmpVal As Object = Nothing
            Dim sqlStr As String = "select min(" & Spalte & ") from ArtikelVKS where AID=" & Me.AID.ToString & " and " & Spalte & ">=" & OriginVal.ToString(New System.Globalization.CultureInfo("en-us"))

            If Me.tpPl = typPreisliste.Zentral Then
                tmpVal = cdZentral.getExecuteVal(sqlStr, True)
            Else
                tmpVal = cdExtern.getExecuteVal(sqlStr, True)
            End If

            If IsNumeric(tmpVal) Then
                Return CDbl(tmpVal)
            Else
                Return 0
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Staffelpreis: Aufmass-Parameter festlegen!")
            Return 0
        End Try
    End Function
#End Region

End Class
 
#End Region

#Region "Class : Kalkulationsposition"
''' <summary>
''' Represents one calculation line or surcharge; its values are plain fields except that the two
''' unit prices update each other.
''' </summary>
Public Class clsArtikelRate

#Region "Deklarationen und Properties"
    ''' <summary>
    ''' A new line starts with a quantity of 1, not 0.
    ''' </summary>
    Private cAnzahl As Double = 1
    Public Property Anzahl() As Double
        Get
            Return cAnzahl
        End Get
        Set(ByVal value As Double)
            cAnzahl = value
        End Set
    End Property
    Private cArtID As Long = 0
    Public Property ZRArtikel_ID() As Long
        Get
            Return cArtID
        End Get
        Set(ByVal value As Long)
            cArtID = value
        End Set
    End Property

    ''' <summary>
    ''' The default unit and the VAT rate below are taken from the configuration when the instance
    ''' is created.
    ''' </summary>
    Private cME As String = CFG.Globale.textMengeneinheit
    Public Property Mengeneinheit() As String
        Get
            Return cME
        End Get
        Set(ByVal value As String)
            cME = value
        End Set
    End Property
    Private cSatz As Double = 0
    Public Property ProzentSatz() As Double
        Get
            Return cSatz
        End Get
        Set(ByVal value As Double)
            cSatz = value
        End Set
    End Property
    ''' <summary>
    ''' Setting the net price recalculates the gross price with the current MWST, rounded to two
    ''' decimals.
    ''' </summary>
    Private cStückpreisNetto As Double = 0
    Public Property StückpreisNetto() As Double
        Get
            Return cStückpreisNetto
        End Get
        Set(ByVal value As Double)
            cStückpreisNetto = value
            ' Uses the MWST in effect at this moment; changing MWST later does not recalculate
            ' either price, so set MWST before the prices.
            cStückpreisBrutto = Fkts.calcNettoBrutto(Me.MWST, value, 2)
        End Set
    End Property
    Private cStückpreisBrutto As Double = 0
    Public Property StückpreisBrutto() As Double
        Get
            Return cStückpreisBrutto
        End Get
        Set(ByVal value As Double)
            cStückpreisBrutto = value
            ' Mirror of StückpreisNetto: the gross price is the input and the net price is derived
            ' from it.
            cStückpreisNetto = Fkts.calcBruttoNetto(Me.MWST, value, 2)
        End Set
    End Property
    Private cInfotext As String = ""
    Public Property Infotext() As String
        Get
            Return cInfotext
        End Get
        Set(ByVal value As String)
            cInfotext = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as an Integer and cast back to typPreis on every read.
    ''' </summary>
    Private ckeyP As Integer = 0
    Public Property typCalcPreis() As typPreis
        Get
            Return CType(ckeyP, typPreis)
        End Get
        Set(ByVal value As typPreis)
            ckeyP = value
        End Set
    End Property
    Private cText As String = ""
    Private cTextZusatz As String = ""

    Public Property TextZusatz() As String
        Get
            Return cTextZusatz
        End Get
        Set(ByVal value As String)
            cTextZusatz = value
        End Set
    End Property
    Public Property Text() As String
        Get
            Return cText
        End Get
        Set(ByVal value As String)
            cText = value
        End Set
    End Property
    ''' <summary>
    ''' Joins the two texts only when an addition exists. For example, Text "A" with TextZusatz "B"
    ''' gives "A: B"; with an empty addition the result is just "A".
    ''' </summary>
    Public ReadOnly Property TextKomplett() As String
        Get
            If Me.cTextZusatz = "" Then
                Return cText
            Else
                Return cText & ": " & Me.cTextZusatz
            End If
        End Get
    End Property
    Private cMWST As Double = CFG.Globale.MWST
    Public Property MWST() As Double
        Get
            Return cMWST
        End Get
        Set(ByVal value As Double)
            cMWST = value
        End Set
    End Property

    ''' <summary>
    ''' The signature is kept as a plain Integer and cast to the enum on read.
    ''' </summary>
    Private plID As Integer = 0

    Public Property PreislistenSignatur() As PreislistenVerzeichnis
        Get
            Try
                Return CType(plID, PreislistenVerzeichnis)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zuschlag - Preislistensignatur")
                Return PreislistenVerzeichnis.OhneSignatur
            End Try
        End Get
        Set(ByVal Value As PreislistenVerzeichnis)
            Try
                plID = Value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Zuschlag - Preislistensignatur")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Builds a new ValueList on each call. Keys -1 and 0 are always present; 4 and 5 are added
    ''' only when ExtendedCalculation is enabled. The items match valueTableTypeCalcRate, so a grid
    ''' offers the same choices whichever source it binds to.
    ''' </summary>
    Public Overloads ReadOnly Property valuelistTypeCalcRate(Optional ByVal vkey As String = "tcr") As Infragistics.Win.ValueList
        Get
            Try
                ' ValueList-Objekt erzeugen und konfigurieren
                Dim vl As New Infragistics.Win.ValueList
                With vl
                    .Key = vkey
                    If Stg.AppFeatures.ExtendedCalculation Then
                        .ValueListItems.Add(-1, "% (Prozent v. Artikelpreis)")
                        .ValueListItems.Add(0, "EUR (Netto)")
                        .ValueListItems.Add(4, "gewichtet (QM * Dicke)")
                        .ValueListItems.Add(5, "Umfang (Laufmeter)")
                    Else
                        .ValueListItems.Add(-1, "% (Prozent v. Artikelpreis)")
                        .ValueListItems.Add(0, "EUR (Netto)")
                    End If
                End With
                Return vl
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Returns a fresh table whose id column is Int64 and whose Bezeichnung column uses the default
    ''' string type. Its rows mirror the value list above, including the feature switch.
    ''' </summary>
    Public Overloads ReadOnly Property valueTableTypeCalcRate(Optional ByVal vkey As String = "tcr") As DataTable
        Get
            Try
                ' DataTable erzeugen und konfigurieren
                Dim dtTyp As New DataTable("TypBerechnung")
                ' Spalten erzeugen
                With dtTyp.Columns
                    .Add("id", GetType(Int64))
                    .Add("Bezeichnung")
                End With

                ' Inhalte erzeugen
                With dtTyp
                    If Stg.AppFeatures.ExtendedCalculation Then
                        .Rows.Add(-1, "% (Prozent v. Artikelpreis)")
                        .Rows.Add(0, "EUR (Netto)")
                        .Rows.Add(4, "gewichtet (QM * Dicke)")
                        .Rows.Add(5, "Umfang (Laufmeter)")
                    Else
                        .Rows.Add(-1, "% (Prozent v. Artikelpreis)")
                        .Rows.Add(0, "EUR (Netto)")
                    End If
                End With

                Return dtTyp
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    Public ZData As String = ""
#End Region


End Class
#End Region
