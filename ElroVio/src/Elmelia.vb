''' <summary>
''' Prices Elmelia glass processing and checks which price-list articles a document holds. The
''' presence checks set a RowFilter on the caller's article or surcharge DataView and count the rows
''' left. Where the article type matters, they read it from the binary aData column with the reverse
''' of the conversion getTypeArtikelToByte performs. The processing surcharges are fixed tables
''' keyed by the longer and shorter pane side, thickness or a type code, and some are then scaled by
''' a percentage. The percentage surcharges sum the Netto column of the surcharge table for one
''' position through PreisGesamtNetto_inklZuschlaege or PreisGesamtNetto_Bearbeitung, leaving out
''' the row given as ZAID. Errors are shown with Stg.sdsMessage and yield 0, False or Nothing.
''' </summary>
Module Elmelia

    Public Function getTypeArtikelToByte(ByVal index As typElmeliaArtikel) As Byte()
        Try
            ' Widening the enum to Integer fixes the value handed to Fkts.BinaryIntegerToByte; the
            ' Fahrtkosten checks below read such bytes back from aData with
            ' Fkts.BinaryByteToInteger.
            Dim I As Integer = index
            Return Fkts.BinaryIntegerToByte(I)
        Catch ex As Exception
            ' On failure the message is shown and Nothing is returned, so callers must cope with a
            ' missing byte array.
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' überprïft, ob Beleg überhaupt Elmelia-Artikel hat
    ''' </summary>
    Public Function Beleg_hatElmeliaArtikel(ByVal viewArtikel As DataView) As Boolean
        Try
            ' The filter stays set on the caller's view after return, so later code using the same
            ' view sees only these rows until it resets RowFilter.
            viewArtikel.RowFilter = "plTyp=2 and plID=1"
            Return viewArtikel.Count > 0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Püfen: Elmelia-Artikel")
            Return False
        End Try
    End Function
    Public Function Beleg_hatElmeliaFahrtkostenzuschlag(ByVal viewArtikel As DataView) As Boolean
        Try
            ' aTyp<>1 drops rows of article type 1 before the aData check; each remaining row's
            ' aData holds the article type as bytes.
            viewArtikel.RowFilter = "plTyp=2 and plID=1 and aTyp<>1"
            If viewArtikel.Count > 0 Then
                Dim typAAA As typElmeliaArtikel
                For i = 0 To viewArtikel.Count - 1
                    ' Rows without aData carry no type and are skipped rather than converted.
                    If Not viewArtikel.Item(i).Row.IsNull("aData") Then

                        ' The Integer decoded from the bytes is assigned to the enum; the first
                        ' row equal to FahrtkostenZuschlag ends the search with True.
                        typAAA = Fkts.BinaryByteToInteger(viewArtikel.Item(i)("aData"))
                        If typAAA = typElmeliaArtikel.FahrtkostenZuschlag Then
                            Return True
                        End If
                    End If

                Next
            End If
            ' Reached when no row matched, including when the filter left the view empty.
            Return False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Püfen: Elmelia-Artikel")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' überprüft, ob der Beleg Gothaer-Artikel hat (Preisliste extern, Signatur Gothaer)
    ''' </summary>
    Public Function BelegHatGohaerArtikel(ByVal viewArtikel As DataView) As Boolean
        Try
            ' Same check as Beleg_hatElmeliaArtikel but for plID=2; the view keeps this filter
            ' afterwards.
            viewArtikel.RowFilter = "plTyp=2 and plID=2"
            Return viewArtikel.Count > 0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Prüfen: Gothaer-Artikel")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' überprüft, ob der Beleg die Gothaer-Fahrtkosten schon enthält (aData = Gothaer_Fahrtkosten,
    ''' wie addGothaerFahrtkosten sie schreibt)
    ''' </summary>
    Public Function BelegHatGohaerFahrtkosten(ByVal viewArtikel As DataView) As Boolean
        Try
            viewArtikel.RowFilter = "plTyp=2 and plID=2 and aTyp<>1"
            ' No Count>0 guard is needed here: with an empty view the loop body never runs and
            ' False is returned.
            For i As Integer = 0 To viewArtikel.Count - 1
                If Not viewArtikel.Item(i).Row.IsNull("aData") Then
                    Dim typAAA As typElmeliaArtikel = Fkts.BinaryByteToInteger(viewArtikel.Item(i)("aData"))
                    If typAAA = typElmeliaArtikel.Gothaer_Fahrtkosten Then Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Prüfen: Gothaer-Artikel")
            Return False
        End Try
    End Function
    Public Function Beleg_hatElmeliaKleinstBetragsZuschlag(ByVal viewZuAb As DataView) As Boolean
        Try
            ' Works on the surcharge view: zData is compared as the text '2' and plIDS=1 restricts
            ' the list; again the filter remains on the view.
            viewZuAb.RowFilter = "zData='2' and plIDS=1"
            Return viewZuAb.Count > 0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Püfen: Elmelia-Artikel")
            Return False
        End Try
    End Function
    Public Function checkIstIsolierglas(ByVal AB As clsArtikelPosBase) As Boolean
        Try
            ' An insulating-glass combination counts as insulating glass on any price list. Other
            ' articles count only on the Elmelia list with the StandardIsolierglas type.
            If AB.typArtikel = clsArtikelPosBase.typArtikelParameter.GlasIsoKombination Then Return True

            If AB.PreislistenSignatur = PreislistenVerzeichnis.Elmelia Then
                ' SettingTypenIndex is taken as the Elmelia article type; any value other than
                ' StandardIsolierglas gives False.
                Dim typA As typElmeliaArtikel = AB.SettingTypenIndex
                Return typA = typElmeliaArtikel.StandardIsolierglas
            End If

            Return False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Prüfen: Isolierglas-Artikel")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Maps total thickness Dges to a factor by descending thresholds, and the first hit wins: 13
    ''' mm fails 19 and 15 but passes 12, giving 2. Anything below 10 mm, including 0 or negative
    ''' values, gives 1.
    ''' </summary>
    Public Function DickenZuschlagFaktor(ByVal Dges As Double) As Double
        On Error GoTo X

        If Dges >= 19.0 Then
            Return 3.0
        End If

        If Dges >= 15.0 Then
            Return 2.5
        End If

        If Dges >= 12.0 Then
            Return 2
        End If

        If Dges >= 10.0 Then
            Return 1.5
        End If

        Return 1
        Exit Function

X:
        ' After an error the message is shown and the function ends without Return, so it yields
        ' the Double default 0.
        Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "Dickenzuschlag")
    End Function

    ''' <summary>
    ''' S1 and S2 are pane sides in either order. Tp is a String compared with numbers, so it is
    ''' converted to Double, and a non-numeric value goes to the error handler.
    ''' </summary>
    Public Function Bohrlöcher(ByVal S1 As Double, ByVal S2 As Double, ByVal Tp As String) As Double
        On Error GoTo X

        Dim H As Double, B As Double

        ' Orders the sides so that H is the longer and B the shorter, making the result
        ' independent of which side is passed first.
        If S1 > S2 Then
            H = S1
            B = S2
        Else
            H = S2
            B = S1
        End If

        ' Three length bands (up to 150, over 150 to 200, over 200) each hold a price pair for Tp
        ' 20, Tp 50 and any other Tp, chosen by whether B exceeds 100. Example: sides 90 and 160
        ' with Tp "50" give H 160 and B 90, so band two, result 14.
        If H <= 150.0 Then
            If Tp = 20.0 Then
                If B > 100.0 Then
                    Return 9.1
                Else
                    Return 6.3
                End If
            ElseIf Tp = 50.0 Then
                If B > 100.0 Then
                    Return 13.5
                Else
                    Return 9.3
                End If
            Else
                If B > 100.0 Then
                    Return 22.3
                Else
                    Return 15.3
                End If
            End If

        ElseIf H > 150.0 And H <= 200.0 Then
            If Tp = 20.0 Then
                If B > 100.0 Then
                    Return 13.5
                Else
                    Return 9.3
                End If
            ElseIf Tp = 50.0 Then
                If B > 100.0 Then
                    Return 20.3
                Else
                    Return 14
                End If
            Else
                If B > 100.0 Then
                    Return 33.4
                Else
                    Return 23.2
                End If
            End If
        Else
            If Tp = 20.0 Then
                If B > 100.0 Then
                    Return 20.3
                Else
                    Return 14
                End If
            ElseIf Tp = 50.0 Then
                If B > 100.0 Then
                    Return 30.7
                Else
                    Return 21.1
                End If
            Else
                If B > 100.0 Then
                    Return 50.6
                Else
                    Return 34.9
                End If
            End If

        End If

        Exit Function

X:
        ' On error the function returns 0 after the message.
        Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "Dickenzuschlag")
    End Function


    ''' <summary>
    ''' Corner rounding price: the longer side Ho and the shorter side Br pick one of four base
    ''' values, and Typ "2" doubles it. Example: 120 by 80 gives Ho 120 and Br 80, so 6.8, or 13.6
    ''' for Typ 2.
    ''' </summary>
    Public Function RundEcken(ByVal Höhe As Double, ByVal Breite As Double, ByVal Typ As String) As Double
        On Error GoTo X

        Dim Ho As Double, Br As Double, Z As Double

        If Höhe > Breite Then
            Ho = Höhe
            Br = Breite
        Else
            Ho = Breite
            Br = Höhe
        End If

        If Ho <= 150.0 Then
            If Br > 100.0 Then
                Z = 9.7
            Else
                Z = 6.8
            End If
        Else
            If Br > 100.0 Then
                Z = 19.1
            Else
                Z = 13.1
            End If
        End If

        ' Typ is a String converted to Double here; only 2 doubles the price, and every other
        ' number keeps the single price.
        If Typ = 2.0 Then
            Z = Z * 2
        End If

        Return Z
        Exit Function

