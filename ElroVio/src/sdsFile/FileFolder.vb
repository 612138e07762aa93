' Wraps System.IO file and folder checks and operations so that failures show a message through
' sdsMessage instead of propagating. Each function returns a fallback on error: False, an empty
' string or 0. Callers therefore cannot tell a failure apart from a genuine negative or empty
' result. DirectorySize calls itself for each subfolder to total file sizes.
Namespace sdsFile
Public Module FileFunctions
  ''' <summary>Datei vorhanden</summary>
  ''' <param name="FilePath">Pfadangabe mit Name und Extension</param>
  ''' <remarks>To avoid errors, should check FileExist before attempting I/O e.g. open, kill</remarks>
  Public Function FileExist(ByVal FilePath As String) As Boolean
    Try
      ' An invalid path makes the FileInfo constructor throw, which is reported and returns False.
      Dim fi As New System.IO.FileInfo(FilePath)
      Return fi.Exists
    Catch ex As Exception
      sdsMessage(ex.Message)
      Return False
    End Try
  End Function
  ''' <summary>Datei löschen</summary>
  ''' <param name="FilePath">Pfadangabe mit Name und Extension</param>
  ''' <remarks>To avoid errors, should check FileExist before attempting I/O e.g. open, kill</remarks>
  Public Function DeleteFile(ByVal FilePath As String) As Boolean
    Try
      Dim fi As New System.IO.FileInfo(FilePath)
      ' A missing file is not an error here. It returns False without a message, while True means
      ' the file was actually deleted.
      If fi.Exists = True Then
        fi.Delete()
        Return True
      Else
        Return False
      End If
    Catch ex As Exception
      sdsMessage(ex.Message, , "Löschen")
      Return False
    End Try
  End Function
  ''' <summary>Pfadangabe erzeugen</summary>
  ''' <param name="strP">Pfadangabe</param>
  ''' <param name="create">Ordner erzeugen</param>
  ''' <remarks>ohne Namen der Datei</remarks>
  Public Function GetDirectory(ByVal strP As String, Optional ByVal create As Boolean = True) As Boolean
    Try
      Dim di As New System.IO.DirectoryInfo(strP)
      ' With create, the result is True whenever the folder exists afterwards. Without it, the
      ' result only reports whether the folder exists.
      If create Then
        If Not di.Exists Then
          di.Create()
        End If
        Return True
      Else
        Return di.Exists
      End If
    Catch ex As Exception
      sdsMessage(ex.Message, , "Ordner anlegen")
      ' Jumping to Ende leaves the return value unset, so a failure returns the Boolean default
      ' False.
      GoTo Ende
    End Try
Ende:
  End Function
  Public Function FileGetDirectory(ByVal FilePath As String) As String
    Try
      Dim fi As New System.IO.FileInfo(FilePath)
      Return fi.DirectoryName
    Catch ex As Exception
      sdsMessage(ex.Message, , "Löschen")
      Return ""
    End Try
  End Function
  Public Function FileGetName(ByVal FilePath As String, Optional ByVal IncludeExtension As Boolean = False) As String
    Try
      Dim fi As New System.IO.FileInfo(FilePath)
      If Not IncludeExtension Then
        ' Only the last extension is cut off. For example, report.tar.gz has Name report.tar.gz
        ' and Extension .gz, giving 13 - 3 = 10 characters, which is report.tar.
        Return fi.Name.Substring(0, fi.Name.Length - fi.Extension.Length)
      Else
        Return fi.Name
      End If
    Catch ex As Exception
      sdsMessage(ex.Message, , "Löschen")
      Return ""
    End Try
  End Function
End Module
Public Module FolderFunction
  ''' <summary>Ordner vorhanden</summary>
  Public Function FolderExist(ByVal FolderPath As String) As Boolean
    Try
      Dim fi As New System.IO.DirectoryInfo(FolderPath)
      Return fi.Exists
    Catch ex As Exception
      sdsMessage(ex.Message)
      Return False
    End Try
  End Function
  Public Function DirectorySize(ByVal DirName As String) As Long
    Try


      Dim dirInfo As New System.IO.DirectoryInfo((DirName))
      Dim DirSize As Long = 0
      Dim FileNames() As String = System.IO.Directory.GetFiles(DirName)
      Dim subDirs() As String = System.IO.Directory.GetDirectories(DirName)

      ' Files directly in this folder are summed first, then each subfolder total is added through
      ' recursion.
      For Cnt As Integer = 0 To FileNames.Length - 1
        DirSize += FileLen((FileNames(Cnt)))
      Next
      For Cnt As Integer = 0 To subDirs.Length - 1
        ' A failing subfolder is caught inside its own call and contributes 0, so the parent total
        ' still returns but omits that subtree.
        DirSize += DirectorySize(subDirs(Cnt))
      Next
      Return DirSize
    Catch ex As Exception
      sdsMessage(ex.Message)
      Return 0
    End Try

  End Function
End Module
End Namespace
