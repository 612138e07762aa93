' Shared helpers for the whole application. They cover byte and stream conversion of DataSets,
' DataTables, objects and images through BinaryFormatter and GDI+, VAT, area and edge-length
' arithmetic, numbers spelled out in German words, ISO week and working-day date math, XML import
' and export of DataSets, string splitting, a character substitution pair, and handlers for
' Infragistics editors, grids, drop-downs and progress bars. The functions do not call each other
' in any fixed order; module-level state is limited to a few public fields, and the substitution
' strings are the only ones the functions read. Most of them catch exceptions, report them through
' Stg.sdsMessage and return Nothing, 0, an empty string or False, so callers must test for those
' values rather than expect an exception. Data comes from loadDataSet, clsDataOperator or the
' cached tables in Stg.cdFaktura.DataSet1.
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Imports Infragistics.Win.UltraWinToolbars

Imports System.drawing.imaging

Imports System.IO

Module Fkts
    Public colors As System.Drawing.Color

    Public crEnd As System.Windows.Forms.Cursor = Cursors.Default

    ''' <summary>
    ''' Source alphabet for setToHash and getFromHash: the character at index k here stands for the
    ''' character at index k of hashTo, so both strings must keep the same length and order.
    ''' </summary>
    Public hashVon As String = "0123456789abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ"
    ''' <summary>
    ''' Target alphabet for the same-index substitution; getFromHash looks characters up here and
    ''' maps them back through hashVon, so editing one string without the other breaks round trips
    ''' of stored values.
    ''' </summary>
    Public hashTo As String = "1w0h97sf5z8q4dvjkupl2tyrogb6xme3icanDQZVTOJAWXGBMYRFCSUPEHLIKN"

#Region "Anzeige Varibalen"
    Public Sub DemoFormSize(ByVal F As System.Windows.Forms.Form)
        Try
            With F
            End With
        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "Memory-Stream Hilfsfunktionen"
    ''' <summary>
    ''' Copies the whole content of a MemoryStream into a new array, rewinding before the read so
    ''' all bytes are taken and again afterwards so the caller can read the stream from the start.
    ''' </summary>
    Public Function streamMemoryGetByte(ByVal strM As System.IO.MemoryStream) As Byte()
        Try
            ' in Bytes umwandeln
            strM.Position = 0
            ' VB array declarations give the upper bound, not the length, so the array holds
            ' strM.Length + 1 bytes and the last one stays zero: a 10-byte stream yields 11 bytes.
            Dim BY1(strM.Length) As Byte
            strM.Read(BY1, 0, strM.Length)
            strM.Position = 0
            Return BY1
        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "Stream to byte")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Wraps a byte array in a new MemoryStream positioned at 0 so a reader starts at the first
    ''' byte. A Nothing array and an empty array both give Nothing, so callers cannot tell them
    ''' apart.
    ''' </summary>
    Public Function streamMemoryFromByte(ByVal bt() As Byte) As System.IO.MemoryStream
        Try
            If Not bt Is Nothing Then
                If bt.Length > 0 Then
                    Dim MEM As New System.IO.MemoryStream()
                    MEM.Position = 0
                    MEM.Write(bt, 0, bt.Length)
                    MEM.Position = 0
                    Return MEM
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message)
            Return Nothing
        End Try

    End Function
#End Region

#Region "Datei-Export-Import"

    ''' <summary>
    ''' Reads a DataSet written by BinaryDataSetToFile. FileMode.Open needs an existing file; a
    ''' missing file, or content that is not a DataSet and fails the implicit conversion, is
    ''' reported and gives Nothing.
    ''' </summary>
    Public Function BinaryDataSetFromFile(ByVal sFileName As String) As DataSet

        Try
            Dim myFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Dim FS As New System.IO.FileStream(sFileName, IO.FileMode.Open)
            Dim T As DataSet = myFormatter.Deserialize(FS)
            FS.Close()

            Return T

        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "Binärdaten")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' DataTable counterpart of BinaryDataSetFromFile, pairing with BinaryTableToFile; the same
    ''' missing-file and wrong-type cases end in a message and Nothing.
    ''' </summary>
    Public Function BinaryTableFromFile(ByVal sFileName As String) As System.Data.DataTable

        Try
            Dim myFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Dim FS As New System.IO.FileStream(sFileName, IO.FileMode.Open)
            Dim T As DataTable = myFormatter.Deserialize(FS)
            FS.Close()

            Return T

        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "Binärdaten")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Serializes a DataSet to a new file. FileMode.CreateNew fails when the file already exists,
    ''' so the caller has to remove an old file first; the failure is only shown, not thrown.
    ''' </summary>
    Public Sub BinaryDataSetToFile(ByVal sFileName As String, ByVal ds As DataSet)
        Try
            Dim myFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Dim FS As New System.IO.FileStream(sFileName, IO.FileMode.CreateNew)

            ' With RemotingFormat set to Binary the DataSet stores its rows in binary form instead
            ' of the default XML form inside the formatter stream, which gives smaller files;
            ' BinaryDataSetFromFile needs no matching setting.
            ds.RemotingFormat = SerializationFormat.Binary
            myFormatter.Serialize(FS, ds)
            FS.Close()

        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "Binärdaten")
        End Try
    End Sub

    ''' <summary>
    ''' DataTable counterpart of BinaryDataSetToFile with the same CreateNew rule and the same
    ''' switch of RemotingFormat to Binary before writing.
    ''' </summary>
    Public Sub BinaryTableToFile(ByVal sFileName As String, ByVal T As DataTable)
        Try
            Dim myFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Dim FS As New System.IO.FileStream(sFileName, IO.FileMode.CreateNew)

            T.RemotingFormat = SerializationFormat.Binary
            myFormatter.Serialize(FS, T)
            FS.Close()

        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "Binärdaten")
        End Try
    End Sub

    ''' <summary>
    ''' Writes raw bytes to a file. With deleteExistant True an existing file is removed first so
    ''' CreateNew can succeed; with the default False an existing file makes the call show a message
    ''' and write nothing.
    ''' </summary>
    Public Sub BinaryFileFromByte(ByVal strFile As String, ByVal bt() As Byte, Optional ByVal deleteExistant As Boolean = False)
        Try

            If deleteExistant Then
                Dim FI As New IO.FileInfo(strFile)
                If FI.Exists Then FI.Delete()
            End If

            Dim FS As New IO.FileStream(strFile, IO.FileMode.CreateNew)
            FS.Position = 0
            FS.Write(bt, 0, bt.Length)
            FS.Position = 0
            FS.Close()

        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "Dateiverwaltung")
        End Try
    End Sub

    ''' <summary>
    ''' Reads a whole existing file into an array; like streamMemoryGetByte the array is declared
    ''' with the length as upper bound, so it carries one extra zero byte at the end.
    ''' </summary>
    Public Function BinaryByteFromFile(ByVal strFile As String) As Byte()

        Try
            Dim FS As New IO.FileStream(strFile, IO.FileMode.Open)
            Dim BY1(FS.Length) As Byte
            FS.Position = 0
            FS.Read(BY1, 0, FS.Length)
            FS.Position = 0
            FS.Close()

            Return BY1
        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "Dateiverwaltung")
            Return Nothing
        End Try
    End Function

#End Region

