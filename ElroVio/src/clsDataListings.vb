' Loads one named table through a clsDataOperator and hands it out as a clsTableWrapper or
' DataTable. A constructor with a value, or GetData, creates the operator and calls loadDaten for
' the table named in TName; the other members then work on that operator's DataSet1. Most members
' show a caught exception in a message box, and the functions then return Nothing.
Option Explicit On

Imports System.Windows.Forms
Public Class clsDataListings
    Private cd As clsDataOperator = Nothing

    ''' <summary>
    ''' Table name that the members load, wrap, extend and save; each AsTable overload replaces it
    ''' for all later calls.
    ''' </summary>
    Private TName As String = "LST"

    Public Sub New(ByVal Value As String)
        Try
            cd = New clsDataOperator()
            cd.loadDaten(TName, Value, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub New(ByVal Value As String, ByVal AsTable As String)
        Try
            cd = New clsDataOperator()
            TName = AsTable
            cd.loadDaten(TName, Value, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves cd as Nothing, so GetData must run before the other members can reach a table.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Function GetData(ByVal Value As String) As clsTableWrapper
        Try
            ' Each call drops the previous operator, so tables loaded earlier through
            ' AdditionalListing are not in the new DataSet1.
            If Not IsNothing(cd) Then cd.Dispose()
            cd = New clsDataOperator()
            cd.loadDaten(TName, Value, False)
            Return New clsTableWrapper(cd.DataSet1.Tables(TName))
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try
    End Function


    Public Function GetData(ByVal Value As String, ByVal AsTable As String) As clsTableWrapper
        Try
            If Not IsNothing(cd) Then cd.Dispose()
            cd = New clsDataOperator()
            TName = AsTable
            cd.loadDaten(TName, Value, False)
            Return New clsTableWrapper(cd.DataSet1.Tables(TName))
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try
    End Function

    Public ReadOnly Property TableWrapper() As clsTableWrapper
        Get
            Try
                Return New clsTableWrapper(cd.DataSet1.Tables(TName))
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
    End Property


    Public Function AdditionalListing(ByVal Value As String, ByVal AsTable As String) As DataTable
        Try
            If AsTable = "LST" Then Return Nothing
            ' Unlike GetData, this reuses the current operator without disposing it and returns
            ' the raw DataTable.
            cd.loadDaten(AsTable, Value, False)
            Return cd.DataSet1.Tables(AsTable)

        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try
    End Function

    Public Sub AddCalcedCol(ByVal ColName As String, ByVal DType As Type, ByVal CalcExpression As String)
        Try
            With cd.DataSet1.Tables(TName).Columns
                ' CalcExpression is a DataColumn expression, so "Price * Qty" computes the column
                ' from those two columns in each row.
                .Add(ColName, DType, CalcExpression)
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Function TableFromName(ByVal value As String) As DataTable
        Try
            Return cd.DataSet1.Tables(value)
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try
    End Function

    Public Function Save() As Boolean
        ' Exceptions from speichern reach the caller because this has no Try.
        Return cd.speichern(TName)
    End Function

    Public Sub Dispose()
        Try
            If Not IsNothing(cd) Then cd.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
