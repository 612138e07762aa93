''' <summary>
''' Die Maße einer Artikelzeile des Belegs (Grid-Zeile): Breite, Höhe, Dicke, Anzahl.
''' </summary>
Public Class clsArtikelPos
    Private _breite As Double
    Private _höhe As Double
    Private _dicke As Double
    Private _anzahl As Double

    ''' <summary>
    ''' The four values are read once here and kept as copies, so later edits to the grid row do not
    ''' change this object.
    ''' </summary>
    Public Sub New(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow)
        _breite = cell(rw, "Breite")
        _höhe = cell(rw, "Höhe")
        _dicke = cell(rw, "Dicke")
        _anzahl = cell(rw, "Anzahl")
    End Sub

    Private Shared Function cell(ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal col As String) As Double
        Try
            Return modFaktura.toDouble(rw.Cells(col).Value)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public ReadOnly Property Breite() As Double
        Get
            Return _breite
        End Get
    End Property

    Public ReadOnly Property Höhe() As Double
        Get
            Return _höhe
        End Get
    End Property

    Public ReadOnly Property Dicke() As Double
        Get
            Return _dicke
        End Get
    End Property

    Public ReadOnly Property Anzahl() As Double
        Get
            Return _anzahl
        End Get
    End Property
End Class
