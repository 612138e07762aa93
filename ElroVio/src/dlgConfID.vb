' Lets a user raise the next system-assigned number for the invoice, delivery note, order, address
' and project tables. On load, the dialog shows an explanatory text and a warning. It then reads
' the current maximum ID of each table and puts max + 1 into the matching numeric control, as both
' its value and its minimum. Each table's button passes its control's value and the table and
' column names to setStartWert. setStartWert gets the SQL from
' SQLEngine.SQLStrings.StartwertSetting, runs it and reports the outcome.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports SDSLC.LicenceControl.LicenceControl
Imports Infragistics.Win.UltraWinGrid.ExcelExport


Public Class dlgConfID

    Private Sub dlgConfID_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With txcInfo.Selection

                ' The text is inserted through the current selection of the text control, so the
                ' alignment set first applies to it.
                .ParagraphFormat.Alignment = TXTextControl.HorizontalAlignment.Justify
                ' Each Chr(13) + Chr(10) pair is a CRLF line break; two pairs in a row leave a
                ' blank line between paragraphs.
                .Text = "Achtung:" + Chr(13) + Chr(10) + Chr(13) + Chr(10) + _
                    "Sie können die Startwerte bzw. den nächsten Wert für die vom System vergebenen Belegnummern " + _
                    "der nebenstehenden Tabellen ändern." + Chr(13) + Chr(10) + Chr(13) + Chr(10) + _
                    "Diese Funktion soll Ihnen ein fortlaufendes Zahlensystem bei erstmaliger Inbetriebname des Programms ermöglichen. " + _
                    "Es ist nicht möglich, die Systemnummern vorhandener Belege und Adressen zu ändern oder einen Startwert zu vergeben, " + _
                    "der unter dem höchsten bereits existierenden Wert liegt."

            End With
            ' The maxima read below are a snapshot. If another session adds rows while the dialog
            ' is open, the minimums go stale.
            lblWarn.Text = "Bitte vergewissern Sie sich unbedingt, dass kein weiterer Benutzer angemeldet ist während Sie diesen Assistenten ausführen. " + _
                "Durch unsachgemässes Vorgehen können Sie die Tabellen beschädigen (Inkonsistenz)!"
            '
            ' Prüfung, ob Startwerte bereits unterschritten
            With New clsDataOperator

                ' Rechnungen
                Dim maxR As Long = .getExecuteLong("select max(FID) as mID from R", 0L, True)
                ' Lieferscheine
                Dim maxA As Long = .getExecuteLong("select max(FID) as mID from A", 0L, True)
                ' Aufträge
                Dim maxAB As Long = .getExecuteLong("select max(FID) as mID from AB", 0L, True)
                ' Adressen
                Dim maxKLID As Long = .getExecuteLong("select max(KLID) as mID from KL", 0L, True)
                ' Projekte
                Dim maxProjekte As Long = .getExecuteLong("select max(ID) as mID from Projekte", 0L, True)

                '
                ' DataSet wieder freigeben
                With .DataSet1


                    ' Rechnungen
                    Me.numR.Value = maxR + 1
                    ' MinValue equals the next free number, so the control cannot go below it. For
                    ' example, with max(FID) = 1041 in R, numR shows 1042 and refuses 1041.
                    Me.numR.MinValue = maxR + 1

                    ' Lieferscheine
                    Me.numA.Value = maxA + 1
                    ' Same max + 1 rule for delivery notes.
                    Me.numA.MinValue = maxA + 1

                    ' Aufträge
                    Me.numAB.Value = maxAB + 1
                    ' Same max + 1 rule for orders.
                    Me.numAB.MinValue = maxAB + 1
                    ' Projekte
                    Me.numProjekte.Value = maxProjekte + 1
                    ' Projects use column ID instead of FID.
                    Me.numProjekte.MinValue = maxProjekte + 1

                    ' Adressen
                    Me.numKLID.Value = maxKLID + 1
                    ' Addresses use KLID from table KL.
                    Me.numKLID.MinValue = maxKLID + 1

                End With
            End With

        Catch ex As Exception
            ' Any failure while loading, such as a query error, is only shown to the user, and the
            ' dialog stays open.
            Call sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' TBLName and col are passed to StartwertSetting together with value. They come only from the
    ''' fixed literals in the click handlers below.
    ''' </summary>
    Private Sub setStartWert(ByVal TBLName As String, ByVal col As String, ByVal value As Long)
        Try
            '
            ' Eigentliche Änderung
            ' 'V.2.1.8
            '
            With New clsDataOperator
                Dim sSQL As String = SQLEngine.SQLStrings.StartwertSetting(TBLName, col, value)
                ' The success message is reached only if executeCommand returns without throwing.
                ' Otherwise the catch below shows the exception text instead.
                .executeCommand(sSQL, True)
                Call sdsMessage("Die Änderung war erfolgreich.", MsgBoxStyle.Exclamation, Nothing)
            End With
        Catch ex As Exception
            Call sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdR.Click
        '
        ' Rechnungen FID
        Try
            ' CLng converts the control's value. setStartWert catches its own errors, so this
            ' handler's catch mainly covers the conversion.
            Call setStartWert("R", "FID", CLng(Me.numR.Value))
        Catch ex As Exception
            Call sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdAB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAB.Click
        '
        ' Aufträge FID
        Try
            ' Orders: table AB, column FID.
            Call setStartWert("AB", "FID", CLng(Me.numAB.Value))
        Catch ex As Exception
            Call sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdA.Click
        '
        ' Lieferscheine FID
        Try
            ' Delivery notes: table A, column FID.
            Call setStartWert("A", "FID", CLng(Me.numA.Value))
        Catch ex As Exception
            Call sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdKLID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKLID.Click
        '
        ' KLID
        Try
            ' Addresses: table KL, column KLID.
            Call setStartWert("KL", "KLID", CLng(Me.numKLID.Value))
        Catch ex As Exception
            Call sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''V.3.0.0
    Private Sub cmdProjekte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdProjekte.Click
        '
        ' Projekte ID
        Try
            ' Projects: table Projekte, column ID.
            Call setStartWert("Projekte", "ID", CLng(Me.numProjekte.Value))
        Catch ex As Exception
            Call sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Try
            ' Closing does not undo changes already executed by the buttons.
            Call Me.Close()
        Catch ex As Exception
            Call sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
