Imports System.IO

''' <summary>
''' Hilfsfunktionen für das Textcontrol (TX Text Control): Platzhalter (Textfelder, die nach
''' Datenspalten benannt sind) füllen, lesen und löschen, Vorlagen laden und speichern,
''' Seitenformate, Tabellen, Textrahmen und die Werkzeug-Befehle der Textverarbeitung.
''' Seitenmaße des Controls sind 1/100 Zoll, Schriftgrößen Twips (1/20 Punkt).
''' </summary>
Public Module TxT

#Region "Globale Werte"
    ''' <summary>Das MDI-Fenster der Textverarbeitung (Briefe, Dokumente); Nothing, solange es nicht offen ist.</summary>
    Friend mdiText As mdiTextDocument

    ''' <summary>Katalog der Platzhalter (Formularbausteine) für Vorlagen und automatisches Ausfüllen.</summary>
    Public clsPLH As New clsPlatzhalterKatalog

    ''' <summary>Zentimeter in 1/100 Zoll (die Einheit von PageSize und PageMargins).</summary>
    Public Const convCMInch As Double = 100.0 / 2.54
    ''' <summary>1/100 Zoll in Zentimeter.</summary>
    Public Const convInchCM As Double = 2.54 / 100.0
    ''' <summary>Millimeter in 1/100 Zoll.</summary>
    Public Const convMMInch As Double = 100.0 / 25.4

    ''' <summary>A4 hoch in 1/100 Zoll (210 × 297 mm).</summary>
    Public ReadOnly SizeA4 As New Size(827, 1169)
    ''' <summary>A5 hoch in 1/100 Zoll (148 × 210 mm).</summary>
    Public ReadOnly SizeA5 As New Size(583, 827)
    ''' <summary>Standardrand 2 cm in 1/100 Zoll.</summary>
    Public Const StandardRand As Single = 79

    ''' <summary>Dateitypen der Öffnen/Speichern-Dialoge; die Position (ab 1) ist das DocFormat von txtFileParameters.</summary>
    Private Const FileFilter As String = "TX-Dokument (*.tx)|*.tx|Rich Text Format (*.rtf)|*.rtf|Word-Dokument (*.docx)|*.docx|HTML-Dokument (*.htm)|*.htm;*.html|XHTML-Dokument (*.xhtml)|*.xhtml|Textdatei (*.txt)|*.txt|PDF-Dokument (*.pdf)|*.pdf|Alle Dateien (*.*)|*.*"
#End Region

#Region "Umrechnungen"
    ''' <summary>1/100 Zoll in Twips (1 Zoll = 1440 Twips).</summary>
    Public Function convCentiInchToTWIPS(ByVal Value As Double) As Integer
        Return CInt(Math.Round(Value * 14.4))
    End Function

    ''' <summary>Twips in 1/100 Zoll.</summary>
    Public Function convTWIPSToCentiInch(ByVal Value As Double) As Double
        Return Value / 14.4
    End Function

    ''' <summary>Seitengröße aus Millimetern.</summary>
    Public Function formatPageFromMM(ByVal Width As Double, ByVal Height As Double) As TXTextControl.PageSize
        Return New TXTextControl.PageSize(CSng(Width * convMMInch), CSng(Height * convMMInch))
    End Function

    ''' <summary>Seitenränder aus Millimetern (links, oben, rechts, unten).</summary>
    Public Function formatPageMarginsMM(ByVal Left As Double, ByVal Top As Double, ByVal Right As Double, ByVal Bottom As Double) As TXTextControl.PageMargins
        Return New TXTextControl.PageMargins(CSng(Math.Max(0, Left) * convMMInch), CSng(Math.Max(0, Top) * convMMInch), CSng(Math.Max(0, Right) * convMMInch), CSng(Math.Max(0, Bottom) * convMMInch))
    End Function

    ''' <summary>Text eines Platzhalter-Werts: Nothing und DBNull werden leer, Datumswerte ohne Uhrzeit kurz.</summary>
    Public Function ValueToText(ByVal Value As Object) As String
        If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
        If TypeOf Value Is Date Then
            Dim d As Date = CDate(Value)
            If d.TimeOfDay = TimeSpan.Zero Then Return d.ToShortDateString
            Return d.ToString("g")
        End If
        Return CStr(Value)
    End Function
#End Region

#Region "Platzhalter"
    ''' <summary>
    ''' Alle Textfelder des Dokuments mit diesem Namen: zuerst der Text, dann Kopf- und Fußzeilen.
    ''' </summary>
    Public Function PlatzhalterGetFields(ByVal T As TXTextControl.TextControl, ByVal strName As String) As List(Of TXTextControl.TextField)
        Dim l As New List(Of TXTextControl.TextField)
        If T Is Nothing OrElse String.IsNullOrEmpty(strName) Then Return l
        For Each f As TXTextControl.TextField In T.TextFields
            If String.Equals(f.Name, strName, StringComparison.OrdinalIgnoreCase) Then l.Add(f)
        Next
        For Each f As TXTextControl.TextField In T.ApplicationFields
            If String.Equals(f.Name, strName, StringComparison.OrdinalIgnoreCase) Then l.Add(f)
        Next
        If Not IsNothing(T.HeadersAndFooters) Then
            For Each hf As TXTextControl.HeaderFooter In T.HeadersAndFooters
                If Not IsNothing(hf.TextFields) Then
                    For Each f As TXTextControl.TextField In hf.TextFields
                        If String.Equals(f.Name, strName, StringComparison.OrdinalIgnoreCase) Then l.Add(f)
                    Next
                End If
            Next
        End If
        Return l
    End Function

    ''' <summary>Das erste Textfeld mit diesem Namen oder Nothing.</summary>
    Public Function PlatzhalterGetField(ByVal T As TXTextControl.TextControl, ByVal strName As String) As TXTextControl.TextField
        Try
            Dim l = PlatzhalterGetFields(T, strName)
            If l.Count > 0 Then Return l(0)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Platzhalter")
        End Try
        Return Nothing
    End Function

    ''' <summary>Anzahl der Textfelder mit diesem Namen (0 = nicht vorhanden).</summary>
    Public Function PlatzhalterFind(ByVal T As TXTextControl.TextControl, ByVal strName As String) As Integer
        Try
            Return PlatzhalterGetFields(T, strName).Count
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Platzhalter")
            Return 0
        End Try
    End Function

    ''' <summary>Text des ersten Textfelds mit diesem Namen, leer wenn es keines gibt.</summary>
    Public Function PlatzhalterRead(ByVal T As TXTextControl.TextControl, ByVal strName As String) As String
        Dim f = PlatzhalterGetField(T, strName)
        If f Is Nothing Then Return ""
        Return f.Text
    End Function

    ''' <summary>
    ''' Füllt den Platzhalter strName mit Value. Ein leerer Wert entfernt das Feld samt Text (so
    ''' bleibt im Ausdruck keine Feldbeschriftung stehen); dafür gibt es PlatzhalterFillRespectEmpty.
    ''' blFeldEntfernen lässt nur den Text stehen und entfernt das Feld, blAlle füllt jedes Feld
    ''' des Namens (auch in Kopf- und Fußzeilen), sonst nur das erste.
    ''' </summary>
    Public Sub PlatzhalterFill(ByVal T As TXTextControl.TextControl, ByVal strName As String, ByVal Value As Object, Optional ByVal blFeldEntfernen As Boolean = False, Optional ByVal blAlle As Boolean = False)
        Try
            Dim strText As String = ValueToText(Value)
            If strText = "" Then
                PlatzhalterDelete(T, strName, True, blAlle)
                Exit Sub
            End If
            FillFields(T, strName, strText, blFeldEntfernen, blAlle)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Platzhalter füllen")
        End Try
    End Sub

    ''' <summary>
    ''' Wie PlatzhalterFill, aber ein leerer Wert leert nur den Text und lässt das Feld bestehen,
    ''' so dass es später wieder gefüllt werden kann (z.B. "isCopy" bei Kopien).
    ''' </summary>
    Public Sub PlatzhalterFillRespectEmpty(ByVal T As TXTextControl.TextControl, ByVal strName As String, ByVal Value As Object, Optional ByVal blFeldEntfernen As Boolean = False, Optional ByVal blAlle As Boolean = False)
        Try
            FillFields(T, strName, ValueToText(Value), blFeldEntfernen, blAlle)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Platzhalter füllen")
        End Try
    End Sub

    ''' <summary>
    ''' Füllt den Platzhalter formatiert: der Text, den das Feld in der Vorlage zeigt, ist das
    ''' Format (z.B. "dd.MM.yyyy" oder "#,##0.00"). Ohne brauchbares Format werden Zahlen mit zwei
    ''' Nachkommastellen und Datumswerte kurz geschrieben.
    ''' </summary>
    Public Sub PlatzhalterFillFormated(ByVal T As TXTextControl.TextControl, ByVal strName As String, ByVal Value As Object, Optional ByVal blAlle As Boolean = True)
        Try
            If Value Is Nothing OrElse IsDBNull(Value) Then
                PlatzhalterDelete(T, CStr(strName), True, blAlle)
                Exit Sub
            End If
            For Each f In PlatzhalterGetFields(T, CStr(strName))
                f.Text = FormatValue(Value, f.Text)
                If Not blAlle Then Exit For
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Platzhalter füllen")
        End Try
    End Sub

    ''' <summary>Hängt Value an den Text des Platzhalters an (z.B. "Anzahl: " &amp; 12).</summary>
    Public Sub PlatzhalterAddText(ByVal T As TXTextControl.TextControl, ByVal strName As String, ByVal Value As Object, Optional ByVal blFeldEntfernen As Boolean = False, Optional ByVal blAlle As Boolean = False)
        Try
            For Each f In PlatzhalterGetFields(T, strName)
                f.Text = f.Text & ValueToText(Value)
                If blFeldEntfernen Then RemoveField(T, f, True)
                If Not blAlle Then Exit For
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Platzhalter ergänzen")
        End Try
    End Sub

    ''' <summary>
    ''' Entfernt jedes Feld des Namens; blMitText entfernt auch seinen Text, sonst bleibt der Text
    ''' als gewöhnlicher Text stehen.
    ''' </summary>
    Public Sub PlatzhalterDelete(ByVal T As TXTextControl.TextControl, ByVal strName As String, Optional ByVal blMitText As Boolean = True, Optional ByVal blAlle As Boolean = True)
        Try
            For Each f In PlatzhalterGetFields(T, strName)
                RemoveField(T, f, Not blMitText)
                If Not blAlle Then Exit For
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Platzhalter löschen")
        End Try
    End Sub

    ''' <summary>Markiert leere Felder einer Vorlage mit strMark, damit sie im Editor sichtbar sind; gibt ihre Anzahl zurück.</summary>
    Public Function PlatzhalterFindMarkEmpty(ByVal T As TXTextControl.TextControl, ByVal strMark As String) As Integer
        Dim n As Integer = 0
        Try
            For Each f As TXTextControl.TextField In T.TextFields
                If f.Text.Trim = "" Then
                    f.Text = strMark
                    n += 1
                End If
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Platzhalter prüfen")
        End Try
        Return n
    End Function

    ''' <summary>Datum, Druckdatum, Kopie-Kennung, Seitenumbruch und Seitenzahl.</summary>
    Public Sub fillStandardPLH(ByVal T As TXTextControl.TextControl)
        Try
            PlatzhalterFill(T, "TDate", Format(Now, CFG.Globale.formatStringDatum), False, True)
            PlatzhalterFillRespectEmpty(T, "isCopy", "", False, True)
            PlatzhalterFill(T, "Pgw", Chr(12), False, False)
            PlatzhalterFill(T, "Seite", T.Pages, False, True)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub FillFields(ByVal T As TXTextControl.TextControl, ByVal strName As String, ByVal strText As String, ByVal blFeldEntfernen As Boolean, ByVal blAlle As Boolean)
        For Each f In PlatzhalterGetFields(T, strName)
            f.Text = strText
            If blFeldEntfernen Then RemoveField(T, f, True)
            If Not blAlle Then Exit For
        Next
    End Sub

    ''' <summary>Entfernt ein Feld aus dem Teil des Dokuments, zu dem es gehört (Text, Kopf- oder Fußzeile).</summary>
    Private Sub RemoveField(ByVal T As TXTextControl.TextControl, ByVal f As TXTextControl.TextField, ByVal keepText As Boolean)
        If TypeOf f Is TXTextControl.ApplicationField Then
            If T.ApplicationFields.Remove(CType(f, TXTextControl.ApplicationField), keepText) Then Exit Sub
        End If
        If T.TextFields.Remove(f, keepText) Then Exit Sub
        If Not IsNothing(T.HeadersAndFooters) Then
            For Each hf As TXTextControl.HeaderFooter In T.HeadersAndFooters
                If Not IsNothing(hf.TextFields) AndAlso hf.TextFields.Remove(f, keepText) Then Exit Sub
            Next
        End If
    End Sub

    Private Function FormatValue(ByVal Value As Object, ByVal strFormat As String) As String
        Dim fmt As String = If(strFormat, "").Trim
        Try
            If TypeOf Value Is Date OrElse (TypeOf Value Is String AndAlso IsDate(Value) AndAlso Not IsNumeric(Value)) Then
                Dim d As Date = CDate(Value)
                If fmt <> "" AndAlso fmt.IndexOfAny("dMyHhms".ToCharArray) >= 0 Then Return d.ToString(fmt)
                Return d.ToShortDateString
            ElseIf IsNumeric(Value) AndAlso Not TypeOf Value Is Boolean Then
                Dim v As Double = CDbl(Value)
                If fmt <> "" AndAlso fmt.IndexOfAny("0#".ToCharArray) >= 0 Then Return v.ToString(fmt)
                If fmt.Length >= 1 AndAlso "NnCcFfPp".IndexOf(fmt(0)) >= 0 AndAlso (fmt.Length = 1 OrElse IsNumeric(fmt.Substring(1))) Then Return v.ToString(fmt)
                Return v.ToString("N2")
            End If
        Catch
        End Try
        Return ValueToText(Value)
    End Function
#End Region

#Region "Laden und Speichern"
    ''' <summary>
    ''' Lädt eine gespeicherte Vorlage oder einen Text (RTF-Text wie von storeTXT, Bytes, HTML
    ''' oder reinen Text) in das Control; ein leerer Wert lässt das Control unverändert.
    ''' </summary>
    Public Function loadTXT(ByVal T As TXTextControl.TextControl, ByVal Value As Object) As Boolean
        Try
            If T Is Nothing OrElse Value Is Nothing OrElse IsDBNull(Value) Then Return False
            If TypeOf Value Is Byte() Then
                Dim bt As Byte() = CType(Value, Byte())
                If bt.Length = 0 Then Return False
                T.Load(bt, TXTextControl.BinaryStreamType.InternalUnicodeFormat)
                Return True
            End If
            Dim s As String = CStr(Value)
            If s = "" Then Return False
            Dim st As String = s.TrimStart.ToLowerInvariant
            If st.StartsWith("{\rtf") Then
                T.Load(s, TXTextControl.StringStreamType.RichTextFormat)
            ElseIf st.StartsWith("<") AndAlso (st.StartsWith("<html") OrElse st.StartsWith("<!doctype html") OrElse st.StartsWith("<body") OrElse st.StartsWith("<p") OrElse st.StartsWith("<div")) Then
                T.Load(s, TXTextControl.StringStreamType.HTMLFormat)
            Else
                T.Load(s, TXTextControl.StringStreamType.PlainText)
            End If
            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Vorlage laden")
            Return False
        End Try
    End Function

    ''' <summary>Das ganze Dokument als Text (RTF mit Feldern, Tabellen und Seitenformat) zum Speichern in der Datenbank.</summary>
    Public Function storeTXT(ByVal T As TXTextControl.TextControl) As String
        Try
            Dim s As String = Nothing
            T.Save(s, TXTextControl.StringStreamType.RichTextFormat)
            Return s
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Vorlage speichern")
            Return ""
        End Try
    End Function

    ''' <summary>Die Markierung als Text (RTF) für Textbausteine.</summary>
    Public Function storeSelection(ByVal T As TXTextControl.TextControl) As String
        Try
            Dim s As String = Nothing
            T.Selection.Save(s, TXTextControl.StringStreamType.RichTextFormat)
            Return s
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textbaustein speichern")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Fügt einen Textbaustein (RTF von storeSelection oder reinen Text) an der Einfügemarke ein
    ''' und gibt die Anzahl der eingefügten Zeichen zurück.
    ''' </summary>
    Public Function loadSelection(ByVal T As TXTextControl.TextControl, ByVal Value As Object) As Integer
        Try
            If T Is Nothing OrElse Value Is Nothing OrElse IsDBNull(Value) Then Return 0
            Dim before As Integer = T.TextLength - T.Selection.Length
            If TypeOf Value Is Byte() Then
                T.Selection.Load(CType(Value, Byte()), TXTextControl.BinaryStreamType.InternalUnicodeFormat)
            Else
                Dim s As String = CStr(Value)
                If s = "" Then Return 0
                If s.TrimStart.StartsWith("{\rtf") Then
                    T.Selection.Load(s, TXTextControl.StringStreamType.RichTextFormat)
                Else
                    T.Selection.Text = s
                End If
            End If
            Return Math.Max(0, T.TextLength - before)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textbaustein einfügen")
            Return 0
        End Try
    End Function

    ''' <summary>Stellt Ansicht und Seitenformat (A4, Standardränder) für Kopf- und Fußtexte ein.</summary>
    Public Sub loadStandardPageFormat(ByVal T As TXTextControl.TextControl, ByVal View As TXTextControl.ViewMode, Optional ByVal blFormat As Boolean = True)
        Try
            T.ViewMode = View
            If blFormat Then formatA4(T, True)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Seitenformat")
        End Try
    End Sub

    ''' <summary>Stream-Typ zu DocFormat (Position im Dateifilter).</summary>
    Public Function StreamTypeFromDocFormat(ByVal DocFormat As Integer) As TXTextControl.StreamType
        Select Case DocFormat
            Case 2 : Return TXTextControl.StreamType.RichTextFormat
            Case 3 : Return TXTextControl.StreamType.WordprocessingML
            Case 4, 5 : Return TXTextControl.StreamType.HTMLFormat
            Case 6 : Return TXTextControl.StreamType.PlainText
            Case 7 : Return TXTextControl.StreamType.AdobePDF
            Case Else : Return TXTextControl.StreamType.InternalFormat
        End Select
    End Function

    ''' <summary>DocFormat aus der Endung eines Dateinamens (0 wenn unbekannt).</summary>
    Public Function DocFormatFromFileName(ByVal FileName As String) As Integer
        Select Case Path.GetExtension(If(FileName, "")).ToLowerInvariant
            Case ".tx" : Return 1
            Case ".rtf" : Return 2
            Case ".docx" : Return 3
            Case ".htm", ".html" : Return 4
            Case ".xhtml" : Return 5
            Case ".txt" : Return 6
            Case ".pdf" : Return 7
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>Öffnen-Dialog ohne zu laden: gibt Dateiname, Format und Ladeeinstellungen zurück (LoadSaveResult = gewählt).</summary>
    Public Function OpenFilePrameters(ByVal strName As String, ByVal DocFormat As Integer) As txtFileParameters
        Dim P As New txtFileParameters
        P.LoadSettings = New TXTextControl.LoadSettings
        P.SaveSettings = New TXTextControl.SaveSettings
        P.DocFormat = If(DocFormat > 0 And DocFormat < 8, DocFormat, 2)
        P.FileName = If(strName, "")
        Try
            If P.FileName = "" OrElse Not File.Exists(P.FileName) Then
                Using dlg As New OpenFileDialog
                    dlg.Filter = FileFilter
                    dlg.FilterIndex = P.DocFormat
                    dlg.FileName = ""
                    If dlg.ShowDialog <> DialogResult.OK Then Return P
                    P.FileName = dlg.FileName
                    P.DocFormat = dlg.FilterIndex
                End Using
            End If
            Dim f As Integer = DocFormatFromFileName(P.FileName)
            If f > 0 Then P.DocFormat = f
            If P.DocFormat > 7 Then P.DocFormat = 6
            P.LoadSaveResult = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datei öffnen")
        End Try
        Return P
    End Function

    ''' <summary>
    ''' Öffnet eine Datei (mit Dialog, wenn strName leer ist) in das Control. Kann das Control die
    ''' Datei nicht lesen, ist LoadError gesetzt und FileName nennt sie (für öffnen_X).
    ''' </summary>
    Public Function loadFileT(ByVal T As TXTextControl.TextControl, ByVal strName As String, ByVal DocFormat As Integer) As txtFileParameters
        Dim P As txtFileParameters = OpenFilePrameters(strName, DocFormat)
        If Not P.LoadSaveResult Then Return P
        P.LoadSaveResult = False
        Try
            If P.DocFormat = 7 Then
                P.LoadError = True
                Return P
            End If
            T.Load(P.FileName, P.DocStreamType, P.LoadSettings)
            P.ViewStyle = T.ViewMode
            P.LoadSaveResult = True
        Catch ex As Exception
            P.LoadError = True
        End Try
        Return P
    End Function

    ''' <summary>
    ''' Speichert das Dokument als Datei. Mit blDialog (oder ohne Namen) wählt der Anwender Name
    ''' und Format; DocFormat ist die Position im Dateifilter (2 = RTF, 3 = docx, 4 = HTML, 7 = PDF …).
    ''' </summary>
    Public Function saveFileT(ByVal T As TXTextControl.TextControl, Optional ByVal strName As String = "", Optional ByVal DocFormat As Integer = 2, Optional ByVal blDialog As Boolean = True) As txtFileParameters
        Dim P As New txtFileParameters
        P.LoadSettings = New TXTextControl.LoadSettings
        P.SaveSettings = New TXTextControl.SaveSettings
        P.DocFormat = If(DocFormat > 0 And DocFormat < 8, DocFormat, 2)
        P.FileName = If(strName, "")
        Try
            If blDialog OrElse P.FileName = "" OrElse Not Path.IsPathRooted(P.FileName) Then
                Using dlg As New SaveFileDialog
                    dlg.Filter = FileFilter
                    dlg.FilterIndex = P.DocFormat
                    dlg.AddExtension = True
                    dlg.OverwritePrompt = True
                    Dim ext As String = {"", ".tx", ".rtf", ".docx", ".htm", ".xhtml", ".txt", ".pdf"}(P.DocFormat)
                    dlg.DefaultExt = ext.TrimStart("."c)
                    dlg.FileName = CleanFileName(Path.GetFileNameWithoutExtension(P.FileName)) & ext
                    If dlg.ShowDialog <> DialogResult.OK Then Return P
                    P.FileName = dlg.FileName
                    If dlg.FilterIndex < 8 Then P.DocFormat = dlg.FilterIndex
                End Using
            End If
            Dim f As Integer = DocFormatFromFileName(P.FileName)
            If f > 0 Then P.DocFormat = f
            P.SaveSettings.DocumentTitle = Path.GetFileNameWithoutExtension(P.FileName)
            T.Save(P.FileName, StreamTypeFromDocFormat(P.DocFormat), P.SaveSettings)
            P.LoadSaveResult = True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datei speichern")
            P.LoadSaveResult = False
        End Try
        Return P
    End Function

    Private Function CleanFileName(ByVal s As String) As String
        For Each c In Path.GetInvalidFileNameChars
            s = s.Replace(c, "_"c)
        Next
        Return s
    End Function

    ''' <summary>Öffnet eine Datei mit dem Programm, das das System dafür kennt.</summary>
    Public Sub öffnen_X(ByVal FileName As String)
        Try
            If String.IsNullOrEmpty(FileName) Then Exit Sub
            If Not File.Exists(FileName) Then
                Stg.sdsMessage("Die Datei wurde nicht gefunden: " & FileName, MsgBoxStyle.Exclamation, "Datei öffnen")
                Exit Sub
            End If
            Process.Start(New ProcessStartInfo(FileName) With {.UseShellExecute = True})
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datei öffnen")
        End Try
    End Sub
#End Region

#Region "Seitenformat"
    ''' <summary>Setzt die Seitengröße (1/100 Zoll); die Ränder müssen hineinpassen.</summary>
    Public Sub setDocPageSize(ByVal T As TXTextControl.TextControl, ByVal Groesse As Size, Optional ByVal blAlleAbschnitte As Boolean = True)
        Dim pm As TXTextControl.PageMargins = T.PageMargins
        If Groesse.Width <= pm.Left + pm.Right Then Throw New ArgumentException("The page margins overlap the width of the page.")
        If Groesse.Height <= pm.Top + pm.Bottom Then Throw New ArgumentException("The page margins overlap the height of the page.")
        If blAlleAbschnitte Then
            For Each s As TXTextControl.Section In T.Sections
                s.Format.PageSize = New TXTextControl.PageSize(Groesse)
            Next
        End If
        T.PageSize = New TXTextControl.PageSize(Groesse)
    End Sub

    ''' <summary>Setzt die Seitenränder (1/100 Zoll); sie müssen in die Seite passen.</summary>
    Public Sub setDocPageMargins(ByVal T As TXTextControl.TextControl, ByVal Raender As TXTextControl.PageMargins, Optional ByVal blAlleAbschnitte As Boolean = True)
        Dim ps As TXTextControl.PageSize = T.PageSize
        If Raender.Left < 0 Or Raender.Right < 0 Or Raender.Top < 0 Or Raender.Bottom < 0 Then Throw New ArgumentException("Negative page margins are not allowed.")
        If Raender.Left + Raender.Right >= ps.Width Then Throw New ArgumentException("The page margins overlap the width of the page.")
        If Raender.Top + Raender.Bottom >= ps.Height Then Throw New ArgumentException("The page margins overlap the height of the page.")
        Dim m As New TXTextControl.PageMargins(Raender.Left, Raender.Top, Raender.Right, Raender.Bottom)
        If blAlleAbschnitte Then
            For Each s As TXTextControl.Section In T.Sections
                s.Format.PageMargins = New TXTextControl.PageMargins(m.Left, m.Top, m.Right, m.Bottom)
            Next
        End If
        T.PageMargins = m
    End Sub

    ''' <summary>A4 hoch; mit blRaender auch die Standardränder (2 cm).</summary>
    Public Sub formatA4(ByVal T As TXTextControl.TextControl, Optional ByVal blRaender As Boolean = True)
        Try
            If blRaender Then T.PageMargins = New TXTextControl.PageMargins(StandardRand, StandardRand, StandardRand, StandardRand)
            setDocPageSize(T, SizeA4, True)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Seitenformat A4")
        End Try
    End Sub

    ''' <summary>A5 hoch; Ränder, die nicht mehr passen, werden auf den Standardrand gesetzt.</summary>
    Public Sub formatA5(ByVal T As TXTextControl.TextControl, Optional ByVal blRaender As Boolean = False)
        Try
            Dim pm = T.PageMargins
            If blRaender OrElse pm.Left + pm.Right >= SizeA5.Width OrElse pm.Top + pm.Bottom >= SizeA5.Height Then
                T.PageMargins = New TXTextControl.PageMargins(StandardRand, StandardRand, StandardRand, StandardRand)
            End If
            setDocPageSize(T, SizeA5, True)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Seitenformat A5")
        End Try
    End Sub

    ''' <summary>Stellt die Ausrichtung jedes Abschnitts nach seinem Seitenformat ein (Querformat, wenn breiter als hoch), vor dem Druck.</summary>
    Public Sub adjustLandscapeSettings(ByVal T As TXTextControl.TextControl)
        Try
            For Each s As TXTextControl.Section In T.Sections
                With s.Format
                    .Landscape = .PageSize.Width > .PageSize.Height
                End With
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Seitenformat")
        End Try
    End Sub

    ''' <summary>
    ''' Überträgt das Seitenformat in die Editoren der Vorlagenverwaltung. PSet hält in dieser
    ''' Reihenfolge: Höhe, Breite, Rand links, rechts, oben, unten (alle in mm), Hoch- und Querformat.
    ''' </summary>
    Public Sub getPageSetting(ByVal T As Object, ByVal PSet As Collection)
        Try
            Dim tc As TXTextControl.TextControl = TryCast(T, TXTextControl.TextControl)
            If tc Is Nothing OrElse PSet Is Nothing OrElse PSet.Count < 6 Then Exit Sub
            Dim ps As TXTextControl.PageSize = tc.PageSize
            Dim pm As TXTextControl.PageMargins = tc.PageMargins
            Dim values() As Double = {ps.Height, ps.Width, pm.Left, pm.Right, pm.Top, pm.Bottom}
            For i As Integer = 1 To 6
                Dim ctl As Object = PSet(i)
                ctl.Value = Math.Round(values(i - 1) / convMMInch, 1)
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Seitenformat")
        End Try
    End Sub

    ''' <summary>
    ''' Übernimmt den Wert eines Seitenformat-Editors (pageH, pageB, RL, RR, RO, RU in mm) oder die
    ''' Ausrichtung (optH hoch, optQ quer) ins Dokument. False, wenn der Wert nicht passt.
    ''' </summary>
    Public Function setPageSetting(ByVal T As TXTextControl.TextControl, ByVal sender As Object) As Boolean
        Try
            Dim ctl As Control = TryCast(sender, Control)
            If ctl Is Nothing Then Return False
            Dim ps As TXTextControl.PageSize = T.PageSize
            Dim pm As TXTextControl.PageMargins = T.PageMargins
            Select Case ctl.Name
                Case "optH", "optQ"
                    Dim quer As Boolean = ctl.Name = "optQ"
                    If quer <> (ps.Width > ps.Height) Then setDocPageSize(T, New Size(CInt(ps.Height), CInt(ps.Width)), True)
                    Return True
            End Select
            Dim v As Object = CallByName(sender, "Value", CallType.Get)
            If v Is Nothing OrElse IsDBNull(v) OrElse Not IsNumeric(v) Then Return False
            Dim x As Single = CSng(CDbl(v) * convMMInch)
            Select Case ctl.Name
                Case "pageH" : setDocPageSize(T, New Size(CInt(ps.Width), CInt(x)), True)
                Case "pageB" : setDocPageSize(T, New Size(CInt(x), CInt(ps.Height)), True)
                Case "RL" : setDocPageMargins(T, New TXTextControl.PageMargins(x, pm.Top, pm.Right, pm.Bottom), True)
                Case "RR" : setDocPageMargins(T, New TXTextControl.PageMargins(pm.Left, pm.Top, x, pm.Bottom), True)
                Case "RO" : setDocPageMargins(T, New TXTextControl.PageMargins(pm.Left, x, pm.Right, pm.Bottom), True)
                Case "RU" : setDocPageMargins(T, New TXTextControl.PageMargins(pm.Left, pm.Top, pm.Right, x), True)
                Case Else : Return False
            End Select
            Return True
        Catch ex As Exception
            Dim s As String = ex.Message
            If InStr(s, "overlap the width") > 0 Then
                s = "Die Seitenbreite ist kleiner als linker und rechter Rand."
            ElseIf InStr(s, "overlap the height") > 0 Then
                s = "Die Seitenhöhe ist kleiner als oberer und unterer Rand."
            End If
            Stg.sdsMessage(s, MsgBoxStyle.Exclamation, "Seitenformat")
            Return False
        End Try
    End Function
#End Region

#Region "Schrift"
    ''' <summary>Schriftgrößen für die Auswahlliste (Spalte FS in Punkt).</summary>
    Public Function getFontSizeTable() As DataTable
        Dim dt As New DataTable("FontSize")
        dt.Columns.Add("FS", GetType(Single))
        For Each s As Single In New Single() {6, 7, 8, 9, 10, 10.5, 11, 12, 13, 14, 16, 18, 20, 22, 24, 26, 28, 32, 36, 40, 48, 56, 64, 72}
            dt.Rows.Add(s)
        Next
        Return dt
    End Function

    ''' <summary>Schrift der Markierung (Name, Größe in Twips wie Selection.FontSize und die Editorschrift der Einstellungen, fett, kursiv, unterstrichen, Farbe).</summary>
    Friend Function getSelectionFont(ByVal S As TXTextControl.Selection) As txFont
        Dim f As New txFont
        Try
            Dim size As Single = If(S.FontSize > 0, S.FontSize, 200.0F)
            Dim name As String = If(String.IsNullOrEmpty(S.FontName), "Arial", S.FontName)
            f.FontBase = New Font(name, size)
            f.FontBold = S.Bold
            f.FontItalic = S.Italic
            f.FontUnderline = S.Underline
            f.FontColor = S.ForeColor
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Schrift")
        End Try
        Return f
    End Function

    ''' <summary>Setzt die Schrift der Markierung; ohne Grundschrift bleiben Name und Größe.</summary>
    Friend Sub setSelectionFont(ByVal S As TXTextControl.Selection, ByVal F As txFont)
        Try
            If Not F.FontBase Is Nothing Then
                S.FontName = F.FontBase.Name
                S.FontSize = CInt(F.FontBase.Size)
            End If
            S.Bold = F.FontBold
            S.Italic = F.FontItalic
            S.Underline = F.FontUnderline
            If Not F.FontColor.IsEmpty Then S.ForeColor = F.FontColor
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Schrift")
        End Try
    End Sub

    ''' <summary>Setzt die Standardschrift des Texteditors (Einstellungen) für die Markierung oder, ohne Markierung, für das ganze Dokument.</summary>
    Public Sub setSelectionStandardFont(ByVal T As TXTextControl.TextControl)
        Try
            Dim fnt As Font = Nothing
            Try
                fnt = CFG.Globale.DefaultFormattings.TextEditorFont
            Catch
            End Try
            If fnt Is Nothing Then fnt = New Font("Arial", 200)
            Dim st As Integer = T.Selection.Start
            Dim ln As Integer = T.Selection.Length
            If ln = 0 Then T.SelectAll()
            T.Selection.FontName = fnt.Name
            T.Selection.FontSize = CInt(fnt.Size) ' the setting holds its size in twips (220 = 11 pt)
            T.Selection.Start = st
            T.Selection.Length = ln
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Standardschrift")
        End Try
    End Sub
#End Region

#Region "Tabellen"
    ''' <summary>Schreibt values in die Zellen der Zeile iRow (ab Spalte 1); überzählige Werte entfallen.</summary>
    Public Sub txFillTableLine(ByVal Tbl As TXTextControl.Table, ByVal iRow As Integer, ByVal ParamArray values() As Object)
        Try
            If Tbl Is Nothing OrElse values Is Nothing Then Exit Sub
            Dim n As Integer = Math.Min(values.Length, Tbl.Columns.Count)
            For i As Integer = 1 To n
                Dim c As TXTextControl.TableCell = Tbl.Cells.GetItem(iRow, i)
                If Not c Is Nothing Then c.Text = ValueToText(values(i - 1))
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabelle füllen")
        End Try
    End Sub

    ''' <summary>Fügt count Zeilen nach der Zeile iRow ein (iRow = Zeilenzahl hängt sie an).</summary>
    Public Sub txTableAddRow(ByVal T As TXTextControl.TextControl, ByVal Tbl As TXTextControl.Table, ByVal iRow As Integer, Optional ByVal count As Integer = 1)
        Try
            If Tbl Is Nothing OrElse count < 1 Then Exit Sub
            If iRow < 1 Then iRow = 1
            If iRow > Tbl.Rows.Count Then iRow = Tbl.Rows.Count
            T.Selection.Length = 0
            T.Selection.Start = Tbl.Cells.GetItem(iRow, 1).Start - 1
            Tbl.Rows.Add(TXTextControl.TableAddPosition.After, count)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabellenzeile einfügen")
        End Try
    End Sub

    ''' <summary>Abstände zwischen Zellrand und Text (Twips) für jede Spalte: links, rechts, oben, unten.</summary>
    Public Sub StandardFormatTableColumn(ByVal Tbl As TXTextControl.Table, ByVal LeftDistance As Integer, ByVal RightDistance As Integer, ByVal TopDistance As Integer, ByVal BottomDistance As Integer)
        Try
            If Tbl Is Nothing Then Exit Sub
            For i As Integer = 1 To Tbl.Columns.Count
                With Tbl.Columns.GetItem(i).CellFormat
                    .LeftTextDistance = LeftDistance
                    .RightTextDistance = RightDistance
                    .TopTextDistance = TopDistance
                    .BottomTextDistance = BottomDistance
                End With
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabellenformat")
        End Try
    End Sub

    ''' <summary>Richtet eine Zelle nach dem Datentyp ihrer Spalte aus: Zahlen rechts, Datum und Ja/Nein mittig, sonst links.</summary>
    Public Sub cell_TextAlignHorizontal(ByVal T As TXTextControl.TextControl, ByVal C As TXTextControl.TableCell, ByVal strDataTyp As Object)
        Try
            If C Is Nothing Then Exit Sub
            C.CellFormat.TextAlignment = AlignmentFromDataType(ValueToText(strDataTyp))
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabellenformat")
        End Try
    End Sub

    Private Function AlignmentFromDataType(ByVal strDataTyp As String) As TXTextControl.HorizontalAlignment
        Select Case strDataTyp
            Case "System.Double", "System.Decimal", "System.Single", "System.Int16", "System.Int32", "System.Int64", "System.Byte", "System.UInt16", "System.UInt32", "System.UInt64"
                Return TXTextControl.HorizontalAlignment.Right
            Case "System.DateTime", "System.Boolean"
                Return TXTextControl.HorizontalAlignment.Center
            Case Else
                Return TXTextControl.HorizontalAlignment.Left
        End Select
    End Function

    ''' <summary>Zellentext einer Bildschirmliste nach Datentyp: Kommazahlen mit zwei Stellen, Datum kurz, Ja/Nein.</summary>
    Public Function convert_cellText_format(ByVal strText As String, ByVal strDataTyp As String) As String
        Try
            If String.IsNullOrEmpty(strText) Then Return ""
            Select Case strDataTyp
                Case "System.Double", "System.Decimal", "System.Single"
                    If IsNumeric(strText) Then Return CDbl(strText).ToString("N2")
                Case "System.DateTime"
                    If IsDate(strText) Then
                        Dim d As Date = CDate(strText)
                        If d.TimeOfDay = TimeSpan.Zero Then Return d.ToShortDateString
                        Return d.ToString("g")
                    End If
                Case "System.Boolean"
                    Dim b As Boolean
                    If Boolean.TryParse(strText, b) Then Return If(b, "ja", "nein")
                    If IsNumeric(strText) Then Return If(CDbl(strText) <> 0, "ja", "nein")
            End Select
        Catch
        End Try
        Return strText
    End Function

    ''' <summary>ID der Tabelle, die im Dokument zuerst steht; fehlt eine, die andere (0, wenn keine da ist).</summary>
    Public Function TablesCompareLocationFirst(ByVal T As TXTextControl.TextControl, ByVal ID1 As Integer, ByVal ID2 As Integer) As Integer
        Try
            Dim t1 = T.Tables.GetItem(ID1)
            Dim t2 = T.Tables.GetItem(ID2)
            If t1 Is Nothing AndAlso t2 Is Nothing Then Return 0
            If t1 Is Nothing Then Return ID2
            If t2 Is Nothing Then Return ID1
            If t1.Cells.GetItem(1, 1).Start <= t2.Cells.GetItem(1, 1).Start Then Return ID1
            Return ID2
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabellen")
            Return ID2
        End Try
    End Function

    ''' <summary>
    ''' Kürzt leere Zeilen zwischen den Tabellen ID1 und ID2 auf eine Leerzeile, damit z.B. die
    ''' Summen direkt unter den Positionen stehen. Steht anderer Text dazwischen, bleibt alles.
    ''' </summary>
    Public Sub fixTablesDistance(ByVal T As TXTextControl.TextControl, ByVal ID1 As Integer, ByVal ID2 As Integer)
        Try
            Dim t1 = T.Tables.GetItem(ID1)
            Dim t2 = T.Tables.GetItem(ID2)
            If t1 Is Nothing OrElse t2 Is Nothing Then Exit Sub
            Dim last As TXTextControl.TableCell = t1.Cells.GetItem(t1.Rows.Count, t1.Columns.Count)
            Dim endT1 As Integer = last.Start - 1 + last.Length + 1   ' 0-based, hinter der letzten Zelle
            Dim startT2 As Integer = t2.Cells.GetItem(1, 1).Start - 1
            If startT2 <= endT1 Then Exit Sub
            Dim between As String = T.Text.Replace(vbCrLf, vbLf)
            If startT2 > between.Length Then Exit Sub
            between = between.Substring(endT1, startT2 - endT1)
            If between.Trim(ChrW(10), ChrW(13), " "c, ChrW(9)) <> "" Then Exit Sub
            If between.Length <= 1 Then Exit Sub
            T.Selection.Start = endT1
            T.Selection.Length = between.Length - 1
            T.Selection.Text = ""
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabellenabstand")
        End Try
    End Sub

    ''' <summary>Passt die Breite einer Spalte an die Textbreite der Seite an (mindestens MinWidth Twips).</summary>
    Public Class TextControlColResizer
        Private ReadOnly T As TXTextControl.TextControl
        Private ReadOnly Tbl As TXTextControl.Table
        Private ReadOnly Column As Integer
        Private ReadOnly MinWidth As Integer

        Public Sub New(ByVal TC As TXTextControl.TextControl, ByVal Table As TXTextControl.Table, ByVal ColumnIndex As Integer, ByVal MinColumnWidth As Integer)
            T = TC
            Tbl = Table
            Column = ColumnIndex
            MinWidth = MinColumnWidth
        End Sub

        ''' <summary>Die Spalte bekommt die Textbreite der Seite abzüglich der anderen Spalten.</summary>
        Public Sub ResizeColumn()
            Try
                If T Is Nothing OrElse Tbl Is Nothing OrElse Column < 1 OrElse Column > Tbl.Columns.Count Then Exit Sub
                Dim textWidth As Integer = convCentiInchToTWIPS(T.PageSize.Width - T.PageMargins.Left - T.PageMargins.Right)
                Dim others As Integer = 0
                For i As Integer = 1 To Tbl.Columns.Count
                    If i <> Column Then others += Tbl.Columns.GetItem(i).Width
                Next
                Tbl.Columns.GetItem(Column).Width = Math.Max(MinWidth, textWidth - others)
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Spaltenbreite")
            End Try
        End Sub
    End Class
#End Region

#Region "Textrahmen (Etiketten)"
    ''' <summary>Entfernt alle Textrahmen.</summary>
    Public Sub TextFramesClear(ByVal T As TXTextControl.TextControl)
        Try
            T.TextFrames.Clear()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textrahmen")
        End Try
    End Sub

    ''' <summary>Leert den Text eines Textrahmens.</summary>
    Public Sub TextFrameClearText(ByVal F As TXTextControl.TextFrame)
        Try
            If F Is Nothing Then Exit Sub
            With F.Selection
                .Start = 0
                .Length = F.Text.Replace(vbCrLf, vbLf).Length
                .Text = ""
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textrahmen")
        End Try
    End Sub

    ''' <summary>Leert den Text aller Textrahmen; die Rahmen bleiben.</summary>
    Public Sub TextFramesClearText(ByVal T As TXTextControl.TextControl)
        For Each F As TXTextControl.TextFrame In T.TextFrames
            TextFrameClearText(F)
        Next
    End Sub

    ''' <summary>Schreibt Value in den Textrahmen mit dem Index (ab 0, in der Reihenfolge des Einfügens).</summary>
    Public Sub TextFrameFillText(ByVal T As TXTextControl.TextControl, ByVal Index As Integer, ByVal Value As Object)
        Try
            Dim i As Integer = 0
            For Each F As TXTextControl.TextFrame In T.TextFrames
                If i = Index Then
                    TextFrameClearText(F)
                    F.Selection.Start = 0
                    F.Selection.Text = ValueToText(Value)
                    Exit Sub
                End If
                i += 1
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textrahmen füllen")
        End Try
    End Sub

    ''' <summary>Setzt die Schriftgröße (Twips) des ganzen Texts jedes Textrahmens.</summary>
    Public Sub TextFramesSetFontSize(ByVal FontSize As Integer, ByVal T As TXTextControl.TextControl)
        Try
            For Each F As TXTextControl.TextFrame In T.TextFrames
                With F.Selection
                    .Start = 0
                    .Length = F.Text.Replace(vbCrLf, vbLf).Length
                    .FontSize = FontSize
                    .Length = 0
                End With
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Textrahmen")
        End Try
    End Sub
#End Region

#Region "Werkzeuge der Textverarbeitung"
    ''' <summary>Dialoge (Werkzeug-Kategorie DLG): Zeichen, Absatz, Aufzählung, Tabstopps, Suchen, Ersetzen, Bild, Seite, Kopf-/Fußzeile.</summary>
    Public Sub txtDialog(ByVal Key As String, ByVal T As TXTextControl.TextControl, ByVal Owner As Form, ByVal HuF As TXTextControl.HeaderFooter)
        Try
            Select Case Key
                Case "Zeichen" : T.FontDialog()
                Case "Absatz" : T.ParagraphFormatDialog()
                Case "List" : T.ListFormatDialog()
                Case "Tabstopp" : T.TabDialog()
                Case "Suchen" : T.Find()
                Case "Ersetzen" : T.Replace()
                Case "IMGDLG" : T.ImageAttributesDialog()
                Case "formatPge" : T.SectionFormatDialog()
                Case "formatKuF"
                    If HuF Is Nothing Then
                        Stg.sdsMessage("Bitte aktivieren Sie eine Kopf- oder Fußzeile.", MsgBoxStyle.Exclamation, "Kopf- und Fußzeile")
                    Else
                        T.PageSetupDialog()
                    End If
            End Select
            T.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Dialog")
        End Try
    End Sub

    ''' <summary>
    ''' Bearbeiten (Kategorie Edit): Kopieren, Ausschneiden, Einfügen, Rückgängig, Wiederholen,
    ''' Alles markieren, Einfügen als Text, Bild, Einfüge-/Überschreibmodus (Status im Knopf btn).
    ''' </summary>
    Public Sub txtEdit(ByVal Key As String, ByVal T As TXTextControl.TextControl, ByVal btn As Object)
        Try
            Select Case Key
                Case "Copy" : T.Copy()
                Case "Cut" : T.Cut()
                Case "Paste", "Insert" : T.Paste()
                Case "Undo", "UnDo" : T.Undo()
                Case "Redo", "ReDo" : T.Redo()
                Case "selAll" : T.SelectAll()
                Case "pasteLabel"
                    If Clipboard.ContainsText Then T.Selection.Text = Clipboard.GetText
                Case "UB"
                    If T.InsertionMode = TXTextControl.InsertionMode.Insert Then
                        T.InsertionMode = TXTextControl.InsertionMode.Overwrite
                    Else
                        T.InsertionMode = TXTextControl.InsertionMode.Insert
                    End If
                    If Not btn Is Nothing Then
                        Try
                            btn.Checked = (T.InsertionMode = TXTextControl.InsertionMode.Overwrite)
                        Catch
                        End Try
                    End If
                Case "Pic", "PicFix"
                    Using dlg As New OpenFileDialog
                        dlg.Filter = "Bilder (*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.tif)|*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.tif;*.tiff|Alle Dateien (*.*)|*.*"
                        If dlg.ShowDialog <> DialogResult.OK Then Exit Sub
                        Dim img As New TXTextControl.Image(System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(dlg.FileName))))
                        img.FileName = dlg.FileName
                        If Key = "PicFix" Then
                            T.Images.Add(img, T.InputPosition.Location, TXTextControl.ImageInsertionMode.DisplaceText)
                        Else
                            T.Images.Add(img, T.Selection.Start)
                        End If
                    End Using
            End Select
            T.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Bearbeiten")
        End Try
    End Sub

    ''' <summary>
    ''' Tabellen (Kategorie TBL). Mit blSchutz dürfen die Tabellen, die das Programm beim Drucken
    ''' füllt (ID 98 bis 999), weder gelöscht noch in ihren Spalten verändert werden.
    ''' </summary>
    Public Sub txtTabelle(ByVal Key As String, ByVal T As TXTextControl.TextControl, ByVal blSchutz As Boolean)
        Try
            Dim tbl As TXTextControl.Table = T.Tables.GetItem()
            If Key = "TBLGridL" Then
                T.Tables.GridLines = Not T.Tables.GridLines
                T.Refresh()
                Exit Sub
            End If
            If Key = "TBLadd" OrElse Key = "TBLneu" Then
                T.Tables.Add(2, 2, 0)
                Exit Sub
            End If
            If tbl Is Nothing Then
                Stg.sdsMessage("Bitte setzen Sie die Einfügemarke in eine Tabelle.", MsgBoxStyle.Exclamation, "Tabelle")
                Exit Sub
            End If
            Dim geschuetzt As Boolean = blSchutz AndAlso tbl.ID >= 98 AndAlso tbl.ID < 1000
            Select Case Key
                Case "TBLFormat" : T.TableFormatDialog()
                Case "TBLsel" : tbl.Select()
                Case "TBLinfo"
                    Stg.sdsMessage("Tabelle ID " & tbl.ID & ": " & tbl.Rows.Count & " Zeilen, " & tbl.Columns.Count & " Spalten.", MsgBoxStyle.Information, "Tabelle")
                Case "TBLrowAdd" : tbl.Rows.Add(TXTextControl.TableAddPosition.After, 1)
                Case "TBLrowAddBefore" : tbl.Rows.Add(TXTextControl.TableAddPosition.Before, 1)
                Case "TBLrowDel"
                    If tbl.Rows.Count > 1 Then tbl.Rows.Remove() Else T.Tables.Remove(tbl.ID)
                Case "TBLcolAdd", "TBLcolDel", "TBLdel"
                    If geschuetzt Then
                        Stg.sdsMessage("Diese Tabelle wird vom Programm beim Drucken gefüllt; Spalten und Tabelle können hier nicht geändert werden.", MsgBoxStyle.Exclamation, "Tabelle")
                        Exit Sub
                    End If
                    If Key = "TBLcolAdd" Then
                        tbl.Columns.Add(TXTextControl.TableAddPosition.After)
                    ElseIf Key = "TBLcolDel" AndAlso tbl.Columns.Count > 1 Then
                        tbl.Columns.Remove()
                    Else
                        T.Tables.Remove(tbl.ID)
                    End If
            End Select
            T.Focus()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Tabelle")
        End Try
    End Sub

    ''' <summary>Kopf- und Fußzeilen (Kategorien KuF und delKuF): anlegen und aktivieren oder mit blLoeschen entfernen.</summary>
    Public Sub txtKopfFussZeile(ByVal Key As String, ByVal T As TXTextControl.TextControl, ByVal blLoeschen As Boolean)
        Try
            Dim k As String = Key
            If k.StartsWith("del") Then k = k.Substring(3)
            Dim typ As TXTextControl.HeaderFooterType
            Select Case k
                Case "Header" : typ = TXTextControl.HeaderFooterType.Header
                Case "Footer" : typ = TXTextControl.HeaderFooterType.Footer
                Case "FirstHeader" : typ = TXTextControl.HeaderFooterType.FirstPageHeader
                Case "FirstFooter" : typ = TXTextControl.HeaderFooterType.FirstPageFooter
                Case Else : Exit Sub
            End Select
            If blLoeschen Then
                T.HeadersAndFooters.Remove(typ)
            Else
                T.HeadersAndFooters.Add(typ)
                Dim hf = T.HeadersAndFooters.GetItem(typ)
                If Not hf Is Nothing Then hf.Activate()
            End If
            T.Refresh()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Kopf- und Fußzeile")
        End Try
    End Sub
#End Region

End Module
