''' <summary>
''' A settings dialog for the cash-book. On load it writes formatted help text into two text
''' controls and copies three configuration values into its controls. OK writes the controls back
''' into CFG.Globale and CFG.User, sets DialogResult to OK and closes, while Close discards any
''' edits. Every handler reports exceptions through sdsMessage instead of letting them escape.
''' </summary>
Public Class dlgConfKasse

    Private Sub dlgConfKasse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With TextControl1

                ' The text is cleared first so that the inserted help text below is the only
                ' content.
                .Text = ""
                .BorderStyle = TXTextControl.BorderStyle.SingleLine


            End With
            With TextControl2
                .Text = ""
                .BorderStyle = TXTextControl.BorderStyle.SingleLine
            End With



            ' Each assignment to Selection.Text inserts at the caret, and the Bold state set just
            ' before applies to that run, so only the phrases between the toggles appear bold.
            With TextControl1.Selection
                .Text = "Die automatische Bestandsüberwachung hilft Ihnen dabei, Buchungsfehler zu vermeiden. " & _
                "Vor dem Speichern einer Buchung wird geprüft, ob ein negativer Tagessaldo entstehen würde." & vbNewLine & _
                "Sogar "
                .Bold = True
                .Text = "nachträgliche Änderungen"
                .Bold = False
                .Text = " werden überwacht! Dabei wird jeder zeitich nachfolgende " & _
                "Tagessaldo überprüft."

            End With
            With TextControl2.Selection
                .Text = "Bei mehrzeiliger Eingabe sind Zeilenschaltungen möglich." & vbNewLine & _
                "Speichern im Eingabefeld für den Buchungstext: "
                .Bold = True
                .Text = "ALT + ENTER"
                .Bold = False
                .Text = "!" & vbNewLine & _
                "Bei einzeiliger Eingabe genügt zum Speichern die "
                .Bold = True
                .Text = "ENTER- "
                .Bold = False
                .Text = " Taste."
            End With

            ' The enum is stored as a number here and converted back with CType on OK, so the
            ' control's values must match the typBestandsprüfung member values.
            Bestandscheck.Value = CInt(CFG.Globale.KasseBestandschecking)
            checkMWST.Checked = CFG.Globale.KasseUseTax
            CheckMultiLine.Checked = CFG.User.KasseSaveByEnterKey


        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            ' Nothing is written to CFG here, so the stored settings stay as they were.
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try

            CFG.Globale.KasseBestandschecking = CType(Bestandscheck.Value, typBestandsprüfung)
            CFG.Globale.KasseUseTax = checkMWST.Checked
            CFG.User.KasseSaveByEnterKey = CheckMultiLine.Checked

            ' If any assignment above throws, this line and Close are skipped, so the dialog stays
            ' open after the message.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
