Partial Public Class dlgWizzard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Werte, die der Aufrufer vor dem Anzeigen setzt (Mahnung: Zins, Gebühr, Anmerkung), zählen
    ''' nicht als Änderung; dlgR wird erst durch eine Eingabe im Dialog OK. Der Arbeitszeitanteil
    ''' wird aus den danach gesetzten Belegsummen berechnet.
    ''' </summary>
    Private Sub dlgWizzard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            dlgR = Windows.Forms.DialogResult.Cancel
            If typF = typFrmDialog.Arbeitszeitanteil Then recalcWork()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
