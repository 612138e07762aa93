' Writes a Double as German number words with no spaces between them. DoubleToString splits the
' value into an Integer whole part and two decimal digits. BetragInWorten pads the whole part to
' 12 digits and turns four 3-digit groups (milliarden, millionen, tausend, units) into words
' through GetGruppe. GetDecimalString reads the decimals digit by digit. On an error the result is
' "-Fehler-".
Namespace priveVio
''' <summary>
''' SDSNumberToWord : Allgemeines Function zur Umwandlung von Zahlenwerten in Text
''' </summary>
Public Class SDSNumberToWords

    ''' <summary>
    ''' Konvertiert ''value'' in Text
    ''' </summary>
    ''' <param name="Value">Zahlenwert</param>
    ''' <param name="DigitString">DezimalTrenner</param>
    Public Function DoubleToString(ByVal Value As Double, Optional ByVal DigitString As String = "komma") As String
        Try
            ' Truncation goes toward zero (-2.5 gives -2); a value outside the Integer range makes
            ' CInt throw, and the caller gets "-Fehler-".
            Dim iWholePart As Integer = CInt(Math.Truncate(Value))

            If iWholePart = Value Then
                Return BetragInWorten(iWholePart)
            Else
                ' Only two decimal places are read, as the fraction times 100 written with two
                ' digits; 5.25 gives "25", 0.05 gives "05".
                Dim Frac As String = Math.Truncate(Math.Abs(CDec(Value) - iWholePart) * 100).ToString("00")

                ' BetragInWorten adds "minus" only for a negative whole part, so a value like -0.5
                ' needs it added here: "minus" & "null" & "komma" & "fünf".
                Return If(Value < 0 AndAlso iWholePart = 0, "minus", "") & BetragInWorten(iWholePart) & DigitString & GetDecimalString(CInt(Frac.Substring(0, 1)), CInt(Frac.Substring(1, 1)))
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            DoubleToString = "-Fehler-"
        End Try
    End Function


    Private Function BetragInWorten(ByVal Betrag As Double) As String
        Dim Gruppe As String
        Dim Hunderter(3) As String
        Dim Tausender(3) As String
        Dim Gruppen(4) As String
        Dim ErsteGruppe As Integer
        Dim lBetrag As String
        If Betrag = 0 Then Return "null"

        Hunderter(1) = "einemilliarde"
        Tausender(1) = "milliarden"
        Hunderter(2) = "einemillion"
        Tausender(2) = "millionen"
        Hunderter(3) = "eintausend"
        Tausender(3) = "tausend"


        ' Left-pads to 12 digits, so 1234 becomes "000000001234", giving groups "000", "000",
        ' "001" and "234".
        lBetrag = New String("0"c, 12 - Len(Math.Abs(Betrag).ToString)) & Math.Abs(Betrag).ToString

        For ErsteGruppe = 1 To 4
            Gruppe = Mid(lBetrag, (ErsteGruppe - 1) * 3 + 1, 3)
            If Gruppe <> "000" Then
                If ErsteGruppe <> 4 Then
                    ' A group of exactly one would otherwise read "eins" plus the unit; for 1234
                    ' group 3 gives "eintausend" and group 4 gives "zweihundertvierunddreißig".
                    If Gruppe = "001" Then
                        Gruppen(ErsteGruppe) = Hunderter(ErsteGruppe)
                    Else
                        Gruppen(ErsteGruppe) = GetGruppe(Gruppe) & Tausender(ErsteGruppe)
                    End If
                Else
                    Gruppen(ErsteGruppe) = GetGruppe(Gruppe)
                End If
            End If
        Next
        ' Empty groups leave their array slot as Nothing, which adds nothing to the concatenation.
        Return If(Betrag < 0, "minus", "") & Gruppen(1) & Gruppen(2) & Gruppen(3) & Gruppen(4)
    End Function

    Private Function GetGruppe(ByVal Gruppe As String) As String
        Dim Hunderter As String = String.Empty
        Dim Zehner As String = String.Empty
        Dim Einer As String = String.Empty
        Try
            If Val(Mid(Gruppe, 1, 1)) > 0 Then
                If Mid(Gruppe, 1, 1) = "1" Then
                    Hunderter = "einhundert"
                Else
                    ' Choose is 1-based, so a digit d is looked up at index d+1 (3 picks "drei").
                    Hunderter = Choose(Val(Mid(Gruppe, 1, 1)) + 1, "null", "eins", "zwei", "drei", "vier", "fünf", "sechs", "sieben", "acht", "neun") + "hundert"
                End If
            End If
            ' Values 10 to 19 are single irregular words; index value-9 maps 13 to the fourth
            ' entry, "dreizehn".
            If Val(Microsoft.VisualBasic.Right(Gruppe, 2)) >= 10 And Val(Microsoft.VisualBasic.Right(Gruppe, 2)) < 20 Then
                Einer = Choose(Val(Microsoft.VisualBasic.Right(Gruppe, 2)) - 9, "zehn", "elf", "zwölf", "dreizehn", "vierzehn", "fünfzehn", "sechzehn", "siebzehn", "achtzehn", "neunzehn")
            Else
                If Val(Mid(Gruppe, 2, 1)) > 1 Then
                    Zehner = Choose(Val(Mid(Gruppe, 2, 1)) - 1, "zwanzig", "dreißig", "vierzig", "fünfzig", "sechzig", "siebzig", "achtzig", "neunzig")
                End If

                If Val(Mid(Gruppe, 3, 1)) > 0 Then
                    If Zehner = "" Then
                        Einer = Choose(Val(Mid(Gruppe, 3, 1)) + 1, "null", "eins", "zwei", "drei", "vier", "fünf", "sechs", "sieben", "acht", "neun")
                    Else
                        If Mid(Gruppe, 3, 1) = "1" Then
                            ' Units before a tens word are joined with "und", and a unit one uses
                            ' "ein", so 21 gives "einund" plus "zwanzig".
                            Einer = "einund"
                        Else
                            Einer = Choose(Val(Mid(Gruppe, 3, 1)) + 1, "null", "eins", "zwei", "drei", "vier", "fünf", "sechs", "sieben", "acht", "neun") + "und"
                        End If
                    End If
                End If
            End If
            ' Units come before tens in German, so Einer is placed ahead of Zehner.
            GetGruppe = Hunderter + Einer + Zehner
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            GetGruppe = "-Fehler-"
        End Try
    End Function

    Private Function GetDecimalString(ByVal decipart As Integer, ByVal centipart As Integer) As String
        Dim buf, zahl() As String
        Try
            zahl = {"null", "eins", "zwei", "drei", "vier", "fünf", "sechs", "sieben", "acht", "neun"}
            buf = zahl(decipart)
            ' A zero second digit is dropped: .50 gives "fünf" while .05 gives "nullfünf".
            If centipart > 0 Then
                buf += zahl(centipart)
            End If
            GetDecimalString = buf
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
            GetDecimalString = "-Fehler-"
        End Try
    End Function
End Class
End Namespace
