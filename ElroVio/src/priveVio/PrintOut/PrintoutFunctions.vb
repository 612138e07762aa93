' Holds the layout and printing helpers for labels, a contact phone list and a cash-journal
' listing. LabelRaster keeps a label sheet's geometry in one twelve-value Double array, which can
' be stored as bytes and restored. loadEtikettenVorlage turns that geometry into a TX Text Control
' page with one fixed text frame per label. ContactFavoritePhoneList builds a two-column phone
' table from a favourites view and the contact persons of each address, then hands the document to
' clsDruck for output. CashJournalListing derives its journal columns and their captions from a
' single column count.
Option Strict Off
Option Explicit On

Imports TXTextControl
Imports ElroVio.SQLEngine.GLOBAL

Namespace priveVio.PrintOut
    Public Class LabelRaster

        ''' <summary>
        ''' Index layout: 0 left paper margin, 1 top paper margin, 2 rows, 3 columns, 4 label width,
        ''' 5 label height, 6 to 9 text margins top, bottom, left and right, 10 page height, 11 page
        ''' width. loadEtikettenVorlage treats these values as millimetres. The defaults describe a
        ''' one-label grid on a 210 wide by 297 high page with 10 mm paper margins.
        ''' </summary>
        Private iData() As Double = {10, 10, 1, 1, 1, 1, 2, 2, 2, 2, 297, 210}
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Restoring from bytes first tries a Double array. If that fails, it reads a Long array
        ''' and copies it over the defaults. If both attempts fail, a message is shown and the
        ''' defaults stay.
        ''' </summary>
        Public Sub New(ByVal ER() As Byte)

            Try
                Dim bH As New sdsHandler.BinaryHandler
                ' With Option Strict Off, the deserialized object is converted at run time. A
                ' result that is not a Double array throws here and sends control to the
                ' Long-array path. A Double array replaces iData whole, so a shorter array makes
                ' the getters for the missing indexes fall back to their default values.
                iData = bH.BinaryObjectFromByte(ER)
            Catch ex As Exception
                'upps,old format probably 
                Try
                    Dim bH As New sdsHandler.BinaryHandler
                    Dim _Temp() As Long = bH.BinaryObjectFromByte(ER)
                    ' Each Long is widened to Double in place. Indexes not covered by _Temp keep
                    ' their default values. A source longer than twelve elements throws at index
                    ' 12, which the inner Catch reports, and the elements already copied stay.
                    For i As Integer = 0 To _Temp.Length - 1
                        iData(i) = _Temp(i)
                    Next
                Catch exa As Exception
                    Stg.sdsMessage(exa.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                End Try
            End Try

        End Sub

        ''' <summary>
        ''' Serialized form of all twelve values. The getter returns Nothing after a message if
        ''' serialization fails. The setter replaces the whole array and leaves the previous values
        ''' untouched when deserialization throws.
        ''' </summary>
        Public Property RasterData() As Byte()
            Get
                Try
                    Dim bH As New sdsHandler.BinaryHandler
                    Return bH.BinaryObjectToByte(iData)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                    Return Nothing
                End Try
            End Get
            Set(ByVal Value() As Byte)
                Try
                    Dim bH As New sdsHandler.BinaryHandler
                    iData = bH.BinaryObjectFromByte(Value)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property
        ''' <summary>
        ''' Total label count is columns times rows, for example 3 columns by 8 rows gives 24. Both
        ''' getters catch their own errors, so a broken array yields the product of their fallbacks,
        ''' 1 by 1 = 1.
        ''' </summary>
        Public ReadOnly Property AnzahlFelder() As Integer
            Get
                Try
                    Return AnzahlSpalten * AnzahlZeilen
                Catch ex As Exception
                    Return 0
                End Try
            End Get

        End Property


        ''' <summary>
        ''' Every geometry property reads or writes one fixed iData index. On failure the getter
        ''' shows a message and returns a fallback: 0 for paper margins, 1 for counts and label
        ''' size, and 2 for text margins and page size. A failing setter only shows the message.
        ''' </summary>
        Public Property PaperMarginLeft() As Double
            Get
                Try
                    Return iData(0)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                    Return 0
                End Try
            End Get
            Set(ByVal Value As Double)
                Try
                    iData(0) = Value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property
        Public Property PaperMarginTop() As Double
            Get
                Try
                    Return iData(1)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                    Return 0
                End Try
            End Get
            Set(ByVal Value As Double)
                Try
                    iData(1) = Value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property

        ''' <summary>
        ''' The stored Double is converted to Integer implicitly, which rounds to the nearest value
        ''' with ties going to even. So 2.5 rows becomes 2, and 3.5 becomes 4.
        ''' </summary>
        Public Property AnzahlZeilen() As Integer
            Get
                Try
                    Return iData(2)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                    Return 1
                End Try
            End Get
            Set(ByVal Value As Integer)
                Try
                    iData(2) = Value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property
        Public Property AnzahlSpalten() As Integer
            Get
                Try
                    Return iData(3)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                    Return 1
                End Try
            End Get
            Set(ByVal Value As Integer)
                Try
                    iData(3) = Value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property
        Public Property EtikettBreite() As Double
            Get
                Try
                    Return iData(4)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                    Return 1
                End Try

            End Get
            Set(ByVal Value As Double)
                Try
                    iData(4) = Value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property
        Public Property EtikettHöhe() As Double
            Get
                Try
                    Return iData(5)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                    Return 1
                End Try
            End Get
            Set(ByVal Value As Double)
                Try
                    iData(5) = Value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property
        Public Property TextMarginTop() As Double
            Get
                Try
                    Return iData(6)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                    Return 2
                End Try
            End Get
            Set(ByVal Value As Double)
                Try
                    iData(6) = Value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property
        Public Property TextMarginBottom() As Double
            Get
                Try
                    Return iData(7)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                    Return 2
                End Try
            End Get
            Set(ByVal Value As Double)
                Try
                    iData(7) = Value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property
        Public Property TextMarginLeft() As Double
            Get
                Try
                    Return iData(8)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                    Return 2
                End Try
            End Get
            Set(ByVal Value As Double)
                Try
                    iData(8) = Value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property
        Public Property TextMarginRight() As Double
            Get
                Try
                    Return iData(9)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                    Return 2
                End Try
            End Get
            Set(ByVal Value As Double)
                Try
                    iData(9) = Value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property
        Public Property PageHeight() As Double
            Get
                Try
                    Return iData(10)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                    Return 2
                End Try
            End Get
            Set(ByVal Value As Double)
                Try
                    iData(10) = Value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property
        Public Property PageWidth() As Double
            Get
                Try
                    Return iData(11)
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etiketten-Raster")
                    Return 2
                End Try
            End Get
            Set(ByVal Value As Double)
                Try
                    iData(11) = Value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message)
                End Try

            End Set
        End Property

    End Class
    ''' <summary>
    ''' Event payload that passes a DataTable of templates to handlers. The table is stored by
    ''' reference.
    ''' </summary>
    Public Class LabelPrinterEventArgs
        Inherits EventArgs

        Public TableTemplates As DataTable = Nothing
        Public Sub New(ByVal TBL As DataTable)
            MyBase.New()
            Try
                TableTemplates = TBL

            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Sub
    End Class
    <HideModuleName()>
    Public Module PrintoutFunctions

        ''' <summary>
        ''' Sets the page size and margins, then adds one immovable, fixed-size text frame per grid
        ''' cell. It returns the label count, or -1 after showing a message if any step throws.
        ''' Frames already added before an error stay in the control.
        ''' </summary>
        Public Function loadEtikettenVorlage(ByVal T As TXTextControl.TextControl, ByVal cER As LabelRaster, Optional ByVal FrameBorder As Integer = 0) As Integer

            Dim iCounter As Integer = 0
            ' Twips per millimetre (1440 / 25.4 ≈ 56.7). TX Text Control positions and sizes are
            ' in twips, while the raster values are in millimetres.
            Dim _ScaleFac As Double = 56.7
            Dim _cLeft As Integer
            Dim _cTop As Integer
            Try

                iCounter = cER.AnzahlFelder

                'first we create the page
                T.PageSize = TxT.formatPageFromMM(cER.PageWidth, cER.PageHeight)
                ' The margins are symmetric: the left value is reused for the right and the top
                ' value for the bottom. Each is 1 mm smaller than the raster margin, to match the
                ' +1 mm frame offset below.
                T.PageMargins = TxT.formatPageMarginsMM(cER.PaperMarginLeft - 1, cER.PaperMarginTop - 1, cER.PaperMarginLeft - 1, cER.PaperMarginTop - 1)


                For y As Integer = 1 To cER.AnzahlZeilen
                    For x As Integer = 1 To cER.AnzahlSpalten
                        ' Frame origin in millimetres, rounded to a whole number because _cLeft
                        ' and _cTop are Integer. For example, a margin of 10, width 70 and column
                        ' 3 give 10 + 1 + 2 × 70 = 151 mm, which becomes 151 × 56.7 ≈ 8562 twips.
                        _cLeft = cER.PaperMarginLeft + 1 + ((x - 1) * cER.EtikettBreite)
                        _cTop = cER.PaperMarginTop + 1 + ((y - 1) * cER.EtikettHöhe)
                        ' Each frame is 1 mm smaller than its label cell in both directions, which
                        ' together with the +1 mm offset leaves a gap between neighbours. For
                        ' example, a width of 70 mm gives 69 × 56.7 = 3912.3, stored as 3912
                        ' twips.
                        Dim _size As New Size((cER.EtikettBreite - 1) * _ScaleFac, (cER.EtikettHöhe - 1) * _ScaleFac)

                        Dim tf As New TextFrame(_size)
                        With tf
                            .BorderWidth = FrameBorder
                            .Moveable = False
                            .Sizeable = False
                            ' The margin order passed to the frame is left, top, right, bottom,
                            ' each converted from millimetres to twips.
                            .InternalMargins = {cER.TextMarginLeft * _ScaleFac, cER.TextMarginTop * _ScaleFac, cER.TextMarginRight * _ScaleFac, cER.TextMarginBottom * _ScaleFac}
                        End With
                        T.TextFrames.Add(tf, 1, New Point(_cLeft * _ScaleFac, _cTop * _ScaleFac), CType(3, TextFrameInsertionMode))

                    Next

                Next

                ' The count was taken from the raster before any frames were drawn, so it does not
                ' depend on how many frames were actually added.
                Return iCounter
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Etikett-Formular laden")
                Return -1
            End Try


        End Function

        ''' <summary>
        ''' Builds the favourites phone list. A header and footer carry the group name and today's
        ''' date, and the group name appears as a centred title. A two-column table follows, with
        ''' the address name and location on the left and phone numbers on the right. Each address
        ''' row is followed by one row per reference person. The document is then shown via
        ''' show_Einzeldruck, and any exception ends the build with a message.
        ''' </summary>
        Public Sub ContactFavoritePhoneList(ByVal FavoriteGroup As String, ByVal FAVS As DataView)
            Try
                Dim Txd As New clsDruck(sdsDeclarations.typDruckBeleg.ohne, False, False)
                Txd.T.HeadersAndFooters.Add(TXTextControl.HeaderFooterType.Footer)
                Txd.T.HeadersAndFooters.Add(TXTextControl.HeaderFooterType.Header)

                With Txd.T.HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.Footer).Selection
                    .ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Right
                    .FontSize = 18 * 10
                    .Text = "Stand " & Format(Today, "dd.MM.yyyy")

                End With
                With Txd.T.HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.Header).Selection
                    .ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Right
                    .FontSize = 18 * 10
                    .Text = FavoriteGroup & " - Stand " & Format(Today, "dd.MM.yyyy")

                End With
                With Txd.T.Selection
                    ' The title goes at the start of the first section. The caret is then
                    ' collapsed at the section end, so the smaller left-aligned format applies to
                    ' the text that follows.
                    .Start = Txd.T.Sections(1).Start
                    .FontSize = 24 * 10
                    .ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Center
                    .Text = FavoriteGroup & vbNewLine & vbNewLine
                    .Start = Txd.T.Sections(1).Length : .Length = 0
                    .FontSize = 20 * 10
                    .ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Left
                End With

                ' do table
                Txd.T.Tables.Add(1, 2, 199)
                ' The table is fetched by the id 199 given to Tables.Add just before. It starts
                ' with one row, which the first favourite fills.
                Dim tb As TXTextControl.Table = Txd.T.Tables.GetItem(199)
                TxT.StandardFormatTableColumn(tb, 15, 60, 15, 15)

                If FAVS.Count > 0 Then
                    For c As Integer = 0 To FAVS.Count - 1
                        'check other companies
                        If c > 0 Then
                            ' Rows.Add inserts relative to the input position. Placing the caret
                            ' in the last row first makes the new row land at the end of the
                            ' table.
                            Txd.T.Selection.Start = tb.Cells.GetItem(tb.Rows.Count, 1).Start
                            tb.Rows.Add(TableAddPosition.After, 1)
                        End If

                        Dim SLC As New clsAdress(FAVS(c)("cid"))
                        Dim CL As TXTextControl.TableCell = tb.Cells.GetItem(tb.Rows.Count, 1)
                        With Txd.T.Selection
                            ' The selection offset is zero-based while the cell start is
                            ' one-based, hence the -1. The short name is written in bold, then a
                            ' line break and the non-bold location line follow it in the same
                            ' cell.
                            .Start = CL.Start - 1 : .Bold = True
                            Dim F As String = SLC.KurzBezeichung(True)
                            .Text = F : .Length = 0
                            .Start = CL.Start - 1 + F.Length : .Text = vbNewLine : .Bold = False
                            .Text = SLC.LocationLine : .Length = 0 : .Start = CL.Start
                        End With
                        CellFillPhoneListString(SLC.AdressID, tb.Cells.GetItem(tb.Rows.Count, 2))
                        ' Only for the first favourite, the phone cell of row 1 is centred. The
                        ' caret is then parked back in cell (1,1).
                        If c = 0 Then
                            tb.Cells.GetItem(1, 2).Select()

                            With Txd.T.Selection
                                .ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Center
                                .Start = tb.Cells.GetItem(1, 1).Start : .Length = 0
                            End With
                        End If


                        Dim dbo As New clsDataOperator
                        ' Loads this address's reference persons into the "vzkontakt" table of a
                        ' fresh data operator. Each person gets a new row directly below the rows
                        ' written so far.
                        dbo.loadDaten("vzkontakt", SQLEngine.ADDRESSES.AddressStrings.ReferencePersons(SLC.AdressID), False)
                        Dim TBL As DataTable = dbo.DataSet1.Tables("vzkontakt")

                        If TBL.Rows.Count > 0 Then
                            'loop thru Contact persons
                            For CI As Integer = 0 To TBL.Rows.Count - 1
                                Txd.T.Selection.Start = tb.Cells.GetItem(tb.Rows.Count, 1).Start
                                tb.Rows.Add(TableAddPosition.After, 1)
                                Dim CNTL As TXTextControl.TableCell = tb.Cells.GetItem(tb.Rows.Count, 1)
                                ' Trim removes only the leading and trailing spaces. Empty name
                                ' parts in the middle leave double spaces in the line.
                                CNTL.Text = Trim(TBL.Rows.Item(CI)("Firma").ToString & " " & TBL.Rows.Item(CI)("Nachname").ToString & " " & TBL.Rows.Item(CI)("Vorname").ToString & " " & TBL.Rows.Item(CI)("Titel").ToString)
                                tb.Cells.GetItem(tb.Rows.Count, 1).Select()
                                With Txd.T.Selection
                                    .Bold = False
                                    .Length = 0
                                End With
                                CellFillPhoneListString(TBL.Rows.Item(CI)("KID"), tb.Cells.GetItem(tb.Rows.Count, 2))
                            Next
                        End If
                    Next

                End If
                Txd.show_Einzeldruck(FavoriteGroup)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Writes one line per phone entry of the contact into the cell. Entries with Typ 2 get a
        ''' "Fax " prefix, so entries A and B, where B has Typ 2, become "A", a newline, then "Fax
        ''' B". With no entries the cell is left as it is; on any error it shows "-Fehler-".
        ''' </summary>
        Private Sub CellFillPhoneListString(ByVal KLID As Long, ByVal CL As TXTextControl.TableCell)
            Try

                Dim VL As DataView = cdFaktura.ContactPhones.ToView(KLID)
                If VL.Count > 0 Then
                    Dim SlTxt As String = String.Empty
                    For i As Integer = 0 To VL.Count - 1
                        If i > 0 Then SlTxt &= vbNewLine
                        ' Under Option Strict Off, the field value is compared with 2 after a
                        ' run-time conversion.
                        If VL.Item(i)("Typ") = 2 Then
                            SlTxt &= "Fax " & VL.Item(i)("LVN")
                        Else : SlTxt &= VL.Item(i)("LVN")
                        End If
                    Next
                    CL.Text = SlTxt
                End If
            Catch ex As Exception
                CL.Text = "-Fehler-"
            End Try

        End Sub

    End Module

    ''' <summary>
    ''' The column count encodes two options: 5 means separate income and expense tables without
    ''' tax, 6 means one combined table with an Ausgabe column, 7 means separate tables with tax,
    ''' and 8 means combined with tax. Cols starts at 5.
    ''' </summary>
    Public Class CashJournalListing
        Private Cols As Integer = 5
        ''' <summary>
        ''' The count comes from an existing table as is. Counts outside 5 to 8 are possible here
        ''' and fall through to the defaults of the properties below.
        ''' </summary>
        Public Sub New(ByVal txTBL As TXTextControl.Table)

            Try
                Cols = txTBL.Columns.Count
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Auflistung Kassenjournal")
            End Try
        End Sub
        ''' <summary>
        ''' Starting from 5, a combined table adds one column and tax adds two. For example,
        ''' combined with tax gives 5 + 1 + 2 = 8.
        ''' </summary>
        Public Sub New(ByVal UseSeparatTables As Boolean, ByVal ShowTax As Boolean)
            Try
                If Not UseSeparatTables Then Cols += 1
                If ShowTax Then Cols += 2
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Auflistung Kassenjournal")
            End Try
        End Sub

        ''' <summary>
        ''' True only for 5 or 7, the layouts without an Ausgabe column. Any other count, including
        ''' 4 or 9 from a table, reads as combined.
        ''' </summary>
        Public ReadOnly Property SeparatTables() As Boolean
            Get
                If Cols = 5 Then Return True
                If Cols = 7 Then Return True
                Return False
            End Get
        End Property
        Public ReadOnly Property PrintTax() As Boolean
            Get
                ' Any count above 6 counts as showing tax, including counts above 8.
                Return (Cols > 6)
            End Get
        End Property
        Public ReadOnly Property ColumnsCount() As Integer
            Get
                Return Cols
            End Get
        End Property
        ''' <summary>
        ''' Captions for the main table, matching the count. Any count other than 5, 6 or 7 gets the
        ''' eight-caption combined-with-tax layout, even if its length differs from Cols.
        ''' </summary>
        Public ReadOnly Property ColumnsCaption() As String()
            Get

                If Cols = 5 Then
                    Dim sCapt(4) As String
                    sCapt(0) = "Datum"
                    sCapt(1) = "Beleg"
                    sCapt(2) = "Einnahme"
                    sCapt(3) = "Konto"
                    sCapt(4) = "Buchungstext"
                    Return sCapt
                ElseIf Cols = 6 Then
                    Dim sCapt(5) As String
                    'ausgabe
                    sCapt(0) = "Datum"
                    sCapt(1) = "Beleg"
                    sCapt(2) = "Einnahme"
                    sCapt(3) = "Ausgabe"
                    sCapt(4) = "Konto"
                    sCapt(5) = "Buchungstext"
                    Return sCapt
                ElseIf Cols = 7 Then
                    Dim sCapt(6) As String
                    'mit umsatzsteuer
                    sCapt(0) = "Datum"
                    sCapt(1) = "Beleg"
                    sCapt(2) = "Einnahme"
                    sCapt(3) = "Steuer"
                    sCapt(4) = "%"
                    sCapt(5) = "Konto"
                    sCapt(6) = "Buchungstext"
                    Return sCapt
                Else
                    Dim sCapt(7) As String
                    sCapt(0) = "Datum"
                    sCapt(1) = "Beleg"
                    sCapt(2) = "Einnahme"
                    sCapt(3) = "Ausgabe"
                    sCapt(4) = "Steuer"
                    sCapt(5) = "%"
                    sCapt(6) = "Konto"
                    sCapt(7) = "Buchungstext"
                    Return sCapt
                End If
            End Get
        End Property
        ''' <summary>
        ''' Captions for the separate expense table. A count of 5 gets the five-column layout
        ''' without tax, and every other count gets the seven-column layout with tax.
        ''' </summary>
        Public ReadOnly Property ColumnsCaptionOut() As String()
            Get
                If Cols = 5 Then
                    '5/6 mehr als Kassuenjournal ausgabe
                    Dim sCapt(4) As String
                    sCapt(0) = "Datum"
                    sCapt(1) = "Beleg"
                    sCapt(2) = "Ausgabe"
                    sCapt(3) = "Konto"
                    sCapt(4) = "Buchungstext"
                    Return sCapt
                Else
                    'immer 7 mit umsatzsteuer
                    Dim sCapt(6) As String
                    sCapt(0) = "Datum"
                    sCapt(1) = "Beleg"
                    sCapt(2) = "Ausgabe"
                    sCapt(3) = "Steuer"
                    sCapt(4) = "%"
                    sCapt(5) = "Konto"
                    sCapt(6) = "Buchungstext"
                    Return sCapt
                End If
            End Get
        End Property
    End Class
End Namespace
