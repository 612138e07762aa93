' Provides two small string containers filled from a ParamArray. StringComparer answers membership
' questions with optional case-insensitive matching, and StringCollection is a Collection(Of
' String) that can be extended later. Exceptions are caught and shown through Stg.sdsMessage
' rather than passed to the caller.
Imports System.Collections.ObjectModel
Namespace priveVio.sdsHandler
	Public Class StringComparer
		Private sarr As New Collection(Of String)
		Public Sub New(ByVal ParamArray values As String())
			Try
				For Each val As String In values
					Me.sarr.Add(val)
				Next
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SDS String Compare")
			End Try
		End Sub
		''' <summary>
		''' With CompareOrdinal False both sides are lowercased before comparing, so "ABC" matches
		''' "abc". With True, Contains uses String equality, which is case-sensitive. After a caught
		''' exception the function returns False.
		''' </summary>
		Public Function isInValueList(ByVal StringVal As String, Optional ByVal CompareOrdinal As Boolean = True) As Boolean
			Try
				If CompareOrdinal = False Then
					For n As Integer = 0 To Me.sarr.Count - 1
						If Me.sarr(n).ToLower() = StringVal.ToLower() Then Return True
					Next
					Return False
				Else
					Return Me.sarr.Contains(StringVal)
				End If
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SDS String Compare")
			End Try
		End Function
	End Class

	Public Class StringCollection
		Inherits Collection(Of String)
		Public Sub New(ByVal ParamArray values As String())
			Try
				For Each val As String In values
					Me.Add(val)
				Next
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SDS String Collection")
			End Try
		End Sub
		''' <summary>
		''' Appends values in argument order. Duplicates are kept, because Collection(Of String)
		''' does not check for them.
		''' </summary>
		Public Sub AddValues(ByVal ParamArray values As String())
			Try
				For Each val As String In values
					Me.Add(val)
				Next
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "SDS String Collection")
			End Try
		End Sub

	End Class
End Namespace
