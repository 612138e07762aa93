' Loads a document into a TX Text Control and sets the control's view mode from the stream type
' that was actually loaded. Two constructors hand the control to TxT.loadFileT and keep the
' txtFileParameters it returns. On success, stream type 4 selects view mode 1024 and any other
' type selects 256. A reported load error passes the file name to öffnen_X instead. The third
' constructor skips loadFileT and loads straight from parameters the caller supplies, and every
' constructor leaves the outcome readable in Fileparameters.
Namespace priveVio.drabetroHandler

    Partial Public Class OpenTextFileHandler


        Private T As TXTextControl.TextControl
        Private LoadSettings As New TXTextControl.LoadSettings()

        ''' <summary>
        ''' Starts as an empty instance; the constructors replace it once loading gets that far, and
        ''' callers read it afterwards for the file name, stream type and settings.
        ''' </summary>
        Public Fileparameters As New txtFileParameters

        ''' <summary>
        ''' Opens a document into the given control through TxT.loadFileT, using an empty name and
        ''' the caller's document type index. Errors go to drabetroMessage, so construction never
        ''' throws.
        ''' </summary>
        Sub New(ByVal TX As TXTextControl.TextControl, ByVal DocTypeIndex As Integer)

            Try
                T = TX
                Fileparameters = TxT.loadFileT(T, "", DocTypeIndex)
                ' LoadError is consulted only when LoadSaveResult is false, so a failed load that
                ' reports no error leaves the view mode untouched and shows nothing.
                If Fileparameters.LoadSaveResult Then
                    If Fileparameters.LoadSettings.LoadedStreamType = CType(4, TXTextControl.StreamType) Then
                        T.ViewMode = CType(1024, TXTextControl.ViewMode)
                    Else
                        T.ViewMode = CType(256, TXTextControl.ViewMode)
                    End If
                ElseIf Fileparameters.LoadError Then
                    öffnen_X(Fileparameters.FileName)
                End If
            Catch ex As Exception
                drabetroMessage(ex.Message)
            End Try


        End Sub

        ''' <summary>
        ''' Same flow as the index-taking constructor, with the document type index fixed at 2.
        ''' </summary>
        Sub New(ByVal TX As TXTextControl.TextControl)

            Try
                T = TX
                Fileparameters = TxT.loadFileT(T, "", 2)
                If Fileparameters.LoadSaveResult Then
                    If Fileparameters.LoadSettings.LoadedStreamType = CType(4, TXTextControl.StreamType) Then
                        T.ViewMode = CType(1024, TXTextControl.ViewMode)
                    Else
                        T.ViewMode = CType(256, TXTextControl.ViewMode)
                    End If
                ElseIf Fileparameters.LoadError Then
                    öffnen_X(Fileparameters.FileName)
                End If
            Catch ex As Exception
                drabetroMessage(ex.Message)
            End Try


        End Sub

        ''' <summary>
        ''' Loads directly with the caller's file name, stream type and settings and sets no view
        ''' mode. Any load failure is passed to öffnen_X with that file name rather than shown as a
        ''' message.
        ''' </summary>
        Sub New(ByVal TX As TXTextControl.TextControl, ByVal Parameters As txtFileParameters)

            Try
                T = TX
                Fileparameters = Parameters
                T.Load(Fileparameters.FileName, Fileparameters.DocStreamType, Fileparameters.LoadSettings)
            Catch ex As Exception
                öffnen_X(Fileparameters.FileName)
            End Try

        End Sub

    End Class
End Namespace
