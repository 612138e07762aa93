' Dialog that loads a picture, re-encodes it as JPEG at a chosen quality, previews the result and
' reports its size so the caller can take the final image. IMG keeps the source picture, and
' ImgSized is the re-encoded copy, decoded from the MemoryStream sp, which is rebuilt on each
' re-encode. A quality change flows from PicQuality to QVal and then to sizePicQuality, which
' updates PicSize; PicSize's change handler then sets the warning icons against defaultImgSize.
' Rotation turns both images so that later re-encodes keep the orientation.
Imports System.IO

Public Class frmPIC
    Dim IMG As Image
    Dim sp As New MemoryStream
    Dim ImgSized As Image
    Dim iRotate As Integer = 0
    Dim defaultImgSize As Long = 80
    Sub New(Optional ByVal bt() As Byte = Nothing)
        ' This call is required by the designer.
        InitializeComponent()
        Try
            defaultImgSize = Globale.DefaultPicSize
            If bt IsNot Nothing Then
                UGroupNew.Visible = False
                IMG = PicGetImgFromByte(bt)
                ' When bytes are passed in, the preview is only a clone of the source and is not
                ' re-encoded until the quality changes.
                ImgSized = IMG.Clone
                ' PicSize is measured in thousands of bytes, so a 150000-byte picture shows 150
                ' and is compared against defaultImgSize.
                PicSize.Value = bt.Length / 1000
                UltraPictureBox1.Image = ImgSized
            End If
            ' Add any initialization after the InitializeComponent() call.
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Initialisieren")
        End Try
    End Sub
    Private Sub sizePicQuality()
        Try
            If IMG IsNot Nothing Then
                ' The box is cleared first so that it never shows ImgSized after ImgSized is
                ' disposed below.
                UltraPictureBox1.Image = Nothing
                Dim ep As New Imaging.EncoderParameters(1)
                ep.Param(0) = New Imaging.EncoderParameter(Imaging.Encoder.Quality, CLng(PicQuality.Value))
                Dim encoder As Imaging.ImageCodecInfo = getPICEncoderInfo("image/jpeg")
                ' GDI+ needs the stream behind Image.FromStream to stay open while the image
                ' lives, so the old image is disposed before its stream sp is, and the new stream
                ' is kept in the field.
                If ImgSized IsNot Nothing Then ImgSized.Dispose()
                sp.Dispose()
                sp = New MemoryStream
                IMG.Save(sp, encoder, ep)
                ' The stream is rewound because Save leaves the position at the end, and
                ' FromStream reads from the current position.
                sp.Position = 0
                ImgSized = Image.FromStream(sp)
                UltraPictureBox1.Image = ImgSized
                PicSize.Value = sp.Length / 1000
                readSize(ImgSized)
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub
    Private Sub readSize(ByVal obj As Image)
        Try
            With Me
                .LabelAuflösung.Text = obj.VerticalResolution.ToString & " / " & obj.HorizontalResolution.ToString
                .LabelSize.Text = obj.Height.ToString & " / " & obj.Width.ToString
                ' The physical size is taken from the source IMG, not obj, as pixels divided by
                ' dpi times 2.54; for example, 960 px at 96 dpi gives 10 inches, or 25.4 cm.
                Dim hCM As Double = IMG.Height / IMG.VerticalResolution * 2.54
                Dim wCM As Double = IMG.Width / IMG.HorizontalResolution * 2.54
                .LabelSizeCM.Text = FormatNumber(hCM).ToString & "cm / " & FormatNumber(wCM).ToString & "cm"
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bildgöße anzeigen")
        End Try
    End Sub

    Private Sub cmd1_Click(sender As Object, e As EventArgs) Handles cmd1.Click
        Try
            If ImgSized IsNot Nothing Then
                ' The hard limit is five times the recommended size; with the default of 80 the
                ' picture is refused above 400.
                If PicSize.Value > (defaultImgSize * 5) Then
                    sdsMessage("Das Bild ist zu groß. Bitte reduzieren Sie die Bildqualität.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' Setting DialogResult closes the modal dialog with OK; with no image the dialog
                ' closes without OK.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.Close()
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub cmd2_Click(sender As Object, e As EventArgs) Handles cmd2.Click
        Try
            Me.Close()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub cmd3_Click(sender As Object, e As EventArgs) Handles cmd3.Click
        Try
            Dim fd = New OpenFileDialog
            With fd
                .Filter = "Bilddateien (*.BMP;*.JPG;*.GIF;*PNG)|*.BMP;*.JPG;*.GIF;*PNG"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The old source is disposed only after the new file has loaded, so a failed
                    ' read leaves IMG unchanged.
                    Dim oldImg As Image = IMG
                    IMG = PicGetImgFromByte(File.ReadAllBytes(.FileName))
                    If oldImg IsNot Nothing Then oldImg.Dispose()
                    Call sizePicQuality()
                    If PicSize.Value > defaultImgSize Then sdsMessage("Die Bilddatei ist größer, als empfohlen. Sie sollten die Bildqualität reduzieren.", MsgBoxStyle.Exclamation)

                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub PicQuality_ValueChanged(sender As Object, e As EventArgs) Handles PicQuality.ValueChanged
        Try
            QVal.Value = PicQuality.Value
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Qualitätsfaktor")
        End Try
    End Sub

    Private Sub QVal_ValueChanged(sender As Object, e As EventArgs) Handles QVal.ValueChanged
        Try
            ' A change made by PicQuality already updates QVal, so the value is written back only
            ' when the user edits QVal directly.
            If QVal.IsInEditMode Then
                PicQuality.Value = CInt(QVal.Value)
            End If
            Call sizePicQuality()
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub cmdRotate_Click(sender As Object, e As EventArgs) Handles cmdL.Click, cmdR.Click
        Try
            If Not ImgSized Is Nothing Then
                UltraPictureBox1.Image = Nothing
                Dim Flag As System.Drawing.RotateFlipType
                Dim KB = DirectCast(sender, Control)
                Flag = Drawing.RotateFlipType.Rotate90FlipNone
                If KB Is cmdL Then
                    Flag = Drawing.RotateFlipType.Rotate270FlipNone
                    ' iRotate counts quarter turns from 0 to 3 and wraps, so a left turn from 0
                    ' gives 3 and a right turn from 3 gives 0.
                    If iRotate = 0 Then
                        iRotate = 3
                    Else
                        iRotate -= 1
                    End If
                Else
                    If iRotate = 3 Then
                        iRotate = 0
                    Else
                        iRotate += 1
                    End If
                End If
                ' Both images are turned so that the next re-encode from IMG keeps the orientation
                ' that the preview shows.
                IMG.RotateFlip(Flag)
                ImgSized.RotateFlip(Flag)
                UltraPictureBox1.Image = ImgSized
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try

    End Sub

    Private Sub PicSize_ValueChanged(sender As Object, e As EventArgs) Handles PicSize.ValueChanged
        Try
            With ImageList1
                ' Both icons are reset to the first image list entry, and then only the label that
                ' matches the size check gets its state icon.
                lblOK.Appearance.Image = .Images(0)
                lblRW.Appearance.Image = .Images(0)
            End With
            With PicSize
                If .Value > defaultImgSize Then
                    lblRW.Appearance.Image = ImageList1.Images(2)
                    .Appearance.ForeColor = Color.Red
                    lblPicSize.Text = "Sehr groß!"
                Else
                    lblOK.Appearance.Image = ImageList1.Images(1)
                    .Appearance.ForeColor = Color.Empty
                    lblPicSize.Text = "OK"
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try

    End Sub

    Public ReadOnly Property ImageByte() As Byte()
        Get
            Dim B() As Byte
            Try
                ' The bytes come from the current ImgSized at call time, so rotation and quality
                ' changes are included; on error, Nothing is returned after the message.
                B = PicGetByteFromJPG(ImgSized)
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
                B = Nothing
            End Try
            Return B
        End Get

    End Property

    Public ReadOnly Property ImagePIC() As Image
        Get
            Dim B As Image
            Try
                ' This returns the live ImgSized instance, which sizePicQuality disposes on its
                ' next re-encode.
                B = ImgSized
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
                B = Nothing
            End Try
            Return B
        End Get
    End Property

End Class
