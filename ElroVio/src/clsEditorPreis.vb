Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' Hilfsklasse zur Berechnung von Preisfeldern in Eingabeformularen
''' </summary>
Public Class clsEditorPreis
    ''' <summary>
    ''' Keeps three editors linked: net amount, VAT rate in percent, and gross amount.
    ''' </summary>
    Private WithEvents nNetto As UltraNumericEditor
    Private WithEvents nMWST As UltraNumericEditor
    Private WithEvents nBrutto As UltraNumericEditor
    ''' <summary>
    ''' Holds the VAT amount, kept equal to gross minus net.
    ''' </summary>
    Private valMWST As Double = 0
    ' Legt fest, ob der Brutto- oder der Nettobetrag Basis des Preises ist
    Private BaseBrutto As Boolean = False

    Sub New(ByVal Netto As UltraNumericEditor, ByVal prozentMWST As UltraNumericEditor, ByVal Brutto As UltraNumericEditor)
        Try
            nNetto = Netto
            nMWST = prozentMWST
            nBrutto = Brutto
            valMWST = nBrutto.Value - nNetto.Value
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub calcBetrag(Optional ByVal changedBrutto As Boolean = False)
        Try
            ' Mehrwertsteuer anwenden
            If nMWST.Value > 0 Then
                If Not changedBrutto Then
                    ' Converts net to gross, rounded to cents with midpoints away from zero.
                    ' Example: net 100 at rate 19 gives 119.00.
                    nBrutto.Value = Math.Round((nNetto.Value * (100 + nMWST.Value)) / 100, 2, MidpointRounding.AwayFromZero)
                Else
                    ' Converts gross back to net. Example: gross 50 at rate 19 gives 42.0168,
                    ' which rounds to 42.02.
                    nNetto.Value = Math.Round((nBrutto.Value / (100 + nMWST.Value)) * 100, 2, MidpointRounding.AwayFromZero)
                End If
                valMWST = nBrutto.Value - nNetto.Value
            Else
                ' Mehrwertsteuer entfernen
                valMWST = 0
                If BaseBrutto OrElse changedBrutto Then
                    nNetto.Value = nBrutto.Value
                Else
                    nBrutto.Value = nNetto.Value
                End If
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Setzt das Verhalten beim Editieren
    ''' </summary>
    Private Sub BetragEditor_AfterEnterEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                nBrutto.AfterEnterEditMode, _
                nNetto.AfterEnterEditMode, _
                nMWST.AfterEnterEditMode

        Try
            Dim nEditor As UltraNumericEditor
            nEditor = CType(sender, UltraNumericEditor)
            ' Selecting the whole value on entry makes typing replace it instead of appending.
            nEditor.SelectAll()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Setzt die Mehrwertsteuer anhand der Differenz Netto - Brutto
    ''' </summary>
    ''' <remarks>
    ''' Auf den Bruttobetrag wird nur noch die Mehrwertsteuer angewandt.
    ''' Der Nettobetrag ist als Basis festgesetzt.
    ''' </remarks>
    Private Sub Brutto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nBrutto.ValueChanged
        Try
            ' Only typing by the user counts here. Values that calcBetrag writes into the other
            ' editor arrive outside edit mode, so the net and gross handlers never trigger each
            ' other.
            If nBrutto.IsInEditMode Then
                Me.calcBetrag(True)
                RaiseEvent PriceDataChanged()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Berechnet den Bruttobetrag, wenn der Nettobetrag erhöht wird.
    ''' </summary>
    Private Sub Netto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nNetto.ValueChanged
        Try
            If nNetto.IsInEditMode Then
                Me.calcBetrag()
                RaiseEvent PriceDataChanged()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Ändert den Brutto- und Nettobetrag wenn sich der Mehrwertsteuersatz ändert
    ''' </summary>
    Private Sub MWST_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nMWST.ValueChanged
        Try
            ' A new rate keeps the net amount and recomputes gross. PriceDataChanged is not raised
            ' here.
            If nMWST.IsInEditMode Then
                Me.calcBetrag()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Raised after a typed net or gross amount has been recalculated.
    ''' </summary>
    Public Event PriceDataChanged()

End Class
