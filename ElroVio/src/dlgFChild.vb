''' <summary>
''' Changes the gross or net total of a document or of one position (FChild editBrutto /
''' editNetto, editGesamtPreisPosition). The user enters the new price, the difference or the
''' percentage; the other two follow. OptPreise 0 books the difference as a surcharge or discount
''' row, 1 adjusts all prices in proportion (nPreis, nProz).
''' </summary>
Public Class dlgFChild

    ''' <summary>
    ''' Here the value only picks the window title; the price arithmetic below is the same for all
    ''' four members.
    ''' </summary>
    Public Enum typBelegÄnderung As Integer
        GesamtpreisBrutto = 0
        GesamtpreisNetto = 1
        PositionspreisBrutto = 2
        PositionspreisNetto = 3
    End Enum

    Private Typ As typBelegÄnderung
    ''' <summary>
    ''' The reference price for the difference and the percentage. Only modifyPreis sets it, so
    ''' until that call it stays 0 and every percentage comes out as 0.
    ''' </summary>
    Private PreisAlt As Double = 0
    ''' <summary>
    ''' Re-entry guard. Each ValueChanged handler exits at once while it is True, so a handler that
    ''' writes the other two editors does not trigger them in turn.
    ''' </summary>
    Private isCalculating As Boolean = False

    Public Sub New(ByVal Typ As typBelegÄnderung)
        Me.InitializeComponent()
        Try
            Me.Typ = Typ
            Select Case Typ
                Case typBelegÄnderung.GesamtpreisBrutto
                    Me.Text = "Gesamtpreis (brutto) ändern"
                Case typBelegÄnderung.GesamtpreisNetto
                    Me.Text = "Gesamtpreis (netto) ändern"
                Case typBelegÄnderung.PositionspreisBrutto
                    Me.Text = "Positionspreis (brutto) ändern"
                Case typBelegÄnderung.PositionspreisNetto
                    Me.Text = "Positionspreis (netto) ändern"
            End Select
            Me.ActiveControl = nPreis
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the current price. Accepts a number or the text of a total field ("1.234,56 €").
    ''' </summary>
    Public Sub modifyPreis(ByVal Preis As Object)
        Try
            PreisAlt = toDouble(Preis)
            ' The editors are filled while the guard is set, so the handlers do not recompute from
            ' a half-set state. The result is always new price = old price, difference 0 and
            ' percentage 0.
            isCalculating = True
            nAlt.Value = PreisAlt
            nPreis.Value = PreisAlt
            nDiff.Value = 0.0
            nProz.Value = 0.0
            isCalculating = False
        Catch ex As Exception
            isCalculating = False
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Strings are reduced to digits, comma, point and minus, so "1.234,56 €" becomes "1.234,56".
    ''' That is parsed with the current culture first and then with de-DE, giving 1234.56 under a
    ''' German culture; 0 if neither parses. Values that are not strings go through CDbl.
    ''' </summary>
    Private Function toDouble(ByVal v As Object) As Double
        If IsNothing(v) OrElse IsDBNull(v) Then Return 0
        If TypeOf v Is String Then
            Dim s As String = CStr(v)
            Dim t As New System.Text.StringBuilder
            For Each c As Char In s
                If Char.IsDigit(c) OrElse c = "," OrElse c = "." OrElse c = "-" Then t.Append(c)
            Next
            s = t.ToString
            If s = "" Then Return 0
            Dim d As Double
            If Double.TryParse(s, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, d) Then Return d
            If Double.TryParse(s, Globalization.NumberStyles.Number, Globalization.CultureInfo.GetCultureInfo("de-DE"), d) Then Return d
            Return 0
        End If
        Return CDbl(v)
    End Function

    ''' <summary>
    ''' An empty or non-numeric editor value counts as 0.
    ''' </summary>
    Private Function numValue(ByVal n As Infragistics.Win.UltraWinEditors.UltraNumericEditor) As Double
        If IsNumeric(n.Value) Then Return CDbl(n.Value)
        Return 0
    End Function

    ''' <summary>
    ''' An entered price drives the other two. For example, old 200 and new 230 give a difference of
    ''' 30 and 15 %. With an old price of 0 the percentage is forced to 0.
    ''' </summary>
    Private Sub nPreis_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nPreis.ValueChanged
        If isCalculating Then Exit Sub
        Try
            isCalculating = True
            Dim p As Double = numValue(nPreis)
            nDiff.Value = Math.Round(p - PreisAlt, 2)
            If PreisAlt <> 0 Then nProz.Value = Math.Round((p - PreisAlt) / PreisAlt * 100, 2) Else nProz.Value = 0.0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Finally
            isCalculating = False
        End Try
    End Sub

    ''' <summary>
    ''' An entered difference drives the other two. For example, old 200 and difference -50 give a
    ''' price of 150 and -25 %.
    ''' </summary>
    Private Sub nDiff_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nDiff.ValueChanged
        If isCalculating Then Exit Sub
        Try
            isCalculating = True
            Dim d As Double = numValue(nDiff)
            nPreis.Value = Math.Round(PreisAlt + d, 2)
            If PreisAlt <> 0 Then nProz.Value = Math.Round(d / PreisAlt * 100, 2) Else nProz.Value = 0.0
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Finally
            isCalculating = False
        End Try
    End Sub

    ''' <summary>
    ''' An entered percentage drives the other two. For example, old 200 and 12.5 % give 225 and a
    ''' difference of 25. With an old price of 0 the price stays 0 whatever percentage is typed.
    ''' </summary>
    Private Sub nProz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nProz.ValueChanged
        If isCalculating Then Exit Sub
        Try
            isCalculating = True
            Dim pz As Double = numValue(nProz)
            Dim p As Double = Math.Round(PreisAlt * (1 + pz / 100), 2)
            nPreis.Value = p
            nDiff.Value = Math.Round(p - PreisAlt, 2)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        Finally
            isCalculating = False
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' Anteilige Anpassung braucht einen Preis ungleich 0, sonst gibt es kein Verhältnis
            If CInt(OptPreise.Value) = 1 AndAlso PreisAlt = 0 Then
                Stg.sdsMessage("Bei einem Preis von 0 können die Preise nicht anteilig angepasst werden. Bitte tragen Sie die Differenz als Zuschlag ein.", MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgFChild_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape and Enter act like the buttons. Enter is marked handled first, so it is not
        ' processed further before the OK check runs.
        If e.KeyCode = Keys.Escape Then
            cmdCancel_Click(cmdCancel, EventArgs.Empty)
        ElseIf e.KeyCode = Keys.Enter Then
            e.Handled = True
            cmdOK_Click(cmdOK, EventArgs.Empty)
        End If
    End Sub
End Class