#Region "Binärumwandlung"
    ''' <summary>
    ''' Serializes a table into a byte array for storage or transfer; unlike BinaryTableToFile it
    ''' leaves RemotingFormat as the table currently has it. Read the result back with
    ''' BinaryByteToTable.
    ''' </summary>
    Public Function BinaryTableToByte(ByVal T As DataTable) As Byte()

        Try
            Dim myFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Dim MEM As New System.IO.MemoryStream
            Dim BY1() As Byte

            myFormatter.Serialize(MEM, T)
            MEM.Position = 0
            ' ReDim takes the upper bound, so the array is one byte longer than the serialized
            ' data and ends with a zero byte.
            ReDim BY1(MEM.Length)
            MEM.Read(BY1, 0, MEM.Length)
            MEM.Position = 0

            Return BY1
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Binärumwandlung: Tabelle")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds a DataTable from BinaryTableToByte output. An empty array returns Nothing; a
    ''' Nothing array raises inside the Try and ends with a message and Nothing as well.
    ''' </summary>
    Public Function BinaryByteToTable(ByVal bt() As Byte) As DataTable
        Dim T As DataTable

        Try
            If bt.Length > 0 Then
                Dim myFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

                Dim MEM As New System.IO.MemoryStream
                MEM.Position = 0
                MEM.Write(bt, 0, bt.Length)
                MEM.Position = 0
                T = myFormatter.Deserialize(MEM)

                Return T
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Binärumwandlung: Tabelle")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' General form of BinaryByteToTable: returns whatever object graph the bytes hold as Object,
    ''' so the caller must cast it and the type must be loadable in this application.
    ''' </summary>
    Public Function BinaryObjectFromByte(ByVal bt() As Byte) As Object

        Try
            If bt.Length > 0 Then
                Dim myFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

                Dim MEM As New System.IO.MemoryStream
                MEM.Position = 0
                MEM.Write(bt, 0, bt.Length)
                MEM.Position = 0
                Dim obj As Object = myFormatter.Deserialize(MEM)

                Return obj
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Binärumwandlung: Objekt / Klasse")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Serializes any object graph into bytes; a type not marked serializable raises inside the
    ''' formatter and the call returns Nothing. The array is again one byte longer than the data.
    ''' </summary>
    Public Function BinaryObjectToByte(ByVal obj As Object) As Byte()
        Dim MEM As System.IO.MemoryStream
        Dim BY1() As Byte

        Try
            Dim myFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            MEM = New System.IO.MemoryStream

            myFormatter.Serialize(MEM, obj)

            MEM.Position = 0
            ReDim BY1(MEM.Length)
            MEM.Read(BY1, 0, MEM.Length)
            MEM.Position = 0
            MEM.Close()

            Return BY1
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Binär-Umwandlung")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Stores the Integer as a complete formatter record with header and type information, not as
    ''' four raw bytes, so only BinaryByteToInteger or BinaryObjectFromByte can read it back.
    ''' </summary>
    Public Function BinaryIntegerToByte(ByVal val As Integer) As Byte()

        Try
            Dim myFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            Dim MEM As New System.IO.MemoryStream

            myFormatter.Serialize(MEM, val)
            MEM.Position = 0
            Dim BY1(MEM.Length) As Byte
            MEM.Read(BY1, 0, MEM.Length)
            MEM.Position = 0
            Return BY1

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Binär-Umwandlung")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reverses BinaryIntegerToByte. For an empty array the Return Nothing yields 0, as does any
    ''' error, so a stored 0 and a failure look the same to the caller.
    ''' </summary>
    Public Function BinaryByteToInteger(ByVal bt() As Byte) As Integer
        Dim Val As Integer

        Try
            If bt.Length > 0 Then
                Dim myFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

                Dim MEM As New System.IO.MemoryStream
                MEM.Position = 0
                MEM.Write(bt, 0, bt.Length)
                MEM.Position = 0
                Val = myFormatter.Deserialize(MEM)

                Return Val
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Binärumwandlung: Zahl")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Looks up an installed GDI+ encoder by exact MIME type such as "image/jpeg", compared with
    ''' the = operator; returns Nothing when no encoder matches.
    ''' </summary>
    Public Function getPICEncoderInfo(ByVal mimeType As String) As ImageCodecInfo
        Dim j As Integer
        Dim encoders As ImageCodecInfo()
        encoders = ImageCodecInfo.GetImageEncoders()

        For j = 0 To encoders.Length - 1
            If encoders(j).MimeType = mimeType Then Return encoders(j)
        Next j
        Return Nothing
    End Function


    ''' <summary>
    ''' Makes a thumbnail 50 pixels wide and keeps the aspect ratio by dividing both sides by the
    ''' same factor: a 200 x 100 image gives factor 4 and a 50 x 25 thumbnail. The sizes are Doubles
    ''' converted to Integer by VB rounding.
    ''' </summary>
    Public Function PicGetThumbnail(ByVal Img As Image) As Image
        Dim IMG_THN As Image
        Dim IMG_Quot As Double
        Dim myCallBack As Image.GetThumbnailImageAbort

        Try
            ' CallBack-Routine angeben
            myCallBack = New Image.GetThumbnailImageAbort(AddressOf PicHandler)

            ' Berechung des Thumbnail-Formats
            IMG_Quot = Img.Width / 50 ' bei 50px hor.

            ' Bild verkleinern
            IMG_THN = Img.GetThumbnailImage(Img.Width / IMG_Quot, Img.Height / IMG_Quot, myCallBack, IntPtr.Zero)

            ' Rückgabebild
            Return IMG_THN


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Vorschau-Bild (Verkleinerung)")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Thumbnail of a chosen width with proportional height: a 400 x 300 image with ThWidth 100
    ''' gives 400 / 100 = 4, then 300 / 4 = 75, so 100 x 75. PicHandler is passed as the required
    ''' abort callback.
    ''' </summary>
    Public Function PicGetThumbnailScaled(ByVal Img As Image, ByVal ThWidth As Integer) As Image
        Dim myCallBack As Image.GetThumbnailImageAbort
        Dim ThHeight As Integer
        Try
            ' CallBack-Routine angeben
            myCallBack = New Image.GetThumbnailImageAbort(AddressOf PicHandler)

            ' Berechung des Thumbnail-Formats
            ThHeight = Img.Height / (Img.Width / ThWidth)

            ' Bild verkleinern
            Return Img.GetThumbnailImage(ThWidth, ThHeight, myCallBack, IntPtr.Zero)


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Vorschau-Bild (Verkleinerung)")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Encodes the image as JPEG with the encoder's default settings; the result array is declared
    ''' with the stream length as upper bound and so ends with one extra zero byte.
    ''' </summary>
    Public Function PicGetByteFromJPG(ByVal IMG As Image) As Byte()
        Try
            Dim BYT() As Byte
            Dim MEM As New System.IO.MemoryStream

            ' Byte-Array erzeugen
            IMG.Save(MEM, Drawing.Imaging.ImageFormat.Jpeg)
            MEM.Position = 0
            ReDim BYT(MEM.Length)
            MEM.Read(BYT, 0, MEM.Length)

            ' Rückgabebild
            Return BYT


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "JPG speichern (Byte-Umwandlung)")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same as PicGetByteFromJPG but with the caller's ImageFormat, for example Png or Bmp.
    ''' </summary>
    Public Function PicGetByte(ByVal IMG As Image, ByVal ImgType As System.Drawing.Imaging.ImageFormat) As Byte()
        Try
            Dim BYT() As Byte
            Dim MEM As New System.IO.MemoryStream

            ' Byte-Array erzeugen
            IMG.Save(MEM, ImgType)
            MEM.Position = 0
            ReDim BYT(MEM.Length)
            MEM.Read(BYT, 0, MEM.Length)

            ' Rückgabebild
            Return BYT


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Grafik speichern (Byte-Umwandlung)")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Decodes image bytes from PicGetByte or PicGetByteFromJPG. Bytes that are not a valid image
    ''' raise inside Image.FromStream and give Nothing after the message.
    ''' </summary>
    Public Function PicGetImgFromByte(ByVal bt() As Byte) As Image

        Try
            Dim IMG As Image
            Dim MEM As New System.IO.MemoryStream

            ' Byte-Array erzeugen
            MEM.Position = 0
            MEM.Write(bt, 0, bt.Length)
            MEM.Position = 0
            ' MEM is not closed afterwards: an image loaded with Image.FromStream needs its stream
            ' open for as long as the image is used, so disposing it here would make later drawing
            ' or saving fail.
            IMG = Image.FromStream(MEM)

            ' Rückgabebild
            Return IMG
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Bild-Umwandlung (Byte)")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Abort callback for GetThumbnailImage; with an empty body the function returns False, the
    ''' Boolean default, so thumbnail creation never aborts.
    ''' </summary>
    Public Function PicHandler() As Boolean

        Try
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Returns the text left of the first occurrence of strChar, shifted by add_pos: "abc-def" with
    ''' "-" gives position 3 and "abc"; add_pos 1 gives "abc-". When strChar is missing, IndexOf
    ''' gives -1 and the result is "" unless add_pos lifts it above 0.
    ''' </summary>
    Public Function get_Substring_by_Char(ByVal strT As String, ByVal strChar As String, Optional ByVal leftText As Boolean = True, Optional ByVal add_pos As Integer = 0) As String
        Try
            Dim pos As Integer = strT.IndexOf(strChar)
            pos += add_pos
            If pos > 0 Then
                Return strT.Substring(0, pos)
            Else
                Return ""
            End If
        Catch ex As Exception
            ' A position past the end of strT makes Substring throw; the marker text is returned
            ' without a message.
            Return "Fehler - "
        End Try
    End Function

    ''' <summary>
    ''' Joins two texts with sep only when both are non-empty: "A" and "B" give "A, B", while "" and
    ''' "B" give "B". Nothing compares equal to "" in VB, so it is treated as empty.
    ''' </summary>
    Public Function add_TextToString(ByVal strT As String, ByVal newT As String, Optional ByVal sep As String = ", ") As String
        Try
            If strT = "" Then
                Return newT
            ElseIf newT = "" Then
                Return strT
            Else
                Return strT & sep & newT
            End If
        Catch ex As Exception
            Return "Fehler - "
        End Try
    End Function
#End Region

#Region "Berechnungen Finanzen"
    ''' <summary>
    ''' Gross from net: net * (100 + rate) / 100, rounded to gerundet decimals; net 100 at rate 19
    ''' gives 119.
    ''' </summary>
    Public Function calcNettoBrutto(ByVal MWST As Double, ByVal Netto As Double, Optional ByVal gerundet As Integer = 2) As Double
        Try
            Return Math.Round(((Netto * (100 + MWST)) / 100), gerundet)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Net from gross: gross / ((100 + rate) / 100); 119 at rate 19 gives 100. A rate of -100 would
    ''' make the divisor zero, so that case returns 0.
    ''' </summary>
    Public Function calcBruttoNetto(ByVal MWST As Double, ByVal Brutto As Double, Optional ByVal gerundet As Integer = 2) As Double

        Try
            If MWST <> -100 Then
                Return Math.Round(Brutto / ((100 + MWST) / 100), gerundet)
            Else
                Return 0
            End If
        Catch ex As Exception

            Stg.sdsMessage(ex.Message, , "Brutto-Umrechnung")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' VAT share of a gross amount: the net is rounded first and subtracted from the gross with no
    ''' second rounding. 119 at 19 gives 100 and 19; 10 at 19 gives net 8.40 and about 1.60, where
    ''' binary remainders can show in the last places.
    ''' </summary>
    Public Function calcMWST_Anteil_fromBrutto(ByVal MWSTSatz As Double, ByVal Brutto As Double, Optional ByVal gerundet As Integer = 2) As Double

        Try
            Dim netto As Double
            If MWSTSatz <> -100 Then
                netto = Math.Round(Brutto / ((100 + MWSTSatz) / 100), gerundet)
                Return Brutto - netto
            Else
                Return 0
            End If
        Catch ex As Exception

            Stg.sdsMessage(ex.Message, , "MWST-Anteil")
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' VAT share of a net amount: net * rate / 100, rounded; 100 at 19 gives 19.
    ''' </summary>
    Public Function calcMWST_Anteil_fromNetto(ByVal MWST As Double, ByVal Netto As Double, Optional ByVal gerundet As Integer = 2) As Double
        Try
            Return Math.Round(Netto * MWST / 100, gerundet)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "MWST-Anteil")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Snaps a computed VAT rate to a rate from the StmMWST table. Whole numbers and x.5 values are
    ''' kept. Otherwise trunc + 0.5 is looked up, then trunc + 1 and trunc - 1, and without any
    ''' match the rate is rounded to two decimals. For 18.97 the lookups are 18.5, then 19 or 17.
    ''' </summary>
    Public Function calcMWST_findNextSatz(ByVal MWST As Double) As Double
        ' nur bei positiven
        Try

            ' Zero and negative rates skip every branch; the function then ends without a Return
            ' and yields 0.
            If MWST > 0 Then
                ' Hauptsteuersatz
                Dim newSatz As Double = Math.Truncate(MWST)

                If newSatz <> MWST Then
                    ' 0.5er-Satz
                    newSatz += 0.5
                    If newSatz <> MWST Then
                        ' +2er-Satz
                        Dim dv As New DataView(Stg.cdFaktura.DataSet1.Tables("StmMWST"))
                        ' First candidate trunc + 0.5 (18.97 gives 18.5); a matching row's stored
                        ' MWST value is returned.
                        dv.RowFilter = "MWST=" & sdsCalculation.CalulationFunctions.DoubleToFilterExpression(newSatz)
                        If dv.Count > 0 Then
                            Return dv(0).Item("MWST")
                        Else
                            ' 0er bzw. -2er - prüfen, ob existent
                            newSatz = Math.Truncate(MWST) + 1.0 ' ergibt neuen Hauptsatz
                            ' Second lookup accepts trunc + 1 or trunc - 1 (19 or 17 for 18.97);
                            ' when both exist the first row of the unsorted view wins.
                            dv.RowFilter = "MWST=" & sdsCalculation.CalulationFunctions.DoubleToFilterExpression(newSatz) & " or MWST=" & sdsCalculation.CalulationFunctions.DoubleToFilterExpression(newSatz - 2.0)
                            If dv.Count > 0 Then
                                Return dv(0).Item("MWST")
                            Else
                                ' No table rate nearby: keep the rate, rounded to two decimals
                                ' with halves rounded away from zero.
                                Return Math.Round(MWST, 2, MidpointRounding.AwayFromZero)
                            End If
                        End If
                    Else
                        Return MWST
                    End If


                Else
                    Return MWST
                End If
            End If

        Catch ex As Exception

            Stg.sdsMessage(ex.Message, , "MWST Rundungsdifferenz ausgleichen")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Rounds to two decimals by adding 0.5 hundredths and taking Int, which floors, so halves go
    ''' toward positive infinity: 1.125 gives 113 / 100 = 1.13, while -1.125 gives -112 / 100 =
    ''' -1.12. An error leaves the result at 0.
    ''' </summary>
    Public Function gerundet(ByVal d As Double) As Double
        Try
            gerundet = Int(d * 100.0 + 0.5) / 100.0

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Spells a number in German words by recursion: each range case splits the value into a
    ''' leading part and a remainder and calls CurStr on both with round 0. round chooses how the
    ''' fractional part is written. nulls makes 0 come out as "null" rather than empty; only the
    ''' fractional calls pass True.
    ''' </summary>
    Public Function CurStr(ByVal inputValue As Double, Optional ByVal round As Integer = 0, Optional ByVal nulls As Boolean = False) As String

        '*************************************************************************
        '* Function:         CurStr
        '*
        '* Description:      returns a string containing the German-language textual
        '*                   representation of the value of inputValue
        '*
        '* Argument:         inputValue	The value to be converted
        '*
        '* Returns:          A string containing the corresponding German-language
        '*                   representation of inputValue, or "#FEHLER" if inputValue
        '*                   cannot be expressed as words in German
        '*
        '* Examples:         CurStr(1234) = "eintausendzweihundertvierunddreißig"
        '*                   CurStr(100) = "einhundert"
        '*                   CurStr(0) = ""
        '****************************************************************************

        Dim retValue As String
        Dim decValue As String

        '*************************************************************************
        '* Separate the value into the Hundertstel portion (after the comma), and
        '* the whole portion (before the comma).

        '* Examples: 12,34 -> decValue would be 34, inputValue would be 12.
        '* Examples: 1,4 ->  decValue would be 40, inputValue would be 1.
        '************************************************************************

        Select Case round
            ' A positive round appends "..." and clears the last round digits of the value: round
            ' 2 turns 1234 into 1200, written "eintausend zweihundert...".
            Case Is > 0
                decValue = "..."
                ' hundertstel (3) oder tausendstel(4), ..
                inputValue = (inputValue \ (10 ^ round)) * (10 ^ round)
            ' round -1 keeps only the tenths digit of the fraction, spelled as a multiple of ten:
            ' 12.5 gives fraction 50, 50 \ 10 * 10 = 50, so "zwölf komma fünfzig"; 3.04 gives 4 \
            ' 10 = 0 and, with nulls True, "drei komma null".
            Case -1
                decValue = " komma " & CurStr((((inputValue - Int(inputValue)) * 100) \ 10) * 10, 0, True)
                inputValue = CLng(Int(inputValue))
            ' Any round below -1 spells the hundredths as one number: 4.25 gives 25 and "vier
            ' komma fünfundzwanzig". A zero fraction gives " komma null", and 1 to 9 hundredths
            ' give "null" followed by the hundredths digit taken from the value times ten.
            Case Is < -1
                ' hundertstel
                Dim prec As Double = (inputValue - Int(inputValue)) * 100
                If prec = 0 Then
                    decValue = " komma null"
                ElseIf prec >= 1 AndAlso prec <= 9 Then
                    ' tausendstel bei Nullen gehen anders
                    decValue = " komma null" & CurStr(((inputValue * 10) - Int(inputValue * 10)) * 10, 0, True)
                Else
                    decValue = " komma " & CurStr(((inputValue - Int(inputValue)) * 100), 0, True)
                End If
                inputValue = CLng(Int(inputValue))
            ' round 0, the default, drops the fraction entirely: 7.9 becomes 7 and "sieben".
            Case Else
                decValue = ""
                inputValue = CLng(Int(inputValue))
        End Select


        '*************************************************************************
        '* Now that we have the decimal portion separated off, we are left with
        '* just the whole number to convert to German, which we do recursively
        '*
        '* CurStr works by progressively chopping the number down, digit by
        '* digit, from a three-digit value down to two-digits down to one-digit
        '* to all of which have their own textual representations
        '*         208 = "zweihundertundacht"
        '*          56 = "sechsundfünfzig"
        '*           5 = "fünf"
        '*************************************************************************

        Select Case inputValue
            ' Values from one billion up are not spelled; any decimal text is still appended to
            ' "#FEHLER".
            Case Is >= 1000000000

                '* Number too large
                retValue = "#FEHLER"

            ' Zero is empty in compound numbers, so 400 becomes "vierhundert" rather than
            ' "vierhundertnull"; only the fractional calls ask for "null".
            Case 0

                '* Zero; if no decimal portion, return "null", otherwise, we'll
                '* grab the decimal portion on the way out (not required, but
                '* your style may vary)
                retValue = If(nulls, "null", "").ToString

            ' "ein" without the final s serves as a prefix in "einhundert", "eintausend" and
            ' "einundzwanzig", and is also what a lone 1 produces.
            Case 1

                '* One. Special case, strictly speaking, as it's just a Case
                retValue = "ein"

            Case 2

                '* Two. Special case, strictly speaking, as it's just a Case
                retValue = "zwei"

            Case 3

                '* Three. Special case, strictly speaking, as it's just a Case
                retValue = "drei"

            Case 4

                '* Four. Special case, strictly speaking, as it's just a Case
                retValue = "vier"

            Case 5

                '* Five. Special case, strictly speaking, as it's just a Case
                retValue = "fünf"

            Case 6

                '* Six. Special case, strictly speaking, as it's just a Case
                retValue = "sechs"

            Case 7


                '* Seven. Special case, strictly speaking, as it's just a Case
                retValue = "sieben"

            Case 8

                '* Eight. Special case, strictly speaking, as it's just a Case
                retValue = "acht"

            Case 9

                '* Nine. Special case, strictly speaking, as it's just a Case
                retValue = "neun"

                '*************************************************************************
                '* Anything between 10 and 90 other than the ones below requires
                '* combinations of German words to represent. These are all handled
                '* inline (as opposed to most of the stuff below) because they are
                '* a two step operation, where we have to accommodate both the
                '* inline teens (14's, 15's, 16's) and the base word and its
                '* 2 digit representation (e.g. 90 = "neunzig")
                '*************************************************************************

            Case 10
                retValue = "zehn"
            Case 20
                retValue = "zwanzig"
            Case 30
                retValue = "dreißig"
            Case 40
                retValue = "vierzig"
            Case 50
                retValue = "fünfzig"
            Case 60
                retValue = "sechzig"
            Case 70
                retValue = "siebzig"
            Case 80
                retValue = "achtzig"
            Case 90
                retValue = "neunzig"
            Case 11
                retValue = "elf"
            Case 12
                retValue = "zwölf"
            ' Teens from the unit word plus "zehn": 14 gives "vier" & "zehn" = "vierzehn".
            Case 13 To 19
                retValue = CurStr(inputValue - 10, 0, False) & "zehn"

            ' Hundreds digit, "hundert", then the last two digits: 473 gives "vier" & "hundert" &
            ' "dreiundsiebzig"; a zero remainder adds nothing.
            Case 100 To 999
                '*     *************************************************************************
                '*     * Anything between this and 999 needs to be divided out as follows
                '*     *purely algorithmic to create NaaMM
                '*
                '*     *    N = Number of hundreds
                '*     *   aa = Additional word to be inserted if MM <> 0
                '*     *   MM = Last two digits of the original number
                '*     *
                '*     *	Examples:
                '*     *		* 473 == 4 hundred, 73
                '*     *		* 248 == 2 hundred, 48
                '*     *		* 148 == 1 hundred, 48
                '*     *     *************************************************************************

                '* Divide out the hundreds place
                retValue = CurStr(inputValue \ 100, 0, False) & "hundert" & CurStr(inputValue - ((inputValue \ 100) * 100), 0, False)

            ' Thousands part, "tausend ", then the last three digits: 2500 gives "zweitausend
            ' fünfhundert"; for an exact thousand the trailing space is removed by the final Trim.
            Case 1000 To 999999

                '*************************************************************************
                '* Anything between this and 999999 needs to be divided out as
                '* follows, purely algorithmically to create NaaMM
                '*
                '*     N = Number of thousands (tausend)
                '*    aa = Additional word to be inserted if MM <> 0
                '*    MM = Last two digits of the original number
                '*
                '* Examples:
                '* 473000 == 473(thousand) tausend
                '* 248000 == 248(thousand) tausend
                '* 148000 == 148(thousand) tausend
                '*************************************************************************

                '* Divide out the thousands place
                retValue = CurStr(inputValue \ 1000, 0, False) & "tausend " & CurStr(inputValue - ((inputValue \ 1000) * 1000), 0, False)

            ' Millions part, then "million" for exactly one and "millionen" otherwise, then the
            ' remaining six digits: 3000000 gives "dreimillionen", and 1000000 gives "einmillion"
            ' once the trailing space is trimmed.
            Case 1000000 To 999999999

                '*************************************************************************
                '* Special case for things between One Million and Nine Hundred
                '* Ninety Nine Million. Since German millions cannot be differentiated
                '* from single million just by adding a "hundred", or appending a
                '* -thousand or -whatever, we just need a special case to handle
                '* German millions
                '* Format: NaaMMbbCC for those things in the Millions
                '*
                '*     N = Number of millions
                '*    aa = "Million(en) "
                '*    MM = Rest of the number
                '*    bb = "Tausend"
                '*    CC = Remainder of the number
                '*
                '* Examples:
                '* 473000000 == 473(million) Millionen
                '* 448101000 == 448(million) Millionen
                '* 201101000 == 201(million) Millionen
                '*************************************************************************

                retValue = CurStr((inputValue \ 1000000), 0, False) & "million" & IIf((inputValue \ 1000000) = 1, " ", "en ").ToString & CurStr(inputValue - ((inputValue \ 1000000) * 1000000), 0, False)

            ' Reached for 21 to 99 except round tens. German puts the unit before the tens, so 43
            ' is split into 3 and 40 and written "drei" & "und" & "vierzig".
            Case Else

                '*************************************************************************
                '* Anything not handled above requires splitting the last digit
                '* from the tens, inverting the two digit expression and
                '* appending "und", to get the "und" in the middle of the number.
                '*
                '* E.g. 43 is "drei" + "und" + "vierzig" or "dreiundvierzig"
                '*************************************************************************

                retValue = CurStr(inputValue - ((inputValue \ 10) * 10), 0, False) & "und" & CurStr(((inputValue \ 10) * 10), 0, False)

        End Select

        ' Fill it all together now
        CurStr = LTrim(Trim(retValue) & decValue)
    End Function

    ''' <summary>
    ''' Edge measure: when CFG.Globale.DreiTeilbaresMass is set, the value is rounded up to a whole
    ''' number and then up to the next multiple of three; otherwise it is returned unchanged. 9.2
    ''' becomes 10 and then 12.
    ''' </summary>
    Public Function KantenMass(ByVal effMass As Double) As Double
        Try
            If CFG.Globale.DreiTeilbaresMass Then

                ' neues Kantenmass
                If effMass > Int(effMass) Then
                    effMass = Int(effMass) + 1
                Else
                    effMass = Int(effMass)
                End If

                ' Adds to the next multiple of three: 10 gives 12 Mod 3 = 0 and 10 - 0 + 2 = 12;
                ' 11 gives 13 Mod 3 = 1 and 12; 12 gives 14 Mod 3 = 2 and 12; 13 gives 15.
                Dim tmp As Double = Math.Round(effMass - ((effMass + 2) Mod 3) + 2, 2)
                Return tmp
            Else
                Return effMass
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Gerechnetes Kantenmass")
            Return 0
        End Try
    End Function
