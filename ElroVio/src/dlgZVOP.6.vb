' Event handlers of a payment-entry form. They keep the payment amount ZE, the discount Skonto,
' its percentage SkontoProz and their total sumZV in step with each other and with the open
' balance (Saldo) of the active row in UltraGrid2. The Enter key and cmdZE hand the entry to
' add_ZV. Other handlers show the invoice-number field chosen in UltraOptionRNR, step
' UltraOptionList through three tabs, and copy values into labels. Most handlers catch exceptions
' and report them through sdsMessage.
Partial Public Class dlgZVOP
    Inherits System.Windows.Forms.Form

#Region "Declare Variables"

#End Region

#Region "Skonto"
    ''' <summary>
    ''' Recalculates only while the user is editing Skonto, so values set in code by
    ''' cmdPayPart_Click or ZE_ValueChanged do not trigger a second round of recalculation. Nothing
    ''' happens when UltraGrid2 has no active row.
    ''' </summary>
    Private Sub Skonto_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Skonto.ValueChanged
        Try
            If Skonto.IsInEditMode Then

                If Not UltraGrid2.ActiveRow Is Nothing Then

                    ' The percentage is derived by proz_Satz from the discount and the row's
                    ' Saldo; the 2 is passed through as the last argument.
                    Dim dSkontoNew As Double = ElroVio.Prozent.proz_Satz(Skonto.Value, UltraGrid2.ActiveRow.Cells("Saldo").Value, 2)
                    ' A result of zero or less, or above 100, resets the percentage to 0 rather
                    ' than keeping a meaningless value.
                    If dSkontoNew > 0 And dSkontoNew <= 100 Then

                        SkontoProz.Value = dSkontoNew
                    Else

                        SkontoProz.Value = 0
                    End If

                    ' Example: a Saldo of 200 with a Skonto of 4 gives ZE 196. A negative result
                    ' means the discount exceeds the balance; then only a warning is shown and ZE
                    ' keeps its old value.
                    Dim dZE As Double = UltraGrid2.ActiveRow.Cells("Saldo").Value - Skonto.Value
                    If dZE < 0 Then

                        sdsMessage("Skonto höher als der offene Posten?", MsgBoxStyle.Exclamation, Nothing)
                    Else

                        ZE.Value = UltraGrid2.ActiveRow.Cells("Saldo").Value - Skonto.Value
                    End If
                End If
            End If

        Catch ex As Exception

            sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, "Skonto")
        End Try
    End Sub
#End Region

#Region "cmdPayPart"
    ''' <summary>
    ''' Copies the partial-payment inputs into ZE and Skonto and derives the total and the
    ''' percentage from them.
    ''' </summary>
    Private Sub cmdPayPart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPayPart.Click

        Try
            ' With focus on Konto, the edit-mode branches of the ZE and Skonto handlers are
            ' skipped when those editors are assigned below.
            Konto.Focus()

            ZE.Value = PayPartZE.Value
            Skonto.Value = PayPartSkonto.Value
            sumZV.Value = ZE.Value + Skonto.Value

            ' Here the percentage is based on the gross amount ZE plus Skonto. Example: ZE 97 and
            ' Skonto 3 give a base of 100. If either value is zero, the percentage is set to 0.
            If ZE.Value = 0 Or Skonto.Value = 0 Then

                SkontoProz.Value = 0
            Else

                SkontoProz.Value = ElroVio.Prozent.proz_Satz(Skonto.Value, ZE.Value + Skonto.Value, 2)
            End If
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in PayPartZE applies the partial payment exactly as the button does.
    ''' </summary>
    Private Sub PayPartZE_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PayPartZE.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                cmdPayPart_Click(cmdPayPart, New EventArgs)
            End If
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Delete"

    ''' <summary>
    ''' Removes the active row of UltraGrid3; with no active row nothing happens.
    ''' </summary>
    Private Sub cmdDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDel.Click

        Try
            If Not UltraGrid3.ActiveRow Is Nothing Then

                UltraGrid3.ActiveRow.Delete()
            End If
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Schließen"

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click

        Try
            Close()
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "cmd ZE"

    Private Sub cmdZE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdZE.Click

        Try
            add_ZV()
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "Input KeyUp"

    ''' <summary>
    ''' Enter in Datum, ZE or Vermerk adds the payment. Focus then returns to the number field for
    ''' the next entry: FID when the option value is 0, otherwise RNR.
    ''' </summary>
    Private Sub Input_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Datum.KeyUp, ZE.KeyUp, Vermerk.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then

                add_ZV()

                If UltraOptionRNR.Value = 0 Then

                    With FID
                        .Focus()
                        .SelectAll()
                    End With
                Else

                    With RNR
                        .Focus()
                        .SelectAll()
                    End With
                End If
            End If
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' ZE is also handled by Input_KeyUp. The arrow keys move the active cell in UltraGrid2, which
    ''' changes the row whose Saldo the Skonto handler uses.
    ''' </summary>
    Private Sub ZE_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ZE.KeyUp
        Try
            With UltraGrid2
                If e.KeyCode = Keys.Down Then

                    .PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                ElseIf e.KeyCode = Keys.Up Then

                    .PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell)
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "ZE Value Changed"

    Private Sub ZE_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZE.ValueChanged
        Try
            sumZV.Value = ZE.Value + Skonto.Value

            ' The overpayment hint is never changed for the Mahnkosten compensation type.
            If Not CompensationType = priveVio.sdsZahlungsverkehr.InvoiceCompensationType.Mahnkosten Then

                ' OP is truncated to whole cents before the test, so 0.004 counts as zero and
                ' hides the hint. Otherwise the hint shows while ZE exceeds dZV.
                If Math.Floor(CDec(OP.Value * 100)) / 100 > 0 Then

                    labelÜberzahlung.Visible = ZE.Value > dZV
                Else
                    labelÜberzahlung.Visible = False
                End If
            End If

            With ZE
                ' While the user types in ZE and a percentage is set, the discount follows the
                ' payment via val_ProzentWert. The total is then refreshed to include the new
                ' discount.
                If .IsInEditMode Then

                    If SkontoProz.Value > 0 Then

                        Skonto.Value = ElroVio.Prozent.val_ProzentWert(ZE.Value, SkontoProz.Value, 2)
                        sumZV.Value = ZE.Value + Skonto.Value
                    End If
                End If
            End With
        Catch
            ' Errors here only beep; no message is shown.
            Beep()
        End Try
    End Sub
#End Region

#Region "Zahlung"

    Private Sub Brutto_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Brutto.ValueChanged

        Try
            ' The "n" format adds group separators and uses the current culture's default decimal
            ' places.
            labelRBrutto.Text = Format(Brutto.Value, "n")
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub OP_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OP.ValueChanged

        Try
            labelROP.Text = Format(OP.Value, "n")
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraOptionRNR_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraOptionRNR.ValueChanged

        Try
            ' The option value indexes this list. Values 0, 1 and 2 choose FID, RNR, or the
            ' YNR/YNR1 pair as the visible input, together with the matching caption.
            Dim TextList() As String = {"Rechnung Nr.", "Rechnung i-NR.", "Jahreskennziffer"}
            With UltraOptionRNR

                FID.Visible = (.Value = 0)
                RNR.Visible = (.Value = 1)
                YNR.Visible = (.Value = 2)
                YNR1.Visible = (.Value = 2)

                UltraDropDownNR.Text = TextList(.Value)
            End With
            ' The grid columns are only rearranged once UltraGrid1 has a data source.
            If Not IsNothing(UltraGrid1.DataSource) Then

                Grid1ColumnsRNR()
            End If

            UltraPopupControlContainerRNR.Close()
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

#Region "LabelMK"
    Private Sub LabelMK_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LabelMK.TextChanged
        Try
            ' LabelMK1 is visible exactly when LabelMK has text.
            If String.IsNullOrEmpty(LabelMK.Text) Then
                LabelMK1.Visible = False
            Else
                LabelMK1.Visible = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "ZahlungsStatusChanged"
    ''' <summary>
    ''' Event data that carries an ID and a new status; the constructor overwrites both defaults.
    ''' </summary>
    Public Class ZahlungsStatusChangedEventArgs
        Inherits EventArgs
        Public FID As Long = 0
        Public NewStatus As Integer = 1
        Public Sub New(ByVal ID As Long, ByVal Value As Integer)
            Try
                FID = ID
                NewStatus = Value
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
    End Class

    Public Delegate Sub ZahlungsStatusChangedEventHandler(ByVal sender As Object, ByVal e As ZahlungsStatusChangedEventArgs)

