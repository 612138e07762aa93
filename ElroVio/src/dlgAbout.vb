Imports System.IO
Public Class dlgAbout

    Private Sub dlgAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With Me

                .LabelCytarex.Text = "Zaldato Cytarex" & vbNewLine & "Musterstadt 2001-2011" & vbNewLine & "Alle Rechte vorbehalten."

                .LabelVersion.Text = "Version " & Application.ProductVersion.ToString
                .LabelCompetence.Text = "click competence" & vbNewLine & "www.softwarehaus.example"

                .LabelApplication.Text = ProgrammName

                With AppFeatures

                    ' ElroVio hides the edition label and shows a panel instead; any type other
                    ' than the three tested keeps the label's designer text.
                    If .ApplicationType = sdsFakturaModule.TypeSDSFaktura.ElroVio Then

                        LabelEdition.Visible = False
                        PanelGlas.Visible = True

                    ElseIf .ApplicationType = sdsFakturaModule.TypeSDSFaktura.SinglePlace Then

                        LabelEdition.Text = "Single Edition"

                    ElseIf .ApplicationType = sdsFakturaModule.TypeSDSFaktura.Basic Then

                        ' Uses the enum member name, so Basic gives "Basic Edition".
                        LabelEdition.Text = .ApplicationType.ToString & " Edition"

                    End If

                    ' Only enabled features get a new image, and disabled rows keep their designer
                    ' image. ImageList1 needs at least two images, or this throws and the catch
                    ' shows the message.
                    If .OfferProcessing Then L2.Appearance.Image = ImageList1.Images(1)
                    If .Projects Then L3.Appearance.Image = ImageList1.Images(1)
                    If .ExtendedCalculation Then L4.Appearance.Image = ImageList1.Images(1)
                    If .EMail Then L6.Appearance.Image = ImageList1.Images(1)
                    If .Marketing Then L7.Appearance.Image = ImageList1.Images(1)
                    If .Correspondence Then L8.Appearance.Image = ImageList1.Images(1)
                    If .CashJournal Then L9.Appearance.Image = ImageList1.Images(1)
                    ' L10 is the only row tied to the application type rather than a flag: every
                    ' type except SinglePlace gets the image.
                    If .ApplicationType <> sdsFakturaModule.TypeSDSFaktura.SinglePlace Then L10.Appearance.Image = ImageList1.Images(1)
                    If .ServerConnection Then L11.Appearance.Image = ImageList1.Images(1)

                End With

                ' The resource bytes go through a stream and back to a byte array, which Load
                ' reads as RTF.
                Dim stream As MemoryStream = New MemoryStream(My.Resources.ReleaseNotes)
                Dim handler As priveVio.sdsHandler.BinaryHandler = New priveVio.sdsHandler.BinaryHandler
                Dim applicationModeSettings As TXTextControl.LoadSettings = New TXTextControl.LoadSettings()

                TextControl1.Load(handler.StreamToByte(stream), TXTextControl.BinaryStreamType.RichTextFormat, applicationModeSettings)
            End With
            ' Re-runs the flow layout after the feature images have changed.
            UltraFlowLayoutManager1.PerformLayout()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            ' Prints the loaded release notes, with the German title passed to Print.
            Me.TextControl1.Print("Release Notizen")
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try


    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraTrackBar1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTrackBar1.DoubleClick
        Try
            With Me

                ' Setting Value raises ValueChanged, which applies 80 as the zoom of the release
                ' notes.
                .UltraTrackBar1.Value = 80

            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraTrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTrackBar1.ValueChanged
        Try
            ' The track bar value is used unchanged as the zoom factor, so its range limits the
            ' zoom.
            Me.TextControl1.ZoomFactor = Me.UltraTrackBar1.Value
            Me.TextControl1.Refresh()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try

    End Sub

End Class
