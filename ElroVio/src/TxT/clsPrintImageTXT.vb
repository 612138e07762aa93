''' <summary>
''' Hilfsmittel für den Belegdruck (TxNET.clsPrintImageTXT; die Klasse ist auch ohne Präfix
''' erreichbar): ein unsichtbares Textcontrol, in dem die Positionstabellen aufgebaut werden,
''' bevor sie in das Druckdokument geladen werden, und das Artikelbilder in Zellen setzt.
''' </summary>
Public Module TxNET

    Public Class clsPrintImageTXT

        Private ReadOnly _T As TXTextControl.TextControl

        Public Sub New(ByVal TC As TXTextControl.TextControl)
            _T = TC
        End Sub

        ''' <summary>Das Hilfs-Textcontrol.</summary>
        Public ReadOnly Property T As TXTextControl.TextControl
            Get
                Return _T
            End Get
        End Property

        ''' <summary>
        ''' Fügt ein Bild (Bytes einer Bilddatei) an der Einfügemarke ein, verkleinert auf
        ''' intWidth Twips Breite (ein kleineres Bild bleibt in Originalgröße). False, wenn die
        ''' Bytes kein Bild sind.
        ''' </summary>
        Public Function ImportImage(ByVal btImg As Byte(), ByVal intWidth As Integer) As Boolean
            Try
                If btImg Is Nothing OrElse btImg.Length = 0 Then Return False
                Dim pic As System.Drawing.Image = System.Drawing.Image.FromStream(New IO.MemoryStream(btImg))
                Dim img As New TXTextControl.Image(pic)
                Dim dpi As Single = If(pic.HorizontalResolution > 0, pic.HorizontalResolution, 96.0F)
                Dim twips As Double = pic.Width * 1440.0 / dpi
                If intWidth > 0 AndAlso twips > intWidth Then
                    Dim scale As Integer = Math.Max(1, CInt(Math.Floor(intWidth * 100.0 / twips)))
                    img.HorizontalScaling = scale
                    img.VerticalScaling = scale
                End If
                img.Sizeable = False
                Return _T.Images.Add(img, _T.Selection.Start)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bild einfügen")
                Return False
            End Try
        End Function

    End Class

End Module
