''' <summary>
''' Prozentrechnung: Anteil in Prozent, Prozentwert und Gesamtwert (Grundwert plus Prozentwert).
''' </summary>
Public Module Prozent

    ''' <summary>Wie viel Prozent Wert von Grundwert ist (gerundet)</summary>
    Public Function proz_Satz(ByVal Wert As Double, ByVal Grundwert As Double, Optional ByVal Stellen As Integer = 2) As Double
        Try
            If Grundwert = 0 Then Return 0
            Return Math.Round(Wert / Grundwert * 100, Stellen)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>Wie viel Prozent Wert von Grundwert ist (ungerundet)</summary>
    Public Function proz_SatzNotRound(ByVal Wert As Double, ByVal Grundwert As Double) As Double
        Try
            If Grundwert = 0 Then Return 0
            Return Wert / Grundwert * 100
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>Der Prozentwert: Satz Prozent von Grundwert</summary>
    Public Function val_ProzentWert(ByVal Grundwert As Double, ByVal Satz As Double, Optional ByVal Stellen As Integer = 2) As Double
        Try
            Return Math.Round(Grundwert * Satz / 100, Stellen)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>Grundwert plus Satz Prozent davon</summary>
    Public Function val_GesamtWert(ByVal Grundwert As Double, ByVal Satz As Double, Optional ByVal Stellen As Integer = 2) As Double
        Try
            Return Math.Round(Grundwert * (100 + Satz) / 100, Stellen)
        Catch ex As Exception
            Return 0
        End Try
    End Function

End Module
