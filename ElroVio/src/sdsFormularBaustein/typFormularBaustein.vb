' Holds typFormularBaustein, whose only member is Phonelist with value 0.
Namespace sdsFormularBaustein

#Region "Formular Baustein Typen"

    Public Enum typFormularBaustein
        Phonelist = 0
    End Enum


#End Region
End Namespace
