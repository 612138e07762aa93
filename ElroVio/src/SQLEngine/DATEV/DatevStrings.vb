' Builds the SQL text for a DATEV finance export, one function per kind of booking or account
' list, and returns it as a string that the caller runs. Each result depends on the debitor or
' creditor numbering mode in CFG.Globale.FinanceDataExportSettings and, where syntax differs, on
' whether the main database is Access, SQL Server or MySQL. Booking queries take a ready-made date
' condition or a date range from the caller and splice it into the where clause. The list
' functions return customers or suppliers whose export flag is still null, and the matching
' SetExportFlag updates then set that flag to 2, so a list has to be read before its update runs
' or it comes back empty. Most failures show a message and return empty text, so callers must
' check for an empty string before executing.
Namespace SQLEngine.DATEV
	Module DatevStrings
		''' <summary>
		''' Returns R rows whose keyB is 0, 6 or 2, ordered by FID and then Datum. DateRangeString
		''' is appended after "and" exactly as given, so it must be a complete boolean condition
		''' whose columns resolve in this query's tables.
		''' </summary>
		Public Function Rechnungen(ByVal DateRangeString As String) As String
			Try
				With CFG.Globale.FinanceDataExportSettings
					' DATEV mode concatenates the start number into the SQL and lets the database
					' add it, so KLID 15 with DatevDebitorStartNumber 10000 gives Debitor 10015.
					If .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
						Return _
						 "select FID, keyB, Datum, KLID as KNR, KLID + " & CFG.Globale.FinanceDataExportSettings.DatevDebitorStartNumber & " as Debitor, Kunde, KzGlp, PRID, ncost from R where (keyB=0 or keyB=6 or keyB=2) and " & DateRangeString & " order by FID, Datum"

					' UserInput mode reads Debitor from KL. KLID has to be qualified as R.KLID
					' because both tables now carry it. The left join keeps R rows that have no KL
					' match, and their Debitor comes back null.
					ElseIf .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
						Return _
						 "select FID, keyB, Datum, R.KLID as KNR, Debitor, Kunde, KzGlp, PRID, ncost from R left join KL on R.KLID=KL.KLID where (keyB=0 or keyB=6 or keyB=2) and " & DateRangeString & " order by FID, Datum"
					Else
						' Every other DebitorNumberType lands here, and the customer id is passed
						' through unchanged as the debitor number.
						Return _
					   "select FID, keyB, Datum, KLID as KNR, KLID as Debitor, Kunde, KzGlp, PRID, ncost from R where (keyB=0 or keyB=6 or keyB=2) and " & DateRangeString & " order by FID, Datum"

					End If
				End With
			Catch ex As Exception
				' Any exception while building the string is shown to the user instead of being
				' rethrown, and the empty return value is what tells the caller that nothing was
				' produced.
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Takes OPZE rows with TZID 4 that point through ARFID to an R row whose keyB is strictly
		''' between 2 and 6. RNR is that ARFID. Brutto adds the discount back, so Betrag 95 with
		''' Skonto 5 exports as 100.
		''' </summary>
		Public Function AbschlagsZahlungen(ByVal DateRangeString As String) As String
			Try
				With CFG.Globale.FinanceDataExportSettings
					If .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
						' The literal '7' replaces keyB only in the output column. The where
						' clause still filters on the table's keyB, because a select alias cannot
						' be referenced in where.
						Return _
							"select OPZE.ARFID as RNR, OPZE.Datum as Datum, KLID as KNR, KLID + " & CFG.Globale.FinanceDataExportSettings.DatevDebitorStartNumber & " as Debitor, Kunde, (Betrag + Skonto) as Brutto, OPZE.MWST as MwSt, '7' as keyB, R.PRID as PRID, ncost from OPZE inner join R on OPZE.ARFID=R.FID " & _
							"where TZID=4 and " & DateRangeString & " and keyB>2 and keyB<6 and ARFID>0 order by OPZE.Datum, OPZE.FID"
					ElseIf .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
						' The parentheses around the first join are the nesting Access requires
						' when joins are chained, and they are equally valid on the other systems.
						Return _
							"select OPZE.ARFID as RNR, OPZE.Datum as Datum, R.KLID as KNR, Debitor, Kunde, (Betrag + Skonto) as Brutto, OPZE.MWST as MwSt, '7' as keyB, R.PRID as PRID, ncost from (OPZE inner join R on OPZE.ARFID=R.FID) left join KL on R.KLID=KL.KLID " & _
							"where TZID=4 and " & DateRangeString & " and keyB>2 and keyB<6 and ARFID>0 order by OPZE.Datum, OPZE.FID"
					Else
						Return _
							"select OPZE.ARFID as RNR, OPZE.Datum as Datum, KLID as KNR, KLID as Debitor, Kunde, (Betrag + Skonto) as Brutto, OPZE.MWST as MwSt, '7' as keyB, R.PRID as PRID, ncost from OPZE inner join R on OPZE.ARFID=R.FID " & _
							"where TZID=4 and " & DateRangeString & " and keyB>2 and keyB<6 and ARFID>0 order by OPZE.Datum, OPZE.FID"
					End If
				End With
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Selects OPZE rows with TZID 3 whose SK equals the text '0', joined on FID rather than
		''' ARFID, and tags them keyB '3'. Brutto is Betrag alone, with no discount added.
		''' </summary>
		Public Function Mahnkosten(ByVal DateRangeString As String) As String
			Try
				With CFG.Globale.FinanceDataExportSettings
					If .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
						Return _
							"select OPZE.FID as RNR, OPZE.Datum as Datum, KLID as KNR, KLID + " & CFG.Globale.FinanceDataExportSettings.DatevDebitorStartNumber & " as Debitor, Kunde, Betrag as Brutto, OPZE.MWST as MwSt, '3' as keyB, R.PRID as PRID, ncost from OPZE inner join R on OPZE.FID=R.FID where " & DateRangeString & " and TZID=3 and SK='0' order by OPZE.Datum, OPZE.FID"
					ElseIf .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
						Return _
							"select OPZE.FID as RNR, OPZE.Datum as Datum, R.KLID as KNR, Debitor, Kunde, Betrag as Brutto, OPZE.MWST as MwSt, '3' as keyB, R.PRID as PRID, ncost from (OPZE inner join R on OPZE.FID=R.FID) left join KL on R.KLID=KL.KLID where " & DateRangeString & " and TZID=3 and SK='0' order by OPZE.Datum, OPZE.FID"
					Else
						Return _
							"select OPZE.FID as RNR, OPZE.Datum as Datum, KLID as KNR, KLID as Debitor, Kunde, Betrag as Brutto, OPZE.MWST as MwSt, '3' as keyB, R.PRID as PRID, ncost from OPZE inner join R on OPZE.FID=R.FID where " & DateRangeString & " and TZID=3 and SK='0' order by OPZE.Datum, OPZE.FID"
					End If
				End With
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Selects the same TZID 4 rows as ZahlungseingangLieferungLeistung but keeps only those
		''' with a positive Skonto. Brutto here is the discount itself, so a payment of Betrag 95
		''' with Skonto 5 appears as 100 under keyB '12' there and as 5 under keyB '9' here.
		''' </summary>
		Public Function Skonti(ByVal DateRangeString As String) As String
			Try
				With CFG.Globale.FinanceDataExportSettings
					If .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
						Return _
							"select OPZE.FID as RNR, OPZE.Datum as Datum, KLID as KNR, KLID + " & CFG.Globale.FinanceDataExportSettings.DatevDebitorStartNumber & " as Debitor, Kunde, Skonto as Brutto, OPZE.MWST as MwSt, '9' as keyB, R.PRID as PRID, ncost from OPZE inner join R on OPZE.FID=R.FID where Skonto>0 and TZID=4 and " & _
							DateRangeString & " order by OPZE.Datum, OPZE.FID"
					ElseIf .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
						Return _
							"select OPZE.FID as RNR, OPZE.Datum as Datum, R.KLID as KNR, Debitor, Kunde, Skonto as Brutto, OPZE.MWST as MwSt, '9' as keyB, R.PRID as PRID, ncost from (OPZE inner join R on OPZE.FID=R.FID) left join KL on R.KLID=KL.KLID where Skonto>0 and TZID=4 and " & DateRangeString & " order by OPZE.Datum, OPZE.FID"
					Else
						Return _
							"select OPZE.FID as RNR, OPZE.Datum as Datum, KLID as KNR, KLID as Debitor, Kunde, Skonto as Brutto, OPZE.MWST as MwSt, '9' as keyB, R.PRID as PRID, ncost from OPZE inner join R on OPZE.FID=R.FID where Skonto>0 and TZID=4 and " & DateRangeString & " order by OPZE.Datum, OPZE.FID"
					End If
				End With
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Selects OPZE rows with TZID 7 at their plain Betrag and tags them keyB '10'. Apart from
		''' that filter and tag it has the same column layout as Mahnkosten.
		''' </summary>
		Public Function Ausbuchungen(ByVal DateRangeString As String) As String
			Try
				With CFG.Globale.FinanceDataExportSettings
					If .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
						Return _
							 "select OPZE.FID as RNR, OPZE.Datum as Datum, KLID as KNR, KLID + " & CFG.Globale.FinanceDataExportSettings.DatevDebitorStartNumber & " as Debitor, Kunde, Betrag as Brutto, OPZE.MWST as MwSt, '10' as keyB, R.PRID as PRID, ncost from OPZE inner join R on OPZE.FID=R.FID where TZID=7 and " & DateRangeString & " order by OPZE.Datum, OPZE.FID"
					ElseIf .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
						Return _
					 "select OPZE.FID as RNR, OPZE.Datum as Datum, R.KLID as KNR, Debitor, Kunde, Betrag as Brutto, OPZE.MWST as MwSt, '10' as keyB, R.PRID as PRID, ncost from (OPZE inner join R on OPZE.FID=R.FID) left join KL on R.KLID=KL.KLID where TZID=7 and " & DateRangeString & " order by OPZE.Datum, OPZE.FID"
					Else
						Return _
					 "select OPZE.FID as RNR, OPZE.Datum as Datum, KLID as KNR, KLID as Debitor, Kunde, Betrag as Brutto, OPZE.MWST as MwSt, '10' as keyB, R.PRID as PRID, ncost from OPZE inner join R on OPZE.FID=R.FID where TZID=7 and " & DateRangeString & " order by OPZE.Datum, OPZE.FID"

					End If
				End With
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Selects TZID 21 rows tagged keyB '21' and adds two extra columns, U and SK. U comes from
		''' AbzügeKeyAuto and reads dtks from StmMWSt, matched on the tax value, and keyauto from
		''' the StmKasseSK rows that have no Vorgang, matched on OPZE.SK = Konto.
		''' </summary>
		Public Function Abzüge(ByVal DateRangeString As String) As String
			Try
				With CFG.Globale.FinanceDataExportSettings
					If .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
						' If OPZE.SK finds no row in qrySK, keyauto is null, the keyauto=0 test
						' fails and U comes back null, the same as for a nonzero keyauto.
						Return _
					   "select OPZE.FID as RNR, OPZE.Datum as Datum, KLID as KNR, KLID + " & CFG.Globale.FinanceDataExportSettings.DatevDebitorStartNumber & " as Debitor, Kunde, Betrag as Brutto, OPZE.MWST as MwSt, '21' as keyB, R.PRID as PRID, ncost, " & _
					   AbzügeKeyAuto() & " as U, SK " & _
					   "from ((OPZE inner join R on OPZE.FID=R.FID) left join StmMWSt on OPZE.MWST=StmMWSt.MWST) left join (select keyauto, Konto from StmKasseSK where Vorgang is null) as qrySK on OPZE.SK=qrySK.Konto " & _
					   "where TZID=21 and " & DateRangeString & " order by OPZE.Datum, OPZE.FID"
					ElseIf .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
						' This has the same joins as the DATEV branch plus the KL join for
						' Debitor, nested one level deeper as Access requires.
						Return _
						"select OPZE.FID as RNR, OPZE.Datum as Datum, R.KLID as KNR, Debitor, Kunde, Betrag as Brutto, OPZE.MWST as MwSt, '21' as keyB, R.PRID as PRID, ncost, " & AbzügeKeyAuto() & " as U, SK from (((OPZE inner join R on OPZE.FID=R.FID) left join KL on R.KLID=KL.KLID) left join StmMWSt on OPZE.MWST=StmMWSt.MWST) left join  (select keyauto, Konto from StmKasseSK where Vorgang is null) as qrySK on OPZE.SK=qrySK.Konto where TZID=21 and " & DateRangeString & " order by OPZE.Datum, OPZE.FID"
					Else
						Return _
						"select OPZE.FID as RNR, OPZE.Datum as Datum, KLID as KNR, KLID as Debitor, Kunde, Betrag as Brutto, OPZE.MWST as MwSt, '21' as keyB, R.PRID as PRID, ncost, " & AbzügeKeyAuto() & " as U, SK from ((OPZE inner join R on OPZE.FID=R.FID) left join StmMWSt on OPZE.MWST=StmMWSt.MWST) left join (select keyauto, Konto from StmKasseSK where Vorgang is null) as qrySK on OPZE.SK=qrySK.Konto where TZID=21 and " & DateRangeString & " order by OPZE.Datum, OPZE.FID"
					End If
				End With
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Selects TZID 4 rows booked on an R row with keyB 2 whose ARFID is positive and lower
		''' than that R row's FID, and tags them keyB '8'. Unlike the other payment queries, RNR and
		''' Datum come from R and not from OPZE.
		''' </summary>
		Public Function VorausgegangeneAbschlagsZahlungen(ByVal DateRangeString As String, ByVal MonthEnd As Date) As String
			Try
				' The fragment starts with " and ", so it can be appended directly after
				' DateRangeString. It compares OPZE.Datum against MonthEnd using the Kleiner
				' comparison built by SQLDate.VergleichDatum.
				Dim MonthEndString = " and " & SQLDate.VergleichDatum("OPZE.Datum", MonthEnd, sdsDeclarations.typVergleich.Kleiner)
				With CFG.Globale.FinanceDataExportSettings
					If .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
						Return _
							"select R.FID as RNR, R.Datum as Datum, KLID as KNR, KLID +  " & CFG.Globale.FinanceDataExportSettings.DatevDebitorStartNumber & " as Debitor, Kunde, (Betrag + Skonto) as Brutto, OPZE.MWST as MwSt, '8' as keyB, R.PRID as PRID, ncost from OPZE inner join R on OPZE.FID=R.FID where keyB=2 and TZID=4 and ARFID>0 and ARFID<R.FID and " &
							DateRangeString & MonthEndString & " order by OPZE.Datum, OPZE.FID"
					ElseIf .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
						Return _
							"select R.FID as RNR, R.Datum as Datum, R.KLID as KNR, Debitor, Kunde, (Betrag + Skonto) as Brutto, OPZE.MWST as MwSt, '8' as keyB, R.PRID as PRID, ncost from (OPZE inner join R on OPZE.FID=R.FID) left join KL on R.KLID=KL.KLID " &
							"where keyB=2 and TZID=4 and ARFID>0 and ARFID<R.FID and " & DateRangeString & MonthEndString & " order by OPZE.Datum, OPZE.FID"
					Else
						Return _
							"select R.FID as RNR, R.Datum as Datum, KLID as KNR, KLID as Debitor, Kunde, (Betrag + Skonto) as Brutto, OPZE.MWST as MwSt, '8' as keyB, R.PRID as PRID, ncost from OPZE inner join R on OPZE.FID=R.FID " &
							"where keyB=2 and TZID=4 and ARFID>0 and ARFID<R.FID and " & DateRangeString & MonthEndString & " order by OPZE.Datum, OPZE.FID"
					End If
				End With
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Mirrors Rechnungen's columns and keyB filter but reads FID and Datum from RStorno and
		''' keeps only R rows whose storniert is nonzero. keyB stays the R value here and is not
		''' replaced by a literal.
		''' </summary>
		Public Function Stornos(ByVal DateRangeString As String) As String
			Try
				With CFG.Globale.FinanceDataExportSettings
					If .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
						Return _
						   "select RStorno.FID as FID, keyB, RStorno.Datum as Datum, KLID as KNR, KLID + " & CFG.Globale.FinanceDataExportSettings.DatevDebitorStartNumber & " as Debitor, Kunde, KzGlp, R.PRID as PRID, ncost from R inner join RStorno on RStorno.FID=R.FID where (keyB=0 or keyB=6 or keyB=2) and storniert<>0 and " & DateRangeString & " order by RStorno.FID, RStorno.Datum"
					ElseIf .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
						Return _
						   "select RStorno.FID as FID, keyB, RStorno.Datum as Datum, R.KLID as KNR, Debitor, Kunde, KzGlp, R.PRID as PRID, ncost from (R inner join RStorno on RStorno.FID=R.FID) left join KL on R.KLID=KL.KLID where (keyB=0 or keyB=6 or keyB=2) and storniert<>0 and " & DateRangeString & " order by RStorno.FID, RStorno.Datum"
					Else
						Return _
						   "select RStorno.FID as FID, keyB, RStorno.Datum as Datum, KLID as KNR, KLID as Debitor, Kunde, KzGlp, R.PRID as PRID, ncost from R inner join RStorno on RStorno.FID=R.FID where (keyB=0 or keyB=6 or keyB=2) and storniert<>0 and " & DateRangeString & " order by RStorno.FID, RStorno.Datum"
					End If
				End With
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Takes every OPZE row with TZID 4 in the range, with no filter on Skonto or on R's keyB,
		''' at Betrag plus Skonto, and tags it keyB '12'.
		''' </summary>
		Public Function ZahlungseingangLieferungLeistung(ByVal DateRangeString As String) As String
			Try
				With CFG.Globale.FinanceDataExportSettings
					If .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
						Return _
							"select OPZE.FID as RNR, OPZE.Datum as Datum, KLID as KNR, KLID + " & CFG.Globale.FinanceDataExportSettings.DatevDebitorStartNumber & " as Debitor, Kunde, (Betrag + Skonto) as Brutto, OPZE.MWST as MwSt, '12' as keyB, R.PRID as PRID, ncost from OPZE inner join R on OPZE.FID=R.FID where TZID=4 and " & DateRangeString & " order by OPZE.Datum, OPZE.FID"
					ElseIf .DebitorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
						Return _
							"select OPZE.FID as RNR, OPZE.Datum as Datum, R.KLID as KNR, Debitor, Kunde, (Betrag + Skonto) as Brutto, OPZE.MWST as MwSt, '12' as keyB, R.PRID as PRID, ncost from (OPZE inner join R on OPZE.FID=R.FID) left join KL on R.KLID=KL.KLID where TZID=4 and " & DateRangeString & " order by OPZE.Datum, OPZE.FID"
					Else
						Return _
							"select OPZE.FID as RNR, OPZE.Datum as Datum, KLID as KNR, KLID as Debitor, Kunde, (Betrag + Skonto) as Brutto, OPZE.MWST as MwSt, '12' as keyB, R.PRID as PRID, ncost from OPZE inner join R on OPZE.FID=R.FID where TZID=4 and " & DateRangeString & " order by OPZE.Datum, OPZE.FID"
					End If
				End With
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Lists customers that have at least one R row, with Deb always computed as KLID plus
		''' DatevDebitorStartNumber whatever the numbering mode. Distinct is needed because the
		''' inner join yields one row per R row. With LoadAll false, customers whose datevdeb is
		''' already set are left out.
		''' </summary>
		Public Function DebitorList(ByVal LoadAll As Boolean) As String
			Try
				If LoadAll Then Return "select distinct KL.KLID, KL.KLID + " & CFG.Globale.FinanceDataExportSettings.DatevDebitorStartNumber & " as Deb, KzFirma, Firma, Nachname, Vorname, Strasse, KL.Ort from KL inner join R on KL.KLID=R.KLID"
				Return _
					"select distinct KL.KLID, KL.KLID + " & CFG.Globale.FinanceDataExportSettings.DatevDebitorStartNumber & " as Deb, KzFirma, Firma, Nachname, Vorname, Strasse, KL.Ort from KL inner join R on KL.KLID=R.KLID where datevdeb is null"
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Must keep the same join and filter as DebitorList, so the customers marked with 2 are
		''' exactly those listed. Access updates through a derived table, SQL Server uses
		''' update-from, MySQL a multi-table update. Other systems get empty text.
		''' </summary>
		Public Function DebitorSetExportFlag(ByVal LoadAll As Boolean) As String
			Try
				If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
					' With LoadAll, every customer with an R row is set to 2 again, including
					' customers already flagged.
					If LoadAll Then Return "update (select KL.KLID, datevdeb from KL inner join R on KL.KLID=R.KLID) set datevdeb=2"
					Return "update (select KL.KLID, datevdeb from KL inner join R on KL.KLID=R.KLID where datevdeb is null) set datevdeb=2"
				ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
					If LoadAll Then Return "update KL set datevdeb=2 from KL inner join R on KL.KLID=R.KLID"
					Return "update KL set datevdeb=2 from KL inner join R on KL.KLID=R.KLID where datevdeb is null"
				ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
					If LoadAll Then Return "update KL inner join R on KL.KLID=R.KLID set datevdeb=2"
					Return "update KL inner join R on KL.KLID=R.KLID set datevdeb=2 where datevdeb is null"
				End If
				Return String.Empty
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Both forms yield dtks only when keyauto is 0. The case expression has no else branch,
		''' and iif treats a null comparison as false, so any other or missing keyauto gives null.
		''' Systems other than the three known ones get empty text.
		''' </summary>
		Private Function AbzügeKeyAuto() As String
			If CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL OrElse CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
				Return "case when keyauto=0 then dtks end"
			ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
				Return "iif(keyauto=0,dtks,null)"
			End If
			Return String.Empty
		End Function

		''' <summary>
		''' Exports Zahlungen rows with a nonzero Betrag, a Betrag different from MWST and an SK,
		''' ordered by Datum and Beleg. Brutto is always the absolute amount.
		''' </summary>
		Public Function ZahlungsAusgang(ByVal FirstDate As Date, ByVal LastDate As Date) As String
			Dim BDatum = "Datum as BDatum"
			Dim Zeitraum = ""
			' MSATZ recovers the tax rate from gross and tax. Betrag 119 with MWST 19 gives
			' 119/100 = 1.19, then 0.19*100, rounded to 19. The where clause's Betrag<>MWST
			' removes the case where the divisor would be zero.
			Dim MwSt = "round((abs(Betrag)/(abs(Betrag)-abs(MWST))-1)*100,0) as MSATZ"
			Dim SH = ""

			Try
				If CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL OrElse CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
					' Positive amounts become 'H', and zero or negative amounts become 'S'.
					SH = "case when Betrag>0 then 'H' else 'S' end as SH"
				ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
					SH = "iif(Betrag>0,'H','S') as SH"
				End If

				With CFG.Globale.FinanceDataExportSettings
					' Without cash-basis reporting, RDatum is used when present and Datum
					' otherwise. The same expression feeds both the BDatum column and the range
					' filter, so the rows selected match the date that is exported.
					If Not .UseCashBasisReporting Then
						If CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
							BDatum = "isnull(RDatum,Datum) as BDatum"
							Zeitraum = SQLDate.Zeitraum("isnull(RDatum,Datum)", FirstDate, LastDate, False)
						ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
							BDatum = "iif(RDatum is null,Datum,RDatum) as BDatum"
							Zeitraum = SQLDate.Zeitraum("iif(RDatum is null,Datum,RDatum)", FirstDate, LastDate, False)
						ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
							BDatum = "ifnull(RDatum,Datum) as BDatum"
							Zeitraum = SQLDate.Zeitraum("ifnull(RDatum,Datum)", FirstDate, LastDate, False)
						End If
					Else
						Zeitraum = SQLDate.Zeitraum("Datum", FirstDate, LastDate, False)
					End If

					' With the contact list, each of the three numbering modes has its own branch.
					' Without it, only UserInput passes LFNR through, and DATEV mode falls to the
					' fixed account just like every remaining mode.
					If CFG.Globale.CreditorUseContactList Then
						If .CreditorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
							' Like the other branches, this one passes abs(Betrag) and carries
							' the direction only in SH.
							Return _
													  "select RNR, " & BDatum & ", LFNR as LNR, LFNR + " & CFG.Globale.FinanceDataExportSettings.DatevCreditorStartNumber & " as Kreditor, Lieferant, abs(Betrag) as Brutto, " & MwSt & ", Vermerk, SK, ncost, " & SH & " from Zahlungen where Betrag<>0 and Betrag<>MWST and SK is not null and  " & Zeitraum & " order by Datum, Beleg"

						ElseIf .CreditorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
							Dim InnerJoinKL As String
							' LFNR is converted to an integer with each system's own function
							' before it is compared with KL.KLID. The text ends with a space so
							' that "where" follows it directly.
							If CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
								InnerJoinKL = " convert(bigint,Zahlungen.LFNR)=KL.KLID "
							ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
								InnerJoinKL = " cast(Zahlungen.LFNR as signed)=KL.KLID "
							Else
								' This branch covers Access and any other system with clng.
								InnerJoinKL = " clng(Zahlungen.LFNR)=KL.KLID "
							End If

							' The left join keeps payments whose LFNR matches no KL row, and
							' Kreditor comes back null for them. LNR is read from KL's own LFNR
							' column, not from Zahlungen.
							Return "select RNR, " & BDatum & ", KL.LFNR as LNR, Kreditor, Lieferant, abs(Betrag) as Brutto, " & MwSt & ", Vermerk, SK, ncost, " & SH & " from Zahlungen left join KL on " & InnerJoinKL & "where Betrag<>0 and Betrag<>MWST and SK is not null and  " & Zeitraum & " order by Datum, Beleg"

						Else
							' The configured fixed account number is spliced in as a literal for
							' both LNR and Kreditor, so every row carries the same account.
							Return _
						   "select RNR, " & BDatum & ", " & .DatevFixedCreditorAccount & " as LNR, " & .DatevFixedCreditorAccount & " as Kreditor, Lieferant, abs(Betrag) as Brutto, " & MwSt & ", Vermerk, SK, ncost, " & SH & " from Zahlungen where Betrag<>0 and Betrag<>MWST and SK is not null and  " & Zeitraum & " order by Datum, Beleg"
						End If
					Else
						If .CreditorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
							Return _
						   "select RNR, " & BDatum & ", LFNR as LNR, LFNR as Kreditor, Lieferant, abs(Betrag) as Brutto, " & MwSt & ", Vermerk, SK, ncost, " & SH & " from Zahlungen where Betrag<>0 and Betrag<>MWST and SK is not null and  " & Zeitraum & " order by Datum, Beleg"
						Else
							Return _
						   "select RNR, " & BDatum & ", " & .DatevFixedCreditorAccount & " as LNR, " & .DatevFixedCreditorAccount & " as Kreditor, Lieferant, abs(Betrag) as Brutto, " & MwSt & ", Vermerk, SK, ncost, " & SH & " from Zahlungen where Betrag<>0 and Betrag<>MWST and SK is not null and  " & Zeitraum & " order by Datum, Beleg"
						End If
					End If
				End With
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Returns the rows that ZahlungsAusgang filters out within the same date range: Betrag
		''' zero, Betrag equal to MWST, or no SK. These rows keep their signed Betrag and raw MwSt
		''' and have no SH column.
		''' </summary>
		Public Function ZahlungsAusgangInvalid(ByVal FirstDate As Date, ByVal LastDate As Date) As String
			Dim BDatum = "Datum as BDatum"
			Dim Zeitraum = ""
			Dim MwSt = "MwSt"

			Try
				With CFG.Globale.FinanceDataExportSettings
					' Uses the same RDatum-or-Datum choice as ZahlungsAusgang, so both queries
					' split one and the same set of rows.
					If Not .UseCashBasisReporting Then
						If CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
							BDatum = "isnull(RDatum,Datum) as BDatum"
							Zeitraum = SQLDate.Zeitraum("isnull(RDatum,Datum)", FirstDate, LastDate, False)
						ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
							BDatum = "iif(RDatum is null,Datum,RDatum) as BDatum"
							Zeitraum = SQLDate.Zeitraum("iif(RDatum is null,Datum,RDatum)", FirstDate, LastDate, False)
						ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
							BDatum = "ifnull(RDatum,Datum) as BDatum"
							Zeitraum = SQLDate.Zeitraum("ifnull(RDatum,Datum)", FirstDate, LastDate, False)
						End If
					Else
						Zeitraum = SQLDate.Zeitraum("Datum", FirstDate, LastDate, False)
					End If

					If CFG.Globale.CreditorUseContactList Then
						If .CreditorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.DATEV Then
							Return _
													   "select RNR, " & BDatum & ", LFNR as LNR, LFNR + " & CFG.Globale.FinanceDataExportSettings.DatevCreditorStartNumber & " as Kreditor, Lieferant, Betrag as Brutto, " & MwSt & ", Vermerk, SK, ncost from Zahlungen where (Betrag=0 or Betrag=MWST or SK is null) and  " & Zeitraum & " order by Datum, Beleg"

						ElseIf .CreditorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
							Dim InnerJoinKL As String
							If CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
								InnerJoinKL = " convert(bigint,Zahlungen.LFNR)=KL.KLID "
							ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
								InnerJoinKL = " cast(Zahlungen.LFNR as signed)=KL.KLID "
							Else
								InnerJoinKL = " clng(Zahlungen.LFNR)=KL.KLID "
							End If

							' This has the same left join and LFNR conversion as the UserInput
							' branch of ZahlungsAusgang, with the opposite filter.
							Return "select RNR, " & BDatum & ", KL.LFNR as LNR, Kreditor, Lieferant, Betrag as Brutto, " & MwSt & ", Vermerk, SK, ncost from Zahlungen left join KL on " & InnerJoinKL & "where (Betrag=0 or Betrag=MWST or SK is null) and  " & Zeitraum & " order by Datum, Beleg"

						Else
							Return _
						   "select RNR, " & BDatum & ", " & .DatevFixedCreditorAccount & " as LNR, " & .DatevFixedCreditorAccount & " as Kreditor, Lieferant, Betrag as Brutto, " & MwSt & ", Vermerk, SK, ncost from Zahlungen where (Betrag=0 or Betrag=MWST or SK is null) and  " & Zeitraum & " order by Datum, Beleg"
						End If
					Else
						If .CreditorNumberType = sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount.UserInput Then
							Return _
						   "select RNR, " & BDatum & ", LFNR as LNR, LFNR as Kreditor, Lieferant, Betrag as Brutto, " & MwSt & ", Vermerk, SK, ncost from Zahlungen where (Betrag=0 or Betrag=MWST or SK is null) and  " & Zeitraum & " order by Datum, Beleg"
						Else
							Return _
						   "select RNR, " & BDatum & ", " & .DatevFixedCreditorAccount & " as LNR, " & .DatevFixedCreditorAccount & " as Kreditor, Lieferant, Betrag as Brutto, " & MwSt & ", Vermerk, SK, ncost from Zahlungen where (Betrag=0 or Betrag=MWST or SK is null) and  " & Zeitraum & " order by Datum, Beleg"

						End If
					End If
				End With
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Builds a single-value lookup for one SK account and tax rate. The result is dtks for the
		''' rate when keyauto is 0 and null otherwise. No row comes back at all if no StmKasseSK row
		''' has Konto equal to SK.
		''' </summary>
		Public Function ZahlungsAusgangU(ByVal SK As String, ByVal MWST As Double) As String
			If CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL OrElse CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
				' Both sides are compared as whole numbers at rate times 100: 19 becomes 1900 and
				' 7.5 becomes 750. CInt rounds half to even, so 0.125 gives 12. Single quotes in
				' SK are doubled to stay inside the string literal, so O'Neil becomes 'O''Neil'.
				Return _
					"select case when keyauto=0 then (select dtks from StmMWSt where MWST*100=" & CInt(MWST * 100) & ") else null end from StmKasseSK where Konto='" & Replace(SK, "'", "''") & "'"
			ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
				' This is the same lookup with iif in place of case.
				Return "select iif(keyauto=0, (select dtks from StmMWSt where MWST*100=" & CInt(MWST * 100) &
					 ")  ,null) from StmKasseSK where Konto='" & Replace(SK, "'", "''") & "'"
			Else
				Return ""
			End If
		End Function

		''' <summary>
		''' Lists KL entries referenced by Zahlungen.LFNR after integer conversion, with Kred as
		''' KLID plus DatevCreditorStartNumber, sorted by name and then place. LoadAll false skips
		''' entries whose datevcred is already set.
		''' </summary>
		Public Function CreditorListContacts(ByVal LoadAll As Boolean) As String
			Try
				' SQL Server and MySQL each get their own conversion, and every other system falls
				' to clng.
				Dim LfnrKLID As String = If(CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL, "convert(bigint,Zahlungen.LFNR)", If(CFG.Client.MainDB.DBSystem = typDatenbank.MySQL, "cast(Zahlungen.LFNR as signed)", "clng(Zahlungen.LFNR)"))
				If LoadAll Then Return "select distinct KL.KLID, KL.KLID + " & CFG.Globale.FinanceDataExportSettings.DatevCreditorStartNumber & " as Kred, KzFirma, Firma, Nachname, Vorname, Strasse, KL.Ort from KL inner join Zahlungen on KL.KLID=" & LfnrKLID & " order by Nachname, Vorname, KL.Ort, Strasse"
				Return _
					"select distinct KL.KLID, KL.KLID + " & CFG.Globale.FinanceDataExportSettings.DatevCreditorStartNumber & " as Kred, KzFirma, Firma, Nachname, Vorname, Strasse, KL.Ort from KL inner join Zahlungen on KL.KLID=" & LfnrKLID & " where datevcred is null order by Nachname, Vorname, KL.Ort, Strasse"
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Returns distinct LFNR and Lieferant pairs where at least one of them is non-empty. A
		''' null LFNR makes its length null, so that row stays only if Lieferant has text. MySQL
		''' measures with char_length and the other systems with len.
		''' </summary>
		Public Function CreditorListPaymentBooking() As String
			If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then Return _
				"select distinct LFNR as Kred, Lieferant from Zahlungen where char_length(LFNR)>0 or char_length(Lieferant)>0 order by Lieferant"
			Return _
				"select distinct LFNR as Kred, Lieferant from Zahlungen where len(LFNR)>0 or len(Lieferant)>0 order by Lieferant"
		End Function

		''' <summary>
		''' Uses the same join and datevcred filter as CreditorListContacts, so the rows set to 2
		''' are exactly the ones that list returned. It must run after the list is read, and systems
		''' other than the three known ones get empty text.
		''' </summary>
		Public Function CreditorSetExportFlagContacts(ByVal LoadAll As Boolean) As String
			Try
				If CFG.Client.MainDB.DBSystem = typDatenbank.Access Then
					If LoadAll Then Return "update (select KL.KLID, datevcred from KL inner join Zahlungen on KL.KLID=clng(Zahlungen.LFNR)) set datevcred=2"
					Return "update (select KL.KLID, datevcred from KL inner join Zahlungen on KL.KLID=clng(Zahlungen.LFNR) where datevcred is null) set datevcred=2"
				ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL Then
					If LoadAll Then Return "update KL set datevcred=2 from KL inner join Zahlungen on KL.KLID=convert(bigint,Zahlungen.LFNR)"
					Return "update KL set datevcred=2 from KL inner join Zahlungen on KL.KLID=convert(bigint,Zahlungen.LFNR) where datevcred is null"
				ElseIf CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
					If LoadAll Then Return "update KL inner join Zahlungen on KL.KLID=cast(Zahlungen.LFNR as signed) set datevcred=2"
					Return "update KL inner join Zahlungen on KL.KLID=cast(Zahlungen.LFNR as signed) set datevcred=2 where datevcred is null"
				End If
				Return String.Empty
			Catch ex As Exception
				Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
				Return String.Empty
			End Try
		End Function

		''' <summary>
		''' Selects every Kasse row in the calendar month of FirstDate, comparing only its year and
		''' month, so any day of that month gives the same result. The rows are ordered by Datum.
		''' </summary>
		Function CashBoxMonthData(ByVal FirstDate As Date) As String
			Dim U As String
			Try
				' U is null when keyauto is 1 or -1. Otherwise it is dtkh for receipts, where
				' Einnahme is greater than 0, and dtks for everything else, including zero
				' receipts.
				If CFG.Client.MainDB.DBSystem = typDatenbank.MSSQL OrElse CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then
					U = "case when abs(keyauto)=1 then null else case when Einnahme>0 then dtkh else dtks end end as U"
				Else
					U = "iif(abs(keyauto)=1,null,iif(Einnahme>0,dtkh,dtks)) as U"
				End If
				' Kasse.Konto is matched against StmKasseSK.ID, and the account returned as
				' GegenKto is StmKasseSK.Konto. Both joins are left joins, so cash rows without a
				' matching account or tax entry are still returned, with nulls in those columns.
				Return _
					"select Einnahme, Ausgabe, " & U & ", StmKasseSK.Konto as GegenKto, Beleg, Datum, Buchungstext, Kasse.MWST as UST from " &
					"(Kasse left join StmKasseSK on Kasse.Konto=StmKasseSK.ID) left join StmMWSt on Kasse.MWSt=StmMWST.MWST where year(Datum)=" &
					FirstDate.Year & " and month(Datum)=" & FirstDate.Month & " order by Datum"
			Catch ex As Exception
				' Unlike the other functions, this one reports errors through MsgBox directly
				' rather than through Stg.sdsMessage, and it also returns empty text.
				MsgBox(ex.Message)
				Return String.Empty
			End Try
		End Function

	End Module
End Namespace
