' Copies the articles, positions, article images and rate rows of an offer or other source
' document into the invoice tables RArtikel, RPosition, imgR and RZuAb under one target invoice
' ID. The constructor fixes that target and loads the target tables' columns. Each public
' CloneInvoiceBundleRow call picks the source tables, loads the source rows and hands each to
' ClonePosition or CloneArticle, which in turn copy that article's images and rates. Every new row
' is saved at once, and its key is read back from the row afterwards to link the child rows.
' CurrentIndex carries the running Nr across all calls on one instance.
Imports ElroVio.SQLEngine

Namespace Cloning
Public Class InvoiceBundleCloneOperator

	Inherits clsDataOperator


	''' <summary>
	''' Target invoice ID, written into RID, FNr and the rate rows' FNr of every copied row.
	''' </summary>
	Private NewR As Int64
	Private TBLP As String
	Private TBLA As String
	Private TBLZ As String
	Private TBLI As String
	Private FromTable As String
	Private GLP As Boolean = False
	''' <summary>
	''' Running Nr for copied positions and articles; it is not reset between calls, so several
	''' bundles cloned on one instance are numbered in one sequence.
	''' </summary>
	Public CurrentIndex As Integer = 0


	Public Sub New(ByVal FID As Int64, ByVal CreateChapters As Boolean)

		MyBase.New()

		Try

			NewR = FID
			GLP = CreateChapters
			' Each target table is loaded filtered on key 0, which gives NewRow and speichern the
			' table's columns; RPosition is loaded only with CreateChapters, so the
			' position-creating overload needs that flag set.
			loadDaten("RArtikel", "select * from RArtikel where AID=0", False)
			loadDaten("RZuAb", "select * from RZuAb where ZAID=0", False)
			loadDaten("imgR", "select * from imgR where id=0", False)
			If CreateChapters Then
				loadDaten("RPosition", "select * from RPosition where PID=0", False)
			End If

		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try

	End Sub

	Private Sub SetFromTableNames(ByVal e As InvoiceListType)

		Try
			' Angebot reads from AArtikel, APosition, AZuAb and imgA; every other type reads from
			' ABArtikel, ABPosition, ABZuAb and imgAB.
			If e = InvoiceListType.Angebot Then
				FromTable = "A"
			Else
				FromTable = "AB"
			End If

			TBLA = FromTable & "Artikel"
			TBLP = FromTable & "Position"
			TBLZ = FromTable & "ZuAb"
			TBLI = "img" & FromTable
		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try
	End Sub

	Public ReadOnly Property ToInvoiceID As Int64
		Get
			Try

				ToInvoiceID = NewR

			Catch ex As Exception
				MsgBox(ex.Message)
				ToInvoiceID = -1
			End Try
		End Get
	End Property

	''' <summary>
	''' Copies every source article as an article with no position (PID 0), each renumbered from
	''' CurrentIndex.
	''' </summary>
	Public Sub CloneInvoiceBundleRow(ByVal InvoiceID As Int64, ByVal TypeI As InvoiceListType, ByVal isChaptered As Boolean)

		Try
			SetFromTableNames(TypeI)

			With DataSet1.Tables
				' The old source table is dropped first, so this call reads only the rows loaded
				' for this invoice.
				If .Contains("fromArticle") Then .Remove("fromArticle")
			End With

			loadDaten("fromArticle", SQLStrings.InvoiceArticleToClone(InvoiceID, FromTable, isChaptered), False)

			With DataSet1.Tables("fromArticle")
				If .Rows.Count > 0 Then
					For m As Integer = 0 To .Rows.Count - 1
						CloneArticle(.Rows(m))
					Next
				End If
			End With

		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try

	End Sub

	''' <summary>
	''' Adds one position named InvoiceName to the target. The chaptered branch then copies the
	''' source positions as further positions, each with its own articles; the other branch puts all
	''' source articles under the new position.
	''' </summary>
	Public Sub CloneInvoiceBundleRow(ByVal InvoiceID As Int64, ByVal TypeI As InvoiceListType, ByVal isChaptered As Boolean, ByVal InvoiceName As String)

		Try
			SetFromTableNames(TypeI)
			' For example, with CurrentIndex at 3 the new position gets Nr 4 and copied chapters
			' get 5, 6 and so on; articles copied under a position keep their source Nr.
			CurrentIndex = CurrentIndex + 1

			Dim newP As DataRow = Positions.NewRow
			newP("RID") = NewR
			newP("Nr") = CurrentIndex
			newP("Bezeichnung") = InvoiceName

			Positions.Rows.Add(newP)
			SavePositions()

			' The new PID is read only after SavePositions, so the save must have filled the key.
			Dim newPID As Int64 = CLng(newP("PID"))

			If isChaptered Then

				With DataSet1.Tables
					If .Contains("fromPos") Then .Remove("fromPos")
				End With

				' Source positions belong to the source invoice through RID.
				loadDaten("fromPos", "select * from " & TBLP & " where RID=" & InvoiceID.ToString, False)

				With DataSet1.Tables("fromPos")
					If .Rows.Count > 0 Then
						For m As Integer = 0 To .Rows.Count - 1
							ClonePosition(.Rows(m))
						Next
					End If
				End With
			Else

				With DataSet1.Tables
					If .Contains("fromArticle") Then .Remove("fromArticle")
				End With

				loadDaten("fromArticle", SQLStrings.InvoiceArticleToClone(InvoiceID, FromTable, False), False)

				With DataSet1.Tables("fromArticle")
					If .Rows.Count > 0 Then
						For m As Integer = 0 To .Rows.Count - 1
							CloneArticle(.Rows(m), newPID)
						Next
					End If
				End With
			End If

		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try

	End Sub

	''' <summary>
	''' Copies every source column except PID, which is left to the new row, then copies the
	''' articles whose PID and FNr match the source position and its invoice. Because it loops over
	''' the source columns, the target table must have each of them.
	''' </summary>
	Private Sub ClonePosition(ByVal FromRow As DataRow)

		Try
			CurrentIndex = CurrentIndex + 1

			Dim newP As DataRow = Positions.NewRow
			For Each rekey As DataColumn In FromRow.Table.Columns
				If rekey.ColumnName = "PID" Then
				ElseIf rekey.ColumnName = "RID" Then
					newP(rekey.ColumnName) = NewR
				ElseIf rekey.ColumnName = "Nr" Then
					newP(rekey.ColumnName) = CurrentIndex
				Else
					newP(rekey.ColumnName) = FromRow(rekey.ColumnName)
				End If
			Next
			Positions.Rows.Add(newP)
			SavePositions()

			With DataSet1.Tables
				If .Contains("fromArticle") Then .Remove("fromArticle")
			End With

			loadDaten("fromArticle", "select * from " & TBLA & " where PID =" & FromRow("PID").ToString & _
			" and FNr=" & FromRow("RID").ToString, False)

			With DataSet1.Tables("fromArticle")
				If .Rows.Count > 0 Then
					For m As Integer = 0 To .Rows.Count - 1
						CloneArticle(.Rows(m), CLng(newP("PID")))
					Next
				End If

			End With

		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try
	End Sub

	''' <summary>
	''' Loops over the target's columns and reads each one by name from the source row, so the
	''' source query must return every RArtikel column. PID 0 leaves the article without a position,
	''' Nr is renumbered, and ErstDat is set to today.
	''' </summary>
	Private Sub CloneArticle(ByVal FromRow As DataRow)


		Try
			CurrentIndex = CurrentIndex + 1
			Dim RowA As DataRow = Articles.NewRow
			For Each rekey As DataColumn In Articles.Columns
				If rekey.ColumnName = "AID" Then
				ElseIf rekey.ColumnName = "FNr" Then
					RowA(rekey.ColumnName) = NewR
				ElseIf rekey.ColumnName = "PID" Then
					RowA(rekey.ColumnName) = 0
				ElseIf rekey.ColumnName = "Nr" Then
					RowA(rekey.ColumnName) = CurrentIndex
				ElseIf rekey.ColumnName = "ErstDat" Then
					RowA(rekey.ColumnName) = Today
				Else
					RowA(rekey.ColumnName) = FromRow(rekey.ColumnName)

				End If
			Next

			Articles.Rows.Add(RowA)
			SaveArticles()

			cloneArticleImages(CLng(FromRow("AID")), CLng(RowA("AID")))
			cloneArticleRate(CLng(FromRow("AID")), CLng(RowA("AID")))
		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try

	End Sub

	''' <summary>
	''' Unlike the overload without a position, this one loops over the source columns, keeps the
	''' source Nr and does not advance CurrentIndex.
	''' </summary>
	Private Sub CloneArticle(ByVal FromRow As DataRow, ByVal PosID As Int64)


		Try
			Dim RowA As DataRow = Articles.NewRow
			For Each rekey As DataColumn In FromRow.Table.Columns
				If rekey.ColumnName = "AID" Then
				ElseIf rekey.ColumnName = "FNr" Then
					RowA(rekey.ColumnName) = NewR
				ElseIf rekey.ColumnName = "PID" Then
					RowA(rekey.ColumnName) = PosID
				ElseIf rekey.ColumnName = "ErstDat" Then
					RowA(rekey.ColumnName) = Today
				Else
					RowA(rekey.ColumnName) = FromRow(rekey.ColumnName)
				End If
			Next

			Articles.Rows.Add(RowA)
			SaveArticles()

			' The new AID exists only after SaveArticles, so images and rates are copied after the
			' save.
			cloneArticleImages(CLng(FromRow("AID")), CLng(RowA("AID")))
			cloneArticleRate(CLng(FromRow("AID")), CLng(RowA("AID")))
		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
		End Try

	End Sub


	Private Sub cloneArticleImages(ByVal oldAID As Int64, ByVal newAID As Int64)
		Try
			With DataSet1.Tables
				If .Contains("fromIMG") Then .Remove("fromIMG")
			End With

			' Images point to their article through refa.
			loadDaten("fromIMG", "select * from " & TBLI & " where refa=" & oldAID.ToString, False)

			With DataSet1.Tables("fromIMG")
				If .Rows.Count > 0 Then
					With ArticleImages
						For Each rowD As DataRow In DataSet1.Tables("fromIMG").Rows
							Dim newI As DataRow = .NewRow
							' Only refa and img are set on the new row; each row is saved as soon
							' as it is added.
							newI("refa") = newAID
							newI("img") = rowD("img")
							.Rows.Add(newI)
							SaveArticleImages()
						Next
					End With
				End If
			End With
		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bildverweise kopieren")
		End Try
	End Sub

	Private Sub cloneArticleRate(ByVal oldAID As Int64, ByVal newAID As Int64)
		Try
			With DataSet1.Tables
				If .Contains("fromRate") Then .Remove("fromRate")
			End With

			' Rate rows are selected by the source article's AID.
			loadDaten("fromRate", "select * from " & TBLZ & " where AID=" & oldAID.ToString, False)

			With DataSet1.Tables("fromRate")
				If .Rows.Count > 0 Then
					Dim fromRate As DataTable = DataSet1.Tables("fromRate")
					With ArticleRates
						For i As Integer = 0 To fromRate.Rows.Count - 1
							Dim newI As DataRow = .NewRow
							For Each rc As DataColumn In fromRate.Columns
								' AID and FNr are rekeyed to the new article and invoice. ZAID is
								' left to the new row. All other columns are copied as they are.
								If rc.ColumnName = "ZAID" Then
								ElseIf rc.ColumnName = "AID" Then
									newI(rc.ColumnName) = newAID
								ElseIf rc.ColumnName = "FNr" Then
									newI(rc.ColumnName) = NewR
								Else
									newI(rc.ColumnName) = fromRate.Rows(i)(rc.ColumnName)
								End If

							Next
							.Rows.Add(newI)
							SaveArticleRates()
						Next
					End With
				End If

			End With
		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Artikeldetails kopieren")
		End Try

	End Sub