#End Region

#Region "Berechnung Umrandung"

    ''' <summary>
    ''' Area of a rectangle from sides in centimetres: index 0 holds square metres, index 1 square
    ''' centimetres. 200 x 150 gives 3 and 30000. On error the pair {0, 0} is returned.
    ''' </summary>
    Public Function calcFläche(ByVal cmS1 As Double, ByVal cmS2 As Double, Optional ByVal rd As Integer = 2) As Double()

        Dim retVal As Double() = {0, 0}
        Try

            retVal(0) = Math.Round(cmS1 * cmS2 / 10000, rd)
            retVal(1) = Math.Round(cmS1 * cmS2, rd)

            Return retVal

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Fläche")
            Return retVal
        End Try

    End Function

    ''' <summary>
    ''' Perimeter in metres from two sides in centimetres: (200 + 150) * 2 = 700 cm, and 700 / 100
    ''' gives 7.
    ''' </summary>
    Public Function calcUmfang(ByVal cmS1 As Double, ByVal cmS2 As Double, Optional ByVal rd As Integer = 2) As Double
        ' in Meter übertragen
        Try
            Dim tmpSumme As Double = 0
            tmpSumme = Math.Round(((cmS1 + cmS2) * 2 / 100), rd)
            Return tmpSumme
        Catch ex As Exception

            Stg.sdsMessage(ex.Message, , "Umfangberechnung")
            Return 0
        End Try
    End Function

