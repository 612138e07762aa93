' Supplies the German user-facing texts and format strings shared across the program.
' DeleteRowsMessage builds delete confirmations from a row count. A set of read-only Info
' properties returns fixed help paragraphs for the settings pages, joined with blank lines.
' Constants at the end give a shared error marker, short prompts and numeric format strings. The
' two groups handle errors differently. The delete messages return the error marker. The Info
' properties report the exception through Stg.sdsMessage and return an empty string.
Namespace melteLix
Public Module StringResources

    ''' <summary>
    ''' Uses the count only to choose between the plural and singular sentence. On any exception it
    ''' returns ErrorStringReturnValue ("-Fehler-") instead of throwing.
    ''' </summary>
    Public Function DeleteRowsMessage(ByVal rwCount As Integer) As String
        Try
            ' rwCount 3 gives "Möchten Sie 3 Zeilen endgültig löschen? …". A count of 1, 0 or a
            ' negative number falls through to the singular text about the marked row.
            If rwCount > 1 Then
                Return "Möchten Sie " & rwCount.ToString & " Zeilen endgültig löschen? Der Vorgang kann nicht rückgängig gemacht werden!"
            Else
                Return "Möchten Sie die markierte Zeile endgültig löschen? Der Vorgang kann nicht rückgängig gemacht werden!"
            End If
        Catch ex As Exception
            Return ErrorStringReturnValue
        End Try
    End Function

    ''' <summary>
    ''' Caption is inserted in both branches, so it must read correctly after a number and also on
    ''' its own. With rwCount 2 and Caption "Artikel", the result is "Möchten Sie 2 Artikel
    ''' endgültig löschen? …".
    ''' </summary>
    Public Function DeleteRowsMessage(ByVal rwCount As Integer, ByVal Caption As String) As String
        Try
            If rwCount > 1 Then
                Return "Möchten Sie " & rwCount.ToString & " " & Caption & " endgültig löschen? Der Vorgang kann nicht rückgängig gemacht werden!"
            Else
                ' For one row or fewer, the count is dropped and only the Caption names what will
                ' be deleted.
                Return "Möchten Sie " & Caption & " endgültig löschen? Der Vorgang kann nicht rückgängig gemacht werden!"
            End If
        Catch ex As Exception
            Return ErrorStringReturnValue
        End Try
    End Function

    ''' <summary>
    ''' Each Info property below follows this pattern: a fixed German paragraph, with vbCrLf &amp;
    ''' vbCrLf leaving a blank line between sections. On an exception it shows the message and
    ''' returns "", unlike the "-Fehler-" marker used by DeleteRowsMessage.
    ''' </summary>
    Public ReadOnly Property InfoEinstellungenAllgemein() As String
        Get
            Try
                ' This is the only text that depends on runtime state, because Stg.ProgrammName is
                ' read on every access and placed in the second paragraph.
                Return "Willkomen bei den Programmeinstellungen!" & vbCrLf & vbCrLf &
                        Stg.ProgrammName & " ist so vorkonfiguriert, dass Sie gleich loslegen können." &
                        " Profitieren Sie von den zahlreichen Anpassungsöglichkeiten, indem Sie alle Einstellungen und Stammdaten einmal in Ruhe durchgehen " &
                        " und das Programm ganz nach Ihren Bedürfnissen gestalten." & vbCrLf & vbCrLf &
                        "Klicken Sie die Hilfe- Schaltflächen, um themenspezifische Hinweise anzuzeigen."
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Explains that some settings apply only to the current workstation and are marked with a
    ''' green star in the settings screen.
    ''' </summary>
    Public ReadOnly Property InfoEinstellungenMehrplatzfähig() As String
        Get
            Try
                Return "Das Programm ist mehrplatzfähig, d.h. Sie können von mehreren Rechnern auf dieselben zentralen Daten zugreifen." & vbCrLf & vbCrLf &
                   "Einige Einstellungen gelten jeweils nur für den aktuellen Arbeitsplatz. Diese sind zu Ihrer Information mit einem grünen Stern gekennzeichnet."
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' The text tells the user that the value 0 means no time window, so every document is loaded
    ''' into the offer, order and invoice lists.
    ''' </summary>
    Public ReadOnly Property InfoEinstellungenZeitfenster() As String
        Get
            Try
                Return "Optionales Zeit- Intervall für die Angebots-, Auftrags- und Rechnungsliste zur Begrenzung " &
                "der angezeigten Zeilen. Ohne das Zeitfenster werden immer alle Belege geladen. Sie können von einem zum nächsten Intervall blättern." & vbCrLf & vbCrLf &
                "Einstellung '0' bedeutet, dass Sie kein Zeitfenster verwenden möchten."
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Explains the choice of computing VAT from the net or the gross total, and that each document
    ''' can override the default.
    ''' </summary>
    Public ReadOnly Property InfoEinstellungenMehrwertsteuerCalc() As String
        Get
            Try
                Return "Die Rundungsdifferenzen in den einzelnen Artikelpositionen eines Belegs addieren sich praktisch unvermeidbar." &
                " Dennoch muß die MWST- Berechnung der Gesamtsumme korrekt sein." & vbCrLf & vbCrLf &
                "Sie können  festlegen, ob die Berechnung vom Netto- oder Brutto- Gesamtbetrag erfolgen " &
                "soll - je nachdem ob Sie Netto- oder Brutto- Einzelbeträge in den Artikelpositionen ausweisen." &
                " Die hier festgelegte Standardvorgabe können Sie in jedem Beleg separat ändern!"
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Describes the system invoice number next to an optional internal number that defaults to the
    ''' system value and may be overwritten by hand.
    ''' </summary>
    Public ReadOnly Property InfoEinstellungenRNRIntern() As String
        Get
            Try
                Return "Der Gesetzgeber verlangt bei Rechnungsbelegen eine systemseitig vergebene, eindeutige und fortlaufende Nummerierung." & vbCrLf & vbCrLf &
                "Dies ist durch unsere System- RNR gewährleistet. Darüberhinaus steht Ihnen optional zusätzlich eine interne Nummer zur Kennzeichnung zur Verfügung." &
                " Standardmäßig wird der System- Wert in beiden Feldern eingetragen. Diesen könne Sie manuell überschreiben und z.B. Werte aus einem Finanzbuchhaltungsprogramm eintragen."
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Explains that the year index restarts at one every year and that gaps left by deleted
    ''' documents are not filled again.
    ''' </summary>
    Public ReadOnly Property InfoEinstellungenJahresIndex() As String
        Get
            Try
                Return "Der Jahresindex ist eine systemseitig vergebene, fortlaufende Kennziffer, die Sie nicht manuell verändern können." & vbCrLf & vbCrLf &
                "Wie bei der Belegnummer (Rechnungsnummer bei Rechnungen) wird immer die nächsthöhere Zahl vergeben. Die Zahl ist insofern unabhängig vom " &
                "manuell zugeordneten Datum des Belegs und entspricht nicht zwingend der genauen Anzahl der erstellten Belege, da Lücken in der Nummernfolge nicht wieder aufgefüllt werden, die durch " &
                "nachträgliches Löschen von Belegen entstehen. Im Unterschied zur Belegnummer beginnt die Nummerierung " &
                "aber jedes Jahr von neuem mit der Zahl Eins." & vbCrLf & vbCrLf &
                "Der Gesetzgeber verlangt bei Rechnungsbelegen eine systemseitig vergebene, eindeutige und fortlaufende Nummerierung." &
                "Dies ist durch unsere System- RNR gewährleistet. In Verbindung mit der jeweiligen Jahreszahl erfüllt auch der Jahresindex die gesetzlichen Anforderungen." & vbCrLf & vbCrLf &
                "Wählen Sie also ein entsprechendes Belegnummernformat, wenn Sie den Jahresindex als Rechnungsnummer verwenden möchten"
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    Public ReadOnly Property InfoEinstellungenKundenspezifisch() As String
        Get
            Try
                Return "Sie können in den Stammdaten unterschiedliche Zahlungsbedingungen und Mahnverfahren erstellen, mit denen Sie Ihren kundenspezifischen Anforderungen gerecht werden." & vbCrLf & vbCrLf &
                "Beachten Sie die besondere Flexibilität bei den Mahnverfahren: frei definierbare Mahnstufen und Gebühren!"
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Ends with a quoted example text that can serve as the default delivery-time wording.
    ''' </summary>
    Public ReadOnly Property InfoEinstellungenLieferung() As String
        Get
            Try
                Return "Wenn Sie bei Angeboten und Auftragsbestätigungen grundsätzlich keine Zeitangabe wünschen, " &
                "z.B. weil dies als Verpflichtung angesehen werden kann, können Sie einen Standardtext vorgeben." &
                " Beispiel:" & vbCrLf & vbCrLf & " 'Ausführung nach Vereinbarung.'"
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    Public ReadOnly Property InfoEinstellungenVerzugsZins() As String
        Get
            Try
                Return "Verzugszins wird nicht automatisch berechnet. Sie können für jedes Mahnverfahren in den Stammdaten festlegen, ob und ggfs. ab welcher Mahnstufe Zinsen berechnet werden sollen."
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Explains that the dunning lead time pushes the internal due date back, so invoices do not
    ''' enter a dunning run right after they fall due.
    ''' </summary>
    Public ReadOnly Property InfoEinstellungenMahnvorlauf() As String
        Get
            Try
                Return "Die Mahnvorlaufsfrist verzögert den (internen) 'Fälligkeitszeitpunkt', damit Rechnungen nicht unmittelbar nach dem Fälligkeitstag bereits in den Mahnlauf gelangen."
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Contrasts the repeat interval used in permanent dunning with rolling dunning at fixed
    ''' intervals.
    ''' </summary>
    Public ReadOnly Property InfoEinstellungenMahnlaufIntervall() As String
        Get
            Try
                Return "Das Mahnlauf- Intervall ist  bei permanentem Mahnverfahren (mit z.B. täglichem Mahnlauf) der Zeitraum nach dessen Ablauf eine Rechnung erneut gemahnt wird." & vbCrLf & vbCrLf &
            "Rollierendes Mahnverfahren: Mahnlauf in festen Abständen, z.B. 14 Tage)"
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                Return ""
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Return value of both DeleteRowsMessage overloads when building the text fails, so callers
    ''' can compare against it.
    ''' </summary>
    Public Const ErrorStringReturnValue As String = "-Fehler-"
    Public Const ActivateDataRow As String = "Bitte markieren Sie eine Zeile."

    Public Const DataAlreadyExists As String = "Ein Objekt mit derselben Bezeichung ist bereits vorhanden."
    ''' <summary>
    ''' Custom .NET numeric format with sections for positive, negative and zero values. The empty
    ''' middle section makes negatives use the first pattern with a minus sign, and '' renders zero
    ''' as an empty string. For example, 1234.5 becomes 1,234.50 in invariant culture and 0 becomes
    ''' "".
    ''' </summary>
    Public Const FormatStringDoubleZeroBlank As String = "##,##0.00;;''"
    ''' <summary>
    ''' Same zero-blank scheme with no decimals, so 1234.6 is rounded to 1,235.
    ''' </summary>
    Public Const FormatStringThousandZeroBlank As String = "##,##0;;''"
    ''' <summary>
    ''' Identical pattern to the thousand format above, so whole numbers are grouped and a zero is
    ''' shown blank.
    ''' </summary>
    Public Const FormatStringLongZeroBlank As String = "##,##0;;''"

    ''' <summary>
    ''' Has no zero section, so unlike the formats above a zero value is shown as 0.00 instead of
    ''' blank.
    ''' </summary>
    Public Const FormatStringCurrency As String = "##,##0.00"
    ''' <summary>
    ''' Line break for text that is rendered as HTML, where vbCrLf would not start a new line.
    ''' </summary>
    Public Const StringHtmlBreak As String = "<br/>"
End Module
End Namespace
