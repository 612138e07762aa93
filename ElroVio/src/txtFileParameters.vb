' Holds the settings for loading and saving one document with the text control, and keeps a
' numeric format code in DocFormat that DocStreamType maps to and from the control's StreamType.
' SavedDocName and LoadedDocName return only the file-name part of the paths stored in the save
' and load settings. Being a Structure, it is copied on assignment, so changes made to a copy do
' not reach the original.
Imports TXTextControl

Public Structure txtFileParameters

    ''' <summary>
    ''' Paramter zum Laden  des Files
    ''' </summary>
    Public LoadSettings As LoadSettings
    Public ViewStyle As ViewMode
    ''' <summary>
    ''' Paramter zum Speichern  des Files, können in der Info enthalten sein.
    ''' </summary>
    Public SaveSettings As SaveSettings
    ''' <summary>
    ''' Numeric format code: 4 and 5 mean HTML, 2 RTF, 3 WordprocessingML, 6 plain text and 7 XML;
    ''' any other value reads as the internal format.
    ''' </summary>
    Public DocFormat As Integer
    ''' <summary>
    ''' Ergebins des Ladens, <code>TRUE</code> wenn kein Fehler auftrat
    ''' </summary>     
    Public LoadSaveResult As Boolean
    ''' <summary>
    ''' Flag, ob beim Laden ein Fehler auftrat
    ''' </summary>
    Public LoadError As Boolean
    Public FileName As String
    Friend ReadOnly Property SavedDocName() As String
        Get
            Try
                ' An empty or invalid path makes FileInfo throw; the handler shows a message and
                ' returns an empty string.
                Dim fi As New System.IO.FileInfo(Me.SaveSettings.SavedFile)
                Return fi.Name.ToString
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.OkOnly, "Datei-Info")
                Return ""
            End Try
        End Get
    End Property
    Friend ReadOnly Property LoadedDocName() As String
        Get
            Try
                Dim fi As New System.IO.FileInfo(Me.LoadSettings.LoadedFile)
                Return fi.Name.ToString
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly Or MsgBoxStyle.OkOnly, "Datei-Info")
                Return ""
            End Try
        End Get
    End Property

    Public Property DocStreamType() As StreamType
        Get
            Try
                ' Reading code 5 gives HTMLFormat, but writing HTMLFormat stores 4, so a round
                ' trip turns 5 into 4. An unknown code such as 0 reads as InternalFormat and
                ' writes back as 1.
                If Me.DocFormat = 4 Or Me.DocFormat = 5 Then
                    Return StreamType.HTMLFormat
                ElseIf Me.DocFormat = 7 Then
                    Return StreamType.XMLFormat
                ElseIf Me.DocFormat = 2 Then
                    Return StreamType.RichTextFormat
                ElseIf Me.DocFormat = 3 Then
                    Return StreamType.WordprocessingML
                ElseIf Me.DocFormat = 6 Then
                    Return StreamType.PlainText
                Else
                    Return StreamType.InternalFormat
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return StreamType.RichTextFormat
            End Try
        End Get
        Set(ByVal value As StreamType)
            Try
                ' A StreamType not handled here leaves DocFormat unchanged.
                If value = StreamType.HTMLFormat Then
                    Me.DocFormat = 4
                ElseIf value = StreamType.XMLFormat Then
                    Me.DocFormat = 7
                ElseIf value = StreamType.RichTextFormat Then
                    Me.DocFormat = 2
                ElseIf value = StreamType.WordprocessingML Then
                    Me.DocFormat = 3
                ElseIf value = StreamType.PlainText Then
                    Me.DocFormat = 6
                ElseIf value = StreamType.InternalFormat Then
                    Me.DocFormat = 1
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property


End Structure