#End Region

#Region "Währungskonvertierungen"
    ''' <summary>
    ''' Currency suffix with a leading space so it can be appended directly; formatEURO.Standard
    ''' gives "" here, while get_Währung appends " EUR" for it.
    ''' </summary>
    Public Function get_symbol_Währung(ByVal typ As ElroVio.sdsDeclarations.formatEURO) As String
        Try
            If typ = formatEURO.EUR Then
                Return " EUR"
            ElseIf typ = formatEURO.Symbol Then
                Return " €"
            Else
                Return ""
            End If
        Catch ex As Exception

            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Formats with the "n" pattern of the current culture, which groups thousands and shows two
    ''' decimals, then appends the suffix; enum values other than the three tested add nothing.
    ''' </summary>
    Public Function get_Währung(ByVal Value As Double, Optional ByVal typ As ElroVio.sdsDeclarations.formatEURO = formatEURO.Standard) As String
        Try
            Dim tmp As String = Format(Value, "n")
            If typ = formatEURO.EUR Then
                tmp &= " EUR"
            ElseIf typ = formatEURO.Standard Then
                tmp &= " EUR"
            ElseIf typ = formatEURO.Symbol Then
                tmp &= " €"
            End If
            Return tmp

        Catch ex As Exception
            Return "Fehler"
        End Try
    End Function

    ''' <summary>
    ''' Parses the text with CDbl in the current culture and reformats it with the culture's
    ''' currency pattern; text that does not parse gives "-Fehler-" without a message.
    ''' </summary>
    Public Function convertFormatWährung(ByVal Betrag As String) As String
        Try
            Dim s As String = Format(CDbl(Betrag), "c")
            Return s
        Catch ex As Exception
            Return "-Fehler-"
        End Try
    End Function

#End Region

#Region "DataSet-Behandlung"

    ''' <summary>
    ''' Column text with DBNull mapped to ""; non-string values are converted implicitly. An unknown
    ''' column name raises inside the Try and gives a message and "".
    ''' </summary>
    Public Function get_DataRow_Text(ByVal rw As DataRow, ByVal ColName As String) As String

        Try

            If rw.IsNull(ColName) Then
                Return ""
            Else
                Return rw(ColName)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Formats a date column with formatstring, by default the culture's short date pattern; DBNull
    ''' and values that are not dates give "".
    ''' </summary>
    Public Function get_DataRow_DatumString(ByVal rw As DataRow, ByVal ColName As String, Optional ByVal formatstring As String = "d") As String

        Try
            If rw.IsNull(ColName) Then
                Return ""
            ElseIf IsDate(rw(ColName)) Then
                Return Format(rw(ColName), formatstring)
            Else
                Return ""
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Numeric column value as Double with DBNull and non-numeric values mapped to 0; the Catch has
    ''' no Return, so errors also give 0.
    ''' </summary>
    Public Function get_DataRow_Double(ByVal rw As DataRow, ByVal ColName As String) As Double

        Try
            If rw.IsNull(ColName) Then
                Return 0
            ElseIf IsNumeric(rw(ColName)) Then
                Return rw(ColName)
            Else
                Return 0
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Passes the value through the culture's currency format and converts the text back, which
    ''' rounds it to the currency's decimals; DBNull and non-numeric values give 0.
    ''' </summary>
    Public Function get_DataRow_Währung(ByVal rw As DataRow, ByVal ColName As String) As Double

        Try
            If rw.IsNull(ColName) Then
                Return CDbl(Format(0, "c"))
            ElseIf IsNumeric(rw(ColName)) Then
                Return CDbl(Format(rw(ColName), "c"))
            Else
                Return CDbl(Format(0, "c"))
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return CDbl(Format(0, "c"))
        End Try
    End Function

    ''' <summary>
    ''' CLng rounds halves to the even neighbour, so 2.5 gives 2 and 3.5 gives 4; DBNull and
    ''' non-numeric values give 0.
    ''' </summary>
    Public Function get_DataRow_Long(ByVal rw As DataRow, ByVal ColName As String) As Long

        Try
            If rw.IsNull(ColName) Then
                Return 0
            ElseIf IsNumeric(rw(ColName)) Then
                Return CLng(rw(ColName))
            Else
                Return 0
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Zahlentyp Long")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the stored value, or the String "" for DBNull, so callers receive either the
    ''' column's type or a String.
    ''' </summary>
    Public Function getRowVal(ByVal dtRW As DataRow, ByVal strCol As String) As Object
        Try
            With dtRW
                If Not .IsNull(strCol) Then
                    Return .Item(strCol)
                Else
                    Return ""
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Tabellenwert lesen")
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' IsNumeric accepts numbers and numeric strings in the current culture; Nothing and other text
    ''' give 0.
    ''' </summary>
    Public Function ObjectToDouble(ByVal OBJ As Object) As Double
        Try
            If IsNumeric(OBJ) Then
                Return CDbl(OBJ)
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try

    End Function

#End Region

