''' <summary>
''' DATEV settings of the finance export (CFG.Globale.FinanceDataExportSettings): consultant and
''' client number, account length, batch captions, how debtor and creditor accounts are numbered,
''' the cash account and cash-basis reporting. OK stores them.
''' </summary>
Public Class dlgDatevCFG

    ''' <summary>
    ''' Loaded once in the constructor. Its fields are assigned only in cmdOK_Click, right before
    ''' Save, so closing without OK changes nothing.
    ''' </summary>
    Private Settings As sdsConfiguration.ParameterFinanceDataExport

    ''' <summary>
    ''' InitializeComponent must run first because the controls filled below are created there. If
    ''' reading the settings fails, the message is shown and the dialog still opens with whatever
    ''' was filled so far.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        Try
            Settings = CFG.Globale.FinanceDataExportSettings
            With Settings
                txBerater.Text = .DatevBeraterNummer
                txMandant.Text = .DatevMandantenNummer
                numSKLen.Value = .DatevSachkontenLänge
                txHead.Text = .DatevHeaderCaption
                txHeadIN.Text = .DatevHeaderCaptionIN
                ' The option sets hold the integer form of TypeFinancePersonAccount; cmdOK_Click
                ' casts their values back.
                optDebTyp.Value = CInt(.DebitorNumberType)
                numDebStart.Value = .DatevDebitorStartNumber
                numDebFix.Value = .DatevFixedFakturaAccount
                optCredTyp.Value = CInt(.CreditorNumberType)
                numCredStart.Value = .DatevCreditorStartNumber
                numCredFix.Value = .DatevFixedCreditorAccount
                txKasse.Text = .DatevCashboxAccount
                checkCashBasis.Checked = .UseCashBasisReporting
            End With
            ' Kreditoren nach DATEV nur mit erfassten Zahlungsempfängern
            If Not CFG.Globale.CreditorUseContactList Then optCredTyp.Items(0).DisplayText = "DATEV (nur mit Zahlungsempfänger-Kontakten)"
            ' Called after loading so the number fields match the loaded account types, whether or
            ' not setting the option values fired ValueChanged.
            setEnabled()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Only the field matching the chosen type is editable: 0 enables the start number, 2 enables
    ''' the fixed account, and any other value (for example 1) disables both. The same rule applies
    ''' to debtors and creditors.
    ''' </summary>
    Private Sub setEnabled()
        numDebStart.Enabled = (CInt(optDebTyp.Value) = 0)
        numDebFix.Enabled = (CInt(optDebTyp.Value) = 2)
        numCredStart.Enabled = (CInt(optCredTyp.Value) = 0)
        numCredFix.Enabled = (CInt(optCredTyp.Value) = 2)
    End Sub

    ''' <summary>
    ''' An empty or non-numeric editor yields 0 instead of an exception; for example, a cleared
    ''' start-number field is saved as 0.
    ''' </summary>
    Private Function intValue(ByVal n As Infragistics.Win.UltraWinEditors.UltraNumericEditor) As Integer
        If IsNumeric(n.Value) Then Return CInt(n.Value)
        Return 0
    End Function

    ''' <summary>
    ''' A single handler serves both option sets, since setEnabled updates all four number fields at
    ''' once.
    ''' </summary>
    Private Sub opt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDebTyp.ValueChanged, optCredTyp.ValueChanged
        Try
            setEnabled()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' A blank or whitespace-only consultant or client number triggers a confirmation. Any
            ' answer other than Yes leaves the settings untouched and the dialog open.
            If Trim(txBerater.Text) = "" OrElse Trim(txMandant.Text) = "" Then
                If Stg.sdsMessage("Ohne Berater- und Mandantennummer kann kein DATEV-Export erstellt werden. Trotzdem speichern?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Me.Text) <> DialogResult.Yes Then Exit Sub
            End If
            With Settings
                .DatevBeraterNummer = Trim(txBerater.Text)
                .DatevMandantenNummer = Trim(txMandant.Text)
                .DatevSachkontenLänge = intValue(numSKLen)
                .DatevHeaderCaption = txHead.Text
                .DatevHeaderCaptionIN = txHeadIN.Text
                ' The option value is cast back to the enum without checking its range.
                .DebitorNumberType = CType(CInt(optDebTyp.Value), sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount)
                .DatevDebitorStartNumber = intValue(numDebStart)
                .DatevFixedFakturaAccount = intValue(numDebFix)
                .CreditorNumberType = CType(CInt(optCredTyp.Value), sdsConfiguration.ParameterFinanceDataExport.TypeFinancePersonAccount)
                .DatevCreditorStartNumber = intValue(numCredStart)
                .DatevFixedCreditorAccount = intValue(numCredFix)
                .DatevCashboxAccount = Trim(txKasse.Text)
                .UseCashBasisReporting = checkCashBasis.Checked
                ' Save runs only after every field is set. If it throws, the Catch shows the
                ' message and the dialog stays open without DialogResult OK.
                .Save()
            End With
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Writes nothing back, because Settings fields are changed only in cmdOK_Click.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
