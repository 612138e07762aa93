' Keeps the size, filter and header switches of the payment dialog and turns them into one
' comma-separated settings string and back.
Imports ElroVio.sdsExceptions
Imports ElroVio.priveVio
Imports ElroVio.sdsDeclarations

Namespace sdsConfiguration
#Region "DLGZahlung"
Public Class ParametersDLGZahlung
    Public FormSize As Size
    Public showFilter As Boolean
    Public showHeader As Boolean

    Public Property ParameterString() As String

        Get
            Try
                ' Layout is width,height,filter,header with a trailing comma; 740×495 with filter
                ' on and header off gives 740,495,1,0,.
                Dim param As String = FormSize.Width.ToString & "," & FormSize.Height.ToString & ","
                If showFilter Then
                    param &= "1,"
                Else
                    param &= "0,"
                End If
                If showHeader Then
                    param &= "1,"
                Else
                    param &= "0,"
                End If
                Return param
            Catch ex As Exception
                sdsMessage(ex.Message, vbOKOnly + vbExclamation, "Einstellungen: Zahlungsdialog")
                ' Fallback text for a 740 by 495 dialog with both switches off.
                Return "740,495,0,0,"
            End Try
        End Get

        Set(value As String)
            Try
                If value <> "" Then
                    ' Fields are read by position; entries past the fourth are ignored, and a
                    ' shorter or empty string leaves the missing fields unchanged.
                    Dim strAr() As String = Fkts.GetArrayFromString(value, ",")
                    Dim i As Integer
                    For i = 0 To strAr.Length - 1
                        ' Width and Height take the text by implicit conversion; a non-numeric
                        ' entry throws, leaving fields already read in place.
                        If i = 0 Then FormSize.Width = strAr(i) _
                            Else If i = 1 Then FormSize.Height = strAr(i) _
                            Else If i = 2 Then showFilter = (strAr(i) = "1") _
                            Else If i = 3 Then showHeader = (strAr(i) = "1")
                    Next
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, vbOKOnly + vbExclamation, "Einstellungen: Zahlungsdialog")
            End Try
        End Set

    End Property
End Class
#End Region


End Namespace
