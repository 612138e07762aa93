' Chooses the paper tray for each page a PrintDocument prints, driven either by a settings DataRow
' or by an sdsPrintingParameters object. Each constructor sets the printer on the public
' myPrintDocument and attaches one of two QueryPageSettings handlers, which the printing system
' raises before every page. Both handlers share the page counter currentPage, so the first page
' can come from a different tray than the rest. Each handler first picks a tray by its index in
' PrinterSettings.PaperSources. If that throws, a companion routine resolves the tray by name
' through getPaperSourceFromName instead.
Imports System.Drawing.Printing

Namespace priveVio.sdsHandler
''' <summary>
''' Hilfsroutinen zum vorgefertigten Drucken bestimmter Formulare und Dokumente
''' </summary>
Public Class PrintDocHandler

    ''' <summary>
    ''' Klasse zum Übergeben einfacher Parameter
    ''' </summary>
    Public Class sdsPrintingParameters
        ''' <summary>
        ''' Zu druckender Drucker. Wenn leer, so wird der Standarddrucker verwendet.
        ''' </summary>
        Public SelectedPrinter As String = ""
        ''' <summary>
        ''' System-Nr der First-Paper-Source aus den Printer-Settings
        ''' </summary>
        Public FirstPaperSource As Integer = -1
        ''' <summary>
        ''' System-Nr der Main-Paper-Source aus den Printer-Settings
        ''' </summary>
        Public MainPaperSource As Integer = -1
        ''' <summary>
        ''' Gibt an, ob der Standarddrucker zu verwenden ist
        ''' </summary>
        Public ReadOnly Property UseDefaultPrinter() As Boolean
            Get
                Try
                    ' Nothing and the empty string both mean the default printer. Any other text
                    ' is written to PrinterSettings.PrinterName by the second constructor.
                    Return String.IsNullOrEmpty(SelectedPrinter)
                Catch ex As System.Exception
                    Stg.sdsMessage(ex.Message())
                    Return True
                End Try
            End Get
        End Property
        ''' <summary>
        ''' Gibt an, ob eine spezielle Schuff-Nr für alle Seiten verwendet werden soll
        ''' </summary>
        Public ReadOnly Property UseSelectedMainPaperSource() As Boolean
            Get
                Try
                    ' The initial -1, or any negative number, means no tray was chosen. Zero and
                    ' above is read as an index into PrinterSettings.PaperSources.
                    Return MainPaperSource >= 0
                Catch ex As System.Exception
                    Stg.sdsMessage(ex.Message())
                    Return True
                End Try
            End Get
        End Property
        ''' <summary>
        ''' Gibt an, ob eine spezielle Schuff-Nr für die erste Seite verwendet werden soll
        ''' </summary>
        Public ReadOnly Property UseSelectedFirstPaperSource() As Boolean
            Get
                Try
                    Return FirstPaperSource >= 0
                Catch ex As System.Exception
                    Stg.sdsMessage(ex.Message())
                    Return True
                End Try
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Counts QueryPageSettings calls on this instance. A value of 1 selects the first-page tray,
    ''' and anything higher selects the tray for the following pages. Each completed handler run
    ''' adds one.
    ''' </summary>
    Private currentPage As Integer = 1
    Private rwPGS As DataRow
    Private SingleParameters As sdsPrintingParameters = Nothing
    Private DefaultPaperSource As System.Drawing.Printing.PaperSource = Nothing

    ''' <summary>
    ''' Nehmen von der übergebenen Datenzeile (tabelle Settings - Drucker_Einstellungen)
    ''' die Werte für den zu verwendenden Drucker und das zu verwendende Papier-Fach
    ''' Die Daten-Zeile wird verwendet, um daraufhin die Druk-Untersteuerung passend zu initialisieren.
    ''' </summary>
    Public Sub New(ByVal rwSettings As DataRow)
        Try
            ' Read before PrinterName is changed, so it holds the tray of the document's initial
            ' printer. The single-parameter handlers fall back to it when a tray lookup yields
            ' Nothing.
            DefaultPaperSource = myPrintDocument.DefaultPageSettings.PaperSource
            rwPGS = rwSettings
            ' If the Drucker column is missing or can't be converted, the exception skips the
            ' AddHandler below, and no tray selection happens for this instance.
            myPrintDocument.PrinterSettings.PrinterName = rwPGS("Drucker")
            AddHandler myPrintDocument.QueryPageSettings, AddressOf PrintDocument_QueryPageSettings
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, , "Druckereinstellungen")
        End Try
    End Sub
    ''' <summary>
    ''' Nehmen Daten ausder übergebenen Klasse sdsPrintingParameters um Drucker und Schuff
    ''' vorzubelegen.
    ''' 
    ''' Für den ersten Aufruf wird die FirstPaper Schuff-Nr verwendet, für alle weiteren
    ''' die MainPaper-Schuff-Nr (Falls nicht mit -1 belegt)
    ''' </summary>
    ''' <param name="SingleSettings">Parameter-Klasse zum Vorbelegen des Papierfachs</param>
    Public Sub New(ByVal SingleSettings As sdsPrintingParameters)
        Try
            DefaultPaperSource = myPrintDocument.DefaultPageSettings.PaperSource
            SingleParameters = SingleSettings
            If Not SingleSettings.UseDefaultPrinter Then
                myPrintDocument.PrinterSettings.PrinterName = SingleSettings.SelectedPrinter
            End If

            ' Attached even when the default printer is used. The handler then does nothing, and
            ' it does not count pages either.
            AddHandler myPrintDocument.QueryPageSettings, AddressOf SinglePrintDocument_QueryPageSettings
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, , "Druckereinstellungen")
        End Try
    End Sub

    ''' <summary>
    ''' Field initializers run before either constructor body, so the document already exists when
    ''' the constructors use it.
    ''' </summary>
    Public myPrintDocument As New System.Drawing.Printing.PrintDocument

    Private Sub PrintDocument_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)

        ' Any error below jumps to errHand, and the tray is then resolved by name instead.
        ' Examples are a DBNull in IPZ or an index beyond the printer's trays. In that case
        ' currentPage is advanced by the fallback, not here.
        On Error GoTo errHand

        Dim PaperSourceNro As Integer = 0

        ' Later pages prefer IPZ2 and fall back to IPZ, while the first page uses IPZ only. With
        ' both empty, index 0 is used. For example, on page 2 with IPZ2 empty and IPZ = 1,
        ' PaperSources(1) is chosen.
        If currentPage > 1 Then

            If rwPGS.Item("IPZ2").ToString <> "" Then
                PaperSourceNro = rwPGS.Item("IPZ2")
            Else
                If rwPGS.Item("IPZ").ToString <> "" Then
                    PaperSourceNro = rwPGS.Item("IPZ")
                End If

            End If

        Else

            If rwPGS.Item("IPZ").ToString <> "" Then
                PaperSourceNro = rwPGS.Item("IPZ")
            End If

        End If

        Dim x As PaperSource = myPrintDocument.PrinterSettings.PaperSources(PaperSourceNro)
        e.PageSettings.PaperSource = x
        currentPage = currentPage + 1
        Exit Sub