X:
        Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "Rundecken")
    End Function
    ''' <summary>
    ''' Edge grinding price: a table keyed by side lengths is scaled by TpForm as a percentage and
    ''' rounded to two decimals.
    ''' </summary>
    Public Function KantenSchleifen(ByVal Höhe As Double, ByVal Breite As Double, ByVal TpForm As Integer) As Double
        On Error GoTo X

        Dim Ho As Double, Br As Double, Z As Double

        If Höhe > Breite Then
            Ho = Höhe
            Br = Breite
        Else
            Ho = Breite
            Br = Höhe
        End If

        If Ho <= 150.0 Then
            If Br <= 100.0 Then
                Z = 6.6
            Else
                Z = 9.6
            End If
        Else
            ' Above 150 the shorter side gets a third band over 150, which panes up to 150 do not
            ' have.
            If Ho <= 200.0 Then
                If Br <= 100.0 Then
                    Z = 9.9
                Else
                    If Br <= 150.0 Then
                        Z = 14.3
                    Else
                        Z = 28.5
                    End If
                End If
            Else
                If Br <= 100.0 Then
                    Z = 14.8
                Else
                    If Br <= 150.0 Then
                        Z = 21.4
                    Else
                        Z = 42.7
                    End If
                End If
            End If
        End If

        ' TpForm 100 keeps the table value. Example: 180 by 120 with TpForm 50 gives Ho 180, Br
        ' 120, Z 14.3, then 7.15. TpForm 0 gives 0.
        Z = Math.Round(Z * (TpForm / 100.0), 2)

        Return Z
        Exit Function

