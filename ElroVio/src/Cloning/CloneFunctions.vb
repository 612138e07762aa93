' Copies or converts a document row between faktura tables, and builds a new document row in the R
' table from a customer and a master row. CloneInvoice finds the source row by FID and builds a
' CloneInvoiceHandler, which rejects documents without article rows. It asks the user to confirm,
' then fills a new header row from the source minus an exclusion list and sets fresh dates,
' numbers and status. It saves that row, passes the new FID to the handler to copy the dependent
' data, and back-links the source when the tables differ. CreateBundleInvoice fills, saves and
' returns a new row. Both show any exception through sdsMessage and return a sentinel.
Imports SDSLC.Stg
Imports ElroVio.priveVio
Imports ElroVio.sdsDeclarations

Namespace Cloning
Public Module CloneFunctions

    ''' <summary>
    ''' Returns the new FID, or 0 when the row is missing, has no article rows, the user cancels, or
    ''' an exception occurs. Pan, if given, shows progress at 20, then 100, then 0.
    ''' </summary>
    Public Function CloneInvoice(ByVal FID As Long,
                                 ByVal vonTabelle As clsFakturaBaseData.TableFakturaModul,
                                 ByVal nachTabelle As clsFakturaBaseData.TableFakturaModul,
                                 Optional ByVal Pan As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = Nothing,
                                 Optional ByVal CopyDialogMessage As String = "Wollen Sie eine Kopie des markierten Belegs erstellen?") As Long
        Try
            Dim SourceDataRow As DataRow()
            Dim CloneInvoiceObject As CloneInvoiceHandler
            Dim CopyID As Long

            ' Only the first match is used, so a duplicate FID would copy just one row.
            SourceDataRow = cdFaktura.DataSet1.Tables(vonTabelle.ToString()).Select("FID=" & FID.ToString)

            If SourceDataRow.Length = 0 Then
                sdsMessage("Der Datensatz konnte nicht gefunden werden.", MsgBoxStyle.Exclamation)
                Return 0
            End If

            Dim SourceRow As DataRow = SourceDataRow(0)

            ' The handler is built before any prompt so that an empty document is rejected without
            ' asking the user.
            CloneInvoiceObject = New CloneInvoiceHandler(FID, vonTabelle.ToString, nachTabelle.ToString)

            If CloneInvoiceObject.ArticleRowsCount = 0 Then
                sdsMessage("Der Beleg enthält noch keine Artikelpositionen und kann nicht fortgeschrieben werden.", MsgBoxStyle.Exclamation)
                Return 0
            End If

            ' The same table means a plain copy confirmed with CopyDialogMessage; different tables
            ' mean a conversion with its own prompts.
            If nachTabelle = vonTabelle Then
                '###################################################
                '
                ' CloneInvoice
                '
                '###################################################
                If sdsMessage(CopyDialogMessage, MsgBoxStyle.OkCancel) = System.Windows.Forms.DialogResult.Cancel Then Return 0

                'zusaetzliche Verarbeitungen ausführen
                If vonTabelle = clsFakturaBaseData.TableFakturaModul.R Then

                    ' These branches only show notices; keyB is reset and the project link is
                    ' cleared later, whatever the user has seen.
                    Dim inV As New InvoiceInfo(SourceRow)

                    If inV.InvoiceClass <> typeInvoice.Rechnung Then
                        If inV.ProjectID = 0 Then
                            sdsMessage("Beim Kopiervorgang wird der neue Beleg grundsätzlich mit der Belegart 'Rechnung' erstellt. Diese Einstellung können Sie bei der weiteren Bearbeitung des neuen Rechnungsbelegs ändern.", MsgBoxStyle.Exclamation, "Hinweis")
                        Else
                            sdsMessage("Beim Kopiervorgang wird der neue Beleg grundsätzlich mit der Belegart 'Rechnung' erstellt, Projektzuordnungen werden entfernt. Die Einstellungen können Sie bei der weiteren Bearbeitung des neuen Rechnungsbelegs ändern.", MsgBoxStyle.Exclamation, "Hinweis")
                        End If
                    ElseIf inV.ProjectID > 0 Then
                        sdsMessage("Beim Kopiervorgang werden die Projekteinträge entfernt. Gegebenenfalls können Sie dem neuen Rechnungsbelegs nachträglich wieder ein Projekt zuordnen.", MsgBoxStyle.Exclamation, "Hinweis")
                    End If

                End If
            Else
                '###################################################
                '
                ' CloneData
                '
                '###################################################
                If nachTabelle = clsFakturaBaseData.TableFakturaModul.AB And SourceRow("ABNR") > 0 Then
                    If sdsMessage("Es existiert bereits ein Auftrag zu diesem Beleg. Wollen Sie dennoch fortfahren?", MsgBoxStyle.OkCancel) = System.Windows.Forms.DialogResult.Cancel Then
                        Return 0
                    End If
                ElseIf nachTabelle = clsFakturaBaseData.TableFakturaModul.R And SourceRow("RNR") > 0 Then
                    If sdsMessage("Es existiert bereits eine Rechnung zu diesem Beleg. Wollen Sie dennoch fortfahren?", MsgBoxStyle.OkCancel) = System.Windows.Forms.DialogResult.Cancel Then
                        Return 0
                    End If
                Else
                    ' This generic prompt is used when the target already linked by the source
                    ' number column is empty, or when the target is neither AB nor R.
                    If sdsMessage(TableFakturaModulToSingleName(vonTabelle) & " in " & TableFakturaModulToSingleName(nachTabelle) & " wandeln?", MsgBoxStyle.OkCancel) = System.Windows.Forms.DialogResult.Cancel Then
                        Return 0
                    End If
                End If
            End If

            'write data
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' The new row is detached until Rows.Add below, so a failure before then leaves the
            ' target table unchanged.
            Dim dr As DataRow = cdFaktura.DataSet1.Tables(nachTabelle.ToString).NewRow

            ' Listed columns are skipped by the copy loop and get explicit values below, or keep
            ' the target's default.
            Dim notCopy As New sdsHandler.StringCollection("FID", "PRID", "RNR", "ANR", "ABNR", "ZZ", "gebucht", "Status", "storniert", _
                                                           "Datum", "V", "Erstelldatum", "mData", "mType", "WorkflowID", "YNR", "keyB", "arfze", "arfmwst", "Brutto")
            ' These link columns are zeroed first, so after the loop they stay 0 unless set again
            ' below.
            Dim nullFKs As New sdsHandler.StringCollection("PRID", "RNR", "ANR", "ABNR")

            For Each f As String In nullFKs
                dr(f) = 0
            Next

            ' Points the new row back at its source. For example, converting from AB with FID 57
            ' sets ABNR to 57, and PRID, RNR and ANR stay 0.
            dr(vonTabelle.ToString & "NR") = FID

            ' Columns are matched by name. Null source values are skipped, so those target columns
            ' keep their defaults.
            For i As Integer = 0 To SourceRow.Table.Columns.Count - 1
                If Not notCopy.Contains(SourceRow.Table.Columns(i).ColumnName) Then
                    If Not SourceRow.IsNull(i) Then
                        dr(SourceRow.Table.Columns(i).ColumnName) = SourceRow(i)
                    End If
                End If
            Next

            ' V is carried over only on a same-table copy; a conversion leaves it at the target
            ' default.
            If vonTabelle = nachTabelle Then
                dr("V") = SourceRow("V")
            End If

            'set correct type of invoice ...
            If dr.Table.Columns.Contains("keyB") Then

                dr("keyB") = typeInvoice.Rechnung

            End If

            ' set initial brutto amount
            If dr.Table.Columns.Contains("Brutto") Then

                dr("Brutto") = SourceRow("GesamtPreis")

            End If

            ' Date, creation date and year index are always current. ZZ is worked out again from
            ' the source's ZZID, not copied.
            dr("Datum") = Today
            dr("YNR") = cdFaktura.InvoiceGetNextYearIndex(Today.Year, nachTabelle.ToString)
            dr("Erstelldatum") = Today
            dr("ZZ") = ZahlungsZiel_von_Datum(CInt(SourceRow("ZZID")))

            ' Only an R target gets M = -1 and a new internal RNR, which replaces the 0 set
            ' earlier.
            If nachTabelle = clsFakturaBaseData.TableFakturaModul.R Then
                dr("M") = -1
                dr("RNR") = cdFaktura.InvoiceGetNextInternRNR
            End If

            dr("gebucht") = 0

            ' Going from R to AB gives status 4; every other copy or conversion starts at 1.
            If vonTabelle = clsFakturaBaseData.TableFakturaModul.R And nachTabelle = clsFakturaBaseData.TableFakturaModul.AB Then
                dr("Status") = 4
            Else
                dr("Status") = 1
            End If

            dr("storniert") = 0

            dr.Table.Rows.Add(dr)
            ' FID is read only after saving, so CopyID holds whatever the save leaves in the row.
            cdFaktura.speichern(nachTabelle.ToString)

            CopyID = dr("FID")

            If Not Pan Is Nothing Then
                Pan.ProgressBarInfo.Value = 20
            End If

            'begin cloning process
            If SourceRow.IsNull("KzGlp") Then
                CloneInvoiceObject.cloneInvoiceData(CopyID, False)
            Else
                If SourceRow("KzGlp") = 0 Then
                    CloneInvoiceObject.cloneInvoiceData(CopyID, False)
                Else
                    CloneInvoiceObject.cloneInvoiceData(CopyID, True)
                End If
            End If

            'end cloning process

            If Not Pan Is Nothing Then
                Pan.ProgressBarInfo.Value = 100
            End If

            ' On a conversion the source gets the new FID in its target link column and is saved
            ' separately. Its status goes to 4 unless the source table is R.
            If vonTabelle <> nachTabelle Then
                SourceRow(nachTabelle.ToString & "NR") = CopyID
                If vonTabelle.ToString <> "R" Then
                    SourceRow("Status") = 4
                End If
                cdFaktura.speichern(vonTabelle.ToString)
            End If

            Fkts.CursorCurrentDefault()

            If Not Pan Is Nothing Then
                Pan.ProgressBarInfo.Value = 0
            End If

            Return CopyID

        Catch ex As Exception
            ' An exception after the first save leaves the new row stored, yet the function still
            ' returns 0.
            System.Windows.Forms.Cursor.Current = Cursors.Default
            sdsMessage(ex.Message)
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Returns the new FID, or -1 on an exception. MasterRow supplies the payment-term and
    ''' calculation columns.
    ''' </summary>
    Public Function CreateBundleInvoice(ByVal Customer As clsAdress, ByVal CreateChapters As Boolean, ByVal IObject As String, ByVal ProjectID As Long, ByVal MasterRow As DataRow) As Long

        Try
            Dim dt As DataTable = cdFaktura.getTable(clsFakturaBaseData.TableFakturaModul.R)
            Dim dr As DataRow = dt.NewRow

            ' ANR and ABNR start at -1 here, whereas CloneInvoice starts its link columns at 0.
            dr("ANR") = -1
            dr("ABNR") = -1

            dr("keyB") = typeInvoice.Rechnung
            dr("Status") = 1
            dr("storniert") = 0
            dr("Datum") = Today
            dr("YNR") = cdFaktura.InvoiceGetNextYearIndex(Today.Year, "R")
            dr("Erstelldatum") = Today
            dr("ZZ") = ZahlungsZiel_von_Datum(CInt(MasterRow("ZZID")))
            dr("M") = -1
            dr("RNR") = cdFaktura.InvoiceGetNextInternRNR
            dr("gebucht") = 0

            'Kunde
            dr("KLID") = Customer.AdressID

            ' KLPID is set only for a positive contact ID; otherwise it keeps the table default.
            If Customer.AnsprechpartnerID > 0 Then
                dr("KLPID") = Customer.AnsprechpartnerID
            End If

            dr("Kunde") = Customer.KurzBezeichung(True)
            dr("Anschrift") = Customer(typAnschrift.Postfach_bevorzugt)
            dr("Ort") = Customer.Ort
            dr("Zusatz") = Customer.Zusatz
            'Objekt
            dr("Objekt") = IObject

            ' These values are copied directly from MasterRow, including nulls.
            For Each cfE As String In ({"ZZID", "ZZSFrist", "ZZSSatz", "ZZBez", "ZuAb", "ZAunsichtbar", "setmwst", "calcnetto", "KzFa", "KS"})
                dr(cfE) = MasterRow(cfE)
            Next

            dr("PRID") = ProjectID
            ' This is the same KzGlp flag that CloneInvoice reads to pick its cloneInvoiceData
            ' argument.
            If CreateChapters = True Then
                dr("KzGlp") = -1
            Else
                dr("KzGlp") = 0
            End If
            dt.Rows.Add(dr)

            cdFaktura.speichern("R")

            ' Read after saving, as in CloneInvoice.
            Return dr("FID")

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try

        ' -1 signals failure here, unlike the 0 returned by CloneInvoice.
        Return -1

    End Function

End Module
End Namespace
