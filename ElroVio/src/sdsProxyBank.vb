''' <summary>
''' Edits one bank-connection record (remark, bank, BLZ, account) held in a grid row.
''' readFromGridRow must run first: it keeps the row, reads its KID and fills the editors. Enter in
''' any editor, OK or Next all save through speichern, which validates BLZ and Konto, writes the
''' editor texts into the kept row or into a new row of the same band, and commits it. The shared
''' getNextRow flag, set only by Next, chooses between those two target rows and decides whether
''' Close cancels pending edits. EndEdit is raised when saving through Enter or OK succeeds, and on
''' every Close.
''' </summary>
Public Class sdsProxyBank
    Inherits System.Windows.Forms.UserControl
    Private KID As Long = 0

    Public Sub setDesign()
        Try

            Dim A As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            With Me
                A = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
                A.ToolTipText = "Sie können den aktuellen Datensatz speichern und sofort einen weiteren erfassen," & Chr(13) & Chr(10) & " indem Sie im Eingabefeld die ENTER- Taste drücken."
                .UltraToolTipManager1.SetUltraToolTip(.LabelHelp, A)

                A = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
                A.ToolTipText = "Optionale Bezeichnung für die Bankverbindung zur leichteren Unterscheidung (z.B. Privatkonto)"
                ' The same tooltip info object is attached to both the remark editor and its
                ' label, so both show the identical text.
                .UltraToolTipManager1.SetUltraToolTip(.Bemerkungen, A)
                .UltraToolTipManager1.SetUltraToolTip(.LabelAnmerkung, A)
            End With
        Catch ex As System.Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Function checkData() As Boolean
        Try
            ' BLZ is checked before Konto, so when both are blank only BLZ is animated; Bank and
            ' Bemerkungen are optional.
            If Trim(BLZ.Text) = "" Then
                Dim sdsAnimate As New priveVio.sdsHandler.EditorValidationAnimator(6)
                sdsAnimate.DoStart(BLZ)
                Return False
            End If

            If Trim(Konto.Text) = "" Then
                Dim sdsAnimate As New priveVio.sdsHandler.EditorValidationAnimator(6)
                sdsAnimate.DoStart(Konto)
                Return False
            End If

            Return True
        Catch ex As System.Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try
    End Function

    Private StartRow As Infragistics.Win.UltraWinGrid.UltraGridRow

    Public Sub readFromGridRow(ByVal rwP As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try

            StartRow = rwP
            ' KID is read before the editors are cleared; a cell value that cannot convert to Long
            ' throws and lands in the message handler.
            KID = CLng(rwP.Cells("KID").Value)
            clearData()

            ' A DBNull cell converts to an empty string here, so empty database fields show as
            ' blank editors.
            Bemerkungen.Text = rwP.Cells("Bemerkungen").Value.ToString
            Bank.Text = rwP.Cells("Bank").Value.ToString
            BLZ.Text = rwP.Cells("BLZ").Value.ToString
            Konto.Text = rwP.Cells("Konto").Value.ToString

        Catch ex As System.Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub clearData()
        Try

            With Me
                .BLZ.Text = ""
                .Bank.Text = ""
                .Bemerkungen.Text = ""
                .Konto.Text = ""
            End With
        Catch ex As System.Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private getNextRow As Boolean = False

    Private Function speichern() As Boolean
        Try
            If checkData() Then

                Dim rwA As Infragistics.Win.UltraWinGrid.UltraGridRow

                rwA = StartRow

                ' After Next, every further save appends a new row to StartRow's band and copies
                ' StartRow's KID into it, instead of overwriting StartRow.
                If getNextRow Then
                    rwA = StartRow.Band.AddNew
                    rwA.Cells("KID").Value = StartRow.Cells("KID").Value
                End If


                rwA.Cells("Bemerkungen").Value = Bemerkungen.Text
                rwA.Cells("Bank").Value = Bank.Text
                rwA.Cells("Konto").Value = Konto.Text
                rwA.Cells("BLZ").Value = BLZ.Text

                ' The save counts as successful only if committing the row succeeds; callers clear
                ' the editors only on True.
                Return rwA.Update
            Else
                Return False
            End If
        Catch ex As System.Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            Return False
        End Try

    End Function

#Region " ============ Events "

    Public Event EndEdit()

    Private Sub Edit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Konto.KeyDown, Bemerkungen.KeyDown, Bank.KeyDown, BLZ.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If speichern() Then
                    ' Resetting the flag makes the next editing session write into its own start
                    ' row again.
                    getNextRow = False
                    clearData()
                    RaiseEvent EndEdit()
                End If
            End If
        Catch ex As System.Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click, LabelClose.Click
        Try

            ' StartRow's uncommitted edits are discarded only while no Next was used; after Next
            ' the rows already written were committed by Update and are left untouched.
            If Not getNextRow Then StartRow.CancelUpdate()
            clearData()
            getNextRow = False
            RaiseEvent EndEdit()

        Catch ex As System.Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub LabelHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelHelp.Click
        Try
            UltraToolTipManager1.ShowToolTip(LabelHelp)
        Catch ex As System.Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            If speichern() Then
                getNextRow = False
                clearData()
                RaiseEvent EndEdit()
            End If
        Catch ex As System.Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Try
            If speichern() Then
                ' The control stays open without raising EndEdit, so the user can type the next
                ' record straight away.
                getNextRow = True
                clearData()
            End If
        Catch ex As System.Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

#End Region

End Class
