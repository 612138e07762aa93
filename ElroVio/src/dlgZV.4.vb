' Handles the payment dialog's toolbar commands and its F2/Enter key shortcuts, and exposes the
' dialog's parameter object. Toolbar clicks are routed by tool key to template loading, grid row
' deletion, grid filter and header toggles, supplier view switching, or selecting the note text.
' Switching between net and gross input relabels the second amount field and recalculates through
' calcBetrag. Setting FormularParameters stores the value and then calls getVorlagen. Each handler
' here catches exceptions and reports the message through sdsMessage rather than letting it
' propagate.
Imports SDSFileExplorerDialog
Partial Public Class dlgZV
    Inherits System.Windows.Forms.Form

#Region "Events"

#Region "Control-Events"
    ''' <summary>
    ''' Tool keys not listed in the Select Case fall through and do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "openV"
                    Dim fdm As New SDSFileDialogManager
                    With fdm
                        If .showOpenFileDialog(Me, SDSFileExplorerDialog.SDSTypeFile.xml) = DialogResult.OK Then
                            Dim newds As New DataSet("VorlagenZV")
                            XMLDataLoad(newds, .FileName)
                            ' The loaded file is accepted only when it has both a VZA and a VZE
                            ' table; otherwise cdVorlagen and the saved path stay unchanged and a
                            ' warning is shown.
                            If newds.Tables.Contains("VZA") And newds.Tables.Contains("VZE") Then
                                Me.cdVorlagen = newds
                                ' The path is written to the client configuration before
                                ' ShowVorlagen displays the newly assigned DataSet.
                                CFG.Client.directoryVorlagenZahlungsVerkehr = .FileName
                                ShowVorlagen()
                            Else
                                sdsMessage("Die Datei enthält nicht die Vorlagen für den Zahlungsverkehr.", MsgBoxStyle.Exclamation, Nothing)
                            End If
                        End If
                    End With
                Case "delV"
                    Me.UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.DeleteRows)
                Case "filter"
                    With Me.UltraGrid1.DisplayLayout.Override
                        ' Each click flips the state: if the filter row is showing, filtering is
                        ' switched off and the UI reset to Default; otherwise both are switched
                        ' on.
                        If .FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow Then
                            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                            .FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.Default
                        Else
                            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                            .FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
                        End If
                    End With
                Case "head"
                    ' Each click inverts the header visibility of the top band only.
                    Me.UltraGrid1.DisplayLayout.Bands(0).HeaderVisible = Not Me.UltraGrid1.DisplayLayout.Bands(0).HeaderVisible
                Case "LFH"
                    ' The choice is saved in showViewKontake before rebinding, so the field and
                    ' the bound view agree.
                    showViewKontake = False
                    bindLieferanten(showViewKontake)
                Case "LFK"
                    showViewKontake = True
                    bindLieferanten(showViewKontake)
                Case "selVermerk"
                    Me.Vermerk.SelectAll()
            End Select
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub inputNetto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inputNetto.CheckedChanged
        Try
            ' The second label always names the opposite kind of amount from the one being
            ' entered.
            If inputNetto.Checked Then
                inputNetto.Text = "Eingabe = Netto"
                Me.Betrag2Label.Text = "Brutto:"
            Else
                inputNetto.Text = "Eingabe = Brutto"
                Me.Betrag2Label.Text = "Netto:"
            End If
            ' Runs after the label change so the amounts are recalculated in the new mode.
            calcBetrag()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub Datum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            ' F2 selects the whole entry for quick overwriting, as in the other key handlers.
            If e.KeyCode = Keys.F2 Then
                Datum.SelectAll()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub RDatum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RDatum.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                RDatum.SelectAll()
            ElseIf e.KeyCode = Keys.Enter Then
                RDatum.Value = Datum.Value
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub Vermerk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Vermerk.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                Vermerk.SelectAll()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

#End Region

#Region "Properties"

    Public Property FormularParameters() As sdsConfiguration.ParametersDLGZahlung
        Get
            Return Me.FParameters
        End Get
        Set(ByVal value As sdsConfiguration.ParametersDLGZahlung)
            Try
                ' The value is stored first, so it stays set even when getVorlagen fails; such a
                ' failure is reported under the title Formulareinstellungen.
                Me.FParameters = value
                getVorlagen()
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Formulareinstellungen")
            End Try
        End Set
    End Property

#End Region

End Class
