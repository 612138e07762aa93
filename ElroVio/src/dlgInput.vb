''' <summary>
''' Small input dialog: one name (Text), a name with a description (Text_und_Beschreibung, for
''' text snippets and print templates), a number (numDouble) or a project number (ProjectNumber).
''' Callers read Bezeichnung / Bezeichnung2 / Beschreibung / Betrag after ShowDialog returned OK.
''' </summary>
Public Class dlgInput

    Public Enum typInput As Integer
        Text = 0
        Text_und_Beschreibung = 1
        numDouble = 2
        ProjectNumber = 3
    End Enum

    ''' <summary>
    ''' Set by the parameterised constructor and read by checkInput; the parameterless constructor
    ''' keeps Text.
    ''' </summary>
    Private Typ As typInput = typInput.Text

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Value presets the input (text or number); Nothing leaves it empty. An empty Caption keeps
    ''' the caption of the input type.
    ''' </summary>
    Public Sub New(ByVal Typ As typInput, ByVal Value As Object, ByVal Caption As String)
        Me.InitializeComponent()
        Try
            Me.Typ = Typ
            ' This default caption is changed for numDouble and ProjectNumber and is used only
            ' when Caption is empty.
            Dim capt As String = "Eingabe"
            Select Case Typ
                Case typInput.Text
                    lblBezeichnung.Text = "Bezeichnung:"
                    Bezeichnung.Visible = True
                    ' Numeric presets are ignored for names: a Value of 42 or "42" leaves the box
                    ' empty, because IsNumeric is True for numeric strings too.
                    If Not IsNothing(Value) AndAlso Not IsNumeric(Value) Then Bezeichnung.Text = Value.ToString
                    Me.ActiveControl = Bezeichnung

                Case typInput.Text_und_Beschreibung
                    lblBezeichnung.Text = "Bezeichnung:"
                    Bezeichnung.Visible = False
                    Bezeichnung2.Visible = True
                    lblBeschreibung.Visible = True
                    Beschreibung.Visible = True
                    If Not IsNothing(Value) AndAlso Not IsNumeric(Value) Then Bezeichnung2.Text = Value.ToString
                    cmdOK.Top = Beschreibung.Bottom + 10
                    cmdCancel.Top = cmdOK.Top
                    Me.ClientSize = New Size(Me.ClientSize.Width, cmdOK.Bottom + 12)
                    Me.ActiveControl = Bezeichnung2

                Case typInput.numDouble
                    lblBezeichnung.Text = "Wert:"
                    capt = "Wert eingeben"
                    Bezeichnung.Visible = False
                    Betrag.Visible = True
                    ' A non-numeric preset or Nothing becomes 0.0.
                    Betrag.Value = If(IsNumeric(Value), CDbl(Value), 0.0)
                    Me.ActiveControl = Betrag

                Case typInput.ProjectNumber
                    lblBezeichnung.Text = "Projektnummer:"
                    capt = "Projektnummer"
                    Bezeichnung.Visible = False
                    Betrag.Visible = True
                    ' Integer editor with at most nine digits and no negatives. A preset of 12.6
                    ' becomes 13 through CLng rounding.
                    Betrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
                    Betrag.MaskInput = "nnnnnnnnn"
                    Betrag.MinValue = 0
                    Betrag.Value = If(IsNumeric(Value), CLng(Value), 0)
                    Me.ActiveControl = Betrag
            End Select

            If String.IsNullOrEmpty(Caption) Then
                Me.Text = capt
            Else
                Me.Text = Caption
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Names must not be empty; a project number must be above 0.
    ''' </summary>
    Private Function checkInput() As Boolean
        ' On a failed check the field gets focus and the dialog stays open.
        Select Case Typ
            Case typInput.Text
                ' Trim makes a name of only spaces count as empty.
                If Trim(Bezeichnung.Text) = "" Then
                    Stg.sdsMessage("Bitte geben Sie eine Bezeichnung ein.", MsgBoxStyle.Exclamation, Me.Text)
                    Bezeichnung.Focus()
                    Return False
                End If
            Case typInput.Text_und_Beschreibung
                If Trim(Bezeichnung2.Text) = "" Then
                    Stg.sdsMessage("Bitte geben Sie eine Bezeichnung ein.", MsgBoxStyle.Exclamation, Me.Text)
                    Bezeichnung2.Focus()
                    Return False
                End If
            Case typInput.numDouble
                ' An empty editor value fails IsNumeric.
                If Not IsNumeric(Betrag.Value) Then
                    Stg.sdsMessage("Bitte geben Sie einen Wert ein.", MsgBoxStyle.Exclamation, Me.Text)
                    Betrag.Focus()
                    Return False
                End If
            Case typInput.ProjectNumber
                ' OrElse keeps CLng away from a non-numeric value. 0 passes the editor's MinValue
                ' but is rejected here.
                If Not IsNumeric(Betrag.Value) OrElse CLng(Betrag.Value) <= 0 Then
                    Stg.sdsMessage("Bitte geben Sie eine gültige Projektnummer ein.", MsgBoxStyle.Exclamation, Me.Text)
                    Betrag.Focus()
                    Return False
                End If
        End Select
        Return True
    End Function

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' DialogResult is set only after validation passes, so callers see OK only for checked
            ' input.
            If checkInput() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub dlgInput_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Escape goes through the same handler as the Cancel button.
                cmdCancel_Click(cmdCancel, EventArgs.Empty)
            ElseIf e.KeyCode = Keys.Enter AndAlso Not Beschreibung.ContainsFocus Then
                ' ENTER speichert, außer im mehrzeiligen Beschreibungsfeld
                e.Handled = True
                ' Enter goes through cmdOK_Click, so validation still applies.
                cmdOK_Click(cmdOK, EventArgs.Empty)
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
