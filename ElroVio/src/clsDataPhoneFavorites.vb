' Keeps the favourite contacts of one phone group and writes changes back to the database. The
' constructor fixes the group and loads its rows into TBL, then AddContact and RemoveContact edit
' TBL and save it. Each method reports errors through Stg.sdsMessage and does not rethrow.
Option Strict On
Option Explicit On
Public Class clsDataPhoneFavorites
    Inherits clsDataOperator
    Private MyTableName As String = "libphonefavs"
    Private idFavGroup As Long = 0

	Private WithEvents TBL as DataTable

	Public	Sub New(ByVal GroupID as long)
		Try
			idFavGroup = GroupID
			' Only rows whose KL entry is active are loaded, sorted by name, then Ort and Strasse.
			Dim sl As String = "select " & MyTableName & ".* from " & MyTableName & " inner join KL on " & MyTableName & ".cid=KL.KLID where " & _
				"KL.KzAktiv<>0 and gid=" & GroupID.ToString & " order by " & SQLEngine.ADDRESSES.AddressStrings.OrderByNNVN(CFG.Client.MainDB.DBSystem) & ", Ort, Strasse"

			loadDaten(MyTableName, sl, False)
			' If loading fails, TBL stays Nothing, so later calls end in the error message.
			TBL = DataSet1.Tables(MyTableName)
		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try
	End Sub

	Public Function ToView() As DataView
		Try
			Return New DataView(DataSet1.Tables(MyTableName))
		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try
		Return Nothing
	End Function
	Public Sub AddContact(ByVal ID As Long)
		Try
			Dim tr As DataRow
			tr = TBL.NewRow
			tr("gid") = idFavGroup
			tr("cid") = ID
			TBL.Rows.Add(tr)
			speichern(MyTableName)
		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try
	End Sub

	Public Sub RemoveContact(ByVal ID As Long)
		Try
			Dim MyRows() As DataRow
			' Only the first row with this cid is deleted.
			MyRows = TBL.Select("cid=" & ID.ToString)
			If MyRows.Length > 0 Then
				MyRows(0).Delete()
				speichern(MyTableName)
			End If
		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try
	End Sub

	''' <summary>
	''' Deletions made by RemoveContact also raise this event, so they are saved here too.
	''' </summary>
	Private Sub TBL_RowDeleted(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles TBL.RowDeleted
		Try
			speichern(MyTableName)
		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try
	End Sub

	Public	Sub DeleteComplete()
		Try
			' This runs directly against the database, so rows already in TBL stay there.
			executeCommand("delete from " & MyTableName & " where gid=" & idFavGroup.ToString, True)
		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try
	End Sub
End Class
