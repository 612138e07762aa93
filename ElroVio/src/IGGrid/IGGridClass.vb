' Holds a grid display layout as bytes in a MemoryStream, and wraps a grid row for event passing.
' GridLayoutBuffer is filled from a byte array or by saving a grid's layout. It can then be
' reloaded onto a grid or exported as bytes. A buffer whose stream is Nothing counts as empty.
' GetGridRowEventArgs carries one row and reports whether one was set.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Namespace IGGrid

Public Class GridLayoutBuffer
    ''' <summary>
    ''' Nothing means no layout is buffered; IsEmpty depends only on this.
    ''' </summary>
    Private M As System.IO.MemoryStream = Nothing

#Region "layout puffern"
    Public Sub New()
        M = Nothing
    End Sub
    Public Sub New(ByVal value() As Byte)
        M = Nothing
        Try
            ' An empty array leaves M as Nothing, so IsEmpty reports True.
            If value.Length > 0 Then
                M = New System.IO.MemoryStream
                M.Position = 0
                M.Write(value, 0, value.Length)
                ' Rewound so the stream is ready to read from the start.
                M.Position = 0
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Layout puffern")
        End Try
    End Sub
    Public Sub New(ByVal G As Infragistics.Win.UltraWinGrid.UltraGrid)
        M = Nothing
        Try
            M = New System.IO.MemoryStream
            ' Saving leaves the position at the end; LoadLayoutFromBuffer and ToByte rewind before
            ' reading.
            G.DisplayLayout.Save(M)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Layout puffern")
        End Try
    End Sub
    Public Sub New(ByVal G As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal Props As Infragistics.Win.UltraWinGrid.PropertyCategories)
        M = Nothing
        Try
            M = New System.IO.MemoryStream
            G.DisplayLayout.Save(M, Props)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Layout puffern")
        End Try
    End Sub
    ''' <summary>
    ''' Puffer löschen
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Sub ResetBuffer()
        Try
            M = Nothing
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Layout puffern")
        End Try
    End Sub
    ''' <summary>
    ''' Ob der Layoutpuffer leer / nicht benutzt ist
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            Try
                Return IsNothing(M)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Layoutpuffer")
                Return True
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Layout auf Grid laden
    ''' </summary>
    ''' <param name="G">Grid, welches die Anzeige verändern soll</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub LoadLayoutFromBuffer(ByVal G As Infragistics.Win.UltraWinGrid.UltraGrid)
        Try
            ' Rewinding lets the same buffer be loaded onto grids repeatedly; on an empty buffer M
            ' is Nothing and the error goes to the message call.
            M.Position = 0
            G.DisplayLayout.Load(M)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Layoutpuffer laden")
        End Try
    End Sub
    Public Function ToByte() As Byte()
        Try
            M.Position = 0
            ' VB array bounds are inclusive, so Length - 1 gives exactly Length bytes, e.g. 120
            ' bytes give indices 0 to 119.
            Dim A(M.Length - 1) As Byte
            M.Read(A, 0, M.Length)
            ' Position reset so a later load or export starts at the beginning.
            M.Position = 0
            Return A
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.Exclamation, "Layout puffern")
            Return Nothing
        End Try

    End Function
#End Region

End Class

Public Class GetGridRowEventArgs
    ' Standardkonstruktor
    Public EditRow As UltraGridRow = Nothing
    Public Sub New()

    End Sub
    Public Sub New(ByVal e As UltraGridRow)
        Try
            EditRow = e
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ' properties
    Public ReadOnly Property IsValid() As Boolean
        Get
            Try
                ' A row counts as valid only when one was passed to the constructor.
                If IsNothing(EditRow) Then Return False
                Return True
            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Get
    End Property
End Class
End Namespace
