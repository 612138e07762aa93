' Builds printable documents in a TX Text Control editor: a per-account cash turnover table, plus
' cheque, bank-transfer and letter forms filled from templates. The two turnover routines take a
' text control that already holds a report, fill its caption placeholders, replace or append a
' seven-column table with id 99, and write a header row, one row per account and a total row,
' using sums from the cash data object. The form routines each call initializeMdiText, open a new
' Druck window as a child of mdiText, load a template, fill named placeholders and then the
' standard ones, and finally set the ribbon tab and zoom. Template loading comes before any
' placeholder filling because the placeholders are looked up in the loaded text. Exceptions are
' shown through sdsMessage rather than passed on, and getLetterNew then returns Nothing.
Option Strict Off
Option Explicit On

Imports ElroVio.priveVio
Imports ElroVio.CFG
Imports ElroVio.sdsDeclarations
Imports ElroVio.sdsConfiguration
Imports ElroVio.sdsErrorHandling
Imports TXTextControl
Imports TXTextControl.DocumentServer

Partial Module modDruck

    ''' <summary>
    ''' Kasse - Monatsumsätze nach Konten
    ''' </summary>
    ''' <param name="T"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub CashTurnoverByAccount(ByVal T As TXTextControl.TextControl, ByVal e As clsDataKasse, Optional ByVal ShowZero As Boolean = False)
        ' Covers the whole period the cash object is set to: the caption comes from
        ' activeDateRangeCaption, and both the account list and the sums are requested without a
        ' reference day.
        Try
            Dim MyTable As TXTextControl.Table = Nothing
            Dim MySel As TXTextControl.Selection
            Dim varTabCols() As Integer
            Dim sSum() As Double = {0.0, 0.0, 0.0, 0.0}
            Dim aSum() As Double

            Dim dvKonten As DataView
            Dim icnt As Integer

            PlatzhalterFill(T, "Bezeichnung", "Monatsumsätze", False, True)
            PlatzhalterFill(T, "Zeitraum", e.activeDateRangeCaption, False, True)
            PlatzhalterDelete(T, "rwsCount", False) ' for preview!

            With T
                MySel = .Selection
                ' Table id 99 marks the turnover table. On a first run the caret goes to the end
                ' of the text. On a rerun the old table is removed first, and the new one is
                ' inserted where it stood, so running this twice on the same control leaves only
                ' one table.
                If IsNothing(.Tables.GetItem(99)) Then
                    MySel.Start = .Text.Length 'ans Ende setzen
                Else
                    MyTable = .Tables.GetItem(99)
                    ' TableCell.Start is one-based and Selection.Start is zero-based, so
                    ' subtracting 1 puts the caret at the beginning of the old table's first cell.
                    ' Tables.Remove then removes the table at that input position.
                    MySel.Start = MyTable.Cells.GetItem(1, 1).Start - 1
                    .Tables.Remove()
                End If
                MySel = Nothing

                'Einstellungen setzen
                setSelectionStandardFont(T)
                formatA4(T, True)

                ' Each row of this view is one account and supplies the Konto key, plus the knr,
                ' kname and mwst columns that make up the label.
                dvKonten = e.AccountToDistinctView()

                'Tabelle einfügen
                'Tabellenraster einstellen
                .Tables.Add(1, 7, 99)
                MyTable = .Tables.GetItem(99)
                ReDim varTabCols(6)

                ' The seven widths add up to 13750. Widening one column changes the total table
                ' width unless another column is narrowed.
                varTabCols(0) = 2750
                varTabCols(1) = 2000
                varTabCols(2) = 1500
                varTabCols(3) = 2000
                varTabCols(4) = 2000
                varTabCols(5) = 1500
                varTabCols(6) = 2000
                For icnt = 1 To 7
                    MyTable.Columns.GetItem(icnt).Width = varTabCols(icnt - 1)
                Next

                ' The whole header row is set to right alignment. The next block resets only the
                ' first cell to left alignment, so the label column stays left-aligned.
                MyTable.Rows.GetItem(1).Select()
                StandardFormatTableColumn(MyTable, 15, 15, 15, 15)

                .Selection.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Right

                MySel = .Selection
                MySel.Start = MyTable.Cells.GetItem(1, 1).Start - 1
                MySel.Length = 0
                MySel.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Left

                ' One row is added per account plus one for the totals, giving Count + 2 rows in
                ' all. For example, 3 accounts give 5 rows: row 1 is the header, rows 2 to 4 are
                ' accounts, and row 5 (Rows.Count) is the total.
                MyTable.Rows.Add(TXTextControl.TableAddPosition.After, dvKonten.Count + 1)
                MySel = Nothing

                'Ersten Eintrag füllen
                txFillTableLine(MyTable, 1, "Konto", "Einnahmen", "UST", "Netto", "Ausgaben", "VST", "Netto")

                ' With no accounts the table has only the header and an empty second row. That row
                ' is never filled but still gets the bold formatting and the top border below.
                If dvKonten.Count > 0 Then
                    For icnt = 0 To dvKonten.Count - 1
                        ' The four sums are held in a fixed order: income, output tax, expenses,
                        ' input tax. The index arithmetic below depends on this order, e.g.
                        ' aSum(0) - aSum(1) is the net income.
                        aSum = {e.ColumnSumFromAccount(clsDataKasse.TypeValueCol.Einnahme, dvKonten(icnt)("Konto")), _
                                e.ColumnSumFromAccount(clsDataKasse.TypeValueCol.UST, dvKonten(icnt)("Konto")), _
                                e.ColumnSumFromAccount(clsDataKasse.TypeValueCol.Ausgabe, dvKonten(icnt)("Konto")), _
                                e.ColumnSumFromAccount(clsDataKasse.TypeValueCol.VST, dvKonten(icnt)("Konto"))}

                        ' With ShowZero every amount is written through Format "N", which uses
                        ' culture grouping and two decimals. Otherwise the same amounts go through
                        ' DoubleToZeroEmptyString. For example, income 119.00 and output tax 19.00
                        ' give a net of 100.00.
                        If ShowZero Then
                            ' The label is knr, a space, kname and mwst joined together, with Trim
                            ' removing outer blanks. For example, an empty knr does not leave a
                            ' leading space.
                            txFillTableLine(MyTable, icnt + 2, Trim(dvKonten(icnt)("knr").ToString & " " & _
                                                             dvKonten(icnt)("kname") & _
                                                             dvKonten(icnt)("mwst").ToString), _
                                            Format(aSum(0), "N"), Format(aSum(1), "N"), Format(aSum(0) - aSum(1), "N"), _
                                            Format(aSum(2), "N"), Format(aSum(3), "N"), Format(aSum(2) - aSum(3), "N"))
                        Else
                            txFillTableLine(MyTable, icnt + 2, Trim(dvKonten(icnt)("knr").ToString & " " & _
                                                             dvKonten(icnt)("kname") & _
                                                             dvKonten(icnt)("mwst").ToString), _
                                            DoubleToZeroEmptyString(aSum(0), "N"), _
                                            DoubleToZeroEmptyString(aSum(1), "N"), _
                                            DoubleToZeroEmptyString(aSum(0) - aSum(1), "N"), _
                                            DoubleToZeroEmptyString(aSum(2), "N"), _
                                            DoubleToZeroEmptyString(aSum(3), "N"), _
                                            DoubleToZeroEmptyString(aSum(2) - aSum(3), "N"))
                        End If

                        'Gesamtsummens
                        sSum(0) = sSum(0) + aSum(0)
                        ' Only the gross and tax columns are summed. The net totals in the last
                        ' row are computed from these sums, which gives the same result as adding
                        ' up the row nets.
                        sSum(1) = sSum(1) + aSum(1)
                        sSum(2) = sSum(2) + aSum(2)
                        sSum(3) = sSum(3) + aSum(3)

                    Next icnt

                    ' The total row is always the last one, so Rows.Count addresses it without
                    ' tracking an index.
                    If ShowZero Then
                        txFillTableLine(MyTable, MyTable.Rows.Count, "Gesamt:", _
                            Format(sSum(0), "N"), Format(sSum(1), "N"), Format(sSum(0) - sSum(1), "N"), _
                            Format(sSum(2), "N"), Format(sSum(3), "N"), Format(sSum(2) - sSum(3), "N"))
                    Else
                        txFillTableLine(MyTable, MyTable.Rows.Count, "Gesamt:", _
                            DoubleToZeroEmptyString(sSum(0), "N"), _
                            DoubleToZeroEmptyString(sSum(1), "N"), _
                            DoubleToZeroEmptyString(sSum(0) - sSum(1), "N"), _
                            DoubleToZeroEmptyString(sSum(2), "N"), _
                            DoubleToZeroEmptyString(sSum(3), "N"), _
                            DoubleToZeroEmptyString(sSum(2) - sSum(3), "N"))
                    End If
                End If

                ' The header gets a bottom rule and the total row a top rule, and both are set
                ' bold. This relies on row 1 and the last row being different rows, which the
                ' Count + 1 extra rows ensure.
                MyTable.Rows.GetItem(1).CellFormat.BottomBorderWidth = 2
                MyTable.Rows.GetItem(1).Select()
                .Selection.Bold = True

                MyTable.Rows.GetItem(MyTable.Rows.Count).CellFormat.TopBorderWidth = 2
                MyTable.Rows.GetItem(MyTable.Rows.Count).Select()
                .Selection.Bold = True

                ' The selection is collapsed and moved to the document start so the remaining
                ' standard placeholders are filled with the caret at the top.
                .Selection.Length = 0
                .Selection.Start = 0
                fillStandardPLH(T)
            End With
        Catch ex As Exception
            ' Any failure is shown as a message box, which can leave a partly built table in the
            ' control.
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Kasse - Monatsumsätze nach Konten
    ''' </summary>
    ''' <param name="T"></param>
    ''' <param name="e"></param>
    ''' <param name="RefDay"></param>
    ''' <remarks></remarks>
    Public Sub CashTurnoverByAccount(ByVal T As TXTextControl.TextControl, ByVal e As clsDataKasse, ByVal RefDay As Date, Optional ByVal ShowZero As Boolean = False)
        ' Works the same way as the period overload, but limits the account list and every sum to
        ' RefDay. The caption shows that day as the weekday name followed by dd.MM.yyyy.
        Try
            Dim MyTable As TXTextControl.Table = Nothing
            Dim MySel As TXTextControl.Selection
            Dim varTabCols() As Integer
            Dim sSum() As Double = {0.0, 0.0, 0.0, 0.0}
            Dim aSum() As Double

            Dim dvKonten As DataView
            Dim icnt As Integer

            PlatzhalterFill(T, "Bezeichnung", "Monatsumsätze", False, True)
            PlatzhalterFill(T, "Zeitraum", Format(RefDay, "dddd, dd.MM.yyyy"), False, True)
            PlatzhalterDelete(T, "rwsCount", False) ' for preview!

            With T
                MySel = .Selection
                ' The table with id 99 is either removed and replaced where it stood or, if none
                ' exists, appended at the end of the text, exactly as in the period overload.
                If IsNothing(.Tables.GetItem(99)) Then
                    MySel.Start = .Text.Length 'ans Ende setzen
                Else
                    MyTable = .Tables.GetItem(99)
                    MySel.Start = MyTable.Cells.GetItem(1, 1).Start - 1
                    .Tables.Remove()
                End If
                MySel = Nothing

                'Einstellungen setzen
                setSelectionStandardFont(T)
                formatA4(T, True)

                ' The account view depends on RefDay, so the row count, and with it the table
                ' size, can change from day to day.
                dvKonten = e.AccountToDistinctView(RefDay)

                'Tabelle einfügen
                'Tabellenraster einstellen
                .Tables.Add(1, 7, 99)
                MyTable = .Tables.GetItem(99)
                ReDim varTabCols(6)

                varTabCols(0) = 2750
                varTabCols(1) = 2000
                varTabCols(2) = 1500
                varTabCols(3) = 2000
                varTabCols(4) = 2000
                varTabCols(5) = 1500
                varTabCols(6) = 2000
                For icnt = 1 To 7
                    MyTable.Columns.GetItem(icnt).Width = varTabCols(icnt - 1)
                Next

                ' The header row is right-aligned, and then the first cell, located at the
                ' one-based cell start minus 1, is set back to left alignment.
                MyTable.Rows.GetItem(1).Select()
                StandardFormatTableColumn(MyTable, 15, 15, 15, 15)

                .Selection.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Right

                MySel = .Selection
                MySel.Start = MyTable.Cells.GetItem(1, 1).Start - 1
                MySel.Length = 0
                MySel.ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Left

                ' The table gets Count + 2 rows: a header, one row per account for the day, and a
                ' final total row.
                MyTable.Rows.Add(TXTextControl.TableAddPosition.After, dvKonten.Count + 1)
                MySel = Nothing

                'Ersten Eintrag füllen
                txFillTableLine(MyTable, 1, "Konto", "Einnahmen", "UST", "Netto", "Ausgaben", "VST", "Netto")

                If dvKonten.Count > 0 Then
                    For icnt = 0 To dvKonten.Count - 1
                        ' RefDay is passed to every sum, so each row and the totals cover the same
                        ' single day as the account list.
                        aSum = {e.ColumnSumFromAccount(clsDataKasse.TypeValueCol.Einnahme, dvKonten(icnt)("Konto"), RefDay), _
                                e.ColumnSumFromAccount(clsDataKasse.TypeValueCol.UST, dvKonten(icnt)("Konto"), RefDay), _
                                e.ColumnSumFromAccount(clsDataKasse.TypeValueCol.Ausgabe, dvKonten(icnt)("Konto"), RefDay), _
                                e.ColumnSumFromAccount(clsDataKasse.TypeValueCol.VST, dvKonten(icnt)("Konto"), RefDay)}

                        If ShowZero Then
                            txFillTableLine(MyTable, icnt + 2, Trim(dvKonten(icnt)("knr").ToString & " " & _
                                                             dvKonten(icnt)("kname") & _
                                                             dvKonten(icnt)("mwst").ToString), _
                                            Format(aSum(0), "N"), Format(aSum(1), "N"), Format(aSum(0) - aSum(1), "N"), _
                                            Format(aSum(2), "N"), Format(aSum(3), "N"), Format(aSum(2) - aSum(3), "N"))
                        Else
                            txFillTableLine(MyTable, icnt + 2, Trim(dvKonten(icnt)("knr").ToString & " " & _
                                                             dvKonten(icnt)("kname") & _
                                                             dvKonten(icnt)("mwst").ToString), _
                                            DoubleToZeroEmptyString(aSum(0), "N"), _
                                            DoubleToZeroEmptyString(aSum(1), "N"), _
                                            DoubleToZeroEmptyString(aSum(0) - aSum(1), "N"), _
                                            DoubleToZeroEmptyString(aSum(2), "N"), _
                                            DoubleToZeroEmptyString(aSum(3), "N"), _
                                            DoubleToZeroEmptyString(aSum(2) - aSum(3), "N"))
                        End If

                        'Gesamtsummens
                        sSum(0) = sSum(0) + aSum(0)
                        sSum(1) = sSum(1) + aSum(1)
                        sSum(2) = sSum(2) + aSum(2)
                        sSum(3) = sSum(3) + aSum(3)

                    Next icnt

                    ' The last row, found through Rows.Count, takes the day totals. The net
                    ' columns are the gross totals minus the tax totals.
                    If ShowZero Then
                        txFillTableLine(MyTable, MyTable.Rows.Count, "Gesamt:", _
                            Format(sSum(0), "N"), Format(sSum(1), "N"), Format(sSum(0) - sSum(1), "N"), _
                            Format(sSum(2), "N"), Format(sSum(3), "N"), Format(sSum(2) - sSum(3), "N"))
                    Else
                        txFillTableLine(MyTable, MyTable.Rows.Count, "Gesamt:", _
                            DoubleToZeroEmptyString(sSum(0), "N"), _
                            DoubleToZeroEmptyString(sSum(1), "N"), _
                            DoubleToZeroEmptyString(sSum(0) - sSum(1), "N"), _
                            DoubleToZeroEmptyString(sSum(2), "N"), _
                            DoubleToZeroEmptyString(sSum(3), "N"), _
                            DoubleToZeroEmptyString(sSum(2) - sSum(3), "N"))
                    End If
                End If

                ' The header and total rows are marked off by 2-width borders and bold text.
                MyTable.Rows.GetItem(1).CellFormat.BottomBorderWidth = 2
                MyTable.Rows.GetItem(1).Select()
                .Selection.Bold = True

                MyTable.Rows.GetItem(MyTable.Rows.Count).CellFormat.TopBorderWidth = 2
                MyTable.Rows.GetItem(MyTable.Rows.Count).Select()
                .Selection.Bold = True

                .Selection.Length = 0
                .Selection.Start = 0
                fillStandardPLH(T)
            End With
        Catch ex As Exception
            ' Errors are shown only, not rethrown, so the caller cannot tell that the report is
            ' incomplete.
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Public Sub WriteCheque(ByVal TemplateValue As String, _
                           ByVal Address As String, _
                           ByVal ChequeAmount As Double, _
                           ByVal Betreff As String, _
                           ByVal SeparatorText As String)
        ' Opens a blank-type print window and turns TemplateValue into a cheque by filling the
        ' recipient, purpose, amount and amount-in-words placeholders.
        Try
            Dim frmDruck As Druck
            Dim NumberToString As priveVio.SDSNumberToWords

            ' Must run before the form is created because the new form is attached to mdiText as
            ' its MDI parent.
            initializeMdiText()

            frmDruck = New Druck
            With frmDruck
                .Tag = "Druck"
                .tpDruck = typDruckBeleg.Blanko
                .MdiParent = mdiText
                ' The form is shown before readPageFormat and before the template is loaded into
                ' its TextControl1.
                .Show()
            End With
            With frmDruck
                .readPageFormat()
                NumberToString = New priveVio.SDSNumberToWords
                loadTXT(frmDruck.TextControl1, TemplateValue)
                PlatzhalterFill(.TextControl1, "svrecepient", Address, False, False)
                PlatzhalterFill(.TextControl1, "svuse", Betreff, False, False)
                ' "##,##0.00" gives grouping and exactly two decimals with culture separators. For
                ' example, 1234.5 becomes 1,234.50 under an English culture.
                PlatzhalterFill(.TextControl1, "svamount", Format(ChequeAmount, "##,##0.00"), False, True)
                ' The same amount is also written out through SDSNumberToWords.DoubleToString,
                ' with SeparatorText passed through unchanged.
                PlatzhalterFill(.TextControl1, "svamounttext", NumberToString.DoubleToString(ChequeAmount, SeparatorText), False, False)
                ' Standard placeholders are filled after the cheque-specific ones.
                fillStandardPLH(.TextControl1)
                ' The caret is collapsed at the document start before the ribbon tab and zoom are
                ' applied.
                .TextControl1.Selection.Start = 0
                .TextControl1.Selection.Length = 0

                .activateRibbonTab()
                .setUserZoomfactor()
            End With

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub WriteBankTransfer(ByVal TemplateValue As String, _
                                 ByVal ChequeAmount As Double, _
                                 ByVal Betreff() As String)
        ' Same window setup as WriteCheque, but it fills four purpose lines and the amount, with
        ' no recipient or amount in words.
        Try
            Dim frmDruck As Druck

            initializeMdiText()

            frmDruck = New Druck
            With frmDruck
                .Tag = "Druck"
                .tpDruck = typDruckBeleg.Blanko
                .MdiParent = mdiText
                .Show()
            End With
            With frmDruck
                .readPageFormat()
                loadTXT(frmDruck.TextControl1, TemplateValue)

                ' Betreff must have at least four elements. A shorter array raises an index error
                ' after the window is already open, and the catch block below shows it.
                PlatzhalterFill(.TextControl1, "svuse", Betreff(0), False, False)
                PlatzhalterFill(.TextControl1, "svuse2", Betreff(1), False, False)
                PlatzhalterFill(.TextControl1, "svuse3", Betreff(2), False, False)
                PlatzhalterFill(.TextControl1, "svuse4", Betreff(3), False, False)

                ' The amount uses the same "##,##0.00" format as the cheque, e.g. 50 becomes
                ' 50.00.
                PlatzhalterFill(.TextControl1, "svamount", Format(ChequeAmount, "##,##0.00"), False, True)

                fillStandardPLH(.TextControl1)

                .activateRibbonTab()
                .setUserZoomfactor()
            End With

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#Region "Briefe"

    Public Function getLetterNew(ByVal Address As String, _
                                 ByVal Anrede As String, _
                                 ByVal Betreff As String, _
                                 ByVal Caption As String) As Druck
        ' Opens a letter window using the configured letter template and clears the contact fields
        ' rather than filling them.
        Try
            Dim shwDruck As Druck
            Dim tplPrintingTemplates As PrintingTemplates
            Dim iRet As Long
            Dim fldManager As sdsFormularBaustein.clsFieldManager
            Dim textField As TXTextControl.TextField


            initializeMdiText()
            shwDruck = New Druck
            tplPrintingTemplates = New PrintingTemplates

            With shwDruck
                .Tag = "Druck"
                ' The caption becomes the document name of the new window before it is shown.
                .DocProperties.DocumentName = Caption
                .tpDruck = typDruckBeleg.Brief
                .MdiParent = mdiText
                .Show()
            End With

            With tplPrintingTemplates
                ' The template ID for letters comes from the global default printing-template
                ' settings. If that template does not load, the built-in default letter template
                ' is tried.
                .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Brief))
                If Not .isTemplateLoaded Then
                    iRet = 1
                    .getDefaultTemplate(typDruckBeleg.Brief)
                End If
                ' If neither template loads, nothing is loaded, and the placeholder calls below
                ' run against the window's empty control.
                If .isTemplateLoaded Then
                    loadTXT(shwDruck.TextControl1, .Vorlage)
                End If
            End With

            With shwDruck
                .readPageFormat()
                PlatzhalterFill(.TextControl1, "Anschrift", Address, False, False)
                PlatzhalterFill(.TextControl1, "Anrede", Anrede, False, False)
                PlatzhalterFill(.TextControl1, "Betreff", Betreff, False, False)
                fillStandardPLH(.TextControl1)

                'Set Contact Fields
                textField = TxT.PlatzhalterGetField(.TextControl1, "Anrede")
                fldManager = New sdsFormularBaustein.clsFieldManager
                fldManager.clearContactFileds(.TextControl1)
                If Not IsNothing(textField) Then
                    ' The caret goes to field Start plus text length plus 1. For example, a field
                    ' at Start 10 holding 5 characters puts the caret at 16, past the salutation
                    ' text.
                    .TextControl1.Selection.Start = textField.Start + textField.Text.Length + 1
                End If

                .activateRibbonTab()
                .setUserZoomfactor()
            End With
            ' The open window is returned so the caller can keep editing it. On error the window
            ' stays open, but the function returns Nothing.
            getLetterNew = shwDruck
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Brief laden")
            getLetterNew = Nothing
        End Try
    End Function

    Public Function getLetterNew(ByVal cKunde As sdsAdressen.AdressCombination, _
                                 ByVal Address As String, _
                                 ByVal Anrede As String, _
                                 ByVal Betreff As String, _
                                 ByVal Caption As String) As Druck
        ' Works like the address-only overload, but fills the contact fields from cKunde instead
        ' of clearing them.
        Try
            Dim shwDruck As Druck
            Dim tplPrintingTemplates As PrintingTemplates
            Dim iRet As Long
            Dim fldManager As sdsFormularBaustein.clsFieldManager
            Dim textField As TXTextControl.TextField


            initializeMdiText()
            shwDruck = New Druck
            tplPrintingTemplates = New PrintingTemplates

            With shwDruck
                .Tag = "Druck"
                .DocProperties.DocumentName = Caption
                .tpDruck = typDruckBeleg.Brief
                .MdiParent = mdiText
                .Show()
            End With

            ' The template is chosen by the same order: the configured letter template first, then
            ' the default letter template.
            With tplPrintingTemplates
                .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Brief))
                If Not .isTemplateLoaded Then
                    iRet = 1
                    .getDefaultTemplate(typDruckBeleg.Brief)
                End If
                If .isTemplateLoaded Then
                    loadTXT(shwDruck.TextControl1, .Vorlage)
                End If
            End With

            With shwDruck
                .readPageFormat()
                PlatzhalterFill(.TextControl1, "Anschrift", Address, False, False)
                PlatzhalterFill(.TextControl1, "Anrede", Anrede, False, False)
                PlatzhalterFill(.TextControl1, "Betreff", Betreff, False, False)
                fillStandardPLH(.TextControl1)

                'Set Contact Fields
                fldManager = New sdsFormularBaustein.clsFieldManager
                ' Contact fields are filled before the Anrede lookup, so the caret position is
                ' calculated on the finished text.
                fldManager.fillContactFileds(.TextControl1, cKunde)
                textField = TxT.PlatzhalterGetField(.TextControl1, "Anrede")
                If Not IsNothing(textField) Then
                    ' This is the same caret rule: the field start plus its length plus 1.
                    .TextControl1.Selection.Start = textField.Start + textField.Text.Length + 1
                End If

                .activateRibbonTab()
                .setUserZoomfactor()
            End With
            ' The caller gets the shown form or, after a caught error, Nothing.
            getLetterNew = shwDruck
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Brief laden")
            getLetterNew = Nothing
        End Try
    End Function

    Public Function getLetterNew(ByVal TemplateValue As String, _
                                 ByVal Address As String, _
                                 ByVal Anrede As String, _
                                 ByVal Betreff As String, _
                                 ByVal Caption As String) As Druck
        ' Lets the caller supply the template text directly and falls back to the configured or
        ' default letter template only when none is given.
        Try
            Dim shwDruck As Druck
            Dim tplPrintingTemplates As PrintingTemplates
            Dim iRet As Long
            Dim fldManager As sdsFormularBaustein.clsFieldManager
            Dim textField As TXTextControl.TextField


            initializeMdiText()
            shwDruck = New Druck

            With shwDruck
                .Tag = "Druck"
                .DocProperties.DocumentName = Caption
                .tpDruck = typDruckBeleg.Brief
                .MdiParent = mdiText
                .Show()
            End With

            ' A TemplateValue that is only blanks counts as empty after Trim and triggers the
            ' fallback.
            If Not Trim(TemplateValue) = String.Empty Then
                loadTXT(shwDruck.TextControl1, TemplateValue)

            Else
                tplPrintingTemplates = New PrintingTemplates
                With tplPrintingTemplates
                    ' The fallback uses the same lookup order as the other overloads: the
                    ' configured letter template ID, then the default letter template.
                    .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Brief))
                    If Not .isTemplateLoaded Then
                        iRet = 1
                        .getDefaultTemplate(typDruckBeleg.Brief)
                    End If
                    If .isTemplateLoaded Then
                        Call loadTXT(shwDruck.TextControl1, .Vorlage)
                    End If
                End With
            End If


            With shwDruck
                .readPageFormat()
                PlatzhalterFill(.TextControl1, "Anschrift", Address, False, False)
                PlatzhalterFill(.TextControl1, "Anrede", Anrede, False, False)
                PlatzhalterFill(.TextControl1, "Betreff", Betreff, False, False)
                fillStandardPLH(.TextControl1)

                'Set Contact Fields
                fldManager = New sdsFormularBaustein.clsFieldManager
                ' Contact fields are cleared here, so any contact placeholders in a supplied
                ' template are not filled from an address.
                fldManager.clearContactFileds(.TextControl1)
                textField = TxT.PlatzhalterGetField(.TextControl1, "Anrede")
                If Not IsNothing(textField) Then
                    ' The caret is placed after the Anrede field, as in the other overloads, only
                    ' when that field exists in the loaded template.
                    .TextControl1.Selection.Start = textField.Start + textField.Text.Length + 1
                End If
                .activateRibbonTab()
                .setUserZoomfactor()
            End With
            ' The window stays open as an MDI child whether the function returns it or returns
            ' Nothing.
            getLetterNew = shwDruck
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Brief laden")
            getLetterNew = Nothing
        End Try
    End Function

#End Region
End Module