X:
        Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "Kanten schleifen")
    End Function

    ''' <summary>
    ''' Edge seaming uses the same bands and percentage scaling as KantenSchleifen, with each table
    ''' value about half as large.
    ''' </summary>
    Public Function KantenSäumen(ByVal Höhe As Double, ByVal Breite As Double, ByVal TpForm As Integer) As Double
        On Error GoTo X

        Dim Ho As Double, Br As Double, Z As Double

        If Höhe > Breite Then
            Ho = Höhe
            Br = Breite
        Else
            Ho = Breite
            Br = Höhe
        End If

        If Ho <= 150.0 Then
            If Br <= 100.0 Then
                Z = 3.3
            Else
                Z = 4.8
            End If
        Else
            If Ho <= 200.0 Then
                If Br <= 100.0 Then
                    Z = 5.0
                Else
                    If Br <= 150.0 Then
                        Z = 7.2
                    Else
                        Z = 14.3
                    End If
                End If
            Else
                If Br <= 100.0 Then
                    Z = 7.4
                Else
                    If Br <= 150.0 Then
                        Z = 10.7
                    Else
                        Z = 21.4
                    End If
                End If
            End If
        End If

        ' Example: 250 by 160 with TpForm 100 gives Ho 250 and Br 160, so 21.4 unchanged.
        Z = Math.Round(Z * (TpForm / 100.0), 2)

        Return Z
        Exit Function