#Region "Datum bearbeiten"
    ''' <summary>
    ''' Month/day/year without zero padding, the order expected inside #...# date literals of
    ''' DataView filter expressions; filter_UltraComboEditor builds such literals with it.
    ''' </summary>
    Public Function convertDatumSQL(ByVal Datum As Date) As String
        Try
            Return Datum.Month & "/" & Datum.Day & "/" & Datum.Year
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Datumsumwandlung")
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' ISO week as year followed by two digits, where the year is the week's year and can differ
    ''' from the date's calendar year.
    ''' </summary>
    Public Function DateToWeek(ByVal dDate As Date) As String

        ' Date to DIN-Week-N
        Dim dCalWeek, dCalWeek_FirstDay As Date
        Try
            dCalWeek = CalendarWeek(1, dDate.Year)
            dCalWeek_FirstDay = CalendarWeek(1, dDate.Year + 1)
            ' Late December days on or after the Monday of next year's week 1 already belong to
            ' that year's week 01.
            If dDate >= dCalWeek_FirstDay Then
                Return (dDate.Year + 1) & "01"
            ElseIf dDate < dCalWeek Then
                ' Early January days before this year's week-1 Monday belong to the last week of
                ' the previous year, counted from that year's week-1 Monday.
                Return (dDate.Year - 1) & Format((((dDate.Subtract(CalendarWeek(1, dDate.Year - 1)).Days) \ 7) + 1), "00")
            Else
                ' Week number is the whole weeks since week-1 Monday plus one: 10 days after it
                ' gives 10 \ 7 + 1 = 2, written as the year followed by "02".
                Return dDate.Year & Format((((dDate.Subtract(dCalWeek).Days) \ 7) + 1), "00")
            End If
        Catch ex As Exception
            Return "-Fehler-"
        End Try
    End Function

    ''' <summary>
    ''' Returns the Monday that starts ISO week nWeek of nYear. Week 1 always contains 4 January, so
    ''' its Monday is found by stepping back from that day; later weeks add multiples of seven days.
    ''' On error it returns Nothing, the default Date.
    ''' </summary>
    Public Function CalendarWeek(ByVal nWeek As Integer, ByVal nYear As Integer) As Date
        Try
            Dim WorkDate As Date
            Dim WeekDay As Integer

            WorkDate = New Date(nYear, 1, 4)
            ' DayOfWeek counts Sunday as 0; (DayOfWeek + 6) Mod 7 + 1 renumbers to Monday = 1
            ' through Sunday = 7, so subtracting WeekDay - 1 days always lands on Monday.
            WeekDay = (WorkDate.DayOfWeek + 6) Mod 7 + 1
            WorkDate = WorkDate.AddDays(1 - WeekDay)

            Return WorkDate.AddDays((nWeek - 1) * 7)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds countDays working days, Monday to Saturday, skipping Sundays. The start day is not
    ''' counted: Friday plus 1 gives Saturday, and Saturday plus 1 gives Monday. countDays of 0 or
    ''' less returns the start date.
    ''' </summary>
    Public Function DateAddRangeWorkday(ByVal Startdate As Date, ByVal countDays As Integer) As Date

        Dim i As Integer
        Try
            Do While i < countDays
                Startdate = DateAdd(DateInterval.Day, 1, Startdate)
                If Weekday(Startdate, FirstDayOfWeek.Monday) < 7 Then
                    i = i + 1
                End If
            Loop

            Return Startdate

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Like DateAddRangeWorkday but counts only Monday to Friday, so Friday plus 1 gives Monday.
    ''' </summary>
    Public Function DateAddRangeBusinessday(ByVal Startdate As Date, ByVal countDays As Integer) As Date

        Dim i As Integer
        Try
            Do While i < countDays
                Startdate = DateAdd(DateInterval.Day, 1, Startdate)
                If Weekday(Startdate, FirstDayOfWeek.Monday) < 6 Then
                    i = i + 1
                End If
            Loop

            Return Startdate

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return Nothing
        End Try

    End Function

#End Region

#Region "XML-Funktionen"

    ''' <summary>
    ''' Asks for a target file, loads the articles of the given ProID into table "Liste" of a
    ''' DataSet named "Export" with renamed columns, then writes the data and a separate schema
    ''' file. Cancelling the dialog writes nothing.
    ''' </summary>
    Public Sub XMLexportArtikel(ByVal ProID As Integer)

        Try
            Dim ds As New DataSet("Export")
            Dim sfile As New SaveFileDialog
            Dim strSQL As String

            With sfile
                .Filter = "XML - Datei (*.xml)|*.xml"
                .FilterIndex = 1
                If .ShowDialog = DialogResult.OK Then
                    strSQL = "select AID as Nr, Bezeichnung, ME, VK, EK, MWSt as MWST, DIN, BestellNr, Lieferant as LF, Bemerkung, VKKZ as Gelistet from Artikel where ProID=" & ProID.ToString
                    loadDataSet(strSQL, ds, "Liste")
                    ds.WriteXml(.FileName)
                    With .FileName
                        ' The schema name replaces the last three characters of the chosen file
                        ' name, so "liste.xml" gives "liste.xsd"; this relies on a three-letter
                        ' extension.
                        ds.WriteXmlSchema(.Substring(0, .Length - 3) & "xsd")
                    End With
                    ds = Nothing
                End If
            End With
        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "XML")
        End Try
    End Sub

    ''' <summary>
    ''' Reads an XML file into the given DataSet, using a schema file of the same name with "xsd" as
    ''' extension when it exists. It returns True on success and False after a message.
    ''' </summary>
    Public Function XMLDataLoad(ByVal ds As DataSet, ByVal pfad As String) As Boolean

        Try
            Dim XX As String = pfad.Substring(0, pfad.Length - 3) & "xsd"

            Dim DA As New IO.FileInfo(XX)
            If DA.Exists Then
                ' The schema is read before the data so the columns get their declared types;
                ' without it ReadXml infers the columns from the data.
                ds.ReadXmlSchema(XX)
            End If
            ds.ReadXml(pfad)
            Return True
        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "XML laden")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Writes one table as XML under a DataSet named "Export", with the schema inline or, with
    ''' SchemaSeparat, in a sibling .xsd file named by swapping the three-letter extension.
    ''' </summary>
    Public Sub XMLexportTable(ByVal TBL As DataTable, ByVal strPfad As String, Optional ByVal SchemaSeparat As Boolean = False)
        Try
            Dim ds As New DataSet("Export")
            Dim sfile As New SaveFileDialog
            ' A DataTable can belong to only one DataSet, so a copy is added instead of TBL
            ' itself, which may already sit in another DataSet.
            Dim dTbl As DataTable = TBL.Copy()

            ds.Tables.Add(dTbl)

            If Not SchemaSeparat Then
                ' An inline schema lets XMLDataLoad or ReadXml restore the column types from this
                ' one file.
                ds.WriteXml(strPfad, Data.XmlWriteMode.WriteSchema)
            Else
                ds.WriteXml(strPfad, XmlWriteMode.IgnoreSchema)
                ds.WriteXmlSchema(strPfad.Substring(0, strPfad.Length - 3) & "xsd")
            End If

            ds = Nothing

        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "XML-Tabelle speichern")
        End Try
    End Sub
    ''' <summary>
    ''' Writes the whole DataSet as XML. An empty path opens the application's save dialog filtered
    ''' to XML files, and cancelling it returns False. SchemaSeparat behaves as in XMLexportTable.
    ''' </summary>
    Public Function XMLexportDataSet(ByVal ds As DataSet, Optional ByVal strPfad As String = "", Optional ByVal SchemaSeparat As Boolean = False) As Boolean

        Try
            If strPfad = "" Then
                Dim sfile As New SDSFileDialogManager()
                If sfile.showSaveFileDialog(New SDSFileExplorerDialog.SDSTypeFile() {SDSFileExplorerDialog.SDSTypeFile.xml}) = DialogResult.OK Then
                    strPfad = sfile.FileName
                End If
            End If

            If strPfad <> "" Then
                If Not SchemaSeparat Then
                    ds.WriteXml(strPfad, XmlWriteMode.WriteSchema)
                    Return True
                Else
                    ds.WriteXml(strPfad, XmlWriteMode.IgnoreSchema)
                    ds.WriteXmlSchema(strPfad.Substring(0, strPfad.Length - 3) & "xsd")
                    Return True
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "XML speichern")
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Parses XML text into a new DataSet by encoding it as UTF-8 into a memory stream; the schema
    ''' is inferred unless the text carries one. Malformed XML gives a message and Nothing.
    ''' </summary>
    Public Function XMLDataFromString(ByVal S As String) As DataSet

        Try

            Dim ds As New DataSet("XMLDaten")
            Dim BY1() As Byte = System.Text.Encoding.UTF8.GetBytes(S)
            Dim MEM As New System.IO.MemoryStream
            MEM.Position = 0
            MEM.Write(BY1, 0, BY1.Length)
            MEM.Position = 0
            ds.ReadXml(MEM)

            Return ds

        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "XML")
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Serializes the DataSet's data, without schema, to text; XMLDataFromString can read it back,
    ''' though column types are then inferred.
    ''' </summary>
    Public Function XMLDataToString(ByVal ds As DataSet) As String

        Try

            Dim BY1() As Byte
            Dim value As String = ""
            Dim MEM As New System.IO.MemoryStream

            MEM.Position = 0
            ds.WriteXml(MEM)

            MEM.Position = 0
            ' Upper bound Length - 1 makes the array exactly as long as the stream, so no extra
            ' byte reaches the decoded text.
            ReDim BY1(MEM.Length - 1)
            MEM.Read(BY1, 0, MEM.Length)
            MEM.Position = 0

            value = System.Text.Encoding.UTF8.GetString(BY1)

            Return value
        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message, , "XML")
            Return ""
        End Try

    End Function

#End Region

