' Keeps the cash book for one selected month and works out balances and turnovers from it. The
' active month and year (Monat, Jahr) pick which Kasse rows are held in DataSet1, and every
' in-memory sum, distinct-tax table and account view reads that loaded table. Balances over all
' bookings come from SQL queries instead, and the opening balance cAnfangsbestand is added to each
' of them. The constructor must load StmEinstellungen first, because both the opening balance and
' the month lock ('fixKasse', stored as "month/year/") are read from that table. checkBestand
' tests balances through a separate clsDataOperator, and the KasseUser table tracks which users
' are logged in.
Option Explicit On
Imports ElroVio.SQLEngine

Public Class clsDataKasse
    Inherits clsDataOperator

    ''' <summary>
    ''' Each member name is turned into a column name with ToString and put into filter and Compute
    ''' expressions, so renaming a member changes which column those expressions read.
    ''' </summary>
    Public Enum TypeValueCol
        Einnahme = 0
        Ausgabe = 1
        UST = 2
        VST = 3
        MWST = 4
    End Enum

    ''' <summary>
    ''' Jahr and Monat hold the active period; they start at today's month and are changed only by
    ''' setZeitraum, which also reloads the month's rows.
    ''' </summary>
    Private Jahr As Integer
    Private Monat As Integer

    ''' <summary>
    ''' Points to DataSet1's "Kasse" table and is reset on each loadDataKasse; getTagesUmsatz and
    ''' getMonatsUmsatz read it, while the other sums go through TableKasse, which returns the same
    ''' table.
    ''' </summary>
    Public tblK As DataTable

    Public spalteID As String = "Beleg"

    ''' <summary>
    ''' Opening cash balance: read from settings in the constructor, changed through Anfangsbestand,
    ''' and added to every balance derived from database sums.
    ''' </summary>
    Private cAnfangsbestand As Double

    Private blDSNeu As Boolean


    ''' <summary>
    ''' The order matters: settings and ledger accounts are loaded before the month's bookings, and
    ''' the opening balance is read from the settings table just loaded. An error is only shown, so
    ''' the object can be left partly initialised.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            Monat = Month(Now)
            Jahr = Year(Now)

            loadDS("StmEinstellungen")
            loadDS("StmKasseSK")
            ' Adds the display columns to the ledger account table before viewSachkonten sorts by
            ' a user-chosen column.
            clsFakturaBaseData.SachKontenData.addDisplayColumns(DataSet1.Tables("StmKasseSK"))
            loadDataKasse()

            Dim dvAN As New DataView(DataSet1.Tables("StmEinstellungen"))
            With dvAN
                .RowFilter = "Bezeichnung='KassenAnfangsBestand'"
                ' If no 'KassenAnfangsBestand' row exists, the opening balance stays 0.
                If .Count > 0 Then cAnfangsbestand = .Item(0)("Wert")
            End With

        Catch ex As Exception
            drabetroMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the existing Kasse table before the query, so rows of the previously active period
    ''' are not kept. With Monat = 3 the filter reads "where month(Datum)=3 and year(Datum)="
    ''' followed by Jahr.
    ''' </summary>
    Public Sub loadDataKasse(Optional ByVal reload As Boolean = False)
        Try
            If Not DataSet1.Tables("Kasse") Is Nothing Then DataSet1.Tables("Kasse").Clear()
            loadDS("Kasse", "select * from Kasse where month(Datum)=" & Monat.ToString & " and year(Datum)=" & Jahr.ToString)
            tblK = DataSet1.Tables("Kasse")
        Catch ex As Exception
            drabetroMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing if no table named "Kasse" has been loaded yet; callers pass the result
    ''' straight into DataView or Compute.
    ''' </summary>
    Public ReadOnly Property TableKasse() As DataTable
        Get
            Try
                Return DataSet1.Tables("Kasse")
            Catch ex As Exception
                drabetroMessage(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Funktion zur Ermittlung des Kassen- und Monatsunmsatzes
    ''' </summary>
    ''' <returns>
    ''' 0 - Kassenbestand
    ''' 1 - Monatsbestand
    ''' </returns>
    ''' <remarks></remarks>
    Public Function getKasseBestand() As String()
        Try
            ' Sums over every row of Kasse, not just the loaded month. Index 0 is only the opening
            ' balance. With an opening balance of 500, income 1200 and spending 900, the result is
            ' {"500.00", "800.00"}, with separators depending on the culture.
            Dim dblOP As Double = getExecuteDouble("select (sum(Einnahme) - sum(Ausgabe)) as Betrag from Kasse")

            Return {Format(cAnfangsbestand, "N"), Format(dblOP + cAnfangsbestand, "N")}
        Catch ex As Exception
            drabetroMessage(ex.Message, , "Kassenbestand")
            Return {"-Fehler-", "-Fehler-"}
        End Try
    End Function

    ''' <summary>
    ''' Evaluates SQLStrings.KassenBestand at the first of the active month and at the first of the
    ''' next month, adding the opening balance to each. DateAdd carries month 12 into January of the
    ''' following year.
    ''' </summary>
    Public Function getMonatsBestand() As String()
        Try
            Dim BaseDay As Date = New Date(Jahr, Monat, 1)
            Dim dblOP As Double = getExecuteDouble(SQLStrings.KassenBestand(BaseDay))
            Dim TargetDay As Date = DateAdd(DateInterval.Month, 1, BaseDay)
            Dim dblOP2 As Double = getExecuteDouble(SQLStrings.KassenBestand(TargetDay))

            Return {Format(dblOP + cAnfangsbestand, "N"), Format(dblOP2 + cAnfangsbestand, "N")}
        Catch ex As Exception
            drabetroMessage(ex.Message, , "Monatsbestand")
            Return {"-Fehler-", "-Fehler-"}
        End Try
    End Function

    ''' <summary>
    ''' Works like getMonatsBestand but one day apart: the query runs for Datum and for Datum plus
    ''' one day.
    ''' </summary>
    Public Function getTagesBestand(ByVal Datum As Date) As String()
        Try
            Dim dblOP As Double = getExecuteDouble(SQLStrings.KassenBestand(Datum))
            Dim TargetDay As Date = DateAdd(DateInterval.Day, 1, Datum)
            Dim dblOP2 As Double = getExecuteDouble(SQLStrings.KassenBestand(TargetDay))

            Return {Format(dblOP + cAnfangsbestand, "N"), Format(dblOP2 + cAnfangsbestand, "N")}
        Catch ex As Exception
            drabetroMessage(ex.Message, , "Tagesbestand")
            Return {"-Fehler-", "-Fehler-"}
        End Try
    End Function

    ''' <summary>
    ''' Datum is put between # marks in a DataTable filter, so it must be text the DataColumn
    ''' expression parser reads as a date. Compute returns DBNull when no row matches, and the
    ''' IsNumeric checks then leave the sums at 0. The result holds income, spending and net.
    ''' </summary>
    Public Function getTagesUmsatz(ByVal Datum As String) As String()
        Try
            Dim dblE, dblA, dEB As Double
            Dim objT As Object = tblK.Compute("sum(Einnahme)", "Datum=#" & Datum & "#")
            If IsNumeric(objT) Then dblE = objT
            objT = tblK.Compute("sum(Ausgabe)", "Datum=#" & Datum & "#")
            If IsNumeric(objT) Then dblA = objT
            dEB = dblE - dblA

            Return {Format(dblE, "N"), Format(dblA, "N"), Format(dblE - dblA, "N")}
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return {"", ""}
        End Try
    End Function

    ''' <summary>
    ''' Uses the same pattern as getTagesUmsatz with an empty filter, so it totals every row of the
    ''' loaded month.
    ''' </summary>
    Public Function getMonatsUmsatz() As String()
        Try
            Dim dblE, dblA As Double
            Dim objT As Object = tblK.Compute("sum(Einnahme)", "")
            If IsNumeric(objT) Then dblE = objT
            objT = tblK.Compute("sum(Ausgabe)", "")
            If IsNumeric(objT) Then dblA = objT

            Return {Format(dblE, "N"), Format(dblA, "N"), Format(dblE - dblA, "N")}
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return {"", ""}
        End Try
    End Function

    ''' <summary>
    ''' Sums over the whole Kasse table and counts the opening balance as income. With an opening
    ''' balance of 500, income 1200 and spending 900, it returns {"1,700.00", "900.00", "800.00"}.
    ''' </summary>
    Public Function getKasseUmsatz() As String()
        Try
            Dim dblEin = getExecuteDouble("select sum(Einnahme) as Ein from Kasse")
            Dim dblAus = getExecuteDouble("select sum(Ausgabe) as Ein from Kasse")

            Return {Format(dblEin + cAnfangsbestand, "N"), Format(dblAus, "N"), Format(dblEin + cAnfangsbestand - dblAus, "N")}
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return {"", ""}
        End Try
    End Function

    ''' <summary>
    ''' Erzeugt eine DataTable mit einzelnen MwSt.-Werten aus der Tabelle Kasse - Basis ist eine Kassenübersicht.
    ''' </summary>
    ''' <returns>Neuerzeugte DataTable.</returns>
    ''' <remarks>Für ColumnSumFromTax ist diese Tabelle develop.</remarks>
    Public Function TaxToDistinctTable(ByVal index As TypeValueCol) As DataTable
        ' Keeps only rows whose chosen column is above zero and returns their distinct MWST
        ' values, for example filter "Ausgabe>0". These rates are what ColumnSumFromTax is then
        ' called with.
        Try
            Dim dvK As New DataView(TableKasse)
            dvK.RowFilter = index.ToString & ">0"
            Return dvK.ToTable(True, "MWST")
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Erzeugt eine DataTable mit einzelnen MwSt.-Werten aus der Tabelle Kasse - Basis ist eine Kassenübersicht und ein Tagesfilter.
    ''' </summary>
    ''' <returns>Neuerzeugte DataTable.</returns>
    ''' <remarks>Für ColumnSumFromTax ist diese Tabelle develop.</remarks>
    Public Function TaxToDistinctTable(ByVal index As TypeValueCol, ByVal ReferenceDay As Date) As DataTable
        Try
            Dim dvK As New DataView(TableKasse)
            ' Adds a day filter; convertDatumSQL has to produce a date format the DataView parser
            ' accepts between # marks.
            dvK.RowFilter = index.ToString & ">0 and Datum=#" & convertDatumSQL(ReferenceDay) & "#"
            Return dvK.ToTable(True, "MWST")
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Ermittelt die Summe eines Spaltenwertes anhand einer Mehrwertsteuer
    ''' </summary>
    Public Function ColumnSumFromTax(ByVal index As TypeValueCol, ByVal MWST As Double) As Double
        Try
            ' DoubleToFilterExpression turns the rate into text for the filter expression. For
            ' index UST and rate 19, this computes sum(UST) over rows where MWST=19. A DBNull
            ' result from an empty match becomes 0.
            Dim objT As Object = TableKasse.Compute("sum(" & index.ToString & ")", "MWST=" & sdsCalculation.CalulationFunctions.DoubleToFilterExpression(MWST))
            If IsNumeric(objT) Then Return objT
            Return 0
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Ermittelt die Summe eines Spaltenwertes anhand einer Mehrwertsteuer und des Buchungstages.
    ''' </summary>
    Public Function ColumnSumFromTax(ByVal index As TypeValueCol, ByVal MWST As Double, ByVal ReferenceDay As Date) As Double
        Try
            ' Works like the overload above, with the booking day added to the filter.
            Dim objT As Object = TableKasse.Compute("sum(" & index.ToString & ")", "Datum=#" & convertDatumSQL(ReferenceDay) & "# and MWST=" & sdsCalculation.CalulationFunctions.DoubleToFilterExpression(MWST))
            If IsNumeric(objT) Then Return objT
            Return 0
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Totals the chosen column over all loaded rows of the month; no matching value gives 0.
    ''' </summary>
    Public Function ColumnSum(ByVal index As TypeValueCol) As Double
        Try
            Dim objT As Object = TableKasse.Compute("sum(" & index.ToString & ")", "")
            If IsNumeric(objT) Then Return objT
            Return 0
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Limits the total to the loaded rows whose Datum equals ReferenceDay.
    ''' </summary>
    Public Function ColumnSum(ByVal index As TypeValueCol, ByVal ReferenceDay As Date) As Double
        Try
            Dim objT As Object = TableKasse.Compute("sum(" & index.ToString & ")", "Datum=#" & convertDatumSQL(ReferenceDay) & "#")
            If IsNumeric(objT) Then Return objT
            Return 0
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Builds one row per distinct Konto and adds three text columns that are filled from the
    ''' ledger accounts. A null Konto gets a fixed label, and an ID without a matching account
    ''' leaves knr and kname empty. Because knr is a String column, the sort is textual ("10" comes
    ''' before "9"), and rows with an empty knr come first.
    ''' </summary>
    Public Function AccountToDistinctView() As DataView
        Try
            Dim dvFilter As DataView
            Dim dvK As New DataView(TableKasse)
            Dim dtK As DataTable = dvK.ToTable(True, "Konto")

            With dtK
                .Columns.Add("knr")
                .Columns.Add("kname")
                .Columns.Add("mwst")
                If .Rows.Count > 0 Then
                    For i As Integer = 0 To dtK.Rows.Count - 1
                        If .Rows(i).IsNull("Konto") Then
                            dtK.Rows(i)("kname") = "Buchungen ohne Kontenangabe"
                        Else
                            ' CLng throws if Konto is not numeric; the exception is caught and the
                            ' function returns Nothing.
                            Dim rws() As DataRow = cdFaktura.SachKonten.AccountFromID(CLng(.Rows(i)("Konto")))
                            If rws.Length > 0 Then
                                dtK.Rows(i)("knr") = rws(0)("Konto")
                                dtK.Rows(i)("kname") = rws(0)("Bezeichnung")
                                ' Builds display text such as " (19.00% MwSt)" when the account
                                ' has a tax rate.
                                If Not rws(0).IsNull("MWST") Then dtK.Rows(i)("mwst") = " (" & Format(rws(0)("MWST"), "N") & "% MwSt)"
                            End If
                        End If
                    Next
                End If
            End With
            dvFilter = New DataView(dtK)
            dvFilter.Sort = "knr"
            Return dvFilter
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Has the same body as the overload above, with the Kasse rows first limited to ReferenceDay;
    ''' a change to one body has to be made in both.
    ''' </summary>
    Public Function AccountToDistinctView(ByVal ReferenceDay As Date) As DataView
        Try
            Dim dvFilter As DataView
            Dim dvK As New DataView(TableKasse)
            dvK.RowFilter = "Datum=#" & convertDatumSQL(ReferenceDay) & "#"
            Dim dtK As DataTable = dvK.ToTable(True, "Konto")

            With dtK
                .Columns.Add("knr")
                .Columns.Add("kname")
                .Columns.Add("mwst")
                If .Rows.Count > 0 Then
                    For i As Integer = 0 To dtK.Rows.Count - 1
                        If .Rows(i).IsNull("Konto") Then
                            dtK.Rows(i)("kname") = "Buchungen ohne Kontenangabe"
                        Else
                            Dim rws() As DataRow = cdFaktura.SachKonten.AccountFromID(CLng(.Rows(i)("Konto")))
                            If rws.Length > 0 Then
                                dtK.Rows(i)("knr") = rws(0)("Konto")
                                dtK.Rows(i)("kname") = rws(0)("Bezeichnung")
                                If Not rws(0).IsNull("MWST") Then dtK.Rows(i)("mwst") = " (" & Format(rws(0)("MWST"), "N") & "% MwSt)"
                            End If
                        End If
                    Next
                End If
            End With
            dvFilter = New DataView(dtK)
            dvFilter.Sort = "knr"
            Return dvFilter
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A numeric Account gives the filter "Konto=1000". Anything else, such as DBNull from the
    ''' unlabelled row of AccountToDistinctView, gives "Konto is null", so that row sums the
    ''' bookings without an account.
    ''' </summary>
    Public Function ColumnSumFromAccount(ByVal index As TypeValueCol, ByVal Account As Object) As Double
        Try
            Dim strF As String = String.Empty
            If IsNumeric(Account) Then
                strF = "Konto=" & Account.ToString
            Else
                strF = "Konto is null"
            End If
            Dim objT As Object = TableKasse.Compute("sum(" & index.ToString & ")", strF)

            If IsNumeric(objT) Then Return objT
            Return 0
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Works like the overload above, with the booking day added in front of the account condition.
    ''' </summary>
    Public Function ColumnSumFromAccount(ByVal index As TypeValueCol, ByVal Account As Object, ByVal ReferenceDay As Date) As Double
        Try
            Dim strF As String = String.Empty
            If IsNumeric(Account) Then
                strF = "Datum=#" & convertDatumSQL(ReferenceDay) & "# and Konto=" & Account.ToString
            Else
                strF = "Datum=#" & convertDatumSQL(ReferenceDay) & "# and Konto is null"
            End If
            Dim objT As Object = TableKasse.Compute("sum(" & index.ToString & ")", strF)

            If IsNumeric(objT) Then Return objT
            Return 0
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Prüft ob (â priori) nach einer Buchung der Kassenbestand unter Null fallen würde.
    ''' </summary>
    ''' <param name="Datum">Datum der geplanten Buchung.</param>
    ''' <param name="Ausgabe">Wert der Geplanten Auszahlung.</param>
    ''' <returns>Dialogresult.</returns>
    ''' <remarks>Beruht auf den Einstellungen fürr die Bestandprüfung.</remarks>
    Public Function checkBestand(ByVal Datum As Date, ByVal Ausgabe As Double) As DialogResult
        ' Returns OK at once when checking is switched off. Otherwise it loads the booking days
        ' from SQLStrings.KasseBuchungsTage into a separate operator, so DataSet1 is not touched.
        ' For each day it computes KassenBestand of the next day plus the opening balance minus
        ' the planned payment. With an opening balance of 100, a query result of 50 and a payment
        ' of 200, the result is -50, which triggers the warning.
        Try
            checkBestand = DialogResult.OK
            Dim cC As New clsDataOperator
            Dim strMsg As String

            If Not CFG.Globale.KasseBestandschecking = typBestandsprüfung.aus Then
                cC.loadDaten("KasseA", SQLStrings.KasseBuchungsTage(Datum))
                Dim tblKasseA As DataTable = cC.DataSet1.Tables("KasseA")
                ' Der Buchungstag selbst wird zuerst geprüft, auch wenn an ihm noch nichts gebucht ist.
                Dim rwTag As DataRow = tblKasseA.NewRow
                ' Only Datum is set; the row exists only so the loop visits the planned day.
                rwTag("Datum") = Datum
                tblKasseA.Rows.InsertAt(rwTag, 0)
                If tblKasseA.Rows.Count > 0 Then
                    For i As Integer = 0 To tblKasseA.Rows.Count - 1
                        ' Hole vom Monat vor dem letzten geblüchten Tag den letzten Bestand
                        Dim dblOILE As Double = cC.getExecuteDouble(SQLStrings.KassenBestand(DateAdd(DateInterval.Day, 1, tblKasseA.Rows(i)("Datum"))))
                        ' The planned payment is subtracted on every day checked, because it
                        ' lowers each later balance by the same amount.
                        Dim dblOI As Double = dblOILE + cAnfangsbestand - Ausgabe
                        If dblOI < 0 Then
                            strMsg = "Negativer Kassenbestand: " & Format(dblOI, "##,##0.00") & " € am " & Format(tblKasseA.Rows(i)("Datum"), "d") & "."
                            ' In enforced mode the result is No whatever the user clicks;
                            ' otherwise the user's OK or Cancel is returned.
                            If CFG.Globale.KasseBestandschecking = typBestandsprüfung.erzwingen Then
                                checkBestand = DialogResult.No
                                drabetroMessage(strMsg & " Die Buchung kann nicht vorgenommen werden.", MsgBoxStyle.Exclamation, "Bestandsprüfung")
                            Else
                                checkBestand = drabetroMessage(strMsg & " Wollen Sie die Buchung wirklich dennoch speichern?", MsgBoxStyle.OkCancel, "Bestandsprüfung")
                            End If
                            ' Stops at the first day found negative, so only that day is reported.
                            Exit For
                        End If
                    Next
                End If
                tblKasseA = Nothing
            End If
            cC = Nothing
        Catch ex As Exception
            drabetroMessage(ex.Message, , "Kassenbestand prüfen")
            ' Any exception gives Cancel, so callers treat the booking as not confirmed.
            Return DialogResult.Cancel
        End Try
    End Function

    ''' <summary>
    ''' Checks the existing booking days without a planned payment and without inserting the planned
    ''' day; the loop and return values follow the overload above.
    ''' </summary>
    Public Function checkBestand(ByVal Datum As Date) As DialogResult
        Try
            checkBestand = DialogResult.OK
            Dim cC As New clsDataOperator
            Dim strMsg As String

            If Not CFG.Globale.KasseBestandschecking = typBestandsprüfung.aus Then
                cC.loadDaten("KasseA", SQLStrings.KasseBuchungsTage(Datum))
                Dim tblKasseA As DataTable = cC.DataSet1.Tables("KasseA")
                If tblKasseA.Rows.Count > 0 Then
                    For i As Integer = 0 To tblKasseA.Rows.Count - 1
                        ' Hole vom Monat vor dem letzten geblüchten Tag den letzten Bestand
                        Dim dblOILE As Double = cC.getExecuteDouble(SQLStrings.KassenBestand(DateAdd(DateInterval.Day, 1, tblKasseA.Rows(i)("Datum"))))
                        Dim dblOI As Double = dblOILE + cAnfangsbestand
                        If dblOI < 0 Then
                            strMsg = "Negativer Kassenbestand: " & Format(dblOI, "##,##0.00") & " € am " & Format(tblKasseA.Rows(i)("Datum"), "d") & "."
                            If CFG.Globale.KasseBestandschecking = typBestandsprüfung.erzwingen Then
                                checkBestand = DialogResult.No
                                drabetroMessage(strMsg & " Die Buchung kann nicht vorgenommen werden.", MsgBoxStyle.Exclamation, "Bestandsprüfung")
                            Else
                                checkBestand = drabetroMessage(strMsg & " Wollen Sie die Buchung wirklich dennoch speichern?", MsgBoxStyle.OkCancel, "Bestandsprüfung")
                            End If
                            Exit For
                        End If
                    Next
                End If
                tblKasseA = Nothing
            End If
            cC = Nothing
        Catch ex As Exception
            drabetroMessage(ex.Message, , "Kassenbestand prüfen")
            Return DialogResult.Cancel
        End Try
    End Function

    Public Sub LogInUser()
        Try
            ' Runs the login statement from SQLStrings against the main database.
            executeCommand(SQLStrings.KasseUserLogin(), True)
        Catch ex As Exception
            drabetroMessage(ex.Message)
        End Try
    End Sub

    Public Sub LogOutUser()
        Try
            ' On MySQL the logout statement runs through executeParam with the computer name as
            ' its parameter; on other systems it runs directly.
            If CFG.Client.MainDB.DBSystem = typDatenbank.MySQL Then modFaktura.executeParam(SQLStrings.KasseUserLogOut(), My.Computer.Name) Else executeCommand(SQLStrings.KasseUserLogOut(), True)
        Catch ex As Exception
            drabetroMessage(ex.Message)
        End Try
    End Sub

    Public Function LogInUserCount() As Integer
        Try
            ' count(uname) skips rows whose uname is null, so the result counts named logins only.
            Return getExecuteLong("select count(uname) as val from KasseUser")
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return 0
        End Try
    End Function

    Public Sub LogResetAllUsers()
        Try
            ' Removes every login row, whatever user or computer it belongs to.
            executeCommand("delete from KasseUser", True)
        Catch ex As Exception
            drabetroMessage(ex.Message)
        End Try
    End Sub

#Region "Zeitraum"
    ''' <summary>
    ''' Liefert als WertCaption den aktuelle Monats- bzw. Jahresname
    ''' </summary>
    Public ReadOnly Property activeDateRangeCaption() As String
        Get
            Try
                ' Always uses day 1 of the active month; "MMMM yyyy" gives the month name in the
                ' current culture.
                Dim datT As New Date(Jahr, Monat, 1)
                Return Format(datT, "MMMM yyyy")
            Catch ex As Exception
                drabetroMessage(ex.Message, , "Zeitraum anzeigen")
                Return "-Fehler-"
            End Try
        End Get
    End Property

    Public ReadOnly Property aktMonat() As String
        Get
            Try
                Return getMonatsName(Monat)
            Catch ex As Exception
                drabetroMessage(ex.Message, , "Monat anzeigen")
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Only month and year are kept, and the day is ignored. The reload makes tblK and every
    ''' in-memory sum follow the new period.
    ''' </summary>
    Public Sub setZeitraum(ByVal Datum As Date)
        Try
            ' Variable belegen
            Monat = Datum.Month
            Jahr = Datum.Year
            loadDataKasse()
        Catch ex As Exception
            drabetroMessage(ex.Message)
        End Try
    End Sub

    Public Function IsActiveZeitraum(ByVal M As Integer, ByVal J As Integer) As Boolean
        Try
            If M = Monat And J = Jahr Then Return True
            Return False
        Catch ex As Exception
            drabetroMessage(ex.Message, , "Zeitraum vergleichen")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the period is at or before the locked month. When Jhr is 0 the active
    ''' period is used, and Mon is then ignored. With the lock "6/J/", month 5 of year J gives True,
    ''' month 7 of year J gives False, and any month of an earlier year gives True.
    ''' </summary>
    Public Function checkMonatsSperre(Optional ByVal Mon As Integer = 0, Optional ByVal Jhr As Integer = 0) As Boolean
        Try
            Dim dtZ As DataTable = DataSet1.Tables("StmEinstellungen")
            Dim blMS As Boolean = False
            Dim dvF As New DataView(dtZ)
            dvF.RowFilter = "Bezeichnung='fixKasse'"
            If dvF.Count > 0 Then
                ' A missing row, a null value and empty text each mean that no lock is set.
                If dvF(0).Row.IsNull("Wert") Then
                    blMS = False
                Else
                    If dvF(0)("Wert") = "" Then
                        blMS = False
                    Else
                        Dim strMS() As String = {"", ""}
                        Dim intM, intJ As Integer
                        If Jhr = 0 Then
                            intM = Monat
                            intJ = Jahr
                        Else
                            intM = Mon
                            intJ = Jhr
                        End If
                        ' Index 0 is taken as the month and index 1 as the year, matching the
                        ' "month/year/" text written by get_set_MonatFix.
                        strMS = getArrayFromString(dvF(0)("Wert"), "/")

                        If intJ < CInt(strMS(1)) Then
                            blMS = True
                        ElseIf intJ = CInt(strMS(1)) Then
                            If intM <= CInt(strMS(0)) Then blMS = True
                        End If
                    End If
                End If
            End If
            Return blMS
        Catch ex As Exception
            drabetroMessage(ex.Message, , "Monatssperre")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Finds the earliest Datum over the whole Kasse table; on error an empty GetDateValArgs is
    ''' returned.
    ''' </summary>
    Public Function getDatumErsteBuchung() As GetDateValArgs
        Try
            Return getExecuteDate("Select min(Datum) as Datum from Kasse")
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Dim icA As New GetDateValArgs
            Return icA
        End Try
    End Function
#End Region

#Region "Eigenschaften"
    ''' <summary>
    ''' The setter changes the field first, so the new value stays in this object even if saving
    ''' fails. The value is written to the database only if the 'KassenAnfangsBestand' row exists.
    ''' </summary>
    Public Property Anfangsbestand() As Double
        Get
            Anfangsbestand = cAnfangsbestand
        End Get
        Set(ByVal Value As Double)
            On Error GoTo DBError
            cAnfangsbestand = Value

            Dim dvAN As New DataView(DataSet1.Tables("StmEinstellungen"))
            With dvAN
                .RowFilter = "Bezeichnung='KassenAnfangsBestand'"
                If .Count > 0 Then
                    .Item(0)("Wert") = Value
                    speichern("StmEinstellungen")
                End If
            End With

            Exit Property

DBError:
            drabetroMessage(Err.Description)
        End Set
    End Property

#End Region

#Region "Ableitung DRABETRO.Data.clsData"
    ''' <summary>
    ''' Saves with "Beleg" as the key column and True for the third argument.
    ''' </summary>
    Public Overloads Sub speichern(ByVal strTbl As String)
        speichern(strTbl, "Beleg", True)
    End Sub

    ''' <summary>
    ''' Legt den Fixkennzeichen für eine Kasse fest, die gegen Änderungen in Buchungen auf Bedienerebene gesperrt sein soll..
    ''' </summary>
    ''' <returns>Datumsstring im Format Monat.Jahr.</returns>
    ''' <remarks>Ist ein Kennzeichen gesetzt, können tiefere Kompetenzebenen die Vollstädnigkeit der Bücher unterhalb dieses Datum bewahren.</remarks>
    Public Function get_set_MonatFix(Optional ByVal setFix As Boolean = False) As String
        ' With setFix True it asks for confirmation, stores "Monat/Jahr/" for the active period,
        ' saves, and returns that month as "MMMM.yyyy". If the user cancels, it falls through and
        ' returns "". With setFix False it reads the stored value back and returns "" when none is
        ' set.
        Try
            Dim dtS As DataTable = DataSet1.Tables("StmEinstellungen")
            Dim msg As String
            Dim dvF As New DataView(dtS)
            dvF.RowFilter = "Bezeichnung='fixKasse'"
            If dvF.Count > 0 Then
                If setFix Then
                    msg = "Wollen Sie die Kasse bis zum Ende des Monats " & activeDateRangeCaption & " endgültig abschließen? Änderungen an allen Buchungen bis einschließlich " & activeDateRangeCaption & " sind danach nicht mehr möglich. Der Vorgang kann nicht rückgängig gemacht werden."
                    If drabetroMessage(msg, MsgBoxStyle.OkCancel) = DialogResult.OK Then
                        dvF(0)("Wert") = Monat.ToString & "/" & Jahr.ToString & "/"
                        ' Assigning through a DataRowView opens an edit, and EndEdit commits it to
                        ' the row before speichern writes the settings.
                        dvF(0).EndEdit()
                        speichern("StmEinstellungen")
                        Dim dateT As New Date(Jahr, Monat, 1)
                        Return Format(dateT, "MMMM.yyyy")
                    End If
                Else
                    If dvF(0).Row.IsNull("Wert") Then Return ""
                    If dvF(0)("Wert") = "" Then Return ""
                    Dim strMS() As String = {"", ""}
                    strMS = getArrayFromString(dvF(0)("Wert"), "/")
                    ' The month and year strings are converted implicitly to Integer for the Date
                    ' constructor; text that is not numeric throws and the function returns "".
                    Dim dateT As New Date(strMS(1), strMS(0), 1)
                    Return Format(dateT, "MMMM.yyyy")
                End If
            End If
            Return ""
        Catch ex As Exception
            drabetroMessage(ex.Message)
            Return ""
        End Try
    End Function

    Private Overloads Sub loadDS(ByVal strTbl As String, Optional ByVal strSQL As String = "", Optional ByVal PrimaerKey As String = "")
        Try
            ' Every load in this class goes through loadDaten with False; errors are shown and
            ' swallowed, so the constructor carries on after a failed load.
            loadDaten(strTbl, strSQL, False)
        Catch ex As Exception
            drabetroMessage(ex.Message)
        End Try
    End Sub

    Public Sub refreshSachkonten()
        Try
            ' Empties the ledger account rows before reloading them from the database.
            clear_TableRows("StmKasseSK")
            loadDS("StmKasseSK")
        Catch ex As Exception
            drabetroMessage(ex.Message)
        End Try
    End Sub

    Public ReadOnly Property viewSachkonten(Optional ByVal edit As Boolean = False, Optional ByVal CurrentOnly As Boolean = False) As DataView
        Get
            Try
                Dim dvSK As New DataView(DataSet1.Tables("StmKasseSK"))

                If CurrentOnly Then
                    ' isnull(aktiv,-1) counts accounts with a null aktiv as active, so only an
                    ' explicit 0 is filtered out.
                    dvSK.RowFilter = "isnull(aktiv,-1)<>0"
                End If

                If Not edit Then
                    ' Without edit the view blocks adding, changing and deleting rows through
                    ' data-bound controls.
                    dvSK.AllowDelete = False
                    dvSK.AllowNew = False
                    dvSK.AllowEdit = False
                End If


                ' Sorts by the column name held in the user settings; a name that is not a column
                ' makes the assignment throw, and the property then returns Nothing.
                dvSK.Sort = CFG.User.showColumnSachkonto
                Return dvSK
            Catch ex As Exception
                drabetroMessage(ex.Message, , "Anzeige Sachkonten")
                Return Nothing
            End Try
        End Get
    End Property

#End Region

End Class
