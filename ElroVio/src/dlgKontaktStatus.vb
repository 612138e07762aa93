''' <summary>
''' Lets the user view and change the status of one contact, identified by the ID passed to the
''' constructor. Load fills the name, location and status combo from the contact, picking a status
''' shows that row's image, and OK saves the chosen status.
''' </summary>
Public Class dlgKontaktStatus
    Private KLID As Long
    Public Sub New(ByVal ContactID As Long)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie jegliche Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        KLID = ContactID
    End Sub
    Private ReadOnly Property Contact As clsAdress
        Get
            Try
                ' Each read builds a new object from KLID, so Load and OK work on separate
                ' instances; CInt throws for IDs outside the Integer range, which the catch
                ' handles.
                Return New clsAdress(CInt(KLID), -1)

            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return Nothing

            End Try
        End Get
    End Property
    Private Sub dlgKontaktStatus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' The combo is bound before its Value is set, so the stored status can match a row and
            ' ValueChanged can show its image.
            cdFaktura.ContactStatus.BindDataSource(UltraCombo1)
            With Contact
                LabelName.Text = .KurzBezeichung(True)
                LabelAdress.Text = .Location
                UltraCombo1.Value = .Status
            End With


        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub

    Private Sub UltraCombo1_ValueChanged(sender As Object, e As EventArgs) Handles UltraCombo1.ValueChanged
        Try

            ' A non-numeric value, such as an empty selection, clears the image instead of reading
            ' the selected row.
            If IsNumeric(UltraCombo1.Value) Then
                kStatusIMG.Image = UltraCombo1.SelectedRow.Cells("BVal").Value
            Else
                kStatusIMG.Image = Nothing
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Sub

    Private Sub SdsButtonBarBottom1_clickedCancel() Handles SdsButtonBarBottom1.clickedCancel
        Try
            Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SdsButtonBarBottom1_clickedOK() Handles SdsButtonBarBottom1.clickedOK
        Try
            With Contact
                If IsNumeric(UltraCombo1.Value) Then
                    .Status = UltraCombo1.Value
                Else
                    ' An empty or non-numeric choice is stored as DBNull, which clears the status.
                    .Status = DBNull.Value
                End If
                .speichern()
            End With


            ' This is reached only if saving did not throw, so a failed save leaves the dialog
            ' open.
            Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub
End Class