#End Region

#Region "TabControl Steuerung"

    Private Sub cmdTabPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTabPrev.Click

        Try
            With UltraOptionList
                ' Steps back through checked indexes 2, 1, 0, wrapping from 0 to 2.
                If .CheckedIndex = 0 Then

                    .CheckedIndex = 2
                Else
                    .CheckedIndex -= 1
                End If
            End With
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdTabNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTabNext.Click

        Try
            With UltraOptionList
                ' Steps forward and wraps from index 2 back to 0.
                If .CheckedIndex = 2 Then

                    .CheckedIndex = 0
                Else

                    .CheckedIndex += 1
                End If
            End With
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraOptionList_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UltraOptionList.ValueChanged

        Try
            If UltraTabControl2.Tabs.Count > 0 Then

                ' The tab index follows the option index one to one. The dropdown caption is set
                ' to the chosen option's text, and the popup closes.
                UltraTabControl2.Tabs(UltraOptionList.CheckedIndex).Selected = True
                UltraDropDownList.Text = UltraOptionList.CheckedItem.DisplayText
                UltraPopupControlContainerList.Close()
            End If
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub LabelOffeneR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LabelOffeneR.Click

        Try
            ' Sets the option whose value is 2. The ValueChanged handler above then selects the
            ' tab at the checked index.
            UltraOptionList.Value = 2
        Catch ex As Exception

            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
#End Region

End Class
