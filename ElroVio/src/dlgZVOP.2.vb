' Payment-entry dialog for a single invoice. The constructor fills the compensation-type list and
' creates clsRechnung from the customer's payment-filtered invoices. It then calls readRData,
' which resets the inputs, binds the invoice grid and activates the row for the given invoice.
' checkFällig sets the cash-discount percentage from the overdue days and the discount date.
' checkZahlungsDatum rejects payment dates before the invoice date, and read_ZEData totals
' settlements per tax rate and computes the open balance rounded down to cents. clsRechnung must
' exist before readRData, checkFällig or read_ZEData run, since all of them read it.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class dlgZVOP
    Inherits System.Windows.Forms.Form

#Region "Class fields"
    Dim clsBank As New clsDataBank      ' Bank

    ''' <summary>
    ''' Form-level value; read_ZEData declares its own local dZV, so its calculation never writes to
    ''' this field.
    ''' </summary>
    Dim dZV As Double = 0           ' Zahlungsvorgang

    Dim SelectionChanged As Boolean = False ' Auswahl hat sich geändert
    Dim SearchEnabled As Boolean = True     ' Suche innerhalb eingeschränkter Auswahl
    Public resValueChanged As Boolean = False
    Public resOPZEChanged As Boolean = False

#End Region

    Public Sub New(Optional ByVal KLID As Integer = 0, Optional ByVal ZID As String = "0", Optional ByVal FID As Integer = 0)
        InitializeComponent()
        Try
            lblSKInfo.Text = ""
            lblZZDat.Text = ""
            lblZZInfo.Text = ""
            With TZID
                .DataSource = priveVio.drabetroZahlungsverkehr.PaymentFunctions.InvoiceCompensationTypeToTable()
                .ValueMember = "id"
                .DisplayMember = "Bezeichnung"
                .Value = 4
            End With
            Me.KLID.Value = KLID
            Me.FID.Value = FID

            ' Must come before the RNR/YNR assignments and readRData, which all read clsRechnung;
            ' with FID 0 the year field is left unset and readRData only clears the form.
            clsRechnung = New clsDataFBeleg(clsDataFBeleg.typFilter.Zahlungen_idKunde, clsFakturaBaseData.TableFakturaModul.R, FID, KLID, 0, 0)
            Me.RNR.Value = clsRechnung.RNRintern
            Me.YNR.Value = clsRechnung.YNR
            If FID > 0 Then Me.YNR1.Value = clsRechnung.BelegDatum.Year
            readRData(FID)

            ' ZID arrives as text; CDbl throws on non-numeric input, which falls into the catch
            ' and shows the generic init error, while "0" selects no payment row.
            If CDbl(ZID) > 0 Then
                SGrid.suchRow(Me.UltraGrid3, "ZID", ZID, False, True)
            End If
        Catch ex As Exception
            Stg.sdsMessage("Fehler beim Initialisieren")
        End Try
    End Sub

