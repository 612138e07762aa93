' Prints a data view as sheets of labels, one sheet per printed page. PrintDocument raises
' QueryPageSettings before each PrintPage. QueryPageSettings refills the text control with the
' raster template and the next run of values. PrintPage prints that loaded sheet and decides
' whether another page follows. LabelIndex and pageIndex are the state the two handlers share.
Namespace priveVio.PrintOut
    Public Class LabelPrintJob
        ''' <summary>
        ''' Row cursor into LabelData, advanced once per filled label and carried across pages.
        ''' </summary>
        Private LabelIndex As Integer
        ''' <summary>
        ''' 1 while a freshly loaded sheet waits to be printed, 0 once it is printed; it is also the
        ''' page number handed to T.Print.
        ''' </summary>
        Private pageIndex As Integer
        Private T As TXTextControl.TextControl
        ''' <summary>
        ''' Declared WithEvents so the Handles clauses below bind to it.
        ''' </summary>
        Private WithEvents PD As New Drawing.Printing.PrintDocument

        Private LabelData As DataView
        Private cER As LabelRaster

        Private col As String = "LabelText"
        Private iPS As Integer = 0

        Public Sub New(ByVal ViewAdress As DataView, _
                       ByVal EtikettenRaster As LabelRaster, _
                       ByVal Tx As TXTextControl.TextControl)
            Try
                T = Tx
                LabelData = ViewAdress
                cER = EtikettenRaster

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message)

            End Try
        End Sub
        Public Sub New(ByVal ViewAdress As DataView, _
                       ByVal EtikettenRaster As LabelRaster, _
                       ByVal LabelColumn As String, _
                       ByVal Tx As TXTextControl.TextControl)
            Try
                col = LabelColumn
                T = Tx
                LabelData = ViewAdress
                cER = EtikettenRaster

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message)

            End Try
        End Sub

        Public Sub StartPrinting()
            Try
                PD.Print()

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message)

            End Try
        End Sub
        Public Sub setPrinter(ByVal PrintDoc As Drawing.Printing.PrintDocument)
            Try
                ' Because PD is WithEvents, this assignment moves both event handlers over to the
                ' given document.
                PD = PrintDoc

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message)

            End Try
        End Sub

        Private Sub loadLabelPage()
            Try
                With T
                    .ResetContents()
                    .Text = ""
                End With

                loadEtikettenVorlage(T, cER, 0)

                Dim i As Integer = 0
                ' Frames are filled in order from the cursor; e.g. 25 rows on a 10-field raster
                ' give sheets of 10, 10 and 5, leaving frames 5 to 9 of the last sheet unfilled.
                While i < cER.AnzahlFelder
                    If LabelIndex >= LabelData.Count Then
                        Exit While
                    End If
                    TxT.TextFrameFillText(T, i, LabelData(LabelIndex)(col))
                    LabelIndex += 1
                    i += 1
                End While
                pageIndex += 1

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message)
                ' Moving the cursor to the end makes PrintPage report no more pages, so a failed
                ' fill ends the job instead of looping.
                LabelIndex = LabelData.Count

            End Try
        End Sub

        Private Sub PD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PD.PrintPage
            Try

                ' Prints only when QueryPageSettings has just loaded a sheet; the decrement marks
                ' it as printed.
                If pageIndex > 0 Then
                    T.Print(pageIndex, e)
                    pageIndex -= 1
                End If
                ' Another page is requested only while labels remain; its QueryPageSettings then
                ' loads the next sheet.
                If pageIndex = 0 And LabelIndex < LabelData.Count Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                End If

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message)

            End Try
        End Sub

        Private Sub PD_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PD.QueryPageSettings
            Try
                If pageIndex = 0 Then
                    If LabelIndex < LabelData.Count Then
                        loadLabelPage()
                    End If
                End If

            Catch ex As Exception
                Stg.drabetroMessage(ex.Message)

            End Try
        End Sub
    End Class
End Namespace
