' Records payment of one invoice, either to a bank account or through a cash box. The constructor
' only keeps the invoice row, its positions, the payment mode and the customer. Load fills the
' labels and binds the account grid, and in cash-box mode it also shows an editable booking text.
' OK builds a CashPayment from the invoice ID, the open items per VAT rate and the chosen account,
' then marks the row as status 4 and saves. Every handler catches its exceptions and shows them in
' a message box.
Option Strict On

Public Class dlgCash
    Dim rw As DataRow
    Dim pMode As priveVio.sdsZahlungsverkehr.TypePaymentMode

    Private CD As clsDataPositionen
    Private Cust As clsAdress

    ''' <summary>
    ''' Load and OK read these references later, so a null argument only appears as a message box
    ''' from their catch blocks.
    ''' </summary>
    Public Sub New(ByVal InvoiceRow As DataRow, ByVal Positions As clsDataPositionen, ByVal PayMode As priveVio.sdsZahlungsverkehr.TypePaymentMode, ByVal CustomerReader As clsAdress)
        MyBase.New()
        InitializeComponent()
        Try


            rw = InvoiceRow
            pMode = PayMode
            CD = Positions
            Cust = CustomerReader

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try


    End Sub

    'Inizialisiere Liste and Auffüllung
    Private Sub dlgCash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SdsButtonBarBottom1.setDesign(False)

            LabelDate.Text = Format(Today, "dd.MM.yyyy")
            ' For example, 1234.5 is shown as "1,234.50", with separators taken from the current
            ' culture.
            LabelValue.Text = Format(rw.Item("GesamtPreis"), "##,##0.00")
            LabelFID.Text = rw.Item("FID").ToString

            Dim daten As New clsDataBank
            With Me.Konto
                Dim dv As DataView = daten.aktiveDaten
                .DataSource = dv
                .ValueMember = "BID"
                ' The column the view is sorted by is also the column the grid displays.
                .DisplayMember = dv.Sort
            End With

            If pMode = priveVio.sdsZahlungsverkehr.TypePaymentMode.CashBox Then
                LabelCashBox.Visible = True
                With CashBoxText
                    .Visible = True
                    ' This gives text such as "Rechnung 1001 " followed by the customer's short
                    ' name, which the user may edit before pressing OK.
                    .Text = "Rechnung " & rw.Item("FID").ToString & " " & Cust.KurzBezeichung(True)
                End With
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub


    Private Sub SdsButtonBarBottom1_clickedCancel() Handles SdsButtonBarBottom1.clickedCancel
        Try
            Me.Close()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub SdsButtonBarBottom1_clickedOK() Handles SdsButtonBarBottom1.clickedOK
        Try


            Dim KID As Long = 0 'Konto
            ' KID stays 0 when no account is selected or the value is not numeric.
            If IsNumeric(Konto.Value) Then KID = CLng(Konto.Value)


            ' The cash-box overload also receives the customer's debtor number and the possibly
            ' edited booking text.
            If pMode = priveVio.sdsZahlungsverkehr.TypePaymentMode.CashBox Then
                Dim Pay As New priveVio.drabetroZahlungsverkehr.CashPayment(
                                         CLng(rw.Item("FID")),
                                         CD.listOPnachMWST(),
                                         KID,
                                         Cust.DebitorNr,
                                         CashBoxText.Text
                                       )


            Else
                Dim Pay As New priveVio.drabetroZahlungsverkehr.CashPayment(
                                                                CLng(rw.Item("FID")),
                                                                CD.listOPnachMWST(),
                                                                KID
                                                              )


            End If

            ' The status is set before saving so that it is stored. If any step throws, Close is
            ' skipped and the dialog stays open.
            rw.Item("Status") = 4
            Stg.cdFaktura.speichern("R") 'Wichtig auch für Erinnerung!
            Me.Close()

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub Konto_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Konto.InitializeLayout
        Try

            SGrid.StandardGridLayout(e.Layout, Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn, True)
            e.Layout.Bands.Item(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

            e.Layout.Bands.Item(0).ColHeadersVisible = False

            Dim COL As Infragistics.Win.UltraWinGrid.UltraGridColumn
            ' Only Konto, Bezeichnung and Bank stay visible, and Konto gets a fixed width of 55.
            For Each COL In e.Layout.Bands(0).Columns
                If COL.Key = "Konto" Then
                    COL.Width = 55
                ElseIf (COL.Key = "Bezeichnung") Or (COL.Key = "Bank") Then
                Else
                    COL.Hidden = True
                End If
            Next


        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

End Class
