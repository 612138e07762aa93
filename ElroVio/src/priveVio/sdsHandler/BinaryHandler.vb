' Converts between streams, byte arrays, files and objects serialized with BinaryFormatter. Every
' method catches exceptions, shows them through Stg.sdsMessage and returns Nothing or False
' instead of throwing, so callers must check the result. Streams that are read or returned end up
' at position 0.
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Namespace priveVio.sdsHandler
Public Class BinaryHandler

    ''' <summary>
    ''' Datenstrom in Bytes wandeln
    ''' </summary>
    Public Function StreamToByte(ByVal strM As Stream) As Byte()
        Try
            ' Seeking requires a stream that supports Position and Length. An empty stream gives
            ' an array of length 0 and skips the loop.
            strM.Position = 0
            Dim ert(strM.Length - 1) As Byte
            Dim offset As Integer = 0
            ' Read may return fewer bytes than requested, so the loop keeps reading. If the stream
            ' ends early (n = 0), the remaining bytes stay 0.
            Do While offset < ert.Length
                Dim n As Integer = strM.Read(ert, offset, ert.Length - offset)
                If n = 0 Then Exit Do
                offset += n
            Loop
            ' Rewinding lets the caller read the stream again from the start.
            strM.Position = 0
            Return ert
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, , "Stream to byte")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Datenstrom aus Byte-Array erzeugen
    ''' </summary>
    Public Function MemoryStreamFromByte(ByVal bt() As Byte) As MemoryStream
        Try
            ' Nothing or an empty array returns Nothing, not an empty stream.
            If Not bt Is Nothing Then
                If bt.Length > 0 Then
                    Dim gotten As New MemoryStream
                    gotten.Position = 0
                    gotten.Write(bt, 0, bt.Length)
                    ' After writing, the position is at the end, so it is reset to let the reader
                    ' start at the first byte.
                    gotten.Position = 0
                    Return gotten
                End If
            End If
            Return Nothing
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Umwandeln der Bytes in ein Objekt / Klasse
    ''' </summary>
    ''' <param name="bt">Bytes</param>
    Public Function BinaryObjectFromByte(ByVal bt() As Byte) As Object
        Try
            ' A Nothing array throws here, which the catch turns into a message and a Nothing
            ' result. An empty array returns Nothing without any message.
            If bt.Length > 0 Then
                Dim gotten As New BinaryFormatter
                Dim mStream As New MemoryStream
                mStream.Position = 0
                mStream.Write(bt, 0, bt.Length)
                mStream.Position = 0
                Dim erg As Object = gotten.Deserialize(mStream)
                Return erg
            Else
                Return Nothing
            End If
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, , "Binärumwandlung: Objekt / Klasse")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Objekt / Klasse in Bytes umwandeln
    ''' </summary>
    Public Function BinaryObjectToByte(ByVal obj As Object) As Byte()
        Try
            Dim gotten As New BinaryFormatter
            Dim mStream As New MemoryStream
            ' An object that BinaryFormatter cannot serialize throws, which ends in the message
            ' and a Nothing result.
            gotten.Serialize(mStream, obj)
            mStream.Position = 0
            Dim strByte(mStream.Length - 1) As Byte
            mStream.Read(strByte, 0, mStream.Length)
            mStream.Position = 0
            mStream.Close()
            Return strByte
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, , "Binär-Umwandlung")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Datei in Bytes umwandeln
    ''' </summary>
    ''' <param name="strFile">Dateiname inkl. Pfad</param>
    Public Function BinaryFileToByte(ByVal strFile As String) As Byte()
        Try
            ' FileMode.Open requires an existing file. A missing file ends in the catch and
            ' returns Nothing.
            Dim gotten As New FileStream(strFile, FileMode.Open)
            Dim strByte(gotten.Length - 1) As Byte
            gotten.Position = 0
            gotten.Read(strByte, 0, gotten.Length)
            gotten.Position = 0
            gotten.Close()
            Return strByte
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, , "Dateiverwaltung")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Bytes in Datei zurückumwandeln
    ''' </summary>
    ''' <param name="strFile">Dateiname inkl. Pfad</param>
    ''' <param name="bt">Bytes</param>
    Public Function BinaryFileFromByte(ByVal strFile As String, ByVal bt() As Byte, Optional ByVal deleteExistant As Boolean = False) As Boolean
        Try
            ' FileMode.CreateNew fails on an existing file. Without deleteExistant, an existing
            ' file therefore leads to a message and False, and the file is left unchanged.
            If deleteExistant Then
                Dim fi As New FileInfo(strFile)
                If fi.Exists Then
                    fi.Delete()
                End If
            End If
            Using gotten As New FileStream(strFile, FileMode.CreateNew)
                gotten.Position = 0
                gotten.Write(bt, 0, bt.Length)
                gotten.Position = 0
                gotten.Close()
            End Using
            Return True
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, , "Dateiverwaltung")
            Return False
        End Try
    End Function

End Class
End Namespace
