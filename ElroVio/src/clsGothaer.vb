' Prices glass-replacement work from a price list and from fixed tables in the code. The
' insulated-glass price per square metre is built in steps. get_IsoBasispreis looks up a
' size-graded base price, get_IsoPreisQM adds per-pane article prices from get_IsoScheibenpreis,
' and then adds fixed surcharges. Fitting, glued-edge and disposal costs come back as a
' GothaerArtikelValue: an amount plus explanatory text, which calc_Dickenzuschlag and the
' quantity-discount text extend. PreisListe is set once in the constructor and is the only state
' the two list-based lookups share. Most methods catch exceptions, show the message and return a
' neutral value such as 0.
Imports System.Data
Public Class clsGothaer

    ''' <summary>
    ''' Source for both the size-graded price table and the article table; it must be set before any
    ''' Iso method is called.
    ''' </summary>
    Private PreisListe As clsDataArtikelliste

    Public Sub New(ByVal dataGothaer As clsDataArtikelliste)
        Try
            PreisListe = dataGothaer
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Gothaer")
        End Try
    End Sub

    ''' <summary>
    ''' Scheiben is a "/"-separated list of numbers. Index 0 and 1 are flags, and every entry from
    ''' index 2 onward is an article ID. Example: "0/1/5/7" with a base of 100 gives 100 + IMP(5) +
    ''' IMP(7) + 48, rounded to 2 decimals.
    ''' </summary>
    Public Function get_IsoPreisQM(ByVal Scheiben As String, ByVal Höhe As Double, ByVal Breite As Double) As Double
        Try
            ' A zero or negative size returns 0 without touching the price list.
            If Breite > 0 And Höhe > 0 Then
                Dim liID() As Long = Fkts.getArrayLongFromString(Scheiben, "/")
                Dim Preis As Double = get_IsoBasispreis(Breite, Höhe)
                Dim i As Integer

                If Not liID Is Nothing Then
                    ' The 1.8 factor applies only with more than four entries and a non-zero first
                    ' flag.
                    If liID.Length > 4 And liID(0) <> 0 Then Preis = Preis * 18 / 10
                    ' A missing article adds 0, but get_IsoScheibenpreis still shows a message for
                    ' each one.
                    For i = 2 To liID.Length - 1
                        Preis += get_IsoScheibenpreis(liID(i))
                    Next
                    ' Flag 1 adds 48 and flag 2 adds 30; any other value adds nothing.
                    If liID(1) = 1 Then
                        Preis += 48
                    ElseIf liID(1) = 2 Then
                        Preis += 30
                    End If
                End If

                Return Math.Round(Preis, 2)
            Else
                Return 0
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Gothaer Isolierglaspreis")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Picks the smallest H at least Höhe and the smallest B at least Breite, each searched over
    ''' all rows. It then needs a row with exactly that H and B pair. Example: Höhe 130 and Breite
    ''' 95 against H steps 100/150/200 and B steps 100/150 looks up the row H=150, B=100.
    ''' </summary>
    Public Function get_IsoBasispreis(ByVal Breite As Double, ByVal Höhe As Double) As Double
        Try

            If Breite = 0 Or Höhe = 0 Then Return 0
            Dim PreisB, PreisH As Double
            PreisB = 0
            PreisH = 0

            ' The same DataView is refiltered several times, so each RowFilter below replaces the
            ' previous one.
            Dim dv As DataView = PreisListe.viewPreisstaffel(0, False)
            With dv
                ' Invariant culture keeps a "." decimal separator, which the filter expression
                ' syntax needs whatever the user's locale.
                .RowFilter = "H >=" & Höhe.ToString(System.Globalization.CultureInfo.InvariantCulture)
                .Sort = "H"
                ' If no H is large enough, PreisH stays 0, and the exact-match filter then usually
                ' finds nothing.
                If .Count > 0 Then PreisH = .Item(0).Item("H")

                .RowFilter = " B >=" & Breite.ToString(System.Globalization.CultureInfo.InvariantCulture)
                .Sort = "B"
                If .Count > 0 Then PreisB = .Item(0).Item("B")

                .RowFilter = " H =" & PreisH.ToString(System.Globalization.CultureInfo.InvariantCulture) & " and B =" & PreisB.ToString(System.Globalization.CultureInfo.InvariantCulture)
                .Sort = "H, B desc"

                ' When the pair has no row, the search is repeated with width and height swapped.
                ' Breite is matched against H and Höhe against B, so a rotated pane can still be
                ' priced.
                If .Count = 0 Then
                    PreisH = 0
                    PreisB = 0
                    .RowFilter = "H >=" & Breite.ToString(System.Globalization.CultureInfo.InvariantCulture)
                    .Sort = "H"
                    If .Count > 0 Then PreisH = .Item(0).Item("H")

                    .RowFilter = " B >=" & Höhe.ToString(System.Globalization.CultureInfo.InvariantCulture)
                    .Sort = "B"
                    If .Count > 0 Then PreisB = .Item(0).Item("B")

                    .RowFilter = " H =" & PreisH.ToString(System.Globalization.CultureInfo.InvariantCulture) & " and B =" & PreisB.ToString(System.Globalization.CultureInfo.InvariantCulture)
                    .Sort = "H, B desc"
                End If

                ' Returns the Preis of the first matching row, or 0 when neither orientation
                ' matched.
                If .Count > 0 Then
                    Return .Item(0).Item("Preis")
                Else
                    Return 0
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Gothaer: Isolierglas-Basispreis")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the IMP column of the article with this ID; GothEinfachGlas exposes the same column
    ''' as IsoKombinationsPreis.
    ''' </summary>
    Public Function get_IsoScheibenpreis(ByVal ID As Long) As Double
        Try
            With PreisListe.viewArtikel(0, False, False)
                ' This reassigns the RowFilter of the view that viewArtikel returns.
                .RowFilter = "ID=" & ID.ToString
                If .Count > 0 Then
                    Return .Item(0).Item("IMP")
                Else
                    Stg.sdsMessage("Der Artikel wurde in der aktuellen Preisliste nicht gefunden!", MsgBoxStyle.OkOnly, "Gothaer Preisliste")
                    Return 0
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Starts from a base rate chosen by ZRID and Glasart and applies multiplicative factors in a
    ''' fixed order. The roof factor, the glued factor, the thickness surcharge and the quantity
    ''' discount follow one another, and the description text grows in that order. Example: roof
    ''' glazing, Isolierglas, Fläche 2, Dicke 24, glued, 10% discount gives 122 × 1.35 × 1.5 × 1.15
    ''' × 0.9 = 255.70.
    ''' </summary>
    Public Function get_ZREinsetzkosten(ByVal ZRID As typGothZRID, ByVal Glasart As typGothZRGlasart, ByVal Dicke As Double, ByVal Fläche As Double, ByVal Anzahl As Double, ByVal prozMenge As Double, ByVal geklebt As Boolean) As GothaerArtikelValue
        Try
            Dim arr As GothaerArtikelValue = Nothing
            arr.doubleVal = 0 : arr.Bezeichnung = ""

            If ZRID = typGothZRID.Einsetzkosten_Rahmen Or ZRID = typGothZRID.Einsetzkosten_Dachverglasung Then
                If Glasart = typGothZRGlasart.Isolierglas Then
                    ' For insulated glass, areas above 3 get the lower rate of 108 instead of 122.
                    If Fläche > 3 Then
                        arr.doubleVal = 108
                    Else
                        arr.doubleVal = 122
                    End If
                ElseIf Glasart = typGothZRGlasart.Einfachglas Then
                    arr.doubleVal = 70
                Else
                    arr.doubleVal = 60
                End If
                ' Roof glazing costs 35% more than the frame rate computed just above.
                If ZRID = typGothZRID.Einsetzkosten_Dachverglasung Then arr.doubleVal = arr.doubleVal * 135 / 100
            ElseIf ZRID = typGothZRID.Werkstattarbeit Then
                If Glasart = typGothZRGlasart.Einfachglas Then
                    arr.doubleVal = 36
                Else
                    arr.doubleVal = 28
                End If
            Else
                If Glasart = typGothZRGlasart.Einfachglas Then
                    arr.doubleVal = 42
                Else
                    arr.doubleVal = 34
                End If
            End If

            If geklebt Then
                arr.doubleVal = arr.doubleVal * 150 / 100
                ' Assignment rather than append is enough here because Bezeichnung is still empty
                ' at this point.
                arr.Bezeichnung = " mit Klebearbeiten an den Glasflächen"
            End If

            ' calc_Dickenzuschlag changes arr through ByRef and also returns it; the assignment
            ' keeps both paths consistent.
            arr = calc_Dickenzuschlag(Dicke, arr, Glasart)

            ' prozMenge is a percentage, so 10 multiplies by 0.9.
            If prozMenge > 0 Then
                arr.doubleVal = arr.doubleVal * (100 - prozMenge) / 100
                arr.Bezeichnung += get_ZRText_Mengennachlass(prozMenge)
            End If

            ' Math.Round uses banker's rounding, so an exact midpoint goes to the even last digit.
            arr.doubleVal = Math.Round(arr.doubleVal, 2)
            Return arr
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Einsetzkosten")
            Return New GothaerArtikelValue With {.doubleVal = 0, .Bezeichnung = ""}
        End Try
    End Function

    ''' <summary>
    ''' Insulated glass costs a flat 50, and single glass is graded by thickness at the 10 and 12
    ''' boundaries. Any other Glasart stays 0, so only the discount text can appear.
    ''' </summary>
    Public Function get_ZRGlaskantenGeklebt(ByVal Glasart As typGothZRGlasart, ByVal Dicke As Double, ByVal prozMenge As Double) As GothaerArtikelValue
        Try
            Dim arr As GothaerArtikelValue = Nothing
            arr.doubleVal = 0 : arr.Bezeichnung = ""

            If Glasart = typGothZRGlasart.Isolierglas Then
                arr.doubleVal = 50
            ElseIf Glasart = typGothZRGlasart.Einfachglas Then
                If Dicke >= 12 Then
                    arr.doubleVal = 49
                ElseIf Dicke >= 10 Then
                    arr.doubleVal = 41
                Else
                    arr.doubleVal = 34
                End If
            End If

            If prozMenge > 0 Then
                arr.doubleVal = arr.doubleVal * (100 - prozMenge) / 100
                ' This sets the text rather than appending to it, because no earlier step writes
                ' Bezeichnung.
                arr.Bezeichnung = get_ZRText_Mengennachlass(prozMenge)
            End If

            ' FormatNumber with -1 uses the regional default number of decimals. The resulting
            ' string is converted back to Double, so the value is rounded according to the current
            ' locale.
            arr.doubleVal = FormatNumber(arr.doubleVal, -1)
            Return arr

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Glaskanten verklebt")
            Return New GothaerArtikelValue With {.doubleVal = 0, .Bezeichnung = ""}
        End Try
    End Function

    ''' <summary>
    ''' Builds the discount suffix; MN.ToString follows the current culture, so 7.5 may print as
    ''' "7,5".
    ''' </summary>
    Private Function get_ZRText_Mengennachlass(ByVal MN As Double) As String
        Try
            If MN > 0 Then
                Return " (inkl " & MN.ToString & "% Mengennachlass)"
            Else
                Return ""
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Mengennanchlass")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Disposal has a base of 16 for insulated glass, 10 for single glass and 6 otherwise, before
    ''' the thickness surcharge. Example: single glass 15 mm gives 10 × 1.5 = 15.
    ''' </summary>
    Public Function get_ZREntsorgung(ByVal Glasart As typGothZRGlasart, ByVal Dicke As Double) As GothaerArtikelValue
        Try
            Dim arr As GothaerArtikelValue = Nothing
            arr.doubleVal = 0 : arr.Bezeichnung = ""

            If Glasart = typGothZRGlasart.Isolierglas Then
                arr.doubleVal = 16
            ElseIf Glasart = typGothZRGlasart.Einfachglas Then
                arr.doubleVal = 10
            Else
                arr.doubleVal = 6
            End If
            arr = calc_Dickenzuschlag(Dicke, arr, Glasart)
            arr.doubleVal = FormatNumber(arr.doubleVal, -1)

            Return arr
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Entsorgung")
            Return New GothaerArtikelValue With {.doubleVal = 0, .Bezeichnung = ""}
        End Try
    End Function

    ''' <summary>
    ''' Multiplies the amount by one thickness band and appends the matching text. The thresholds
    ''' are tested from the largest down, so only one band applies. Any Glasart other than
    ''' Isolierglas or Einfachglas passes through unchanged.
    ''' </summary>
    Private Function calc_Dickenzuschlag(ByVal Dicke As Double, ByRef arr As GothaerArtikelValue, ByVal Glasart As typGothZRGlasart) As GothaerArtikelValue
        Try

            Select Case Glasart
                Case typGothZRGlasart.Isolierglas
                    ' Insulated glass has a single band: 20 and above adds 15%.
                    If Dicke >= 20 Then
                        arr.doubleVal = arr.doubleVal * 115 / 100
                        arr.Bezeichnung += ", inkl. 15% Dickenzuschlag"
                    End If
                Case typGothZRGlasart.Einfachglas
                    ' Single-glass bands: 10+ gives 25%, 12+ gives 35%, 15+ gives 50% and 19+
                    ' gives 80%.
                    If Dicke >= 19 Then
                        arr.doubleVal = arr.doubleVal * 180 / 100
                        arr.Bezeichnung += ", inkl. 80% Dickenzuschlag"
                    ElseIf Dicke >= 15 Then
                        arr.doubleVal = arr.doubleVal * 150 / 100
                        arr.Bezeichnung += ", inkl. 50% Dickenzuschlag"
                    ElseIf Dicke >= 12 Then
                        arr.doubleVal = arr.doubleVal * 135 / 100
                        arr.Bezeichnung += ", inkl. 35% Dickenzuschlag"
                    ElseIf Dicke >= 10 Then
                        arr.doubleVal = arr.doubleVal * 125 / 100
                        arr.Bezeichnung += ", inkl. 25% Dickenzuschlag"
                    End If
            End Select

            Return arr
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Dickenzuschlag")
            Return arr
        End Try
    End Function

    ''' <summary>
    ''' Unlike calc_Dickenzuschlag, this adds fixed amounts instead of multiplying, while the text
    ''' states a percentage. Example: doubleVal 100 and Dicke 16 gives 250. The caller's variable is
    ''' changed as well because arr is ByRef.
    ''' </summary>
    Public Function calc_Dickenzuschlag_Bearbeitung(ByVal Dicke As Double, ByRef arr As GothaerArtikelValue) As GothaerArtikelValue
        Try
            If Dicke >= 19 Then
                arr.doubleVal = arr.doubleVal + 200
                arr.Bezeichnung += ", inkl. 200% Dickenzuschlag"
            ElseIf Dicke >= 15 Then
                arr.doubleVal = arr.doubleVal + 150
                arr.Bezeichnung += ", inkl. 150% Dickenzuschlag"
            ElseIf Dicke >= 12 Then
                arr.doubleVal = arr.doubleVal + 100
                arr.Bezeichnung += ", inkl. 100% Dickenzuschlag"
            ElseIf Dicke >= 10 Then
                arr.doubleVal = arr.doubleVal + 50
                arr.Bezeichnung += ", inkl. 50% Dickenzuschlag"
            End If
            Return arr
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Dickenzuschlag für Bearbeitung")
            Return arr
        End Try
    End Function

    ''' <summary>
    ''' Each branch holds a price table in hundredths and divides the selected entry by 100. A tp
    ''' value not handled here falls off the end of the function and returns the Double default 0.
    ''' </summary>
    Public Function get_ZRBearbeitung(ByVal tp As typGothZR, ByVal ID As typGothZRID, ByVal H As Double, ByVal B As Double) As Double
        Try
            If tp = typGothZR.Feinschliff Then
                Dim arr() As Double
                ' For Feinschliff, H chooses the table and B chooses the column at 100/150/250.
                ' Example: H 180 and B 120 gives 1500 / 100 = 15.
                If H <= 150 Then
                    arr = New Double() {690, 1010, 2250, 2250}
                ElseIf H <= 200 Then
                    arr = New Double() {1040, 1500, 3000, 4490}
                Else
                    arr = New Double() {1550, 2250, 4490, 4490}
                End If
                If B <= 100 Then
                    Return arr(0) / 100
                ElseIf B <= 150 Then
                    Return arr(1) / 100
                ElseIf B <= 250 Then
                    Return arr(2) / 100
                Else
                    Return arr(3) / 100
                End If
            ElseIf tp = typGothZR.Gehrung_Stoßkante Then
                Dim arr() As Double

                ' Gehrung and Stoßkante prices depend on B alone, with steps at 300/350/450.
                If ID = typGothZRID.Gehrungskante Then
                    arr = New Double() {5170, 6210, 7470, 8970}
                Else
                    arr = New Double() {3110, 3740, 4460, 5400}
                End If
                If B <= 300 Then
                    Return arr(0) / 100
                ElseIf B <= 350 Then
                    Return arr(1) / 100
                ElseIf B <= 450 Then
                    Return arr(2) / 100
                Else
                    Return arr(3) / 100
                End If

            ElseIf tp = typGothZR.Rundecken Then
                Dim arr() As Double
                ' Rundecken uses two column steps, B ≤100 and ≤150, and the last entry covers
                ' everything larger.
                If ID = typGothZRID.RundSchrägecken_10 Then
                    If H <= 150 Then
                        arr = New Double() {440, 640, 960}
                    Else
                        arr = New Double() {690, 1010, 1500}
                    End If
                Else
                    If H <= 150 Then
                        arr = New Double() {670, 960, 960}
                    Else
                        arr = New Double() {1040, 1500, 1500}
                    End If
                End If
                If B <= 100 Then
                    Return arr(0) / 100
                ElseIf B <= 150 Then
                    Return arr(1) / 100
                Else
                    Return arr(2) / 100
                End If
            ElseIf tp = typGothZR.Bohrloch Then

                Dim arr_Artikel() As Double
                Dim arr_Digit() As Double
                ' IDs other than the three Lochbohrungen values fall to the last, highest table
                ' pair.
                If ID = typGothZRID.Lochbohrungen_10 Then
                    arr_Artikel = New Double() {540, 800, 1190}
                    arr_Digit = New Double() {770, 1150, 1730}
                ElseIf ID = typGothZRID.Lochbohrungen_20 Then
                    arr_Artikel = New Double() {800, 1200, 1790}
                    arr_Digit = New Double() {1150, 1730, 2610}
                ElseIf ID = typGothZRID.Lochbohrungen_30 Then
                    arr_Artikel = New Double() {1190, 1790, 2700}
                    arr_Digit = New Double() {1730, 2590, 3910}
                Else
                    arr_Artikel = New Double() {2240, 2910, 3770}
                    arr_Digit = New Double() {3240, 4220, 5470}
                End If

                Dim meas As New clsMeasure(B, H)
                Dim GrößenKlasse As Integer
                ' meas.LongBorder picks the size class at the 150 and 200 steps. meas.ShortBorder
                ' at or below 100 then chooses between the two tables.
                If meas.LongBorder <= 150 Then
                    GrößenKlasse = 0
                Else
                    If meas.LongBorder <= 200 Then
                        GrößenKlasse = 1
                    Else
                        GrößenKlasse = 2
                    End If
                End If
                If meas.ShortBorder <= 100 Then
                    Return arr_Artikel(GrößenKlasse) / 100
                Else
                    Return arr_Digit(GrößenKlasse) / 100
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Gothaer Zuschlagspreis")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Pairs a price with the description suffix that the surcharge and discount steps append to.
    ''' </summary>
    Public Structure GothaerArtikelValue
        Public doubleVal As Double
        Public Bezeichnung As String
    End Structure

    ''' <summary>
    ''' Reads Preis, IMP, Dicke and Bezeichnung from the first row of the given view that matches
    ''' the ID.
    ''' </summary>
    Public Class GothEinfachGlas

        Private dvArtikel As DataView

        Private APreis As Double = 0
        Private KombPreis As Double = 0
        Private ABez As String
        Private ADicke As Double = 0

        Public Sub New(ByVal Artikel As DataView, ByVal ID As Long)
            Try
                dvArtikel = Artikel
                With dvArtikel
                    ' The DataView is a reference, so the caller's view stays filtered to this ID
                    ' after construction.
                    .RowFilter = "ID=" & ID.ToString
                    If .Count > 0 Then
                        APreis = .Item(0).Item("Preis")
                        KombPreis = .Item(0).Item("IMP")
                        ADicke = .Item(0).Item("Dicke")
                        ABez = Trim(.Item(0).Item("Bezeichnung"))
                    Else
                        Stg.sdsMessage("Der Artikel wurde in der aktuellen Preisliste nicht gefunden!", MsgBoxStyle.OkOnly, "Gothaer Preisliste")
                    End If
                End With
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

        Public ReadOnly Property Bezeichnung() As String
            Get
                Return ABez
            End Get
        End Property

        Public ReadOnly Property Preis() As Double
            Get
                Return APreis
            End Get
        End Property

        Public ReadOnly Property IsoKombinationsPreis() As Double
            Get
                Return KombPreis
            End Get
        End Property

        Public ReadOnly Property Dicke() As Double
            Get
                Return ADicke
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Product group 8 maps to 2 and every other group to 0; -1 is returned only if an exception is
    ''' caught.
    ''' </summary>
    Public Function get_ZRGlasTyp(ByVal ProduktGruppe As Integer) As Integer
        Try
            If ProduktGruppe = 8 Then
                Return 2
            Else
                Return 0
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Glasart")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Returns True for product groups 5 and 10 or for article 23, whatever the other argument is.
    ''' </summary>
    Public Function is_Draht_VSG(ByVal ProduktGruppe As Integer, ByVal ArtID As Integer) As Boolean
        Try
            If ProduktGruppe = 10 Then Return True
            If ProduktGruppe = 5 Then Return True
            If ArtID = 23 Then Return True
            Return False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Drahtglas / VSG")
            Return False
        End Try
    End Function

End Class