#Region "Verschlüsselung - HASH"
    ''' <summary>
    ''' Replaces each character found in hashVon by the character at the same index in hashTo;
    ''' characters outside the alphabet, such as spaces, umlauts or punctuation, stay as they are.
    ''' An empty input gives "".
    ''' </summary>
    Public Function setToHash(ByVal strT As String) As String
        Dim pos, posHash As Integer
        Dim strR, strC, strH As String

        Try
            strC = ""
            strR = ""
            strH = ""
            With strT
                If strT <> "" Then
                    For pos = 0 To .Length - 1
                        strC = strT.Substring(pos, 1)
                        ' InStr is 1-based and returns 0 when the character is missing, hence the
                        ' -1 offset in the lookup below.
                        posHash = InStr(hashVon, strC)
                        If posHash > 0 Then
                            strR &= hashTo.Substring(posHash - 1, 1)
                        Else
                            strR &= strC
                        End If
                    Next
                    For pos = 0 To strR.Length - 1
                        strC = strR.Substring(pos, 1)
                        strH &= strC & Int(Rnd() * 10)
                    Next
                    setToHash = strH
                End If
            End With
            Return strR
        Catch ex As Exception
            ElroVio.Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Keeps the characters at even indexes 0, 2, 4 and drops those at odd indexes, then maps each
    ''' kept character from hashTo back to hashVon; "x1y2" is reduced to "xy" before the lookup.
    ''' </summary>
    Public Function getFromHash(ByVal strT As String) As String
        Dim pos, posHash As Integer
        Dim strR, strC, strH As String

        Try
            strC = ""
            strR = ""
            strH = ""
            If strT <> "" Then
                With strT
                    For pos = 0 To .Length - 1
                        ' True exactly when pos is even, since only then is pos / 2 a whole
                        ' number.
                        If Int(pos / 2) = pos / 2 Then
                            strR &= .Substring(pos, 1)
                        End If
                    Next
                    For pos = 0 To strR.Length - 1
                        strC = strR.Substring(pos, 1)
                        posHash = InStr(hashTo, strC)
                        If posHash > 0 Then
                            strH &= hashVon.Substring(posHash - 1, 1)
                        Else
                            strH &= strC
                        End If
                    Next
                End With
            End If
            strT = strH
            Return strT
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function
#End Region

#Region "Array-Funktionen"
    ''' <summary>
    ''' Joins array items and puts the divider after every item, the last one included: {"a","b"}
    ''' gives "a,b,". An empty array gives "".
    ''' </summary>
    Public Function getStringFromArray(ByVal arr() As String, Optional ByVal strDevider As String = ",") As String
        Dim pos As Integer
        Dim RT As String = ""

        ' The Return before the label keeps normal execution from running into the error handler.
        On Error GoTo l0
        For pos = 0 To arr.Length - 1
            RT = RT & arr(pos) & strDevider
        Next
        Return RT
l0:
        Stg.sdsMessage(Err.Description)
        Return ""
    End Function
    ''' <summary>
    ''' Splits text at a divider in two passes: the first counts the pieces so the array can be
    ''' sized, the second fills it. An empty string gives an empty array.
    ''' </summary>
    Public Function GetArrayFromString(ByVal strT As String, Optional ByVal strDevider As String = ",") As String()
        Dim CNT, pos, posOld As Integer
        Dim arr As Array
        Dim arrString() As String

        Try
            pos = 0
            posOld = 0
            CNT = 0

            ' "a,b,c" gives 3 pieces; a trailing divider adds no empty piece, so "a,b," gives 2,
            ' while a leading one does, so ",a" gives "" and "a".
            Do While posOld < Len(strT)
                pos = strT.IndexOf(strDevider, posOld)
                If pos = -1 Then pos = Len(strT)
                CNT = CNT + 1
                ' The scan moves one character past each match, so with a divider longer than one
                ' character the rest of it starts the next piece.
                posOld = pos + 1
            Loop

            ' The array is created with String as element type so the later assignment to String()
            ' works.
            arr = Array.CreateInstance(GetType(String), CNT)
            CNT = 0
            pos = 0
            posOld = 0
            With strT
                Do While posOld < Len(strT)
                    pos = strT.IndexOf(strDevider, posOld)
                    If pos = -1 Then pos = Len(strT)
                    arr.SetValue(strT.Substring(posOld, pos - posOld), CNT)
                    CNT = CNT + 1
                    posOld = pos + 1
                Loop
            End With
            arrString = arr
            Return arrString
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Splits the text of a RichTextBox with its case-sensitive Find, again counting first and then
    ''' filling. On error it returns an empty array instead of Nothing.
    ''' </summary>
    Public Function getArrayFromRichText(ByVal RT As RichTextBox, Optional ByVal strDevider As String = ",") As String()
        Try
            Dim CNT, pos, posOld As Integer
            Dim arr As Array
            Dim arrString() As String

            pos = 0
            posOld = 0
            CNT = 0

            ' Each loop pass counts one piece, including the last piece after Find returns -1:
            ' "a,b" counts 2, while "a," counts only 1.
            Do While (pos <> -1) And posOld < RT.TextLength
                pos = RT.Find(strDevider, posOld, RichTextBoxFinds.MatchCase)
                CNT = CNT + 1
                posOld = pos + 1
            Loop

            arr = Array.CreateInstance(GetType(String), CNT)
            CNT = 0
            pos = 0
            posOld = 0
            With RT
                Do While (pos <> -1) And posOld < RT.TextLength
                    pos = .Find(strDevider, posOld, RichTextBoxFinds.MatchCase)
                    ' No further divider: the piece runs to the end of the text.
                    If pos = -1 Then
                        arr.SetValue(.Text.Substring(posOld, .TextLength - posOld), CNT)
                    Else
                        arr.SetValue(.Text.Substring(posOld, pos - posOld), CNT)
                    End If

                    CNT = CNT + 1
                    posOld = pos + 1
                Loop
            End With
            arrString = arr
            Return arrString
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Feld-Trennung")
            Return Array.CreateInstance(GetType(String), 0)
        End Try
    End Function

    ''' <summary>
    ''' Splits a divider-separated list of whole numbers into Long values. Text of two characters or
    ''' fewer, such as "12", gives Nothing, and any piece that CLng cannot convert, including an
    ''' empty one in "1,,2", ends in a message and Nothing.
    ''' </summary>
    Public Function getArrayLongFromString(ByVal strT As String, Optional ByVal strDevider As String = ",") As Long()
        Dim CNT, pos, posOld As Integer
        Dim arr As Array
        Dim arrL() As Long

        Try
            If strT.Length > 2 Then
                posOld = 0
                CNT = 0

                Do While posOld < Len(strT)
                    pos = strT.IndexOf(strDevider, posOld)
                    If pos = -1 Then pos = Len(strT)
                    CNT = CNT + 1
                    posOld = pos + 1
                Loop

                arr = Array.CreateInstance(GetType(Long), CNT)
                CNT = 0
                pos = 0
                posOld = 0
                With strT
                    Do While posOld < Len(strT)
                        pos = strT.IndexOf(strDevider, posOld)
                        If pos = -1 Then pos = Len(strT)
                        arr.SetValue(CLng(strT.Substring(posOld, pos - posOld)), CNT)
                        CNT = CNT + 1
                        posOld = pos + 1
                    Loop
                End With
                arrL = arr
                Return arrL
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' True when any item equals key under the = operator, which follows the project's Option
    ''' Compare setting.
    ''' </summary>
    Public Function ArrayContainsString(ByVal arr() As String, ByVal key As String) As Boolean
        Dim pos As Integer

        Try
            pos = 0
            For pos = 0 To arr.Length - 1
                If arr(pos) = key Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Array enthält")
            Return False
        End Try
    End Function
#End Region

