''' <summary>
''' Ein Long-Wert mit seinem vorherigen Wert (OldValueLong), z.B. die KLID im Kontakt-Dialog.
''' </summary>
Public Class clsNumeric
    Inherits System.ComponentModel.Component

    Private _value As Long = 0
    Private _old As Long = 0

    Public Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

    Public Property ValueLong() As Long
        Get
            Return _value
        End Get
        Set(ByVal value As Long)
            _old = _value
            _value = value
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Public ReadOnly Property OldValueLong() As Long
        Get
            Return _old
        End Get
    End Property
End Class
