' Wraps one account data row and turns its columns into what sending needs: an SMTP client built
' from host, port, SSL flag and credentials, plus the sender address, account name and alias flag.
' The row is read on every property access, so each SmtpKonto call builds a new client. Read
' failures return a fallback value instead of throwing. The fallbacks are Nothing, "-Fehler-", an
' empty string or False, and all but the alias flag show the error first.
Imports System.Net.Mail
Imports System.Net

Namespace priveVio.drabetroMail
    Public Class drabetroMailKonto
        Private rwK As DataRow

        Sub New(ByVal rw As DataRow)
            Try
                rwK = rw
            Catch ex As Exception
                drabetroMessage(ex.Message, , "Konto")
            End Try
        End Sub

        ''' <summary>
        ''' A null port keeps SmtpClient's default port, and a null SSL value counts as off; any
        ''' non-zero value enables SSL. Default credentials are switched off before the user and
        ''' password columns are set as explicit credentials. A failure, such as a missing column,
        ''' returns Nothing.
        ''' </summary>
        Public ReadOnly Property SmtpKonto() As SmtpClient
            Get
                Try
                    Dim G As New SmtpClient(rwK("smtphost"))
                    With G

                        If Not rwK.IsNull("mport") Then .Port = rwK("mport")

                        If Not rwK.IsNull("ssl") Then
                            If rwK("ssl") <> 0 Then .EnableSsl = True
                        End If

                        .UseDefaultCredentials = False
                        .Credentials = New NetworkCredential(rwK("benutzer").ToString, rwK("pwd").ToString)
                        .DeliveryMethod = SmtpDeliveryMethod.Network

                    End With

                    Return G
                Catch ex As Exception
                    drabetroMessage(ex.Message, , "Konto")
                    Return Nothing
                End Try
            End Get
        End Property

        ''' <summary>
        ''' On error returns the marker text "-Fehler-" rather than an empty string.
        ''' </summary>
        Public ReadOnly Property Absender As String
            Get
                Try
                    Return rwK("absender").ToString
                Catch ex As Exception
                    drabetroMessage(ex.Message)
                    Return "-Fehler-"
                End Try
            End Get
        End Property

        Public ReadOnly Property KontoName As String
            Get
                Try
                    Return rwK("konto").ToString
                Catch ex As Exception
                    drabetroMessage(ex.Message)
                    Return ""
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Any non-zero value means true. Any read or comparison failure yields False without a
        ''' message.
        ''' </summary>
        Public ReadOnly Property useAliasName() As Boolean
            Get
                Try
                    Return rwK("usealias") <> 0
                Catch ex As Exception
                    Return False
                End Try
            End Get
        End Property
    End Class
End Namespace