X:
        Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "Kanten säumen")
    End Function

    ''' <summary>
    ''' Bevel price depends only on the longer side and facBreite. Widths 20 and 30 have their own
    ''' rows, and any other width uses the dearest row. Example: 140 by 90 with facBreite 30 gives
    ''' 27.9.
    ''' </summary>
    Public Function Facettenschliff(ByVal Höhe As Double, ByVal Breite As Double, ByVal facBreite As Integer) As Double
        On Error GoTo X

        Dim Z As Double, Ho As Double

        ' Only the longer side is kept; the shorter one plays no part in this price.
        If Höhe > Breite Then
            Ho = Höhe
        Else
            Ho = Breite
        End If

        If facBreite = 20 Then
            If Ho <= 100.0 Then
                Z = 15.3
            Else
                If Ho <= 150.0 Then
                    Z = 20.6
                Else
                    Z = 28.0
                End If
            End If
        Else
            If facBreite = 30 Then
                If Ho <= 100.0 Then
                    Z = 20.6
                Else
                    If Ho <= 150.0 Then
                        Z = 27.9
                    Else
                        Z = 38.4
                    End If
                End If
            Else
                If Ho <= 100.0 Then
                    Z = 28.0
                Else
                    If Ho <= 150.0 Then
                        Z = 38.4
                    Else
                        Z = 46.0
                    End If
                End If
            End If
        End If

        Return Z
        Exit Function

X:
        Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "Facettenschliff")
    End Function

    ''' <summary>
    ''' STyp 1 and 2 select a price banded by width (up to 300, up to 350, up to 450, above). Any
    ''' other STyp gives 9.9 whatever the width. Example: width 320 with STyp 2 gives 59.1.
    ''' </summary>
    Public Function Schaufenster(ByVal Breite As Double, ByVal STyp As Double) As Double
        On Error GoTo X

        Dim Z As Double

        If STyp = 1.0 Then
            If Breite <= 300.0 Then
                Z = 29.6
            Else
                If Breite <= 350.0 Then
                    Z = 35.6
                Else
                    If Breite <= 450.0 Then
                        Z = 42.7
                    Else
                        Z = 51.4
                    End If
                End If
            End If
        Else
            If STyp = 2.0 Then
                If Breite <= 300.0 Then
                    Z = 49.2
                Else
                    If Breite <= 350.0 Then
                        Z = 59.1
                    Else
                        If Breite <= 450.0 Then
                            Z = 71.1
                        Else
                            Z = 85.4
                        End If
                    End If
                End If
            Else
                Z = 9.9
            End If
        End If

        Return Z
        Exit Function

X:
        Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "Ganzglaskonstruktion/Schaufenster")
    End Function


    ''' <summary>
    ''' Price for bonded edges by thickness bands up to 8, 10, 12 and above. Typ is a String
    ''' converted to a number: 1, 2 and 3 have their own rows, and any other value uses the dearest
    ''' row. Example: Dicke 11 with Typ "3" gives 42.
    ''' </summary>
    Public Function KantenVerklebt(ByVal Dicke As Double, ByVal Typ As String) As Double
        On Error GoTo X

        Dim Z As Double

        If Typ = 1.0 Then
            If Dicke <= 8.0 Then
                Z = 21.0
            Else
                If Dicke <= 10.0 Then
                    Z = 27.0
                Else
                    If Dicke <= 12.0 Then
                        Z = 31.0
                    Else
                        Z = 37.0
                    End If
                End If
            End If
        Else
            If Typ = 2.0 Then
                If Dicke <= 8.0 Then
                    Z = 28.0
                Else
                    If Dicke <= 10.0 Then
                        Z = 34.0
                    Else
                        If Dicke <= 12.0 Then
                            Z = 41.0
                        Else
                            Z = 48.0
                        End If
                    End If
                End If
            Else
                If Typ = 3.0 Then
                    If Dicke <= 8.0 Then
                        Z = 29.0
                    Else
                        If Dicke <= 10.0 Then
                            Z = 35.0
                        Else
                            If Dicke <= 12.0 Then
                                Z = 42.0
                            Else
                                Z = 49.0
                            End If
                        End If
                    End If
                Else
                    If Dicke <= 8.0 Then
                        Z = 37.0
                    Else
                        If Dicke <= 10.0 Then
                            Z = 46.0
                        Else
                            If Dicke <= 12.0 Then
                                Z = 55.0
                            Else
                                Z = 63.0
                            End If
                        End If
                    End If
                End If
            End If
        End If

        Return Z
        Exit Function