#Region "DataART: DataView -Funktionen"
    ''' <summary>
    ''' Makes the view read-only for bound controls; the underlying table can still be changed in
    ''' code.
    ''' </summary>
    Public Sub lockDataview(ByVal dv As DataView)

        Try
            With dv
                .AllowNew = False
                .AllowEdit = False
                .AllowDelete = False
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "DataSet: Gruppierungsansicht"

    ''' <summary>
    ''' One-column table of the distinct values of FieldName over all rows; an unknown field name
    ''' gives a message and Nothing.
    ''' </summary>
    Public Function SelectDistinct_Table(ByVal SourceTable As DataTable, ByVal FieldName As String) As DataTable

        Dim dv As DataView
        Try
            dv = New DataView(SourceTable)
            Return dv.ToTable(True, FieldName)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Gruppierung (Tabelle)")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Like SelectDistinct_Table but over the view, so its row filter and sort apply.
    ''' </summary>
    Public Function SelectDistinct_View(ByVal SourceView As DataView, ByVal FieldName As String) As DataTable

        Try
            Return SourceView.ToTable(True, FieldName)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Gruppierung (Tabelle gefiltert)")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Equality that treats two DBNull values as equal and a DBNull against any other value as
    ''' unequal; other values are compared with the late-bound = operator.
    ''' </summary>
    Private Function ColumnEqual(ByVal A As Object, ByVal B As Object) As Boolean
        ' Compares two values to see if they are equal. Also compares DBNULL.Value.
        On Error GoTo l0
        ' If both are DBNull.Value, True
        If A Is DBNull.Value And B Is DBNull.Value Then
            Return True
        End If
l0:
        ' If only one is DBNullValue, False
        If (A Is DBNull.Value) Or (B Is DBNull.Value) Then
            Return False
        End If
        ' Value type standard comparison
        Return (A = B)
    End Function

#End Region

#Region "DataSet - Operate"

    ''' <summary>
    ''' Runs a SELECT into table TBLName of DS through the database configured for the client;
    ''' errors are only shown, so DS may end up without the table.
    ''' </summary>
    Public Sub loadDataSet(ByVal strSQL As String, ByVal DS As DataSet, Optional ByVal TBLName As String = "Liste")

        Dim OLE As New System.Data.OleDb.OleDbDataAdapter
        Dim myDA As MySql.Data.MySqlClient.MySqlDataAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter

        Try

            ' An Access database goes through OleDb on Stg.oleCON; every other DBSystem value goes
            ' through MySQL on Stg.mysqlCon.
            If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
                OLE = New System.Data.OleDb.OleDbDataAdapter(strSQL, Stg.oleCON)
                ' Fill opens a closed connection and closes it again afterwards, and adds rows to
                ' an existing table of that name rather than replacing it.
                OLE.Fill(DS, TBLName)
            Else
                myDA = New MySql.Data.MySqlClient.MySqlDataAdapter(strSQL, Stg.mysqlCon)
                myDA.Fill(DS, TBLName)
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Tabelle laden")
        End Try
    End Sub
#End Region

#Region "DataView - Operate"
    ''' <summary>
    ''' Deletes every row visible in the view and returns how many there were, or -1 on error.
    ''' Deleted rows leave the view, so index 0 always holds the next row. After a completed For
    ''' loop the counter stands one past the end, so 3 rows return 3.
    ''' </summary>
    Public Function deleteDataView(ByVal dv As DataView) As Long
        Dim cnt As Long
        Try

            If dv.Count > 0 Then
                For cnt = 0 To dv.Count - 1
                    dv.Delete(0)
                Next cnt
            End If

            Return cnt


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Löschen")
            Return -1
        End Try

    End Function
    ''' <summary>
    ''' Same effect as lockDataview.
    ''' </summary>
    Public Sub disable_Dataview(ByVal dv As DataView)
        Try
            With dv
                .AllowDelete = False
                .AllowEdit = False
                .AllowNew = False
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Zugriff Datenansicht einstellen")
        End Try
    End Sub
#End Region

#Region "Integritätsprüfung"
    ''' <summary>
    ''' Lists ID values that occur more than once in a table's ID column. It loads the table to find
    ''' the largest ID, then runs one COUNT query for each value from 1 to that maximum and collects
    ''' those with a count above 1.
    ''' </summary>
    Public Sub checkTableID(ByVal TBLName As String, ByVal IDCol As String)
        Dim DA As clsDataOperator
        Dim IDMax, IDCount As Long
        Dim pos As Integer
        Dim strSG As String
        Dim StmDruck As Druck
        Dim DT As DataTable

        Try
            DA = New clsDataOperator
            DA.loadDaten(TBLName, "", False)
            DT = DA.DataSet1.Tables(TBLName)
            ' On an empty table the maximum is DBNull; converting it to Long fails and ends in the
            ' message.
            IDMax = DT.Compute("max(" & IDCol & ")", "")
            strSG = ""


            ' One database round trip per ID, so the run time grows with the largest ID; IDs of 0
            ' or below are never checked.
            For pos = 1 To IDMax
                IDCount = DA.getExecuteLong("select count(" & IDCol & ") as val from " & TBLName & " where " & IDCol & "=" & pos.ToString, 0, True)
                If IDCount > 1 Then
                    strSG &= pos.ToString & vbNewLine
                End If
            Next

            ' The duplicate IDs appear one per line in a Druck window, and the "!" message signals
            ' that the check finished.
            StmDruck = New Druck
            StmDruck.Show()
            StmDruck.TextControl1.Text = strSG
            Stg.sdsMessage("!")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "Volumnen / Numeric Buttons"

    ''' <summary>
    ''' Handles the plus and minus buttons of a numeric editor, keeping the value between MinValue
    ''' and MaxValue. Any error reports and resets the value to MinValue.
    ''' </summary>
    Public Sub click_NumericButton(ByVal numButton As Infragistics.Win.UltraWinEditors.UltraNumericEditor, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        On Error GoTo l0

        With numButton
            If e.Button.Key = "plus" Then
                ' An empty editor starts at MinValue on plus instead of being incremented.
                If .Value Is Nothing Then
                    .Value = .MinValue
                Else
                    If .Value < .MaxValue Then
                        .Value += 1
                    End If
                End If
            Else
                ' Every button key other than "plus" counts down, and the value never goes below
                ' MinValue.
                If .Value > .MinValue Then
                    .Value -= 1
                End If
            End If
        End With
        Exit Sub
l0:
        Stg.sdsMessage(Err.Description)
        numButton.Value = numButton.MinValue
    End Sub

#End Region

#Region "Click Cob Spin"
    ''' <summary>
    ''' Spin buttons of a combo editor cycle through the items with wrap-around: with 3 items, next
    ''' from index 2 selects index 0 and previous from index 0 selects index 2. With nothing
    ''' selected, next picks item 0.
    ''' </summary>
    Public Sub click_ComboEditorSpin(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs)

        Dim C As Infragistics.Win.UltraWinEditors.UltraComboEditor = sender
        With C

            If .Items.Count = 0 Then Exit Sub

            If e.ButtonType = Infragistics.Win.UltraWinEditors.SpinButtonItem.NextItem Then
                If .SelectedIndex = (.Items.Count - 1) Then
                    .SelectedItem = .Items(0)
                Else
                    .SelectedItem = .Items(.SelectedIndex + 1)
                End If
            ElseIf e.ButtonType = Infragistics.Win.UltraWinEditors.SpinButtonItem.PreviousItem Then
                If .SelectedIndex = 0 Then
                    .SelectedItem = .Items(.Items.Count - 1)
                Else
                    .SelectedItem = .Items(.SelectedIndex - 1)
                End If
            End If


        End With

    End Sub

#End Region

#Region "DropDown-Scroll"
    ''' <summary>
    ''' Moves the drop-down selection one row up or down among siblings, starting from the first row
    ''' when nothing is selected; at either end it only beeps and does not wrap.
    ''' </summary>
    Private Sub move_UltraDropDown(ByVal DD As Infragistics.Win.UltraWinGrid.UltraDropDown, Optional ByVal prev As Boolean = True)

        With DD

            If .Rows.Count > 0 Then

                ' aktuelle Row festlegen
                If .SelectedRow Is Nothing Then .SelectedRow = .GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
                If prev Then
                    If .SelectedRow.HasPrevSibling Then
                        .SelectedRow = .SelectedRow.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Previous)
                    Else
                        Beep()
                    End If
                Else
                    If .SelectedRow.HasNextSibling Then
                        .SelectedRow = .SelectedRow.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next)
                    Else
                        Beep()
                    End If


                End If
            End If
        End With
    End Sub

#End Region

#Region "UltraComboEditor: Verbindung UltraGridComboBox"
    ''' <summary>
    ''' Appends one condition to filter expression strF, joined with " and ". The combo's Value is
    ''' the column name and the selected item's Tag sets the comparison: 0 numeric equality, 2 date
    ''' equality, anything else a substring match.
    ''' </summary>
    Public Function filter_UltraComboEditor(ByVal strF As String, ByVal strSuchText As String, ByVal comboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor) As String
        Dim strT As String = ""

        If strF <> "" Then strT = strF & " and "
        With comboEditor
            If .SelectedItem.Tag = 0 Then
                ' Numeric search only when the text is numeric; otherwise nothing is appended for
                ' this column.
                If IsNumeric(strSuchText) Then strT = strT & .Value & "=" & strSuchText
            ElseIf .SelectedItem.Tag = 2 Then
                ' The text is converted to a Date and written as a #month/day/year# literal; text
                ' that is not a date appends nothing.
                If IsDate(strSuchText) Then strT = strT & .Value & "=#" & convertDatumSQL(strSuchText) & "#"
            Else
                ' Contains-search with * wildcards on both sides; single quotes are doubled so
                ' "it's" becomes 'it''s' inside the literal.
                strT = strT & .Value & " like '*" & Replace(strSuchText, "'", "''") & "*'"
            End If
        End With
        Return strT
    End Function
#End Region

#Region "Sonstige Anzeige-Funktionen"
    Public Sub msgVerfügbar()
        Stg.sdsMessage("Diese Funktion ist im Augenblick noch nicht verfügbar.", MsgBoxStyle.Information)
    End Sub
#End Region

#Region "Progress-Behandlung"
    ''' <summary>
    ''' Sets a progress bar to dblSegm out of dblHundert as a percentage clamped to 0..100: 50 of
    ''' 200 gives 100 / 200 * 50 = 25. A total of 0 or below leaves the bar untouched.
    ''' </summary>
    Public Sub FortschrittsAnzeige(ByVal dblHundert As Integer, ByVal dblSegm As Integer, ByVal pgrB As Object, Optional ByVal showPerc As Boolean = False)
        Dim dblTmp As Double
        ' Errors from the late-bound members skip only the failing line; Err is checked once at
        ' the end and a single message is shown.
        On Error Resume Next
        If dblHundert > 0 Then
            dblTmp = (100 / dblHundert * dblSegm)
            ' älterer Progresstyp
            If pgrB.GetType.ToString = "Infragistics.Win.UltraWinProgressBar.UltraProgressBar" Then
                pgrB.TextVisible = showPerc
                If dblTmp > 100 Then
                    pgrB.Value = 100
                ElseIf dblTmp < 0 Then
                    pgrB.Value = 0
                Else
                    pgrB.Value = dblTmp
                End If
                pgrB.Refresh()
            Else
                ' neuerer Progresstyp (if UseOsThemes = False)
                pgrB.ProgressBarInfo.showlabel = showPerc
                If dblTmp > 100 Then
                    pgrB.ProgressBarInfo.Value = 100
                ElseIf dblTmp < 0 Then
                    pgrB.ProgressBarInfo.Value = 0
                Else
                    pgrB.ProgressBarInfo.Value = dblTmp
                End If
                pgrB.UltraStatusBar.refresh()
            End If
        End If
        If Err.Number <> 0 Then
            Stg.sdsMessage(Err.Description)
        End If
    End Sub
#End Region

#Region "Telefon-Funktionen"
    ''' <summary>
    ''' Replaces everything before the first space of a phone number with lVorw and keeps the space
    ''' and the rest: "012 345" with "+9" gives "+9 345". An empty number gives lVorw and one space;
    ''' a number without a space makes Remove fail, which shows a message and returns Nothing.
    ''' </summary>
    Public Function LandesVorwahl(ByVal strTel As String, ByVal lVorw As String) As String
        ' Leerzeichen als Trennung
        On Error GoTo l0
        Dim pos As Integer
        Dim strHinten As String

        If strTel = "" Then
            strHinten = Space(1)
        Else
            pos = strTel.IndexOf(Space(1))
            strHinten = strTel.Remove(0, pos)
        End If

        Return lVorw & strHinten
l0:
        Stg.sdsMessage(Err.Description)
    End Function
#End Region

#Region "Datenbankstruktur"

    ''' <summary>
    ''' Builds a contains-condition " like '*text*'" with single quotes doubled, for appending after
    ''' a column name; empty text or a typVergleich other than 0 gives "".
    ''' </summary>
    Public Function getStrLike(ByVal strT As String, Optional ByVal typVergleich As Integer = 0) As String

        If strT <> "" Then

            ' Standard: leicht verschwommen
            If typVergleich = 0 Then
                Return " like '*" & Replace(strT, "'", "''") & "*'"
            End If
        End If
        Return ""
    End Function

#End Region

#Region "Grid-Artikel-Behandlung"

    ''' <summary>
    ''' Works out the Nr for a new grid row from the active row, or from the first row when none is
    ''' active. The band key decides: position bands continue after their last child, ZuAb rows
    ''' continue after their parent's group, and other bands continue after the last sibling.
    ''' </summary>
    Public Function NrArtikelAnfügen(ByVal uG As Infragistics.Win.UltraWinGrid.UltraGrid) As Integer
        Dim dblNR As Integer = 1
        Dim RW As Infragistics.Win.UltraWinGrid.UltraGridRow

        If Not uG.ActiveRow Is Nothing Then
            RW = uG.ActiveRow
        Else
            RW = uG.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        End If

        ' A position row with children continues after its last child's Nr; without children the
        ' default 1 stays.
        If InStr(RW.Band.Key, "Position") > 0 Then
            ' Neue Position
            If RW.HasChild Then
                ' bereits weitere Positionen vorhanden
                dblNR = RW.GetChild(Infragistics.Win.UltraWinGrid.ChildRow.Last).Cells("Nr").Value + 1
            End If
        ElseIf InStr(RW.Band.Key, "ZuAb") > 0 Then
            ' For a ZuAb row, Nr follows the last sibling of its parent when the parent has later
            ' siblings, otherwise the parent itself.
            If RW.ParentRow.HasNextSibling Then
                ' zwischen Positionen
                dblNR = RW.ParentRow.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Last).Cells("Nr").Value + 1
            Else
                ' nach letzer Position (am Anfang der Gruppe) - aktueller Parentrow
                dblNR = RW.ParentRow.Cells("Nr").Value + 1
            End If
        Else
            ' Other bands: continue after the last sibling when the row has a following sibling,
            ' otherwise after the row itself.
            If RW.HasNextSibling Then
                ' wenn im Band weitere Zeilen vorhanden sind,
                ' nach der letzten Zeile einfügen.
                dblNR = RW.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Last).Cells("Nr").Value + 1
            Else
                ' in alle anderen Fälle am Ende einfügen -> Haupt- und Untergruppen
                dblNR = RW.Cells("Nr").Value + 1
            End If
        End If

        Return dblNR
    End Function

    ''' <summary>
    ''' Swaps the Nr of a row with its next sibling (plus) or its previous sibling (minus): row Nr 3
    ''' and next Nr 4 become 4 and 3. The neighbour is changed first because GetSibling follows
    ''' display order, which changes only once the sort is refreshed. Each row is updated to commit
    ''' it, the band is re-sorted by Nr, and the row is selected again.
    ''' </summary>
    Public Sub NrPlusMinus(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow, Optional ByVal plus As Boolean = True)
        If plus Then
            ' Row nach oben hin verschieben ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            If rw.HasNextSibling Then
                ' die darunterliegende Zeile in ihrer Nr herabsetzen
                rw.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next).Cells("Nr").Value = _
                    rw.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next).Cells("Nr").Value - 1
                ' Datensatz updaten
                rw.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next).Update()

                ' aktuelle Zeile in ihrer Nr erhöhen
                rw.Cells("Nr").Value = rw.Cells("Nr").Value + 1

                ' Datensatz updaten
                rw.Update()

                ' und sortieren
                rw.Band.SortedColumns.RefreshSort(False)

                ' aktuelle Row wieder auf die selektierte setzen -> ist verloren gegangen
                rw.Selected = True

            End If
        Else
            ' Row nach unten hin verschieben ------------------------------------------------------------
            If rw.HasPrevSibling Then
                ' Mirror of the plus branch: the previous sibling gains 1 and this row loses 1.
                rw.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Previous).Cells("Nr").Value = _
                    rw.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Previous).Cells("Nr").Value + 1

                ' Datensatz updaten
                rw.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Previous).Update()

                ' aktuelle Zeile in ihrer Nr verringern
                rw.Cells("Nr").Value = rw.Cells("Nr").Value - 1

                ' Datensatz updaten
                rw.Update()

                ' und sortieren
                rw.Band.SortedColumns.RefreshSort(False)

                ' aktuelle Row wieder auf die selektierte setzen -> ist verloren gegangen
                rw.Selected = True


            End If
        End If
    End Sub

