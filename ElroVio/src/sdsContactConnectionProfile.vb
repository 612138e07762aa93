''' <summary>
''' Eine Zeile der Telefon-Favoriten: der Kontakt als Schaltfläche (cmdContact) mit seinen
''' Verbindungen darunter. Ein Klick aktiviert die Zeile (Activate), die Taste Entf meldet Remove.
''' </summary>
Public Class sdsContactConnectionProfile
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents cmdContact As System.Windows.Forms.Button
    Private lblConnections As System.Windows.Forms.Label
    ''' <summary>
    ''' Zero until ContactID is set. Every assignment to ContactID reloads both the caption and the
    ''' connection list.
    ''' </summary>
    Private _contactID As Long = 0

    Public Event Activate(ByVal sender As sdsContactConnectionProfile, ByVal e As System.EventArgs)
    Public Event Remove(ByVal sender As sdsContactConnectionProfile, ByVal e As System.EventArgs)

    Public Sub New()
        cmdContact = New System.Windows.Forms.Button
        lblConnections = New System.Windows.Forms.Label
        With cmdContact
            .Dock = System.Windows.Forms.DockStyle.Top
            .FlatStyle = System.Windows.Forms.FlatStyle.Flat
            .FlatAppearance.BorderSize = 0
            .TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            .Height = 22
        End With
        With lblConnections
            .Dock = System.Windows.Forms.DockStyle.Top
            .AutoSize = True
            .Padding = New System.Windows.Forms.Padding(12, 0, 0, 4)
        End With
        ' The label is added before the button. With both docked Top, the control added last is
        ' docked first, so the button sits above its connections.
        Controls.Add(lblConnections)
        Controls.Add(cmdContact)
    End Sub

    Public Property ContactID() As Long
        Get
            Return _contactID
        End Get
        Set(ByVal value As Long)
            _contactID = value
            ' Each assignment queries the address and the phone table again, even when the value
            ' has not changed.
            showContact()
        End Set
    End Property

    Private Sub showContact()
        Try
            Dim a As New clsAdress(_contactID)
            cmdContact.Text = a.KurzBezeichung(True)
            Dim s As New System.Text.StringBuilder
            For Each drv As DataRowView In Stg.cdFaktura.ContactPhones.ToView(_contactID)
                ' A phone entry becomes "Vorwahl Nummer", trimmed. For example, Vorwahl "030" with
                ' an empty Nummer gives "030". When both are empty, the Internet field is used
                ' instead. Rows where all three are empty are skipped.
                Dim nr As String = (drv("Vorwahl").ToString & " " & drv("Nummer").ToString).Trim
                If nr = "" Then nr = drv("Internet").ToString
                If nr <> "" Then
                    ' A line break is added only between entries, so there is no trailing empty
                    ' line.
                    If s.Length > 0 Then s.AppendLine()
                    s.Append(drv("Bezeichnung").ToString & " " & nr)
                End If
            Next
            lblConnections.Text = s.ToString
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>Nimmt die Hervorhebung der aktiven Zeile zurück</summary>
    Public Sub LeaveFocus()
        ' Nothing in this class calls LeaveFocus. The highlight set by Click remains until the
        ' host clears it.
        cmdContact.BackColor = Me.BackColor
        cmdContact.Font = New System.Drawing.Font(cmdContact.Font, System.Drawing.FontStyle.Regular)
    End Sub

    Private Sub cmdContact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdContact.Click
        cmdContact.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        cmdContact.Font = New System.Drawing.Font(cmdContact.Font, System.Drawing.FontStyle.Bold)
        ' The row is highlighted before Activate is raised, so handlers already see it in its
        ' active look.
        RaiseEvent Activate(Me, EventArgs.Empty)
    End Sub

    Private Sub cmdContact_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdContact.KeyDown
        ' Delete is seen only while the button has keyboard focus.
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then RaiseEvent Remove(Me, EventArgs.Empty)
    End Sub
End Class