X:
        Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "Glaskanten verklebt")
    End Function


    ''' <summary>
    ''' Cut-out price by type alone, with no size input; any numeric Typ outside 1 to 3, including
    ''' 0, takes the last price.
    ''' </summary>
    Public Function Ausschnitte(ByVal Typ As String) As Double
        On Error GoTo X

        Dim Z As Double

        If Typ = 1.0 Then
            Z = 13.5
        Else
            If Typ = 2.0 Then
                Z = 32.8
            Else
                If Typ = 3.0 Then
                    Z = 68.4
                Else
                    Z = 82.1
                End If
            End If
        End If

        Return Z

        Exit Function

X:
        Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "Ausschnitte")
    End Function

    ' Arbeiten auf Dächern: 20% vom Nettopreis der Arbeit
    ''' <summary>
    ''' Arbeiten auf Dächern: 20% vom Nettopreis der Arbeit
    ''' </summary>
    ''' <param name="NettoPreisArtikel">Nettopreis des Artikels</param>
    ''' <param name="ZAID">Verhindert Doppelzählungen im Beleg.  Diese ID nicht vom Preis der Freistehenden Kante aufaddieren</param>
    ''' <param name="AID">Element-ID der Position</param>
    ''' <param name="dvZ">dataview mit deb beleg-Zuschlägen</param>
    Public Function ArbeitenaufDächern(ByVal NettoPreisArtikel As Double, ByVal dvZ As DataView, ByVal AID As String, Optional ByVal ZAID As String = "0") As Double
        Try

            ' The position's net price plus its counted surcharges, without the row ZAID, is
            ' multiplied by 0.2 and rounded to two places. Example: article 100 with surcharges 20
            ' and 5 gives 125, so 25.
            Dim retVal As Double = Math.Round(PreisGesamtNetto_inklZuschlaege(NettoPreisArtikel, dvZ, AID, ZAID) * 0.2, 2)

            Return retVal
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Arbeiten auf Dächern")
            Return 0
        End Try
    End Function

    Public Function Nachtarbeit(ByVal PSatz As Double, ByVal NettoPreisArtikel As Double, ByVal dvZ As DataView, ByVal AID As Long, Optional ByVal ZAID As String = "0") As Double

        On Error GoTo X

        ' AID arrives as Long and becomes text in the filter string of
        ' PreisGesamtNetto_inklZuschlaege; that total, PSatz and 2 are then passed to
        ' Prozent.val_GesamtWert.
        Return Prozent.val_GesamtWert(PreisGesamtNetto_inklZuschlaege(NettoPreisArtikel, dvZ, AID, ZAID), PSatz, 2)
        Exit Function

X:
        Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "Nachtarbeit")
    End Function

    ''' <summary>
    ''' Free-standing edges use the position's surcharge rows with ArtID below 10 plus the article
    ''' net price, and hand that sum with 5 and 2 to Prozent.val_GesamtWert.
    ''' </summary>
    Public Function freistehendeKanten(ByVal NettoPreisArtikel As Double, ByVal dvZ As DataView, ByVal AID As String, Optional ByVal ZAID As String = "0") As Double
        On Error GoTo X

        Dim bearbP As Double, strBearbeitungstyp As String

        ' The trailing space is harmless because PreisGesamtNetto_Bearbeitung wraps this text in
        ' parentheses inside its filter.
        strBearbeitungstyp = "ArtID<10 "

        bearbP = Prozent.val_GesamtWert(PreisGesamtNetto_Bearbeitung(strBearbeitungstyp, dvZ, AID, ZAID, NettoPreisArtikel), 5, 2)

        Return bearbP
        Exit Function

X:
        Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "freistehende Kanten")
    End Function

    ''' <summary>
    ''' Chooses a disposal selection as a number held in a String. FLIso splits at 20 mm; FLESGT,
    ''' FLESG or group 1 split at 9 and 16; groups 9 to 13 always give 44; everything else steps at
    ''' 7, 9, 15 and 20. Example: list "X", PGrp 3 and 12 mm give "41".
    ''' </summary>
    Public Function Entsorgung_preSelect(ByVal strListe As String, ByVal PGrp As Integer, ByVal gesDicke As Double) As String
        On Error GoTo X

        Dim Z As String

        If strListe = "FLIso" Then
            If gesDicke < 20.0 Then
                ' Integer values are stored in the String Z, so the caller receives text such as
                ' "34".
                Z = 34
            Else
                Z = 35
            End If
        Else
            If strListe = "FLESGT" Or strListe = "FLESG" Or PGrp = 1 Then
                If gesDicke < 9 Then
                    Z = 36
                Else
                    If gesDicke < 16 Then
                        Z = 37
                    Else
                        Z = 38
                    End If
                End If
            Else
                ' Checked only when the list is neither FLIso nor an FLESG list and PGrp is not 1;
                ' thickness plays no part in this case.
                If PGrp > 8 And PGrp < 14 Then
                    Z = 44
                Else
                    If gesDicke < 7 Then
                        Z = 39
                    Else
                        If gesDicke < 9 Then
                            Z = 40
                        Else
                            If gesDicke < 15 Then
                                Z = 41
                            Else
                                If gesDicke < 20 Then
                                    Z = 42
                                Else
                                    Z = 43
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        Return Z
        Exit Function