#End Region

#Region "Reihenfolge / nextNummer 27.03.09"
    ''' <summary>
    ''' Next free Nr within one group of a cached table in Stg.cdFaktura.DataSet1: the largest Nr
    ''' where strFld equals ID, plus one. A group without rows gives 1; an error shows a message and
    ''' returns 0.
    ''' </summary>
    Public Function nextNummer(ByVal strTbl As String, ByVal strFld As String, ByVal ID As String) As Integer
        Dim nr As Integer

        ' strTabelle angeben, z.B. Artikel
        ' ProID als ID angeben, bis relevante Kennung
        On Error GoTo l0
        Dim TBL As DataTable = Stg.cdFaktura.DataSet1.Tables(strTbl)

        ' ID goes into the expression as written, so text keys need their quotes from the caller;
        ' the column name Nr is fixed.
        Dim objErg As Object = TBL.Compute("max(Nr)", strFld & "=" & ID)

        If IsNumeric(objErg) Then
            nr = CInt(objErg)
        End If

        Return nr + 1
l0:
        Stg.sdsMessage(Err.Description, , "Reihenfolge")
    End Function

    ''' <summary>
    ''' Next document number for a year: the largest value of the column named strTbl &amp; "Nr"
    ''' among rows whose Datum falls in strJahr, plus one, or 1 when the year has none. A table
    ''' "Rechnung" reads column "RechnungNr". On error the function returns 0.
    ''' </summary>
    Public Function maxBelegNr(ByVal strTbl As String, ByVal strJahr As String) As Long
        Try
            Dim DA As New clsDataOperator
            ' CInt makes a non-numeric year fail before any SQL is sent, which ends in the message
            ' and 0.
            Dim strSQL As String = "select max(" & strTbl & "Nr) as mNr from " & strTbl & " where year(Datum)=" & CInt(strJahr).ToString

            With DA
                ' Initialisierung der neuen Rechnungs-Nummer
                DA.loadDaten("maxNum", strSQL, False)

                Dim TB As DataTable = DA.DataSet1.Tables("maxNum")
                If TB.Rows.Count > 0 Then
                    If TB.Rows(0).IsNull(0) Then
                        Return 1
                    Else
                        Return TB.Rows(0).Item(0) + 1
                    End If
                Else
                    Return 1
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Function

#End Region

#Region "Boolean umkehren"
    ''' <summary>
    ''' Returns the negation of value, the same as Not value.
    ''' </summary>
    Public Function changeBool(ByVal value As Boolean) As Boolean
        If value Then
            Return False
        Else
            Return True
        End If
    End Function
#End Region

#Region "Kontobezeichnung, RowFilter"
    ''' <summary>
    ''' Maps a comparison kind to its operator for filter expressions; any value not listed gives
    ''' "".
    ''' </summary>
    Public Function convertTypVergleich(ByVal typV As typVergleich) As String
        Try
            If typV = ElroVio.sdsDeclarations.typVergleich.Gleich Then
                Return "="
            ElseIf typV = ElroVio.sdsDeclarations.typVergleich.Größer Then
                Return ">"
            ElseIf typV = ElroVio.sdsDeclarations.typVergleich.GrößerGleich Then
                Return ">="
            ElseIf typV = ElroVio.sdsDeclarations.typVergleich.Kleiner Then
                Return "<"
            ElseIf typV = ElroVio.sdsDeclarations.typVergleich.KleinerGleich Then
                Return "<="
            Else
                Return ""
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Display name of a bank or ledger account from the cached master tables, as number and name
    ''' joined by a space; an unknown ID or type gives "".
    ''' </summary>
    Public Function get_Konto_Name(ByVal ID As Integer, ByVal typ As ElroVio.sdsDeclarations.typStammDaten) As String
        Dim RT As String = ""
        Dim dv As DataView
        If typ = typStammDaten.Bankkonto Then
            ' Bankkonto
            If ID = 1 Then
                ' Bank account ID 1 is fixed as the cash account and is not looked up in StmBank.
                RT = "Kasse"
            Else
                dv = New DataView(Stg.cdFaktura.DataSet1.Tables("StmBank"))
                dv.RowFilter = "BID=" & ID.ToString
                If dv.Count > 0 Then
                    RT = (get_DataRow_Text(dv.Item(0).Row, "Konto") & Space(1) & _
                                     get_DataRow_Text(dv.Item(0).Row, "Bank"))
                End If
            End If
        ElseIf typ = typStammDaten.Sachkonto Then
            ' Sachkonto
            dv = New DataView(Stg.cdFaktura.DataSet1.Tables("StmKasseSK"))
            ' Ledger accounts are matched on Konto as text, so the ID is quoted in the filter.
            dv.RowFilter = "Konto='" & ID.ToString & "'"
            If dv.Count > 0 Then
                RT = (get_DataRow_Text(dv.Item(0).Row, "Konto") & Space(1) & _
                                 get_DataRow_Text(dv.Item(0).Row, "Bezeichnung"))
            End If
        End If

        ' Trim removes the joining space when one of the two parts is empty.
        Return Trim(RT)
    End Function
#End Region

#Region "Toolbar-Bezug Button"
    Public Function GetStateButtonValue(ByVal e As Infragistics.Win.UltraWinToolbars.StateButtonTool) As Boolean
        Try
            Return e.Checked
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fetches a toolbar tool by key and converts it implicitly to StateButtonTool; an unknown key
    ''' or a tool of another kind ends in a message and Nothing.
    ''' </summary>
    Public Function GetStateButtonTool(ByVal e As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager, ByVal ButtonKey As String) As Infragistics.Win.UltraWinToolbars.StateButtonTool
        Try
            Return e.Tools(ButtonKey)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            Return Nothing
        End Try
    End Function

#End Region

#Region "CursorBefüllung"
    ''' <summary>
    ''' Shows the wait cursor for the current operation; CursorCurrentDefault restores the normal
    ''' cursor.
    ''' </summary>
    Public Sub CursorCurrentWait()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
    End Sub

    Public Sub CursorCurrentDefault()
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
#End Region


End Module
