' Holds a width and a height, taken from a data row, from two numbers or set to zero, and derives
' areas, perimeters, long and short sides, and a display text from them. Every constructor first
' reads the global divisible-by-three setting into TRD, and ToValidBorderLength then decides
' whether the rounded ("valid") results differ from the raw ("Eff") ones. W and H are Objects so
' that a missing database value can stay DBNull. ToString and fillTxtCell format DBNull and zero
' alike through checkZeroValue. Every member catches its own errors and shows a message or returns
' a neutral value.
Imports Stg = ElroVio.Stg
Imports txt = TXTextControl
Imports fkts = ElroVio.Fkts
Public Class clsMeasure
#Region "Declarations"
    ''' <summary>
    ''' Stays DBNull when the row column is empty or when a constructor fails before assigning it;
    ''' the parameterless constructor replaces it with 0.
    ''' </summary>
    Dim W As Object = DBNull.Value
    Dim H As Object = DBNull.Value
    ''' <summary>
    ''' Switches ToValidBorderLength between rounding up to a multiple of three and passing the
    ''' value through unchanged.
    ''' </summary>
    Dim TRD As Boolean = False 'Flag for TRIDEVIDENT calculation (by 3 devident number)
    Structure MeasureValue
        Dim WidthValue As Double
        Dim HeightValue As Double
    End Structure
