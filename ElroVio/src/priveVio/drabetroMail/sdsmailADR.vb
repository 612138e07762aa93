' Declares a label carrying an ID and string value, and the serializable address-and-display-name
' pair that readMailAdressList turns into recipients.
Imports Infragistics.Win.Misc
Namespace priveVio.drabetroMail
    Public Class drabetroUltraLabelMailAdress
        Inherits UltraLabel

        Public ValueID As Long = 0
        Public ValueString As String = ""

    End Class

    <Serializable()> Public Class drabetroMailAdress
        Public Adress As String
        Public DisplayName As String
    End Class

   
End Namespace
