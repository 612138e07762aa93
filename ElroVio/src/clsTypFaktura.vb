''' <summary>
''' Maps the current document type, typF, to the German labels, table name and date column used for
''' that type. Each name property indexes parallel arrays by typF's numeric value. Setting
''' typFakturaListe raises TypChanged, so listeners can reload for the new type; the constructors
''' set the type silently.
''' </summary>
Public Class clsTypFaktura
    Dim typF As typFaktura = typFaktura.Rechnung
    ''' <summary>
    ''' The six arrays are indexed by typF, so each must keep one entry per typFaktura value in the
    ''' same order; a value beyond the fifth entry raises IndexOutOfRangeException.
    ''' </summary>
    Dim nmListe() As String = {"Preisinfo", "Angebote", "Aufträge", "Rechnungen", "Projekte"}
    Dim nmEinzel() As String = {"Preisinfo", "Angebot", "Auftrag", "Rechnung", "Projekt"}
    Dim nmPlural() As String = {"Preisinfos", "Angebote", "Aufträge", "Rechnungen", "Projekte"}
    Dim nmGenitiv() As String = {"Preisinfos", "Angeboten", "Aufträgen", "Rechnungen", "Projekten"}
    ''' <summary>
    ''' Both the entry for index 0 and the one for index 3 name table R.
    ''' </summary>
    Dim nmTabelle() As String = {"R", "A", "AB", "R", "Projekte"}
    ''' <summary>
    ''' Column holding the document date in the matching table of nmTabelle, for example ADat for
    ''' table A.
    ''' </summary>
    Dim nmBelegDatum() As String = {"RDat", "ADat", "ABDat", "RDat", "Von"}

    Public Event TypChanged()

    Public Sub New()
    End Sub

    Public Sub New(ByVal TypBeleg As typFaktura)
        Try
            typF = TypBeleg
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub


    Public Property typFakturaListe() As typFaktura
        Get
            Return typF
        End Get
        Set(ByVal value As typFaktura)
            typF = value
            RaiseEvent TypChanged()
        End Set
    End Property


    Public ReadOnly Property NameTabelle() As String
        Get
            Return nmTabelle(typF)
        End Get
    End Property

    Public ReadOnly Property NameListe() As String
        Get
            Return nmListe(typF)
        End Get
    End Property

    Public ReadOnly Property NameBeleg() As String
        Get
            Return nmEinzel(typF)
        End Get
    End Property

    Public ReadOnly Property NameGenitiv() As String
        Get
            Return nmGenitiv(typF)
        End Get
    End Property

    Public ReadOnly Property NamePlural() As String
        Get
            Return nmPlural(typF)
        End Get
    End Property

    Public ReadOnly Property SpalteBelegDatum() As String
        Get
            Return nmBelegDatum(typF)
        End Get
    End Property

    ''' <summary>
    ''' If the catch path runs, the property falls through and returns Integer's default, 0.
    ''' </summary>
    Public ReadOnly Property Index() As Integer
        Get
            Try
                Return typF
            Catch ex As Exception
                sdsMessage(ex.Message)
            End Try
        End Get
    End Property


    ''' <summary>
    ''' Only Angebot, Auftrag and Rechnung have their own print type; any other value, such as a
    ''' project, maps to ohne, and Blanko appears only after an exception.
    ''' </summary>
    Public ReadOnly Property TypDruck() As typDruckBeleg
        Get
            Try
                If typF = typFaktura.Angebot Then
                    Return typDruckBeleg.Angebot
                ElseIf typF = typFaktura.Auftrag Then
                    Return typDruckBeleg.Auftrag
                ElseIf typF = typFaktura.Rechnung Then
                    Return typDruckBeleg.Rechnung
                Else
                    Return typDruckBeleg.ohne
                End If
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return typDruckBeleg.Blanko
            End Try
        End Get
    End Property

End Class