#End Region
#Region "Constructors"
    Public Sub New()
        Try
            ' If reading the setting throws, TRD stays False and both sides stay DBNull.
            TRD = CFG.Globale.DreiTeilbaresMass
            W = 0
            H = 0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    Public Sub New(ByVal rw As DataRow)
        Try
            TRD = CFG.Globale.DreiTeilbaresMass
            ' The column value is kept as it is, including DBNull, which ValueDouble and ToString
            ' treat as absent.
            W = rw("Breite")
            H = rw("Höhe")
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    Public Sub New(ByVal rw As DataRow, ByVal ColnameWidth As String, ByVal ColnameHeight As String)
        Try
            TRD = CFG.Globale.DreiTeilbaresMass
            W = rw(ColnameWidth)
            H = rw(ColnameHeight)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    Public Sub New(ByVal MWidth As Double, ByVal MHeight As Double)
        Try
            TRD = CFG.Globale.DreiTeilbaresMass
            W = MWidth
            H = MHeight
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region
#Region "Fkt - Functions"
    ''' <summary>
    ''' With TRD set, rounds up to a whole number and then up to the next multiple of three. For
    ''' example, 10.2 becomes 11, then 11 - (13 Mod 3) + 2 = 12; and 12 gives 12 - (14 Mod 3) + 2 =
    ''' 12. Without TRD the value is returned unchanged.
    ''' </summary>
    Public Function ToValidBorderLength(ByVal effLength As Double) As Double
        Dim rtn As Double
        Try
            If (TRD) Then
                If (effLength > Int(effLength)) Then
                    effLength = Int(effLength) + 1
                Else
                    effLength = Int(effLength)
                End If
                rtn = Math.Round(effLength - ((effLength + 2) Mod 3) + 2, 2)
            Else
                rtn = effLength
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Gerechnetes Kantenmass")
            rtn = 0.0
        End Try
        Return rtn
    End Function
    Public Function calcArea(Optional ByVal rd As Integer = 2) As Double()
        Dim rt() As Double = {0.0, 0.0}
        Try
            ' Both sides are rounded by ToValidBorderLength. Element 0 divides by 10000 and
            ' element 1 is the raw product, so W=100 and H=50 with TRD give 51*102=5202 and 0.52.
            ' A DBNull side fails the conversion, and the zeros are returned after the message.
            rt(0) = Math.Round(ToValidBorderLength(H) * ToValidBorderLength(W) / 10000, rd)
            rt(1) = Math.Round(ToValidBorderLength(H) * ToValidBorderLength(W), rd)
            Return rt
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Fläche")
            Return rt
        End Try
    End Function
    Public Function calcAreaEff(Optional ByVal rd As Integer = 2) As Double()
        Dim rt() As Double = {0.0, 0.0}
        Try
            ' Uses the unrounded sides, so the same 100 x 50 gives 5000 and 0.5.
            rt(0) = Math.Round(H * W / 10000, rd)
            rt(1) = Math.Round(H * W, rd)
            Return rt
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Fläche")
            Return rt
        End Try
    End Function
    Public Function calcCircuit(Optional ByVal rd As Integer = 2) As Double
        Try
            Dim l As Double = 0
            ' Twice the sum of the rounded sides, divided by 100. With TRD, 100 x 50 gives
            ' (102+51)*2/100 = 3.06.
            l = Math.Round(((ToValidBorderLength(H) + ToValidBorderLength(W)) * 2) / 100, rd)
            Return l
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Umfangberechnung")
            Return 0.0
        End Try
    End Function
    Public Function calcCircuitEff(Optional ByVal rd As Integer = 2) As Double
        Try
            Dim l As Double = 0
            l = Math.Round(((H + W) * 2) / 100, rd)
            Return l
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Umfangberechnung")
            Return 0.0
        End Try
    End Function
    Private Function checkZeroValue(ByVal d As Double, ByVal ext As String) As String
        Try
            ' A zero value yields an empty string rather than "0cm".
            If (d = 0) Then
                Return ""
            Else
                Return d & ext
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Aufmaß")
            Return "-Fehler-"
        End Try
    End Function
    Private Function checkZeroValue(ByVal dW As Double, ByVal dH As Double, ByVal ext As String) As String
        Dim rt As String
        Try
            ' Empty only when both sides are zero; a single zero still prints, as in "120 x 0cm".
            If (dW = 0 And dH = 0) Then
                Return ""
            Else
                rt = dW & " x " & dH & ext
            End If
            Return rt
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Aufmaß")
            Return "-Fehler-"
        End Try
    End Function
#End Region
#Region "Properties"
    Public Property UseTriDevidement() As Boolean
        Get
            Return TRD
        End Get
        Set(ByVal value As Boolean)
            TRD = value
        End Set
    End Property
    Public ReadOnly Property ValueDouble() As MeasureValue
        Get
            Dim rtn As MeasureValue
            Try
                rtn = New MeasureValue
                ' A DBNull side becomes 0 instead of raising a conversion error; other values go
                ' through the three-divisible rounding.
                If (IsDBNull(W)) Then rtn.WidthValue = 0.0 Else rtn.WidthValue = ToValidBorderLength(W)
                If (IsDBNull(H)) Then rtn.HeightValue = 0.0 Else rtn.HeightValue = ToValidBorderLength(H)
                Return rtn
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                ' For a structure, Nothing is the default value, so both fields read 0.
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property effValueDouble() As MeasureValue
        Get
            Dim rtn As MeasureValue
            Try
                rtn = New MeasureValue
                If (IsDBNull(W)) Then rtn.WidthValue = 0.0 Else rtn.WidthValue = W
                If (IsDBNull(H)) Then rtn.HeightValue = 0.0 Else rtn.HeightValue = H
                Return rtn
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property
    Public ReadOnly Property LongBorder() As Double
        Get
            Try
                ' Compares the raw sides, not the rounded ones; on a tie H is returned. If the
                ' comparison throws, the getter returns 0.
                If (W > H) Then
                    Return W
                Else
                    Return H
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Exit Property
            End Try
        End Get
    End Property
    Public ReadOnly Property ShortBorder() As Double
        Get
            Try
                ' Mirrors LongBorder, returning W on a tie.
                If (W > H) Then
                    Return H
                Else
                    Return W
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
                Exit Property
            End Try
        End Get
    End Property
#End Region
#Region "Overrides - Methods"
    Public Overrides Function ToString() As String
        Try
            ' Each side is checked for DBNull first, so a missing side drops out and the other
            ' prints alone with "cm".
            If (IsDBNull(W) And IsDBNull(H)) Then
                Return ""
            ElseIf (IsDBNull(W)) Then
                Return checkZeroValue(H, "cm")
            ElseIf (IsDBNull(H)) Then
                Return checkZeroValue(W, "cm")
            Else
                Return checkZeroValue(W, H, "cm")
            End If
        Catch ex As Exception
            Return "-Fehler Aufmass-"
        End Try
    End Function
#End Region
#Region "Sub - Methods"
    Public Sub fillTxtCell(ByVal txtCell As TXTextControl.TableCell)
        Try
            ' Uses the same branching as ToString but writes into the table cell, and on failure
            ' puts the error text into the cell.
            If (IsDBNull(W) And IsDBNull(H)) Then
                txtCell.Text = ""
            ElseIf (IsDBNull(W)) Then
                txtCell.Text = checkZeroValue(H, "cm")
            ElseIf (IsDBNull(H)) Then
                txtCell.Text = checkZeroValue(W, "cm")
            Else
                txtCell.Text = checkZeroValue(W, H, "cm")
            End If
        Catch ex As Exception
            txtCell.Text = "-Fehler Aufmass-"
        End Try
    End Sub
#End Region
End Class
