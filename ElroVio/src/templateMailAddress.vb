' Edits the address of one grid row in a mail address collection through a row edit template. The
' text box shows the row's Address value, and saving by button or Enter replaces the collection
' entry at that row's index and closes the template. Cancel closes it without writing, and errors
' show as message boxes.
Imports System.Net.Mail

Public Class templateMailAddress

    ''' <summary>
    ''' Saving writes into this collection by the grid row's index, so the rows must be in the same
    ''' order as the collection.
    ''' </summary>
    Private M As MailAddressCollection
    Public Sub New(ByVal MC As MailAddressCollection)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Try

            M = MC
            txRecepientEdit.DataBindings.Add("Text", UltraGridRowEditTemplate1, "Address")

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

    Private Sub cmdSaveRecepient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveRecepient.Click
        Try
            savechange()

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdCancelRecepient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelRecepient.Click
        Try
            UltraGridRowEditTemplate1.Close(False)

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub savechange()
        Try
            If txRecepientEdit.Text.Contains("@") Then
                If txRecepientEdit.TextLength > 6 Then
                    ' If the MailAddress constructor throws on a malformed address, the exception
                    ' is caught below and the template stays open.
                    M(UltraGridRowEditTemplate1.Row.Index) = New MailAddress(txRecepientEdit.Text)
                    UltraGridRowEditTemplate1.Close()
                Else
                    sdsMessage("Der Eintrag entspricht nicht den Anforderungen einer E-Mail Adresse. Bitte prüfen Sie die Zeichenfolge.", MsgBoxStyle.Exclamation, Nothing)
                End If
            Else
                sdsMessage("Der Eintrag entspricht nicht den Anforderungen einer E-Mail Adresse. Bitte prüfen Sie die Zeichenfolge.", MsgBoxStyle.Exclamation, Nothing)
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub txRecepientEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txRecepientEdit.KeyDown

        Try
            ' Enter saves with the same checks as the save button.
            If e.KeyCode = Keys.Enter Then
                savechange()
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub


End Class