#Region "   Table Programmatic Access  "

	''' <summary>
	''' Returns the table loaded by the constructor, or Nothing if it was never loaded.
	''' </summary>
	Private ReadOnly Property Articles() As DataTable
		Get
			Try
				Articles = DataSet1.Tables("RArtikel")
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Articles = Nothing
			End Try
		End Get
	End Property

	''' <summary>
	''' Each Save method writes the named table through speichern and runs once per added row.
	''' </summary>
	Private Sub SaveArticles()
		speichern("RArtikel")
	End Sub

	''' <summary>
	''' Nothing unless the operator was built with CreateChapters, which makes both
	''' CloneInvoiceBundleRow with a name and ClonePosition fail into their message handlers.
	''' </summary>
	Private ReadOnly Property Positions() As DataTable
		Get
			Try
				Positions = DataSet1.Tables("RPosition")
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Positions = Nothing
			End Try
		End Get
	End Property

	Private Sub SavePositions()
		speichern("RPosition")
	End Sub

	Private ReadOnly Property ArticleRates() As DataTable
		Get
			Try
				ArticleRates = DataSet1.Tables("RZuAb")
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				ArticleRates = Nothing
			End Try
		End Get
	End Property

	Private Sub SaveArticleRates()
		speichern("RZuAb")
	End Sub

	Private ReadOnly Property ArticleImages() As DataTable
		Get
			Try
				ArticleImages = DataSet1.Tables("imgR")
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				ArticleImages = Nothing
			End Try
		End Get
	End Property

	Private Sub SaveArticleImages()
		speichern("imgR")
	End Sub


#End Region


End Class
End Namespace
