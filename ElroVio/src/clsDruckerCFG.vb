''' <summary>
''' Keeps print settings per document type and printer in table "DCFG", stored as DruckerCFG.xml in
''' the application data directory. The constructor loads the file if it exists and otherwise builds
''' the empty table layout. getSettingsView works on the rows held in memory, and speichern writes
''' the whole DataSet back to the file.
''' </summary>
Public Class clsDruckerCFG
    Private DataSetXML As New DataSet

    Public Sub New()
        Try
            Dim filename As String = DirectoryApplicationData() & "\DruckerCFG.xml"

            If sdsFile.FileFunctions.FileExist(filename) = True Then
                XMLDataLoad(DataSetXML, filename)
            Else
                ' With no file yet, only the structure is created; the file appears on the first
                ' call to speichern.
                DataSetXML.Tables.Add("DCFG")
                With DataSetXML.Tables("DCFG")
                    .Columns.Add("tpdoc", Type.GetType("System.Int32"))
                    .Columns.Add("Drucker")
                    .Columns.Add("Anzahl", Type.GetType("System.Int32"))
                    .Columns.Add("Papierzufuhr")
                    .Columns.Add("FP")
                    .Columns.Add("idPS", Type.GetType("System.Int32"))
                    .Columns.Add("Kopf", Type.GetType("System.Int32"))
                    .Columns.Add("Fuss", Type.GetType("System.Int32"))
                End With
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    Public ReadOnly Property TBL() As DataTable
        Get
            Try
                Return DataSetXML.Tables("DCFG")
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Returns False after showing the error if the export fails.
    ''' </summary>
    Public Function speichern() As Boolean
        Try
            Dim filename As String = DirectoryApplicationData() & "\DruckerCFG.xml"

            XMLexportDataSet(DataSetXML, filename, False)
            Return True
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Single quotes in the printer name are doubled so the filter literal stays valid: Lab's
    ''' Printer becomes 'Lab''s Printer'. Edits and new rows made through the view go into TBL and
    ''' are persisted only by speichern.
    ''' </summary>
    Public Function getSettingsView(ByVal typdoc As Integer, ByVal DruckerName As String) As DataView
        Dim dv As New DataView
        Try
            dv = New DataView(TBL)
            With dv
                .RowFilter = "tpdoc=" & typdoc.ToString & " and Drucker='" & Replace(DruckerName, "'", "''") & "'"
                .AllowDelete = True
                .AllowEdit = True
                .AllowNew = True
            End With
            Return dv
        Catch ex As Exception
            sdsMessage(ex.Message)
            ' After an error an unfiltered view is returned instead of Nothing.
            Return dv
        End Try
    End Function
End Class
