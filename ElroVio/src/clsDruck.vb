''' <summary>
''' Opens a hidden Druck form and builds a document in its text control T. For a given document type
''' it loads a printing template, trying the configured template id first and then the built-in
''' default. For serial printing it loads the same template into a second control T2 on Stg.frmL.
''' copySerie then appends T2 into T record by record, with separators between records, and shows
''' the form after the last one. The showBrief and show_Einzeldruck methods fill placeholders and
''' show the form; drucken and toStream output the document and close the form. T2 is set only when
''' Seriendruck is requested.
''' </summary>
Public Class clsDruck
    Public frmD As New Druck
    ''' <summary>
    ''' Template text kept so copySerie can reload T2 for every record.
    ''' </summary>
    Public strV As String = ""
    Public T As TXTextControl.TextControl
    Public T2 As TXTextControl.TextControl
    ''' <summary>
    ''' Taken from the template row's "Zeilen" column and exposed through VorlageZeilen.
    ''' </summary>
    Private VZeilen As String = ""
    Public Sub New(Optional ByVal loadVorlage As sdsDeclarations.typDruckBeleg = sdsDeclarations.typDruckBeleg.ohne, Optional ByVal Seriendruck As Boolean = False, Optional ByVal ShowInBackOnly As Boolean = False)
        Try
            Dim PrinttmpT As New modDruck.PrintingTemplates
            With frmD
                If ShowInBackOnly = True Then .showAtBack()

                .Tag = "Druck"
                .Show()
                .Visible = False
                T = .TextControl1
                ' With no template type, T stays empty under the caption "Text", and neither the
                ' page format nor the standard placeholders are applied.
                If loadVorlage = sdsDeclarations.typDruckBeleg.ohne Then
                    .Text = "Text"
                Else
                    .tpDruck = loadVorlage
                    With PrinttmpT
                        If loadVorlage = sdsDeclarations.typDruckBeleg.Kassenjournal Then
                            .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Kassenjournal))
                            If .isTemplateLoaded = False Then .getDefaultTemplate(sdsDeclarations.typDruckBeleg.Kassenjournal)
                        ElseIf loadVorlage = sdsDeclarations.typDruckBeleg.Mahnung Then
                            .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Mahnung))
                            If .isTemplateLoaded = False Then .getDefaultTemplate(sdsDeclarations.typDruckBeleg.Mahnung)
                        ElseIf loadVorlage = sdsDeclarations.typDruckBeleg.Kassenbeleg_Ein Then
                            If loadVorlage = sdsDeclarations.typDruckBeleg.Kassenbeleg_Ein Then
                                .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.KasseEinzahlungsbeleg))
                            Else
                                .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.KasseAuszahlungsbeleg))
                            End If
                            ' The default fallback always uses the Kassenbeleg_Ein type.
                            If .isTemplateLoaded = False Then .getDefaultTemplate(sdsDeclarations.typDruckBeleg.Kassenbeleg_Ein)
                        ElseIf loadVorlage = sdsDeclarations.typDruckBeleg.Zahlungsverkehr Or loadVorlage = sdsDeclarations.typDruckBeleg.Zahlungsverkehr_andere Then
                            If loadVorlage = sdsDeclarations.typDruckBeleg.Zahlungsverkehr Then
                                .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Zahlungseingang))
                            Else
                                .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.ZahlungsverkehrAndere))
                            End If

                            ' Both payment variants fall back to the Zahlungsverkehr default
                            ' template.
                            If .isTemplateLoaded = False Then .getDefaultTemplate(sdsDeclarations.typDruckBeleg.Zahlungsverkehr)
                        ElseIf loadVorlage = sdsDeclarations.typDruckBeleg.Bildschirmliste Then
                            ' Bildschirmliste, Brief and Blanko have no default fallback. A type
                            ' not listed here loads no template, and strV stays empty.
                            .getTemplateBildschirmListe()
                        ElseIf loadVorlage = sdsDeclarations.typDruckBeleg.Brief Then
                            .getTemplateBrief()
                        ElseIf loadVorlage = sdsDeclarations.typDruckBeleg.Blanko Then
                            .getTemplate(CFG.Globale.DefaultPrintingTemplates.getVorlageID(sdsConfiguration.ParameterDruckVorlagen.TypDruckDokument.Blanko))
                        End If
                    End With
                    ' strV and VZeilen are set and T is filled only when a template was loaded;
                    ' the page format and standard placeholders below are applied in either case.
                    If PrinttmpT.isTemplateLoaded = True Then
                        strV = PrinttmpT.Vorlage
                        VZeilen = get_DataRow_Text(PrinttmpT.TemplateRow, "Zeilen")
                        TxT.loadTXT(T, strV)
                    End If
                    .readPageFormat()
                    modDruck.fillStandardPLH(T)
                    If Seriendruck = True Then
                        ' TextControl2 is cleared before the template is loaded, so it holds only
                        ' this template.
                        Stg.frmL.TextControl2.Text = ""
                        TxT.loadTXT(Stg.frmL.TextControl2, strV)
                        modDruck.fillStandardPLH(Stg.frmL.TextControl2)
                        T2 = Stg.frmL.TextControl2
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, , "Ausdruck laden")
        End Try
    End Sub
    ''' <summary>
    ''' Call with index 0 through count-1 while T2 holds one record's text; any record-specific
    ''' values must be in T2 before each call. For count=3: call 0 clears T and inserts record 1
    ''' plus a separator; call 1 inserts record 2 plus a separator; call 2 inserts record 3 and
    ''' shows the form.
    ''' </summary>
    Public Sub copySerie(ByVal index As Integer, ByVal count As Integer)
        Try

            Dim be() As Byte = Nothing

            If index = 0 Then
                T.SelectAll()
                T.Selection.Text = ""
                T.Selection.Start = 0
            End If
            ' T2's content is saved as bytes and loaded at T's selection with the same stream
            ' type, so it is inserted at the current position.
            T2.Save(be, CType(2, TXTextControl.BinaryStreamType))
            T.Selection.Load(be, CType(2, TXTextControl.BinaryStreamType))
            T2.Text = ""
            If index = count - 1 Then
                T.Selection.Start = 0
                With frmD
                    .WindowState = FormWindowState.Maximized
                    .Visible = True
                    .BringToFront()
                End With

            Else
                ' T2 is reset to the bare template with standard placeholders for the next record.
                ' The form-feed character ChrW(12) is appended at the end of T as the separator.
                TxT.loadTXT(T2, strV)
                modDruck.fillStandardPLH(T2)
                With T.Selection
                    .Start = T.Text.Length
                    .Text = ChrW(12)
                End With
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, , "Serientext einlesen")
        End Try
    End Sub
    ''' <summary>
    ''' Puts the cursor at the start, rereads the page format, applies the user's zoom and shows the
    ''' form maximized.
    ''' </summary>
    Public Sub show_Einzeldruck()
        Try
            T.Selection.Start = 0
            With frmD
                .readPageFormat()
                .WindowState = FormWindowState.Maximized
                .Visible = True
                .setUserZoomfactor()
                .BringToFront()
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, , "Textverarbeitung anzeigen")
        End Try
    End Sub
    ''' <summary>
    ''' Same as the overload without a caption, but first sets the window caption.
    ''' </summary>
    Public Sub show_Einzeldruck(ByVal Caption As String)
        Try
            T.Selection.Start = 0
            With frmD
                .Text = Caption
                .readPageFormat()
                .WindowState = FormWindowState.Maximized
                .Visible = True
                .setUserZoomfactor()
                .BringToFront()
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, , "Textverarbeitung anzeigen")
        End Try
    End Sub
    ReadOnly Property VorlageZeilen() As String
        Get
            Return VZeilen
        End Get
    End Property
    ''' <summary>
    ''' Prints T and then closes the form, so this instance's document is finished after the call.
    ''' </summary>
    Public Sub drucken(Optional ByVal typ As sdsDeclarations.typDruckBeleg = sdsDeclarations.typDruckBeleg.Brief)
        Try
            modDruck.druckT(typ, T, "Dokument1")
            frmD.Close()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the "Anschrift" placeholder with the address, preferring the post-office box, and
    ''' "Anrede" with the salutation of the address with contact 0. It then fills the standard
    ''' placeholders and shows the form.
    ''' </summary>
    Public Sub showBrief(ByVal KLID As Long)

        Try
            Dim cAD As New clsAdress(KLID, 0)
            TxT.PlatzhalterFill(T, "Anschrift", cAD.Anschrift(sdsDeclarations.typAnschrift.Postfach_bevorzugt))
            TxT.PlatzhalterFill(T, "Anrede", cAD.Anrede())
            TxT.fillStandardPLH(T)
            show_Einzeldruck()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as the single-argument overload, but uses the given contact person for address and
    ''' salutation.
    ''' </summary>
    Public Sub showBrief(ByVal KLID As Long, ByVal Ansprechpartner As Long)

        Try
            Dim cAD As New clsAdress(KLID, Ansprechpartner)
            TxT.PlatzhalterFill(T, "Anschrift", cAD.Anschrift(sdsDeclarations.typAnschrift.Postfach_bevorzugt))
            TxT.PlatzhalterFill(T, "Anrede", cAD.Anrede())
            TxT.fillStandardPLH(T)
            show_Einzeldruck()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves all of TextControl1 in the requested format and closes the form before wrapping the
    ''' bytes in a stream; returns Nothing on error.
    ''' </summary>
    Public Function toStream(ByVal typ As TXTextControl.BinaryStreamType) As System.IO.MemoryStream
        Try
            Dim b() As Byte = Nothing
            frmD.TextControl1.Save(b, typ)
            frmD.Close()
            Return streamMemoryFromByte(b)
        Catch ex As Exception
            sdsMessage(ex.Message)
            Return Nothing
        End Try
    End Function
End Class
