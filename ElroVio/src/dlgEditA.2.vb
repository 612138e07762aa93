' Computes quantities and prices for the item edit dialog. Width and height changes run
' calcAufmass, which derives area and perimeter per piece and in total. calcPreise then multiplies
' unit price plus surcharge by the quantity from menge, which chooses between total perimeter,
' total area and piece count. The selected tab sets whether net or gross is the source, and the
' other is converted with the MWST value. The reverse helpers rebuild the unit price, surcharge
' and percentage from the totals, and editing pStückNetto starts that chain.
Partial Public Class dlgEditA
    Inherits System.Windows.Forms.Form

#Region "EditPreis Privates"

    Dim collPreisEdit As New Collection
    Dim doUpdate As Boolean = False
    Dim InRow As Boolean = False
    ''' <summary>
    ''' When True, calcDiffPreisRev takes its reset path: it clears the surcharge and derives unit
    ''' prices from the totals.
    ''' </summary>
    Dim lockProzRevCalculating As Boolean = False
    Dim isLoading As Boolean = True
    Dim SS As Integer = 0
    Dim SL As Integer = 0
#End Region

    'Konstruktor für Editieren und für Einfügen
    Sub New(Optional showAufmass As Boolean = True, Optional ByVal rw As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing, Optional ByVal DoInsert As Boolean = False)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Try
            isLoading = True
            ' Selecting the Netto tab makes calcPreise treat net values as the source until the
            ' user switches tabs.
            UltraTabControl1.Tabs("Netto").Selected = True
            MWST.Value = CFG.Globale.MWST

            ' With a row the dialog edits that row; without one it starts a new item with a
            ' quantity of one.
            If rw IsNot Nothing Then
                rwEdit = rw
            Else
                Anzahl.Value = 1
            End If
            ' set_Design reads optAufmass.Visible later, so hiding it here also collapses the
            ' upper group box.
            UltraGroupBoxAufmass.Visible = showAufmass
            optAufmass.Visible = showAufmass
            ' InRow keeps the caller's DoInsert flag.
            InRow = DoInsert
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Laden")
        End Try
    End Sub
    Private Sub set_Design()
        Try

            SdsTemplateSimpleTX1.setDesign()

            ' With no measurement option, UltraGroupBox1 shrinks to a 27-pixel strip with a
            ' vertical gray gradient.
            If Not optAufmass.Visible Then
                With UltraGroupBox1
                    .Size = New Size(.Width, 27)
                    .ContentAreaAppearance.BackColor = Color.Gainsboro
                    .ContentAreaAppearance.BackColor2 = Color.WhiteSmoke
                    .ContentAreaAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                End With
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Design")
        End Try
    End Sub

    Private Sub ExecuteFeatureSettings()
        Try

            ' Without extended calculation the dimension fields are disabled, so the user cannot
            ' start calcAufmass through width or height edits.
            If Not Stg.AppFeatures.ExtendedCalculation Then
                Breite.Enabled = False
                Höhe.Enabled = False
                Dicke.Enabled = False
            Else
                ' Outside ElroVio the thickness field holds a depth with two decimals that may
                ' be negative.
                If Stg.AppFeatures.ApplicationType <> sdsFakturaModule.TypeSDSFaktura.ElroVio Then
                    LabelDicke.Text = "Tiefe:"
                    Dicke.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
                    Dicke.MaskInput = "-n,nnn,nnn.nn"
                    Me.UltraToolTipManager1.SetUltraToolTip(LabelDicke, SGrid.getToolTip("In cm"))
                    Me.UltraToolTipManager1.SetUltraToolTip(Dicke, SGrid.getToolTip("Tiefe in cm"))
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub calcAufmass()
        Try
            ' Area uses the values passed through KantenMass, while the perimeter below uses the
            ' raw width and height.
            Dim bbr As Double = KantenMass(Breite.Value)
            Dim bhh As Double = KantenMass(Höhe.Value)

            ' calcFläche is called with 2 and returns several values; only the first is used as
            ' the area per piece.
            FL.Value = Fkts.calcFläche(bbr, bhh, 2)(0)
            FLg.Value = Math.Round(FL.Value * Anzahl.Value, 2)

            ' Example: width 120 and height 80 give (200*2)/100 = 4.00 lfm per piece, and with
            ' Anzahl 3 the total is 12.00.
            U.Value = Math.Round(((Breite.Value + Höhe.Value) * 2) / 100, 2)
            Ug.Value = Math.Round((((Breite.Value + Höhe.Value) * 2) * Anzahl.Value) / 100, 2)

            ' Prices are recalculated here because menge reads the FLg and Ug values just set.
            calcPreise()
            ' The summary label appears only for area items; with one piece it shows only the
            ' per-piece figure.
            If FLg.Value > 0 Then
                Dim aufmass As typMenge = optAufmass.Value

                Dim aufmassText As String = ""
                If aufmass = typMenge.Umfang Then
                    If Anzahl.Value = 1 Then
                        aufmassText = Format(U.Value, "n") + " lfm"
                    Else
                        aufmassText = "Stück: " + Format(U.Value, "n") + " lfm - Gesamt: " + Format(Ug.Value, "n") + " lfm"
                    End If
                ElseIf aufmass = typMenge.Fläche Then
                    If Anzahl.Value = 1 Then
                        aufmassText = Format(FL.Value, "n") + " m2"
                    Else
                        aufmassText = "Stück: " + Format(FL.Value, "n") + " m2 - Gesamt: " + Format(FLg.Value, "n") + " m2"
                    End If
                End If
                LabelAufmass.Text = aufmassText
            Else
                LabelAufmass.Text = ""
            End If

            'auch die Masseinheit Label neu lesen
            read_MELabel()

        Catch ex As Exception
            ' Zeroing the measures on error makes menge fall back to Anzahl.
            FL.Value = 0
            FLg.Value = 0
            U.Value = 0
            Ug.Value = 0
            LabelAufmass.Text = "-Fehler-"
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Aufmass")
        End Try
    End Sub

    Private Sub Breite_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Breite.ValueChanged
        calcAufmass()
    End Sub

    Private Sub Höhe_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Höhe.ValueChanged
        calcAufmass()
    End Sub

    Private Sub optAufmass_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAufmass.ValueChanged
        Try

            ' The measurement option only changes the quantity when a total area exists;
            ' calcAufmass already reprices, and calcPreise then runs again.
            If FLg.Value > 0 Then
                calcAufmass()
                calcPreise()
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub calcPreise()
        Try
            ' The IsInEditMode guards keep a field from being overwritten while the user types in
            ' it. Example on the Netto tab: unit 10, surcharge 2, menge 3 gives net 36.00, and
            ' gross follows from MWST.
            If Me.UltraTabControl1.SelectedTab.Key = "Netto" Then
                If Not Netto.IsInEditMode Then Netto.Value = Math.Round((pStückNetto.Value + pDiffNetto.Value) * menge(), 2)
                If Not Brutto.IsInEditMode Then Brutto.Value = calcNettoBrutto(MWST.Value, Netto.Value)
            Else
                If Not Brutto.IsInEditMode Then Brutto.Value = Math.Round((pStückBrutto.Value + pDiffBrutto.Value) * menge(), 2)
                If Not Netto.IsInEditMode Then Netto.Value = calcBruttoNetto(MWST.Value, Brutto.Value)
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Preisberechnung")
        End Try
    End Sub

    Public Sub calcStückPreisRev()
        Try

            ' A zero quantity sets both unit prices to zero, which avoids a division by zero.
            If menge() = 0 Then
                pStückBrutto.Value = 0
                pStückNetto.Value = 0
            Else
                pStückNetto.Value = Math.Round(Netto.Value / menge(), 2)
                pStückBrutto.Value = Math.Round(Brutto.Value / menge(), 2)
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Public Sub calcDiffPreisRev()
        Try
            ' This branch is the reset path, used when a unit price is zero, the lock is set or
            ' the quantity is zero. Otherwise the surcharge is the rounded total per unit minus
            ' the unit price: net 36, menge 3 and unit 10 give 2.
            If pStückBrutto.Value = 0 Or pStückNetto.Value = 0 Or lockProzRevCalculating Or menge() = 0 Then
                pDiffBrutto.Value = 0
                pDiffNetto.Value = 0
                calcStückPreisRev()
            Else
                pDiffNetto.Value = Math.Round(Netto.Value / menge(), 2) - pStückNetto.Value
                pDiffBrutto.Value = Math.Round(Brutto.Value / menge(), 2) - pStückBrutto.Value
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub calcProzRev()

        Try
            ' Passes surcharge and unit price to Proz_Satz to refill the percentage fields, the
            ' opposite direction to calcProz.
            prozNetto.Value = Proz_Satz(pDiffNetto.Value, pStückNetto.Value)
            prozBrutto.Value = Proz_Satz(pDiffBrutto.Value, pStückBrutto.Value)

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "<Prozent")
        End Try
    End Sub

    Private Sub calcProz()
        Try
            ' val_ProzentWert turns the unit price and the percentage fields into new surcharge
            ' values.
            pDiffNetto.Value = val_ProzentWert(pStückNetto.Value, prozNetto.Value)
            pDiffBrutto.Value = val_ProzentWert(pStückBrutto.Value, prozBrutto.Value)
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Prozent")
        End Try
    End Sub

    Public Function get_StückPreisNetto() As Double
        Try
            ' With a zero quantity the net total itself is returned, or the unit field if the
            ' total is zero as well.
            If menge() = 0 Then
                If Netto.Value = 0 Then
                    get_StückPreisNetto = pStückNetto.Value
                Else
                    get_StückPreisNetto = Netto.Value
                End If

            ElseIf menge() = 0 Then
                get_StückPreisNetto = 0 ' 0 Stück könnten nur "sammelpositionen" ohne menge sein..
            Else
                If Netto.Value = 0 Then
                    get_StückPreisNetto = pStückNetto.Value
                Else
                    ' Example: net 36 with menge 3 returns 12.00; a zero net total returns the
                    ' unit field instead.
                    get_StückPreisNetto = Math.Round(Netto.Value / menge(), 2)
                End If

            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Function

    Private Function menge() As Double
        Try
            ' The quantity is the total perimeter for Umfang and the total area for Fläche. Any
            ' other option, or no area at all, uses the piece count.
            If FLg.Value > 0 Then 'Flächen Artikel
                Dim aufmass As typMenge = optAufmass.Value

                If aufmass = typMenge.Umfang Then
                    'Kanten Artikel
                    Return Ug.Value
                ElseIf aufmass = typMenge.Fläche Then
                    'Flächen Artikel
                    Return FLg.Value
                End If
                Return Anzahl.Value
            Else
                Return Anzahl.Value
            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Menge")
            ' Returning 0 on error sends callers such as calcStückPreisRev into their
            ' zero-quantity branch.
            Return 0
        End Try
    End Function

    Private Sub pStückNetto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pStückNetto.ValueChanged
        Try
            With pStückNetto
                ' Only user typing starts the chain, so values set in code do not cascade back
                ' here.
                If .IsInEditMode Then
                    If .Value = 0 Then
                        set_toNull(sender)
                    Else
                        ' The gross unit price follows the net unit price. checkSpanne then
                        ' chooses whether the percentage drives the surcharge (calcProz) or the
                        ' surcharge drives the percentage (calcProzRev), and the totals are then
                        ' recomputed.
                        pStückBrutto.Value = calcNettoBrutto(MWST.Value, pStückNetto.Value)
                        If checkSpanne.Checked Then
                            calcProz()
                        Else
                            calcProzRev()
                        End If
                        calcPreise()
                    End If
                End If
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Netto")
        End Try
    End Sub

End Class
