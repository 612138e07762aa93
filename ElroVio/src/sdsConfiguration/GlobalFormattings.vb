' Keeps global formatting settings, the text editor font and the caption printed on copies, as
' keyed entries in an sdsHashTableSerializer. The serializer is either created empty or rebuilt
' from bytes, and ToByte writes it back. Each getter passes a default along with its key. Every
' member catches its own exceptions, shows them through sdsMessage and returns Nothing where a
' value is expected.
Imports System.Drawing
Imports ElroVio.priveVio
Namespace sdsConfiguration
    Public Class GlobalFormattings
        Private HS As sdsHashTableSerializer
        Public Sub New()
            Try
                HS = New sdsHashTableSerializer
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
        Public Sub New(ByVal bt() As Byte)
            Try
                ' Restores the settings from bytes such as those produced by ToByte. If this
                ' fails, HS stays Nothing, so later member calls fail and are reported by their
                ' own handlers.
                HS = New sdsHashTableSerializer(bt, True)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub

        Public Property TextEditorFont() As Font
            Get
                Try
                    Dim FontName As String = HS.getStringValue("txFontN", "Arial")
                    ' The size is read as a Long and narrowed to Integer, so the font is always
                    ' built with a whole-number em size, with 220 passed as the default.
                    Dim FontSize As Integer = HS.getLongValue("txFontS", 220)
                    Return New Font(FontName, FontSize)
                Catch ex As Exception
                    sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    Return Nothing
                End Try
            End Get
            Set(ByVal value As Font)
                Try
                    HS.setValueString("txFontN", value.Name.ToString)
                    HS.setValue("txFontS", value.Size)
                Catch ex As Exception
                    sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                End Try
            End Set
        End Property

        Public Property PrintCopyFieldCaption() As String
            Get
                Try
                    Return HS.getStringValue("isCopy", "Kopie")
                Catch ex As Exception
                    sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                    Return Nothing
                End Try
            End Get
            Set(ByVal value As String)
                Try
                    HS.setValueString("isCopy", value.ToString)
                Catch ex As Exception
                    sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                End Try
            End Set
        End Property

        Public Function ToByte() As Byte()
            Try
                Return HS.ToByte
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing
            End Try
        End Function
    End Class
End Namespace
