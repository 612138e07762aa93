''' <summary>
''' Hosts the SdsCalculator1 control as a dialog. The constructor seeds the control with a start
''' value. Load then applies the saved user configuration: the continue flag, digit count, style and
''' window size. When the control's close button fires, the value is copied into ValueDouble and
''' DialogResult is set. Only an instance built with MainForm True hides the save button and writes
''' its current settings back to CFG.User.CalculatorMainCFG when it closes. While inactive, the
''' window fades to 0.7 opacity.
''' </summary>
Public Class dlgCalculator

    Public Sub New(Optional ByVal StartWert As Double = 0D, Optional ByVal sHead As String = "", Optional ByVal MainForm As Boolean = False)
        MyBase.New()
        Me.InitializeComponent()
        Try
            If MainForm = True Then
                ' The handler is attached here rather than through Handles, so instances not
                ' opened as the main form never overwrite the stored configuration.
                AddHandler Me.FormClosed, AddressOf dlgCalculator_FormClosed
                SdsCalculator1.SaveButtonVisible = False
            End If
            SdsCalculator1.setInitialValue(StartWert)
            SdsCalculator1.setDesign()
            ' A caller that reads ValueDouble before any close button is pressed gets the start
            ' value back.
            Me.ValueDouble = StartWert
            ' An empty heading keeps the caption set in the designer.
            If sHead <> "" Then
                Me.Text = sHead
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Wert")
        End Try
    End Sub
    Public ValueDouble As Double

    Private Sub dlgCalculator_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            Me.Opacity = 1
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub dlgCalculator_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Try
            Me.Opacity = 0.7

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub dlgCalculator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Load runs after the constructor, so this second setDesign call applies the saved
            ' style over the design chosen in the constructor.
            Dim dlgCFG As sdsCalculator.sdsCalculatorConfiguration = CFG.User.CalculatorMainCFG
            With Me.SdsCalculator1
                .UltraCheckContinue.Checked = dlgCFG.ValContinue
                .NumDigits.Value = dlgCFG.Digits
                .CalculatorStyle = dlgCFG.Stil
                .setDesign()
            End With
            Me.Size = New System.Drawing.Size(dlgCFG.CalcWidth, dlgCFG.CalcHeight)
            Exit Sub
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Value is stored even when canceled is True, so callers must check DialogResult and not rely
    ''' on ValueDouble alone.
    ''' </summary>
    Private Sub SdsCalculator1_CloseButton_Clicked(ByVal canceled As Boolean, ByVal Value As Double) Handles SdsCalculator1.CloseButton_Clicked
        Try
            Me.ValueDouble = Value
            If canceled = False Then
                Me.DialogResult = DialogResult.OK
            Else
                Me.DialogResult = DialogResult.Cancel
            End If
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub dlgCalculator_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Try
            Dim dlgCFG As New sdsCalculator.sdsCalculatorConfiguration

            With dlgCFG
                ' Both sides must exceed the minimum for the size to be kept. For example, 500 by
                ' 300 fails the height test, and 400 by 380 is saved instead of the 500 width.
                If Me.Width > 400 And Me.Height > 380 Then
                    .CalcHeight = Me.Height
                    .CalcWidth = Me.Width
                Else
                    .CalcHeight = 380
                    .CalcWidth = 400
                End If

                .Design = Me.SdsCalculator1.DesignIndex
                .Digits = CInt(Me.SdsCalculator1.NumDigits.Value)
                .Stil = Me.SdsCalculator1.CalculatorStyle
                .ValContinue = Me.SdsCalculator1.UltraCheckContinue.Checked
            End With

            ' A whole new configuration object replaces the stored one, so any fields not set
            ' above are not carried over from the previous settings.
            CFG.User.CalculatorMainCFG = dlgCFG
            Stg.closeForm(Me)

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' The "res" tool restores the same 400 by 380 size that FormClosed falls back to.
            If e.Tool.Key = "res" Then
                Me.Size = New System.Drawing.Size(400, 380)
            End If
            Exit Sub
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


End Class