X:
        Stg.sdsMessage(Err.Description, MsgBoxStyle.OkOnly, "Entsorgung einstellen")
    End Function


    ''' <summary>
    ''' Sums Netto over the whole table behind dvZ, so any RowFilter on the view is ignored. The
    ''' filter is built by concatenation, so AID and ZAID must be text that forms a valid numeric
    ''' comparison.
    ''' </summary>
    Public Function PreisGesamtNetto_inklZuschlaege(ByVal NettoPreisArtikel As Double, ByVal dvZ As DataView, ByVal AID As String, Optional ByVal ZAID As String = "0") As Double
        Try
            Dim ret As Double = NettoPreisArtikel
            ' Only surcharge rows whose zData is 1, 22, 12 or 14 count, and the row whose ZAID
            ' matches is left out.
            Dim retSum As Object = dvZ.Table.Compute("Sum(Netto)", "AID=" & AID & " and ZAID<>" & ZAID & " and(zData='1' or zData='22' or zData='12' or zData='14')")

            ' With no matching rows Compute yields DBNull, which fails IsNumeric, so the article
            ' price is returned unchanged.
            If IsNumeric(retSum) Then
                ret += retSum
            End If

            Return ret
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Gesamtpreis Position")
            ' An error gives 0 here, so ArbeitenaufDächern then also returns 0.
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same sum as PreisGesamtNetto_inklZuschlaege, but the caller supplies the row selection as
    ''' strBearbeitungsTyp, a filter expression placed in parentheses, and the article price is
    ''' added afterwards.
    ''' </summary>
    Public Function PreisGesamtNetto_Bearbeitung(ByVal strBearbeitungsTyp As String, ByVal dvZ As DataView, ByVal AID As String, Optional ByVal ZAID As String = "0", Optional ByVal plus_NettoPArtikel As Double = 0) As Double
        Try
            Dim BearbPos As Double
            Dim retSum As Object = dvZ.Table.Compute("Sum(Netto)", "AID=" & AID & " and ZAID<>" & ZAID & " and(" & strBearbeitungsTyp & ")")

            If IsNumeric(retSum) Then
                ' BearbPos starts at 0, so with no matching rows only plus_NettoPArtikel is
                ' returned.
                BearbPos = CDbl(retSum)
            End If
            BearbPos += plus_NettoPArtikel

            Return BearbPos
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Gesamtpreis Bearbeitungskosten")
            Return 0
        End Try
    End Function

End Module
