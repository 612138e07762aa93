' Sums the Betrag column as the gross total and gets the VAT total by merging the table's MWST and
' Betrag columns through modFaktura.MergeMWST.
Imports ElroVio.ARF
Namespace ARF
Public Module MyFunctions
	Public Function GetSumZEARF(ByVal SourceTable As DataTable) As InvoiceSumZEARF
		Try
			Dim oSum As InvoiceSumZEARF = Nothing
			Dim ov As Object = SourceTable.Compute("sum(Betrag)", "")
			' On an empty table Compute returns DBNull, so the sums are left unset.
			If IsNumeric(ov) Then
				oSum.Brutto = CDbl(ov)
				Dim mergMWst As New modFaktura.MergeMWST
				mergMWst.addMergTableFromBrutto(SourceTable, "MWST", "Betrag", False)

				oSum.MWST = mergMWst.SumWST

			End If
			Return oSum

		Catch ex As Exception
			Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
			Return Nothing
		End Try
	End Function

End Module
End Namespace
