Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Edits a position (chapter) of a document: its name and its formatted description. Without a
''' row it creates a new position. The caller takes Bezeichnung when ChangedCaption is set and
''' NewBodyValue when TemplateTextControl1.changed is set.
''' </summary>
Public Class dlgEditP

    Private CaptionOld As String = ""

    Public Sub New()
        Me.InitializeComponent()
        Try
            Me.Text = "Neue Position"
            Bezeichnung.Text = "Position"
            AddHandler TemplateTextControl1.TextControl1.Changed, AddressOf Body_Changed
            Me.ActiveControl = Bezeichnung
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Public Sub New(ByVal rw As UltraGridRow)
        Me.InitializeComponent()
        Try
            Me.Text = "Position bearbeiten"
            CaptionOld = rw.Cells("Bezeichnung").Value.ToString
            Bezeichnung.Text = CaptionOld
            Dim body As Object = rw.Cells("Beschreibung").Value
            If Not IsNothing(body) AndAlso Not IsDBNull(body) AndAlso body.ToString <> "" Then
                TxT.loadTXT(TemplateTextControl1.TextControl1, body.ToString)
            End If
            ' Erst nach dem Laden auf Änderungen achten
            TemplateTextControl1.changed = False
            AddHandler TemplateTextControl1.TextControl1.Changed, AddressOf Body_Changed
            Me.ActiveControl = Bezeichnung
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>True when the name differs from the one the dialog was opened with.</summary>
    Public ReadOnly Property ChangedCaption() As Boolean
        Get
            Return Bezeichnung.Text <> CaptionOld
        End Get
    End Property

    ''' <summary>The description as stored in Beschreibung; "" when it is empty.</summary>
    Public ReadOnly Property NewBodyValue() As String
        Get
            Try
                If Trim(TemplateTextControl1.TextControl1.Text) = "" Then Return ""
                Return TxT.storeTXT(TemplateTextControl1.TextControl1)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    Private Sub Body_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        TemplateTextControl1.changed = True
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            If Trim(Bezeichnung.Text) = "" Then
                Stg.sdsMessage("Bitte geben Sie eine Bezeichnung für die Position ein.", MsgBoxStyle.Exclamation, Me.Text)
                Bezeichnung.Focus()
                Exit Sub
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