errHand:
        Err.Clear()
        PrintDocument_QueryPageSettingsFromName(e)
    End Sub

    Private Sub PrintDocument_QueryPageSettingsFromName(ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)
        Try
            ' Uses the same precedence by name with PZ2 and PZ. On later pages with both empty,
            ' the tray in e.PageSettings is left as it is, while page 1 gets index 0.
            If currentPage > 1 Then
                If rwPGS.Item("PZ2").ToString <> "" Then
                    e.PageSettings.PaperSource = getPaperSourceFromName(rwPGS.Item("PZ2"))
                Else
                    If rwPGS.Item("PZ").ToString <> "" Then
                        e.PageSettings.PaperSource = getPaperSourceFromName(rwPGS.Item("PZ"))
                    End If
                End If
            Else
                If rwPGS.Item("PZ").ToString <> "" Then
                    e.PageSettings.PaperSource = getPaperSourceFromName(rwPGS.Item("PZ"))
                Else
                    e.PageSettings.PaperSource = myPrintDocument.PrinterSettings.PaperSources(0)
                End If
            End If

            currentPage = currentPage + 1
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, , "Druckereinstellungen")
        End Try
    End Sub

    Private Sub SinglePrintDocument_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)
        If Not SingleParameters.UseDefaultPrinter Then
            Try
                Dim PaperSourceNro As Integer = -1
                ' Page 1 takes FirstPaperSource, else MainPaperSource, and later pages take only
                ' MainPaperSource. With neither set, PaperSourceNro stays -1 and the page keeps
                ' its current tray, though currentPage still advances.
                If currentPage = 1 Then
                    If SingleParameters.UseSelectedFirstPaperSource Then
                        PaperSourceNro = SingleParameters.FirstPaperSource
                    ElseIf SingleParameters.UseSelectedMainPaperSource Then
                        PaperSourceNro = SingleParameters.MainPaperSource
                    End If
                ElseIf SingleParameters.UseSelectedMainPaperSource Then
                    PaperSourceNro = SingleParameters.MainPaperSource
                End If
                If PaperSourceNro >= 0 Then
                    Dim x As PaperSource = myPrintDocument.PrinterSettings.PaperSources(PaperSourceNro)
                    e.PageSettings.PaperSource = x
                    ' When the indexer yields Nothing, the tray recorded at construction is put
                    ' back.
                    If IsNothing(x) AndAlso Not IsNothing(DefaultPaperSource) Then
                        e.PageSettings.PaperSource = DefaultPaperSource
                    End If
                End If

                currentPage = currentPage + 1
            Catch ex As System.Exception
                ' An index out of range lands here, and the name-based variant then both chooses
                ' the tray and advances currentPage.
                SinglePrintDocument_QueryPageSettingsFromName(e)
            End Try
        End If
    End Sub

    Private Sub SinglePrintDocument_QueryPageSettingsFromName(ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs)
        Try
            If currentPage = 1 Then
                If SingleParameters.UseSelectedFirstPaperSource Then
                    e.PageSettings.PaperSource = getPaperSourceFromName(SingleParameters.FirstPaperSource)
                ElseIf SingleParameters.UseSelectedMainPaperSource Then
                    e.PageSettings.PaperSource = getPaperSourceFromName(SingleParameters.MainPaperSource)
                End If
            ElseIf SingleParameters.UseSelectedMainPaperSource Then
                e.PageSettings.PaperSource = getPaperSourceFromName(SingleParameters.MainPaperSource)
            ElseIf IsNothing(DefaultPaperSource) Then
                e.PageSettings.PaperSource = myPrintDocument.PrinterSettings.PaperSources(0)
            Else
                e.PageSettings.PaperSource = DefaultPaperSource
            End If
            ' Any branch above that left the tray Nothing is reset to the recorded default tray,
            ' if one exists.
            If IsNothing(e.PageSettings.PaperSource) AndAlso Not IsNothing(DefaultPaperSource) Then
                e.PageSettings.PaperSource = DefaultPaperSource
            End If

            currentPage = currentPage + 1
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, , "Druckereinstellungen")
        End Try
    End Sub

    Private Function getPaperSourceFromName(ByVal SchachtName As String) As PaperSource
        Try
            ' Index 0 is the result when no SourceName matches. The loop stops at the first match,
            ' so among duplicate names the lowest index wins.
            Dim x As PaperSource = myPrintDocument.PrinterSettings.PaperSources(0)

            With myPrintDocument
                For JJ As Integer = 0 To .PrinterSettings.PaperSources.Count - 1
                    If .PrinterSettings.PaperSources(JJ).SourceName = SchachtName Then
                        x = myPrintDocument.PrinterSettings.PaperSources(JJ)
                        Exit For
                    End If
                Next
            End With

            Return x
        Catch ex As System.Exception
            Stg.sdsMessage(ex.Message, , "Druckereinstellungen")
            Return myPrintDocument.PrinterSettings.PaperSources(0)
        End Try
    End Function

End Class
End Namespace
