''' <summary>
''' Asks the user to confirm a bulk action on several marked documents, in one of two modes chosen
''' by the constructor. In payment mode it offers full settlement of the marked invoices and a bank
''' account picker whose choice is read back through ValBankkonto. In either status mode it switches
''' to the status tab and lets the user pick a status for the documents. The mode is kept in typD
''' and also drives Load and the help popup. Both OK buttons set DialogResult OK, and both Cancel
''' buttons close the form, so the caller reads its results after the dialog returns.
''' </summary>
Public Class dlgFBelegStatus

#Region "Declarations"

    ''' <summary>
    ''' Zahlung selects payment mode; both other values select status mode, and StatusAB also adds a
    ''' cancellation option.
    ''' </summary>
    Public Enum typDLG
        Zahlung = 0
        StatusAngebot = 1
        StatusAB = 2
    End Enum

    ''' <summary>
    ''' Set once in the constructor, and read later by Load and the help handler.
    ''' </summary>
    Private typD As typDLG

#End Region

    ''' <summary>
    ''' Anzahl is used only for the wording, and typDialog defaults to payment mode.
    ''' </summary>
    Public Sub New(ByVal Anzahl As Integer, Optional ByVal typDialog As typDLG = typDLG.Zahlung)
        MyBase.New()

        InitializeComponent()

        '1: geöffnet aus: Zahlungseingang verbuchen
        '2: geöffnet aus: Angebotsstatus ändern

        'Mehrzahl?
        Try
            typD = typDialog

            Dim MZ As String = ""

            ' Builds the German plural suffix. Anzahl 3 in payment mode gives "Rechnungen" and
            ' "Positionen"; in status mode it gives "Belege". Anzahl 1 or less keeps the singular.
            If Anzahl > 1 Then
                If typDialog = typDLG.Zahlung Then
                    MZ = "en"
                Else
                    MZ = "e"
                End If
            End If

            If typDialog = typDLG.Zahlung Then
                LabelInfoZahlung.Text = "Sie haben " & Anzahl.ToString & " Rechnung" & MZ & _
                    " zur Zahlungsbuchung markiert. Möchten Sie diese Position" & MZ & " jetzt komplett ausgleichen?"
            Else
                ' Status mode gets a fixed smaller window size.
                Me.Size = New System.Drawing.Size(350, 270)
                LabelInfoStatus.Text = "Status für " & Anzahl.ToString & " Beleg" & MZ & " festlegen."
            End If

        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

#Region "Control-Events"

    ''' <summary>
    ''' Any exception here, as in every handler of this form, goes to sdsMessage rather than
    ''' propagating.
    ''' </summary>
    Private Sub Konto_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Konto.InitializeLayout
        Try
            Call SGrid.StandardGridLayout(e.Layout, Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn, True)

            With e.Layout.Bands(0)
                .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .ColHeadersVisible = False
            End With

            Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn

            ' Only the Konto column (55 wide), Bezeichnung and Bank stay visible; every other
            ' bound column is hidden.
            For Each col In e.Layout.Bands(0).Columns
                If col.Key = "Konto" Then
                    col.Width = 55
                ElseIf col.Key = "Bezeichnung" Or col.Key = "Bank" Then
                    'Spalte bleibt sichtbar
                Else
                    col.Hidden = True
                End If
            Next


        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Returns the bound BID of the chosen account, or 0 when nothing numeric is selected or
    ''' reading fails.
    ''' </summary>
    Public ReadOnly Property ValBankkonto() As Long
        Get
            Try
                If IsNumeric(Konto.Value) Then
                    Return CLng(Konto.Value)
                Else
                    Return 0
                End If
            Catch ex As Exception
                Call sdsMessage(ex.Message, , "Konto")
                Return 0
            End Try
        End Get
    End Property

    Private Sub dlgFBelegStatus_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Try
            ' The help popup appears only in payment mode, because Load switches the help button
            ' off in status mode.
            If typD = typDLG.Zahlung Then

                Dim labTool As Infragistics.Win.UltraWinToolbars.LabelTool

                labTool = UltraToolbarsManager1.Tools("LabelInfo")
                With labTool.SharedProps
                    .Caption = "Zahlungseingang verbuchen:" & vbNewLine & _
                    " - aktuelle OP-Summe der Rechnung, ggfs." & vbNewLine & _
                    "  >> inklusive Mahnkosten und abzüglich Teilzahlungen" & vbNewLine & _
                    "  >> nach MWST- Satz gestaffelt" & vbNewLine & _
                    " - kein Skontoabzug" & vbNewLine & _
                    " - Sie können mehrere Rechnungen markieren!"
                End With

                UltraToolbarsManager1.ShowPopup("popHLP")
            End If

        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub dlgFBelegStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '1: geöffnet für Zahlungseingang
            If typD = typDLG.Zahlung Then
                Dim clsDB As New clsDataBank
                Dim dv As DataView

                With Konto
                    dv = clsDB.aktiveDaten
                    .DataSource = dv
                    .ValueMember = "BID"
                    ' The display column is taken from the view's sort expression, so this relies
                    ' on Sort naming a single column.
                    .DisplayMember = dv.Sort
                End With

                '2: geöffnet für Statusänderung

            Else
                ' Tab index 1 holds the status controls.
                Me.UltraTabControl1.Tabs(1).Selected = True
                HelpButton = False

                If typD = typDLG.StatusAB Then
                    ' Status value 5 is offered only when the mode is StatusAB.
                    Me.UltraOptionSetStatus.Items.Add(5, "Storniert")
                End If
            End If

        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub SdsButtonBarZahlung_clickedCancel() Handles SdsButtonBarZahlung.clickedCancel
        Try
            Me.Close()
        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub SdsButtonBarZahlung_clickedOK() Handles SdsButtonBarZahlung.clickedOK
        Try
            ' Setting DialogResult closes a modal dialog with OK; Cancel instead closes it without
            ' setting a result.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub SdsButtonBarStatus_clickedCancel() Handles SdsButtonBarStatus.clickedCancel
        Try
            Me.Close()
        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub SdsButtonBarStatus_clickedOK() Handles SdsButtonBarStatus.clickedOK
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call sdsMessage(ex.Message)
        End Try
    End Sub

End Class
