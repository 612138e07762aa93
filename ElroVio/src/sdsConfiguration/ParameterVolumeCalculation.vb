' Stores volume-calculation settings in a hash-table serializer and turns them into DataTable
' column expression strings. The stored settings are a rounding flag, a template table and a
' weight factor. They are read and written by key, and ToByte returns the serialized state, which
' the byte-array constructor reads back. The expression methods combine the Breite, Höhe and Dicke
' columns with the weight factor and divide by a divisor that depends on the application type.
Imports ElroVio.priveVio
Imports SDS.FTPManager
Namespace sdsConfiguration


Public Class ParameterVolumeCalculation

    Private HS As sdsHashTableSerializer

    Sub New()
        Try
            HS = New sdsHashTableSerializer

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub
    ''' <summary>
    ''' Restores settings from bytes produced by ToByte. If deserializing fails, an empty serializer
    ''' is used instead, so every getter still returns its default value.
    ''' </summary>
    Sub New(ByVal bt As Byte())
        Try
            HS = New sdsHashTableSerializer(bt, True)

        Catch ex As Exception
            HS = New sdsHashTableSerializer
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Turns on rounding widths and heights up to multiples of 3 in the expressions below. Defaults
    ''' to False when the key is missing.
    ''' </summary>
    Public Property UseCalc3() As Boolean
        Get
            Return HS.getBooleanValue("use_3", False)

        End Get
        Set(ByVal v As Boolean)
            HS.setValue("use_3", v)
        End Set
    End Property

    Public Property Templates() As DataTable
        Get
            Try

                ' Holds the template table as binary-serialized bytes under the key "template".
                ' When the key is missing, an empty four-column table is built and returned, but
                ' it is not stored until the setter runs.
                Dim rt As Object = HS.getByteValue("template", Nothing)
                If IsNothing(rt) Then
                    Dim dt As New DataTable("Templates")
                    With dt.Columns
                        .Add("Anzahl", GetType(Boolean))
                        .Add("M")
                        .Add("Bezeichnung")
                        .Add("Preis", GetType(Double))
                    End With

                    Return dt
                End If


                Dim bh As New priveVio.sdsHandler.BinaryHandler

                Return CType(bh.BinaryObjectFromByte(CType(rt, Byte())), DataTable)


            Catch ex As Exception

                MsgBox(ex.Message)
                ' On a read failure, callers get Nothing rather than an empty table.
                Return Nothing

            End Try

        End Get
        Set(ByVal v As DataTable)
            Try
                Dim bh As New priveVio.sdsHandler.BinaryHandler
                HS.setValue("template", bh.BinaryObjectToByte(v))

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End Set
    End Property


    ''' <summary>
    ''' Defaults to 2.5, both when the key is missing and when reading it throws.
    ''' </summary>
    Public Property WeightFactor() As Double
        Get
            Try
                Return HS.getDoubleValue("volw", 2.5)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return 2.5
            End Try
        End Get
        Set(ByVal v As Double)
            Try
                HS.setValue("volw", v)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Set
    End Property
    Public ReadOnly Property WeightFactorString() As String
        Get
            Try
                Dim Wf As Double = Me.WeightFactor
                ' The factor is formatted into text so it can be embedded in the DataTable
                ' expressions.
                Return sdsCalculation.CalulationFunctions.DoubleToFilterExpression(Wf)
            Catch ex As Exception
                MsgBox(ex.Message)
                Return String.Empty
            End Try
        End Get
    End Property

    Private Function ExpressionBreite() As String
        ' When enabled, a size that is not a multiple of 3 is replaced by the next multiple of 3;
        ' convert rounds, so size/3-0.5 gives the whole part (101 gives 102). 99 stays unchanged.
        If UseCalc3 Then
            Return "iif((Breite/3)<>convert(Breite/3,'System.Int64'),(convert(Breite/3-0.5,'System.Int64')+1)*3,Breite)"
        Else
            Return "Breite"
        End If
    End Function

    ''' <summary>
    ''' Applies the same rounding as ExpressionBreite to the Höhe column. For example, 50/3 is not
    ''' whole, so convert(16.17) gives 16, and (16+1)*3 gives 51.
    ''' </summary>
    Private Function ExpressionHöhe() As String
        If UseCalc3 Then
            Return "iif((Höhe/3)<>convert(Höhe/3,'System.Int64'),(convert(Höhe/3-0.5,'System.Int64')+1)*3,Höhe)"
        Else
            Return "Höhe"
        End If
    End Function

    Public Function ToColumnExression() As String
        Try
            ' The divisor depends on the application type: 10000 for ElroVio, 1000000 for every
            ' other type.
            If Stg.AppFeatures.ApplicationType = sdsFakturaModule.TypeSDSFaktura.ElroVio Then
                ' For example, Breite 99, Höhe 51, Dicke 2 and factor 2.5 give 25245, and dividing
                ' by 10000 gives 2.5245. IsNull turns a null result from empty cells into 0.
                Return "IsNull((" & ExpressionBreite() & " * " & ExpressionHöhe() & " * Dicke * " & WeightFactorString & ")/10000,0)"
            Else
                Return "IsNull((" & ExpressionBreite() & " * " & ExpressionHöhe() & " * Dicke * " & WeightFactorString & ")/1000000,0)"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return String.Empty
        End Try

    End Function

    Public Function ToColumnExressionTotal() As String
        Try
            If Stg.AppFeatures.ApplicationType = sdsFakturaModule.TypeSDSFaktura.ElroVio Then
                ' Same formula as ToColumnExression, multiplied by the row's Anzahl column to give
                ' a total.
                Return "IsNull((Anzahl * " & ExpressionBreite() & " * " & ExpressionHöhe() & " * Dicke * " & WeightFactorString & ")/10000,0)"
            Else
                Return "IsNull((Anzahl * " & ExpressionBreite() & " * " & ExpressionHöhe() & " * Dicke * " & WeightFactorString & ")/1000000,0)"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return String.Empty
        End Try

    End Function

    Public Function ToByte() As Byte()
        Try
            ' Returns Nothing if serializing fails, so callers must check for it before storing
            ' the result.
            Return HS.ToByte
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return Nothing
        End Try

    End Function
End Class
End Namespace
