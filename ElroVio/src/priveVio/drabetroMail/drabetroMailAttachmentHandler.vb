' Manages attachment files kept in the shared mail attachment directory. The two copyAttachmentTo
' overloads store an outgoing attachment, one by copying an existing file and one by writing raw
' bytes, and report success as a Boolean. The delete methods remove a stored outgoing or incoming
' file by ID. The name helpers only build paths against a directory the caller passes, including
' per-attachment temporary folders, and touch no files.
Namespace priveVio.drabetroMail
    ''' <summary>
    ''' Stored attachments are named by ID inside one directory: outgoing as "&lt;ID&gt;.moa" and
    ''' incoming as "&lt;ID&gt;.mia", so ID 42 gives "42.moa". Errors are shown through
    ''' drabetroMessage rather than thrown.
    ''' </summary>
    Public Class drabetroMailAttachmentHandler

        ''' <summary>
        ''' CopyTo runs without overwrite, so a second store for the same ID fails, as does a
        ''' missing source file. In both cases the message is shown with the source name and False
        ''' is returned.
        ''' </summary>
        Public Function copyAttachmentTo(ByVal AttmName As String, ByVal AttmID As Long) As Boolean

            Try
                Dim attmFile As New System.IO.FileInfo(AttmName)
                attmFile.CopyTo(MailTransfer.MailDataLists.AttachmentDir & "\" & AttmID.ToString & ".moa")
                Return True
            Catch ex As Exception
                drabetroMessage(ex.Message, , AttmName)

                Return False
            End Try


        End Function

        ''' <summary>
        ''' Stores the bytes under the same ID-based name as the file overload, so deleteAttachment
        ''' and getAttachmentOutName work the same whichever overload stored the attachment.
        ''' </summary>
        Public Function copyAttachmentTo(ByVal AttmByte() As Byte, ByVal AttmID As Long) As Boolean

            Try
                Fkts.BinaryFileFromByte(MailTransfer.MailDataLists.AttachmentDir & "\" & AttmID.ToString & ".moa", AttmByte, False)
                Return True
            Catch ex As Exception
                drabetroMessage(ex.Message, , "Anlage speichern")

                Return False
            End Try


        End Function

        ''' <summary>
        ''' FileInfo.Delete does not throw when the file is absent, so deleting an ID that was never
        ''' stored passes silently; other failures, such as a locked file, are shown.
        ''' </summary>
        Public Sub deleteAttachment(ByVal AttmID As Long)
            Try
                Dim attmFile As New System.IO.FileInfo(MailTransfer.MailDataLists.AttachmentDir & "\" & AttmID.ToString & ".moa")
                attmFile.Delete()
            Catch ex As Exception
                drabetroMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Incoming counterpart of deleteAttachment; both use the shared attachment directory, not
        ''' a caller-given one.
        ''' </summary>
        Public Sub deleteAttachmentIncoming(ByVal AttmID As Long)
            Try
                Dim attmFile As New System.IO.FileInfo(MailTransfer.MailDataLists.AttachmentDir & "\" & AttmID.ToString & ".mia")
                attmFile.Delete()
            Catch ex As Exception
                drabetroMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Uses the caller's directory rather than the shared one, e.g. ID 7 with "C:\A" gives
        ''' "C:\A\7.moa".
        ''' </summary>
        Public Function getAttachmentOutName(ByVal AttmID As Long, ByVal AttmDIR As String) As String

            Try
                Return AttmDIR & "\" & AttmID.ToString & ".moa"
            Catch ex As Exception
                drabetroMessage(ex.Message, , "Anlagenverzeichnis")
                Return ""
            End Try

        End Function

        Public Function getAttachmentInName(ByVal AttmID As Long, ByVal AttmDIR As String) As String

            Try
                Return AttmDIR & "\" & AttmID.ToString & ".mia"
            Catch ex As Exception
                drabetroMessage(ex.Message, , "Anlagenverzeichnis")
                Return ""
            End Try

        End Function

        ''' <summary>
        ''' Returns a folder path with a trailing backslash so a file name can be appended directly,
        ''' e.g. ID 7 with "C:\A" gives "C:\A\Temp\MOA7\". The folder is not created here.
        ''' </summary>
        Public Function getAttachmentTempOutName(ByVal AttmID As Long, ByVal AttmDIR As String) As String

            Try
                Return AttmDIR & "\Temp\MOA" & AttmID.ToString & "\"
            Catch ex As Exception
                drabetroMessage(ex.Message, , "Anlagenverzeichnis")
                Return ""
            End Try

        End Function

        ''' <summary>
        ''' Uses the "MIA" prefix, e.g. "C:\A\Temp\MIA7\", so the incoming and outgoing temp folders
        ''' for the same ID are distinct.
        ''' </summary>
        Public Function getAttachmentTempInName(ByVal AttmID As Long, ByVal AttmDIR As String) As String

            Try
                Return AttmDIR & "\Temp\MIA" & AttmID.ToString & "\"
            Catch ex As Exception
                drabetroMessage(ex.Message, , "Anlagenverzeichnis")
                Return ""
            End Try

        End Function

        
    End Class
End Namespace
