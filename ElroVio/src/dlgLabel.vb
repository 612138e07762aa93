' Checks the label values typed into the dialog and lets it close with OK only when they pass;
' otherwise it can be cancelled. The OK handler checks size first, then the name, and sets
' DialogResult only after both checks succeed. Every handler shows exceptions through
' Stg.sdsMessage.
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Stg = SDS.Generic
Imports Mda = SDSLC.MsgDialog
Imports EM = Emma

Public Class dlgLabel

  Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
    Try
      ' A value below 5 in either field is rejected, while exactly 5 passes; returning here leaves
      ' DialogResult unset.
      If EtikettB.Value < 5 Or EtikettH.Value < 5 Then
        Stg.sdsMessage("Die Maßangaben sind zu klein. Bitte überprüfen Sie die Werte.", MsgBoxStyle.Exclamation, Nothing)
        Exit Sub
      End If
      ' Trim makes a name of only spaces count as empty.
      If String.IsNullOrEmpty(Trim(EtikettName.Text)) Then
        Stg.sdsMessage("Eine Bezeichnung ist erforderlich.", MsgBoxStyle.Exclamation, Nothing)
        EtikettName.Focus()
        Exit Sub
      End If
      ' On a dialog shown modally, setting DialogResult closes it.
      DialogResult = System.Windows.Forms.DialogResult.OK
    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  Private Sub cmdNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNo.Click
    Try
      Me.Close()
    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

  ''' <summary>
  ''' Shared by all the listed editors, so the cast assumes each sender is an UltraNumericEditor;
  ''' selecting all on entry lets typing replace the old value.
  ''' </summary>
  Private Sub NumVals_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtikettB.AfterEnterEditMode, EtikettH.AfterEnterEditMode, Spalten.AfterEnterEditMode, Zeilen.AfterEnterEditMode, RBottom.AfterEnterEditMode, RLeft.AfterEnterEditMode, RRight.AfterEnterEditMode, RTop.AfterEnterEditMode, PaperMarginL.AfterEnterEditMode, PaperMarginT.AfterEnterEditMode
    Try
      Dim xNum As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
      xNum.PerformAction(Infragistics.Win.UltraWinMaskedEdit.MaskedEditAction.SelectAll, False, False)
    Catch ex As Exception
      Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
    End Try
  End Sub

End Class
