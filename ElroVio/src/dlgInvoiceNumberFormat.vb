' Edits the number format used when document numbers are printed and, optionally, shown in lists.
' On load the stored format in CFG.Globale.BelegNrFormatFaktura is copied into the controls and a
' sample number is rendered, and only then are the change handlers attached. After that, every
' change to year, zero filling or divider rebuilds a format through SelectedFormat and refreshes
' the sample. The OK button first moves from the first tab to the second, then validates. Nothing
' is written back to the configuration here; a caller reads SelectedFormat after DialogResult.OK.
Option Explicit On

Public Class dlgInvoiceNumberFormat

    Private Sub dlgInvoiceNumberFormat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            With CFG.Globale.BelegNrFormatFaktura
                UltraOptionBelegNrYear.Value = .ComponentYear
                BelegNrZero.Value = .ZeroFillingLength
                checkBelegNrZero.Checked = .UseZeroFilling
                BelegNrDevider.Value = .YearDevider
                UseR.Checked = .R
                UseA.Checked = .A
                UseAB.Checked = .AB
                UseList.Value = .UseInLists
            End With

            ' The sample is drawn from the stored object here because the handlers are not
            ' attached yet, so filling the controls above never triggered a refresh.
            readBelegNrSample(CFG.Globale.BelegNrFormatFaktura)

            ' Only these four controls refresh the sample; the UseA, UseAB, UseR and UseList
            ' settings do not affect the preview.
            AddHandler UltraOptionBelegNrYear.ValueChanged, AddressOf BelegNrFormat_ValueChanged
            AddHandler BelegNrZero.ValueChanged, AddressOf BelegNrFormat_ValueChanged
            AddHandler checkBelegNrZero.CheckedChanged, AddressOf BelegNrFormat_ValueChanged
            AddHandler BelegNrDevider.ValueChanged, AddressOf BelegNrFormat_ValueChanged

            txcInfo.Text = ""
            ' Each assignment to Selection.Text inserts at the caret in order, and the font and
            ' list settings made just before it apply to the text that follows.
            With txcInfo.Selection
                ' TX Text Control sizes are in twips, 20 per point, so this is a 12 pt heading and
                ' the 10 pt below is body text.
                .FontSize = 20 * 12
                .Text = "Ausgabeformat für Angebots-, Auftrags- oder Rechnungsnummer:"
                .Text = ControlChars.NewLine
                .FontSize = 20 * 10
                .Text = ControlChars.NewLine & ControlChars.NewLine
                .Text = "Folgende Ergänzungsoptionen stehen zur Verfügung:" & ControlChars.NewLine & ControlChars.NewLine
                .ListFormat.Type = TXTextControl.ListType.Bulleted
                .ListFormat.LeftIndent = 200
                .ListFormat.BulletCharacter = "-"C
                .Text = "Jahreszahl aus dem Erstelldatum" & ControlChars.NewLine
                .Text = "feste Länge der Zahl durch führende Nullen." & ControlChars.NewLine
                .ListFormat.LeftIndent = 0
                .ListFormat.Type = TXTextControl.ListType.None
                .Text = ControlChars.NewLine & ControlChars.NewLine
                .Text = "Die Formatierung dient in erster Linie der Darstellung beim Druck und hat keinen Einfluß auf " & _
                        "die eigentliche Systemnummer. " & ControlChars.NewLine & ControlChars.NewLine
                .Text = "Falls Sie sich entscheiden, auch in der Liste die formatierte Nummer anzuzeigen, beachten Sie bitte:"
                .Text = ControlChars.NewLine & ControlChars.NewLine
                .ListFormat.Type = TXTextControl.ListType.Bulleted
                .ListFormat.LeftIndent = 200
                .Text = "die Standardeinstellung für den Suchfilter in der Liste ist 'endet mit...'" & ControlChars.NewLine
                .Text = "unformatierte Nummer in der Beleginfo (Fußbereich der Listen)" & ControlChars.NewLine
                .Text = "unformatierte Nummer für die Belegsuche z.B. beim Erfassen der Zahlungseingänge in Zahlungsdialog." & ControlChars.NewLine
                .ListFormat.LeftIndent = 0
                .ListFormat.Type = TXTextControl.ListType.None
                .Text = ControlChars.NewLine
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public ReadOnly Property SelectedFormat() As sdsConfiguration.InvoiceNumberFormat
        Get
            Try
                ' A new object is built on every read, so the preview and the caller see the
                ' current control values rather than the stored configuration.
                Dim f As New sdsConfiguration.InvoiceNumberFormat

                With f
                    .ComponentYear = CType(UltraOptionBelegNrYear.Value, Long)
                    .UseZeroFilling = checkBelegNrZero.Checked
                    ' The divider is taken from the control's displayed text, while load fills it
                    ' through Value.
                    .YearDevider = BelegNrDevider.Text
                    .ZeroFillingLength = CType(BelegNrZero.Value, Long)
                    .A = UseA.Checked
                    .AB = UseAB.Checked
                    .R = UseR.Checked
                    .UseInLists = CType(UseList.Value, Boolean)
                End With

                SelectedFormat = f
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                ' On any conversion error the user sees the message and the property yields
                ' Nothing instead of a partial format.
                Return Nothing
            End Try
        End Get
    End Property

    Private Sub BelegNrFormat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            readBelegNrSample(SelectedFormat)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub readBelegNrSample(ByVal e As sdsConfiguration.InvoiceNumberFormat)
        Try
            If e.IsFormattedNumber Then
                ' The fixed number 377 and today's date are passed so the preview shows how the
                ' current settings render a real number.
                LabelSample.Text = "Beispiel Nr.377: " & e.NumberToFormattedString(377L, Today)
            Else
                LabelSample.Text = "Standard ohne Formatierung - Beispiel Nr. 377"
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Function IsFormatSelected() As Boolean

        Try
            ' A year component above zero or active zero filling counts as a real format; without
            ' either the number would print unformatted.
            If UltraOptionBelegNrYear.Value > 0 Then
                Return True
            End If

            If checkBelegNrZero.Checked = True Then
                Return True
            End If

            If (Stg.sdsMessage("Es ist keine Formatoption ausgewählt. Möchten Sie fortfahren und alle Belegnummern im Standard- Zahlenformat darstellen?", MsgBoxStyle.OkCancel, Nothing) = DialogResult.OK) Then
                ' If the user accepts the standard format, every usage flag and list display is
                ' cleared, so the plain format is not applied anywhere.
                UseA.Checked = False
                UseAB.Checked = False
                UseR.Checked = False
                UseList.Value = False
                Return True
            Else
                ' Cancel in the prompt returns False, which leaves the dialog open for further
                ' editing.
                Return False
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try

    End Function

    Private Sub SdsButtonBarBottom1_clickedOK() Handles SdsButtonBarBottom1.clickedOK
        Try
            ' The dialog acts as a two-step wizard: OK on the first tab only advances to the
            ' second tab and relabels the button, without closing.
            If (UltraTabControl1.SelectedTab.Index = 0) Then
                UltraTabControl1.Tabs(1).Selected = True
                SdsButtonBarBottom1.cmdOKCaption = "OK"
                Exit Sub
            End If

            ' A format is required only when at least one usage flag is set; with none set, list
            ' display is forced off and the dialog closes without asking.
            If UseA.Checked Or UseAB.Checked Or UseR.Checked Then
                If IsFormatSelected() Then
                    Me.DialogResult = DialogResult.OK
                End If
            Else
                UseList.Value = False
                Me.DialogResult = DialogResult.OK
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SdsButtonBarBottom1_clickedCancel() Handles SdsButtonBarBottom1.clickedCancel
        Try
            'Aenderungen verwerfen:
            Me.DialogResult = DialogResult.Cancel
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


End Class