#Region "private Routines"
    ' Design anpassen
    Private Sub setDesign()
        Try
            RNR.Size = FID.Size
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ' Daten einlesen
    Private Sub readRData(Optional ByVal FID As Integer = 0)
        Try
            ' Runs on every load, so entries typed earlier are discarded; the grids are then
            ' unbound so no stale rows remain when FID is 0.
            set_default_Values()

            lblSKInfo.Text = ""
            lblZZDat.Text = ""
            lblZZInfo.Text = ""
            LabelMK.Text = ""
            UltraGrid1.DataSource = Nothing
            UltraGrid2.DataSource = Nothing
            UltraGrid3.DataSource = Nothing
            OP.Value = 0
            Brutto.Value = 0

            UGroupInfoZV.Visible = False
            labelÜberzahlung.Visible = False
            LabelOffeneR.Visible = False

            Dim AnzahlOffeneRechnungen As Long
            If FID > 0 Then
                Dim v As New DataView(clsRechnung.Tabelle)
                ' Newest invoice first; getRechnung runs only if suchRow activated a matching row
                ' and that row is a data row rather than a group-by row.
                v.Sort = "FID desc"
                UltraGrid1.DataSource = v
                SGrid.suchRow(UltraGrid1, "FID", FID.ToString, False, True)
                If Not IsNothing(UltraGrid1.ActiveRow) Then
                    If UltraGrid1.ActiveRow.IsDataRow Then
                        getRechnung()
                    End If
                End If

                AnzahlOffeneRechnungen = clsRechnung.AnzahlOffeneRechnungen
                ' The label appears for two or more open invoices; otherwise it stays hidden from
                ' the reset above.
                If AnzahlOffeneRechnungen > 1 Then
                    With Me.LabelOffeneR
                        .Text = AnzahlOffeneRechnungen.ToString + " offene Rechnungen"
                        .Visible = True
                    End With
                End If

                If IsDate(Me.Datum.Value) Then
                    Me.Datum.Focus()
                    Me.Datum.SelectAll()
                End If
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, "Daten einlesen")
        End Try
    End Sub

    ' set Default Werte
    Private Sub set_default_Values()
        Try
            With Me
                .Datum.Value = Today
                .ZE.Value = 0
                .MWST.Value = CFG.Globale.MWST
                .Skonto.Value = 0
                .SkontoProz.Value = 0
                .Vermerk.Text = ""
                .SK.Value = 0
                .Konto.Value = 0
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message.ToString)
        End Try
    End Sub

    ' aktuellen Datensatz prüfen: Rechnung mit/ohne Skonti
    Private Sub checkFällig()
        Try
            With clsRechnung
                ' An overdue invoice loses its discount whatever the discount date is; otherwise
                ' the rate applies up to and including SkontoDatum, e.g. a payment dated on the
                ' discount date keeps SkontoSatz, one day later gets 0.
                If .Überfällig(Datum.Value) > 0 Then
                    lblZZInfo.Text = "+ " & CStr(.Überfällig(Datum.Value)) & " Tage"
                    lblZZInfo.Appearance.ImageAlpha = Alpha.Opaque
                    SkontoProz.Value = 0
                Else
                    lblZZInfo.Text = ""
                    If Datum.Value > .SkontoDatum Then
                        SkontoProz.Value = 0
                    Else
                        SkontoProz.Value = .SkontoSatz
                    End If
                    lblZZInfo.Appearance.ImageAlpha = Alpha.Transparent
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.ToString, MsgBoxStyle.OkOnly, "Fälligkeit")
        End Try
    End Sub

#End Region

#Region "OP-Data"


    ' Datum des Zahlungsvorgangs prüfen
    Private Function checkZahlungsDatum() As Boolean
        Try
            ' Without an active invoice row there is no date to compare, so the check fails
            ' without a message.
            If IsNothing(UltraGrid1.ActiveRow) Then Return False
            With Datum
                ' DateDiff counts days from the payment date to the invoice date, so a positive
                ' result means the invoice is newer: payment on the 1st, invoice on the 3rd gives
                ' 2 and is rejected; equal dates give 0 and pass.
                If DateDiff(DateInterval.Day, CDate(.Value), CDate(UltraGrid1.ActiveRow.Cells("Datum").Value)) > 0 Then
                    Stg.sdsMessage("Datum des Zahlungsvorgangs darf nicht vor dem Rechnungsdatum liegen.", MsgBoxStyle.Exclamation)
                    .Focus()
                    .SelectAll()
                    Return False
                End If
            End With

            Return True
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Datum des Zahlungsvorgangs prüfen.")
            Return False
        End Try
    End Function

    ' MWST und Skonto durchrechnen
    Private Sub read_ZEData()
        Try
            Dim dZV As Double ' Skonto + Zahlung

            With OPData ' MWST erkennen
                If .Rows.Count > 0 Then
                    Dim MWST As Integer
                    For i As Integer = 0 To .Rows.Count - 1
                        ' The rate is scaled by 100 into an Integer and the filter scales the
                        ' settlement column the same way, so totals match per rate; a Satz of 0.19
                        ' becomes 19. Type 3 settlements are left out of every per-rate total.
                        MWST = 100 * .Rows(i)("Satz")
                        .Rows(i)("ZE") = clsZE.GesamtAusgleich("TZID<>3 and(MWST * 100)=" & MWST.ToString)
                    Next
                End If
            End With

            ' offene Posten berechnen
            dZV = clsRechnung.Brutto - clsZE.GesamtAusgleich("TZID<>3")
            OP.Value = Math.Floor(CDec(dZV * 100)) / 100

            ' markiere negative Zahlungen
            With UltraGrid2
                If .Rows.Count > 0 Then
                    For i As Integer = 0 To .Rows.Count - 1
                        ' Rows with a negative Saldo get the second ImageList1 image; all others
                        ' have their image cleared, so repeated runs leave no stale markers.
                        If .Rows(i).Cells("Saldo").Value < 0 Then
                            .Rows(i).Cells("Saldo").Appearance.Image = ImageList1.Images.Item(1)
                        Else
                            .Rows(i).Cells("Saldo").Appearance.Image = Nothing
                        End If
                    Next
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.ToString)
        End Try
    End Sub
#End Region

End Class
