' Implements part of the FChild form that edits one invoice document. The constructor builds the
' controls, clears the tax field, keeps the optional document row in rwBeleg and passes the
' invoice type list to typF. The properties read and write values in that row and in the form's
' controls (keyB, KLID, KLPID). setDesign, layExpanded, zooming and ExecuteFeatureSettings adjust
' borders, tooltips, grid row heights, zoom and toolbar tools. Each member catches its own
' exceptions and reports them through Stg.sdsMessage, so callers never see a failure.
Imports System.Data.SqlClient
Imports TXTextControl.Support
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolTip
Imports System.Drawing.Printing
Imports TXTextControl
Imports ElroVio.PDFHelper

Partial Public Class FChild
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' rwB is optional; when it is omitted, rwBeleg keeps whatever it already held.
    ''' </summary>
    Public Sub New(ByVal tpF As ElroVio.typFaktura, ByVal strCaption As String, Optional ByVal rwB As System.Data.DataRow = Nothing)
        ' Field initializers such as typF run after MyBase.New and before InitializeComponent, so
        ' typF already exists when the body assigns to it.
        MyBase.New()
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        ' A failure here is only reported, so the form is still created even if setup fails.
        Try

            ' This must follow InitializeComponent, because MWST only exists once the designer
            ' code has created it.
            MWST.Value = DBNull.Value

            If Not rwB Is Nothing Then

                rwBeleg = rwB

            End If

            typF.typFakturaListe = tpF

        Catch ex As Exception

            Stg.sdsMessage(ex.Message, , "Formular initialiseren")

        End Try

        '' WICHTIG: Diese Properties müssen nach InitializeComponent gesetzt werden!!!
    End Sub
    Public WithEvents typF As New clsTypFaktura

    Public isLoading As Boolean = True
    Public IsReadingFont As Boolean = False

#Region "Benötigte Eigenschaften"
    ''' <summary>
    ''' Aktives Textfeld !!!
    ''' </summary>
    ''' <remarks></remarks>
    Public WithEvents activeT As TextControl = Kopftext

    Public ReadOnly Property BelegID As Long
        Get
            ' A result of 0 means no stored number: there is no row, FID is null, or reading it
            ' failed.
            BelegID = 0
            Try
                If Not rwBeleg Is Nothing Then
                    If Not rwBeleg.IsNull("FID") Then BelegID = rwBeleg("FID")
                End If
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Beleg-Nummer")
                BelegID = 0
            End Try
        End Get
    End Property
    Public ReadOnly Property CustomerID As priveVio.sdsAdressen.AdressCombination
        Get
            Try
                ' A fresh combination is built on each read, so changing the returned object never
                ' changes the form.
                CustomerID = New priveVio.sdsAdressen.AdressCombination
                ' ID is set only when the text is numeric. For example, "123" sets it to 123,
                ' while "abc" or an empty box leaves the default value.
                If IsNumeric(KLID.Text) Then CustomerID.ID = KLID.Text
                ' AnsprechpartnerID is set only when KLPID holds a value, not DBNull.
                If Not IsDBNull(KLPID.Value) Then CustomerID.AnsprechpartnerID = KLPID.Value
            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , Nothing)
                ' Callers must handle Nothing here, unlike BelegID, which falls back to 0.
                Return Nothing
            End Try
        End Get
    End Property
    Public Property RechnungsArt As typeInvoice
        Get
            Try

                ' The value in keyB is converted to typeInvoice. If that conversion fails, the
                ' getter falls back to Rechnung.
                RechnungsArt = keyB.Value

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Rechnungsart")
                RechnungsArt = typeInvoice.Rechnung
            End Try
        End Get
        Set(ByVal value As typeInvoice)
            Try

                ' The enum is stored in keyB as its Integer value. If the assignment fails, keyB
                ' is reset to 0.
                Dim valB As Integer = value
                keyB.Value = valB

            Catch ex As Exception
                Stg.sdsMessage(ex.Message, , "Rechnungsart")
                keyB.Value = 0
            End Try
        End Set
    End Property
    Private Property TypeMetaData As typeInvoiceMetaData
        Get
            ' The getter has no Try block and assumes rwBeleg is set. A null mType reads as None.
            If rwBeleg.IsNull("mType") Then Return typeInvoiceMetaData.None

            Return rwBeleg("mType")
        End Get
        Set(value As typeInvoiceMetaData)
            Try

                Dim valB As Integer = value
                ' The column holds the numeric enum value, which the getter converts back.
                rwBeleg("mType") = valB

            Catch ex As Exception
                Stg.sdsMessage(ex.Message)
            End Try
        End Set
    End Property
#End Region
    Private Sub setDesign()
        Try
            With Me

                .kStatus.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
                .kStatusIMG.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
                '//Texte: KAL-Daten
                .calcBreite.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
                .calcHöhe.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
                .UmfangGes.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
                .UmfangSt.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
                .FlächeGes.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
                .FlächeSt.BorderStyle = Infragistics.Win.UIElementBorderStyle.None

                ' The same hint about double-clicking to adjust the total is attached to both
                ' price fields and their labels.
                Dim strT As String = "Kalkulation: Doppelklick = Gesamtpreis anpassen."
                setToolTipU(gesBrutto, strT, "", ToolTipImage.Info)
                setToolTipU(gesNetto, strT, "", ToolTipImage.Info)
                setToolTipU(lblGesBrutto, strT, "", ToolTipImage.Info)
                setToolTipU(lblGesNetto, strT, "", ToolTipImage.Info)

                ' Chr(13) & Chr(10) splits the tooltip into two lines.
                strT = "Zeitpunkt oder Zeitrum der Lieferung bzw. Ausührung (Vorschrift für Rechnungen)." & _
                             Chr(32) & "Beliebiger Text ist möglich. " & _
                             Chr(13) & Chr(10) & "Umschalten und Blättern mit den Pfeiltasten."
                setToolTipU(Lieferung, strT, "", ToolTipImage.Info)

                strT = "Prozentuale Abschläge oder Zuschläge auf den Gesamtbetrag."
                setToolTipU(cmdPopRates, strT, "", ToolTipImage.Info)
                strT = "Prozentualer Zuschlag oder Rabatt auf Listenpreise (gerechnet auf den Netto- Stückpreis bzw. Preis pro Mengeneinheit)."
                setToolTipU(LabelInstanceMarge, strT, "", ToolTipImage.Info)
                setToolTipU(InstanceMarge, strT, "", ToolTipImage.Info)

                SdsTemplateSimpleTX1.setDesign()


            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Wird aufgerufen um die Grid-Darstellung zu steuern
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub layExpanded()
        Try
            ' Nothing is changed while the grid has no data source.
            If Not UltraGrid1.DataSource Is Nothing Then
                If showExpand = False Then
                    ' In collapsed mode, all rows share one fixed height of 24. AutoFree lets each
                    ' row size to its own content.
                    UltraGrid1.DisplayLayout.Override.RowSizing = RowSizing.Sychronized
                    UltraGrid1.DisplayLayout.Override.DefaultRowHeight = 24

                Else
                    UltraGrid1.DisplayLayout.Override.RowSizing = RowSizing.AutoFree

                End If

                UltraGrid1.Refresh()
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    Public Sub zooming(ByVal Val As Integer)
        Try
            If UltraTabControl1.SelectedTab.Index = 4 Then
                ' (10 * Val) / 10 reduces to Val, so on tab 4 the zoom is 50 + Val percent. For
                ' example, Val = 50 gives 100.
                Dim zW As Integer = 50 + ((10 * Val) / 10)
                TextControl1.ZoomFactor = zW
            ElseIf UltraTabControl1.SelectedTab.Index = 2 Then
                ' On tab 2 the row height is 24 + 2.5 × Val, converted to Integer. For example,
                ' Val = 4 gives 34, and Val = 3 gives 31.5, which becomes 32.
                Dim zW As Integer = 24 + ((25 * Val) / 10)

                With UltraGrid1

                    ' Without an active row, zooming leaves the grid unchanged.
                    If Not .ActiveRow Is Nothing Then
                        '//Artikelrow -> Child größer is Parent!!!
                        If .ActiveRow.Band.Key = "Position" Then
                            ' When the active row is in the Position band, synchronized sizing
                            ' applies the height to the default of the Artikel band. For any other
                            ' band, free sizing changes only the active row.
                            .DisplayLayout.Override.RowSizing = RowSizing.Sychronized
                            .DisplayLayout.Bands("Artikel").Override.DefaultRowHeight = zW
                        Else
                            .DisplayLayout.Override.RowSizing = RowSizing.Free
                            .ActiveRow.Height = zW
                        End If
                    End If

                End With


            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' setzt ein tooltip- steuerelement dieser überbildseite (Ultratooltip)
    ''' </summary>
    ''' <param name="Cnt">control zum einstellen des tipps</param>
    ''' <param name="strT">text</param>
    ''' <param name="strH">tiltel (optional)</param>
    ''' <param name="img">bild (optional -> Standard=ToolTipImage.Info)</param>
    ''' <remarks></remarks>
    Private Sub setToolTipU(ByVal Cnt As Control, ByVal strT As String, Optional ByVal strH As String = "", Optional ByVal img As ToolTipImage = ToolTipImage.Info)
        Try
            ' A new info object is built on each call, replacing any tooltip the control already
            ' had.
            Dim tTip As New UltraToolTipInfo
            tTip.ToolTipText = strT

            tTip.ToolTipImage = img
            ' The title is set only when one is given, so the default "" shows no title.
            If strH <> "" Then

                tTip.ToolTipTitle = strH
            End If

            UltraToolTipManager1.SetUltraToolTip(Cnt, tTip)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "ToolTip")
        End Try
    End Sub
    ''' <summary>
    ''' -- 280512 ausgelagert, einstellungen auf Feature-Basis!!!
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ExecuteFeatureSettings()
        Try

            ' ElmeliaDF is shown only for the FakturaGlas program type.
            UltraToolbarsManager1.Tools("ElmeliaDF").SharedProps.Visible = CFG.Globale.ProgrammTyp = CFG.clsConfiguration.typAnwendung.FakturaGlas
            With UltraToolbarsManager1

                ' With extended calculation, Aufmass follows the configuration, and apps other
                ' than ElroVio label CalcVolume as "Volumen".
                If Stg.AppFeatures.ExtendedCalculation Then
                    ' hideAufmass is the inverse of the configuration's showAufmass setting.
                    hideAufmass = Not CFG.Globale.showAufmass
                    ' Only applications other than ElroVio rename CalcVolume to "Volumen"; ElroVio
                    ' keeps the existing caption.
                    If Stg.AppFeatures.ApplicationType <> sdsFakturaModule.TypeSDSFaktura.ElroVio Then .Tools("CalcVolume").SharedProps.Caption = "Volumen"
                Else
                    ' Without extended calculation, the volume tool and the rate controls are
                    ' hidden, Aufmass is always hidden, and the surcharge, rates and Aufmass tools
                    ' are disabled.
                    .Tools("CalcVolume").SharedProps.Visible = False
                    hideAufmass = True
                    cmdPopRates.Visible = False
                    InfoRate.Visible = False
                    .Tools("addZA").SharedProps.Enabled = False
                    .Tools("popRates").SharedProps.Enabled = False
                    .Tools("showAufmass").SharedProps.Enabled = False
                End If
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

End Class
