' Shows offers (Angebot), orders (Auftrag) or invoices (Rechnung) in UltraGrid1 and reads values
' from the active row, such as its ID, formatted number, subject and customer. initialTemplate
' must run first: it sets typeList and typFBeleg, and the table mapping, number formatting and
' save target all depend on those two fields. setDataSource binds a DataView and fills GridBuffer
' before the binding raises InitializeLayout, which reads that buffer. HoldActiveRow stores
' GoToFID so the next setDataSource can select that row again. isLoadingData is true while
' setDataSource runs, and during that time InitializeRow ignores rows.
Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel

Imports System
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports System.Drawing

Partial Public Class sdsInvoiceGrid
    Inherits System.Windows.Forms.UserControl

    '-------------------------------------------------------------------
    ' Komponente: sdsInvoiceGrid (klsAngebot)
    ' Datum:      Februar 2009
    ' Bemerkung:  Standardkomponente zu Anzeige von Rechnungs-, Auftrags-, und
    '             Angebotsdaten auf einer übersichtlichen Liste
    '             
    '             über den Parameter InitialTemplate kann festgelegt werden, 
    '             welcher Rechnungstyp behandelt wird.
    '
    '-------------------------------------------------------------------

#Region "   unbound properties / events "

    ''' <summary>
    ''' ID der Aktiven Zeile
    ''' </summary>
    ''' <returns>ID der Aktiven Zeile</returns>
    Public Property activeFID() As Long
        Get
            ' Returns the FID of the active data row, and 0 in every other case: no active row, a
            ' row that is not a data row, or a DBNull FID.
            Try
                With UltraGrid1
                    If Not .ActiveRow Is Nothing Then
                        If .ActiveRow.IsDataRow Then
                            If Not .ActiveRow.Cells("FID").Value Is DBNull.Value Then
                                Return CType(.ActiveRow.Cells("FID").Value, Long)
                            Else
                                ' FID is null - this is an insert row
                            End If
                        End If
                    End If
                    Return 0
                End With
            Catch ex As Exception
                ' Return Nothing on a Long property yields 0, so an error looks the same to
                ' callers as having no active row, apart from the message.
                sdsMessage(ex.Message, , "Akive Zeile")
                Return Nothing
            End Try
        End Get
        Set(ByVal value As Long)
            ' Moves the selection only when there is an active row and its FID differs from value;
            ' with no active row, nothing happens. Any failure only beeps.
            Try
                Dim i As Integer
                Dim mgr As CurrencyManager

                With UltraGrid1
                    If Not .ActiveRow Is Nothing Then
                        If .ActiveRow.Cells("FID").Value <> value Then
                            Dim dv As DataView = CType(UltraGrid1.DataSource, DataView)
                            ' DataView.Find matches value against the view's Sort key and returns
                            ' the row's index within the view, or -1 when no row matches; a view
                            ' without a Sort throws, which ends in the beep.
                            i = dv.Find(value)
                            ' The CurrencyManager comes from this control's BindingContext for the
                            ' same DataSource object, so setting Position changes the current
                            ' record that the bound grid makes its active row.
                            mgr = CType(BindingContext.Item(UltraGrid1.DataSource), CurrencyManager)
                            mgr.Position = i
                        Else
                            ' der Wert ist bereits markiert
                        End If
                    End If
                End With
            Catch
                Beep()
            End Try
        End Set
    End Property
    ''' <summary>
    ''' String, der sich aus Typ und Nummer zusammensetzt
    ''' </summary>
    Public ReadOnly Property activeInvoiceNameString() As String
        Get
            ' Joins the type text and the number with one blank. Example: type text "X" with
            ' number "1234" gives "X 1234"; with no active row the number is "" and Trim removes
            ' the trailing blank, leaving "X".
            Return Trim(TypeInvocing.ToString & " " & activeInvoiceNumberString)
        End Get
    End Property
    ''' <summary>
    ''' Angezeigte Betreffzeile
    ''' </summary>
     Public ReadOnly Property activeInvoiceSubject() As String
        Get
            ' Returns "" unless the active row is a data row; a DBNull Objekt value also gives "",
            ' because DBNull.ToString returns an empty string.
            Try
                Dim strName As String = ""
                With UltraGrid1
                    If Not IsNothing(.ActiveRow) Then
                        If .ActiveRow.IsDataRow Then
                            strName = .DisplayLayout.ActiveRow.Cells("Objekt").Value.ToString

                        End If
                    End If
                End With
                Return strName
            Catch ex As Exception
                sdsMessage(ex.Message)
                Return ""
            End Try
        End Get
    End Property
    ''' <summary>
    ''' ID des Kunden plus Ansprechpartner
    ''' </summary>
    Public ReadOnly Property activeCustomer() As priveVio.sdsAdressen.AdressCombination
        Get
            Try
                Dim mITM As New priveVio.sdsAdressen.AdressCombination
                ' The With block works on ActiveRow even when it is Nothing; the AndAlso below
                ' stops before .IsDataRow is read in that case.
                With UltraGrid1.ActiveRow

                    ' With no active data row, the new AdressCombination is returned with its
                    ' default values. KLID and KLPID are copied independently, so a row without a
                    ' contact person still gives the customer ID.
                    If Not UltraGrid1.ActiveRow Is Nothing AndAlso .IsDataRow Then
                        If Not IsDBNull(.Cells("KLID").Value) Then
                            mITM.ID = .Cells("KLID").Value
                        End If
                        If Not IsDBNull(.Cells("KLPID").Value) Then
                            mITM.AnsprechpartnerID = .Cells("KLPID").Value
                        End If
                    End If
                End With
                Return mITM
            Catch ex As Exception
                sdsMessage(ex.Message)
                ' Unlike the no-row case, an exception makes this property return Nothing, so
                ' callers can receive either an empty combination or Nothing.
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' NR der aktiven Belegzeile
    ''' </summary>
    ''' <returns>String (bereits formatiert)</returns>
    Public ReadOnly Property activeInvoiceNumberString() As String
        Get
            Try
                ' The format setting decides, per table module, whether numbers are formatted
                ' together with the document date or shown as plain text.
                Dim mFormat As sdsConfiguration.InvoiceNumberFormat = CFG.Globale.BelegNrFormatFaktura
                Dim strRNR As String = ""
                With UltraGrid1
                    If Not .ActiveRow Is Nothing Then
                        If .ActiveRow.IsDataRow Then
                            If Not .ActiveRow.Cells("FID").Value Is DBNull.Value Then
                                ' Only invoice lists with showRechnungsNrIntern set show the RNR
                                ' column; every other case shows FID. Example: an invoice list,
                                ' the format not used for R, showRechnungsNrIntern on and RNR 1042
                                ' gives "1042".
                                If mFormat.UseFor(TypeInvoiceTable) Then
                                    If typeList = InvoiceListType.Rechnung Then
                                        If CFG.Globale.showRechnungsNrIntern Then
                                            strRNR = mFormat.NumberToFormattedString(CType(.ActiveRow.Cells("RNR").Value, Long), CType(.ActiveRow.Cells("Datum").Value, Date))
                                        Else
                                            strRNR = mFormat.NumberToFormattedString(CType(.ActiveRow.Cells("FID").Value, Long), CType(.ActiveRow.Cells("Datum").Value, Date))
                                        End If
                                    Else
                                        strRNR = mFormat.NumberToFormattedString(CType(.ActiveRow.Cells("FID").Value, Long), CType(.ActiveRow.Cells("Datum").Value, Date))
                                    End If
                                Else
                                    If typeList = InvoiceListType.Rechnung Then
                                        If CFG.Globale.showRechnungsNrIntern Then
                                            strRNR = CType(.ActiveRow.Cells("RNR").Value, String)
                                        Else
                                            strRNR = CType(.ActiveRow.Cells("FID").Value, String)
                                        End If
                                    Else
                                        strRNR = CType(.ActiveRow.Cells("FID").Value, String)
                                    End If
                                End If

                            Else
                                ' This is an insert row
                            End If
                        End If
                    End If
                End With
                ' Stays "" when there is no active data row or FID is DBNull.
                Return strRNR

            Catch ex As Exception
                ' Any exception, such as a DBNull RNR or Datum that cannot be cast, gives this
                ' marker text without showing a message.
                Return "-Fehler-"
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Aktueller Typ des Controls
    ''' </summary>
    Public ReadOnly Property TypeInvocing() As typFaktura
        Get
            ' typFBeleg is assigned in initialTemplate, so this value reflects the list kind
            ' chosen there.
            Return typFBeleg.typFakturaListe
        End Get
    End Property
    ''' <summary>
    ''' Modus für Sichtbarkeit Controls aktuell
    ''' </summary>
    Public ReadOnly Property ActiveSizingMode() As SizingMode
        Get
            Try
                ' The mode depends on the parent tile: a Large tile gives Complete. Any other tile
                ' state gives Middle when no tile in the owner is large, and Collapsed when
                ' another tile is large. When the control is not hosted in an UltraTile, or an
                ' error occurs, the mode is Complete.
                Dim mMySizingMode As Infragistics.Win.Misc.UltraTile = TryCast(MyBase.Parent, Infragistics.Win.Misc.UltraTile)
                If Not IsNothing(mMySizingMode) Then
                    If mMySizingMode.State = Infragistics.Win.Misc.TileState.Large Then
                        Return SizingMode.Complete
                    Else
                        If mMySizingMode.Owner.LargeTiles.Count = 0 Then
                            Return SizingMode.Middle
                        Else
                            Return SizingMode.Collapsed
                        End If
                    End If
                Else
                    Return SizingMode.Complete
                End If
            Catch ex As Exception
                sdsMessage(ex.Message, , "SizingMode")
                Return SizingMode.Complete
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Maps typeList to a table module: Angebot gives A, Auftrag gives AB, and any other value
    ''' gives R.
    ''' </summary>
    Public ReadOnly Property TypeInvoiceTable() As clsFakturaBaseData.TableFakturaModul
        Get
            If typeList = InvoiceListType.Angebot Then
                Return clsFakturaBaseData.TableFakturaModul.A
            ElseIf typeList = InvoiceListType.Auftrag Then
                Return clsFakturaBaseData.TableFakturaModul.AB
            Else : Return clsFakturaBaseData.TableFakturaModul.R
            End If
        End Get
    End Property

    ''' <summary>
    ''' This name is passed to Stg.cdFaktura.speichern after each row update.
    ''' </summary>
    Public ReadOnly Property invTableName() As String
        Get
            Return typFBeleg.NameTabelle
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Each branch requests the same module value that TypeInvoiceTable returns. On error this
    ''' property shows a MsgBox rather than sdsMessage and returns Nothing.
    ''' </summary>
    Private ReadOnly Property MyInvoiceTable() As DataTable
        Get
            Try
                If TypeInvoiceTable = clsFakturaBaseData.TableFakturaModul.A Then
                    Return Stg.cdFaktura.getTable(clsFakturaBaseData.TableFakturaModul.A)
                ElseIf TypeInvoiceTable = clsFakturaBaseData.TableFakturaModul.AB Then
                    Return Stg.cdFaktura.getTable(clsFakturaBaseData.TableFakturaModul.AB)
                Else
                    Return Stg.cdFaktura.getTable(clsFakturaBaseData.TableFakturaModul.R)
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
                Return Nothing
            End Try
        End Get
    End Property

#Region "   Initialisierung / deinitialisierung Daten "
    ''' <summary>
    ''' Datenquelle zu Grid einhängen
    ''' </summary>
    ''' <param name="dv">DataView</param>
    Public Sub setDataSource(ByVal dv As DataView)
        Dim bDSexists As Boolean
        Try
            ' While this flag is true, UltrGrid1_InitializeRow skips rows, so binding new data
            ' does not activate rows or scroll the grid; the flag is cleared at the end.
            isLoadingData = True

            bDSexists = Not IsNothing(UltraGrid1.DataSource)

            ' On a rebinding, unless the tile is collapsed, the current grid layout is captured so
            ' it survives the new binding. On the first binding, the user's stored layout is used.
            ' On a rebinding while collapsed, the buffer from an earlier binding is kept
            ' unchanged.
            If bDSexists And (ActiveSizingMode <> SizingMode.Collapsed) Then
                GridBuffer = New IGGrid.GridLayoutBuffer(UltraGrid1)
            Else

                If Not bDSexists Then
                    GridBuffer = CFG.User.layoutGridFaktura
                End If
            End If

            ' Assigning the DataSource raises InitializeLayout, which reads GridBuffer, so the
            ' buffer has to be set before this line.
            UltraGrid1.DataSource = dv

            ' While the vertical scrollbar is dragged, the scroll tip shows the Kunde value of the
            ' row.
            UltraGrid1.DisplayLayout.Bands(0).ScrollTipField = "Kunde"

            ' Column visibility is adjusted again only on a rebinding and only when the mode is
            ' Middle or Collapsed.
            If bDSexists And (ActiveSizingMode <> SizingMode.Complete) Then
                checkVisibleColumns()
            End If

            countGrid1()

            ' GoToFID is set by HoldActiveRow; the activeFID setter reselects that row in the new
            ' view.
            If GoToFID > 0 Then
                activeFID = GoToFID
            End If

            ' Resetting the value ensures a later binding does not jump back to the same row.
            GoToFID = 0

            ' With an empty list, showBelegInfo runs on a new, empty InvoiceInfo instead of the
            ' one from a previously active row.
            If UltraGrid1.Rows.Count = 0 Then
                ActiveInvoiceInfo = New modFaktura.InvoiceInfo
                showBelegInfo()
            End If

            isLoadingData = False
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Call this before setDataSource to keep the selection. With no active row it stores 0, and 0
    ''' makes setDataSource skip the reselection.
    ''' </summary>
    Public Sub HoldActiveRow()
        Try
            GoToFID = activeFID
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Art der Zusammenstellung definieren
    ''' </summary>
    ''' <param name="SourceType">Art der Zusammenstellung : Aufträge, Rechnungen oder Angebote</param>
    Public Sub initialTemplate(ByVal SourceType As InvoiceListType)
        Try
            ' typeList drives TypeInvoiceTable and the number format, and typFBeleg drives
            ' TypeInvocing and invTableName, which AfterRowUpdate uses for saving.
            typeList = SourceType

            ExecuteFeatureSettings()

            ' Each branch sets the document type, the caption of the "Neu" tool and bold fonts on
            ' the matching label and number field; only the invoice branch leaves
            ' TLPPreviewPayment unchanged.
            If SourceType = InvoiceListType.Angebot Then
                typFBeleg = New clsTypFaktura(typFaktura.Angebot)
                TLPPreviewPayment.Visible = False
                UltraToolbarsManager1.Tools.Item("Neu").SharedProps.Caption = "Neues Angebot"
                'Schriftarten anpassen
                lblANR.Appearance.FontData.Bold = DefaultableBoolean.True
                numAngebot.Appearance.FontData.Bold = DefaultableBoolean.True
            ElseIf SourceType = InvoiceListType.Auftrag Then
                typFBeleg = New clsTypFaktura(typFaktura.Auftrag)
                TLPPreviewPayment.Visible = False
                UltraToolbarsManager1.Tools.Item("Neu").SharedProps.Caption = "Neuer Auftrag"
                'Schriftarten anpassen
                lblABNr.Appearance.FontData.Bold = DefaultableBoolean.True
                numAuftrag.Appearance.FontData.Bold = DefaultableBoolean.True
            Else
                typFBeleg = New clsTypFaktura(typFaktura.Rechnung)
                UltraToolbarsManager1.Tools.Item("Neu").SharedProps.Caption = "Neue Rechnung"
                'Schriftarten anpassen
                lblRNR.Appearance.FontData.Bold = DefaultableBoolean.True
                numRechnung.Appearance.FontData.Bold = DefaultableBoolean.True
            End If

            With UltraToolbarsManager1
                ' Example for an invoice list: cloneA, Storno, addR, ZE and ZEComplete are shown,
                ' while cloneR, multiCloneR and Status are hidden. cloneTRK, addARF1, ChangeToTRK
                ' and doZEARF are hidden for every kind.
                .Tools("cloneA").SharedProps.Visible = SourceType <> InvoiceListType.Auftrag
                .Tools("cloneR").SharedProps.Visible = SourceType <> InvoiceListType.Rechnung
                .Tools("multiCloneR").SharedProps.Visible = SourceType <> InvoiceListType.Rechnung
                .Tools("Storno").SharedProps.Visible = SourceType = InvoiceListType.Rechnung
                .Tools("addR").SharedProps.Visible = SourceType = InvoiceListType.Rechnung
                .Tools("cloneTRK").SharedProps.Visible = False
                .Tools("addARF1").SharedProps.Visible = False
                .Tools("ChangeToTRK").SharedProps.Visible = False
                .Tools("doZEARF").SharedProps.Visible = False
                .Tools("ZE").SharedProps.Visible = SourceType = InvoiceListType.Rechnung
                .Tools("ZEComplete").SharedProps.Visible = SourceType = InvoiceListType.Rechnung
                .Tools("Status").SharedProps.Visible = SourceType <> InvoiceListType.Rechnung

                ' Fixes the docking positions of the first two toolbars.
                .Toolbars(1).DockedRow = 0
                .Toolbars(0).DockedColumn = 1
            End With


            ' Each call gives UltraGridZE a new UltraCalcManager instance for its calculations.
            Dim mcalcZE As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager
            UltraGridZE.CalcManager = mcalcZE

            ' The payment tab is shown only for invoice lists.
            UltraTabControl1.Tabs("pay").Visible = SourceType = InvoiceListType.Rechnung

            setDesign()
            checkSizingMode()
            countGrid1()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "   Daten Services "

    ''' <summary>
    ''' Disables every tool in the EMAIL category when the EMail feature is off, but never enables
    ''' them again; printLabel's Enabled value follows the Marketing flag directly.
    ''' </summary>
    Private Sub ExecuteFeatureSettings()
        Try
            If Not Stg.AppFeatures.EMail Then
                Dim tArr() As Infragistics.Win.UltraWinToolbars.ToolBase = UltraToolbarsManager1.GetCategoryTools("EMAIL")
                For i As Integer = 0 To tArr.Length - 1
                    With tArr(i)
                        .SharedProps.Enabled = False
                    End With
                Next
            End If
            UltraToolbarsManager1.Tools.Item("printLabel").SharedProps.Enabled = Stg.AppFeatures.Marketing
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "   Darstellung "
    ''' <summary>
    ''' Berechtigungen umsetzen
    ''' </summary>
    Public Sub EnableUserRights()
        Try
            ' The method has no condition of its own: each call disables every tool in the FAKT,
            ' addR and projectOperation categories.
            Dim tArr() As Infragistics.Win.UltraWinToolbars.ToolBase = UltraToolbarsManager1.GetCategoryTools("FAKT")

            For i As Integer = 0 To tArr.Length - 1
                With tArr(i)
                    .SharedProps.Enabled = False
                End With
            Next


            tArr = UltraToolbarsManager1.GetCategoryTools("addR")

            For i As Integer = 0 To tArr.Length - 1
                With tArr(i)
                    .SharedProps.Enabled = False
                End With
            Next

            tArr = UltraToolbarsManager1.GetCategoryTools("projectOperation")

            For i As Integer = 0 To tArr.Length - 1
                With tArr(i)
                    .SharedProps.Enabled = False
                End With
            Next

            'Unterforms deaktivieren
            UltraGridZE.Enabled = False
            UltraGridM.Enabled = False

            ' Removing the double-click handler stops rows from being opened by a double-click.
            RemoveHandler UltraGrid1.DoubleClickRow, AddressOf Me.UltraGrid1_DoubleClickRow
            ' -------- Löschevent auf "nur abbrechen umstellen"
            RemoveHandler UltraGrid1.BeforeRowsDeleted, AddressOf Me.UltraGrid1_BeforeRowsDeleted
            ' The delete event is rerouted to the cancelling handler, so the grid's delete action
            ' is aborted.
            AddHandler UltraGrid1.BeforeRowsDeleted, AddressOf UltraGrid1_BeforeRowsDeletedCancel

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub setDesign()
        Try
            ' The product name is the manager's title; setToolTip gives each control its own title
            ' unless that title is empty.
            UltraToolTipManager1.ToolTipTitle = Application.ProductName
            setToolTip(numAngebot, "Druckvorschau anzeigen.", " Angebot:", ToolTipImage.Info)
            setToolTip(numAuftrag, "Druckvorschau anzeigen.", "Auftrag:", ToolTipImage.Info)
            setToolTip(numRechnung, "Druckvorschau anzeigen.", "Rechnung:", ToolTipImage.Info)
            setToolTip(numMK, "Detailliste anzeigen.", "Mahnkosten:", ToolTipImage.Info)
            setToolTip(numZE, "Detailliste anzeigen.", "Zahlungsbuchungen:", ToolTipImage.Info)
            setToolTip(lblProjektGesamt, "Aktueller Stand Abschlagsrechnungen / Schlussrechnuung", , ToolTipImage.Info)

            With UltraToolbarsManager1

                ' The four filter tools take the first four images of ImageList1 by index; a
                ' shorter list throws, and the error reaches the catch below.
                .Tools.Item("FLTZ").SharedProps.AppearancesSmall.Appearance.Image = ImageList1.Images(0)
                .Tools.Item("FLTTZ").SharedProps.AppearancesSmall.Appearance.Image = ImageList1.Images(1)
                .Tools.Item("FLTM").SharedProps.AppearancesSmall.Appearance.Image = ImageList1.Images(2)
                .Tools.Item("FLTSO").SharedProps.AppearancesSmall.Appearance.Image = ImageList1.Images(3)

            End With

            ' The embedded phone and task templates apply their own design as well.
            TemplatePhones.setDesign()
            TemplatePhonesAP.setDesign()
            TemplateTaskList1.setdesign()
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An empty strH leaves the tooltip info's title unset; the image defaults to Info.
    ''' </summary>
    Private Sub setToolTip(ByVal Cnt As Control, ByVal strT As String, Optional ByVal strH As String = "", Optional ByVal img As ToolTipImage = ToolTipImage.Info)
        Try
            Dim tin As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            tin.ToolTipText = strT
            tin.ToolTipImage = img
            If strH <> "" Then tin.ToolTipTitle = strH

            UltraToolTipManager1.SetUltraToolTip(Cnt, tin)
        Catch ex As Exception
            sdsMessage(ex.Message, , "ToolTip")
        End Try
    End Sub

    Public Sub checkSizingMode()
        Try
            ' Below 540 pixels, only the grid remains, because the toolbars are hidden and Panel2
            ' is collapsed. Example: width 500 hides them, while exactly 540 shows them and clears
            ' the grid's style set.
            If Me.Width < 540 Then
                UltraToolbarsManager1.Visible = False
                SplitContainer1.Panel2Collapsed = True
            Else
                UltraGrid1.StyleSetName = ""
                UltraToolbarsManager1.Visible = True
                SplitContainer1.Panel2Collapsed = False
            End If

            ' Column visibility is checked for both widths.
            checkVisibleColumns()

        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "   Handling tile size changes "

    ''' <summary>
    ''' Spaltenbreite großes Tile speichern
    ''' </summary>
    Public Sub saveLargeColWidth()
        Try
            With UltraGrid1.DisplayLayout.Bands(0)
                ' Stores the Kunde and Objekt widths of the large tile so they can be set again
                ' when the tile is enlarged.
                ' The main window loads before its lists are bound (after the licence check).
                If Not .Columns.Exists("Kunde") Then Exit Sub
                ' These widths are read only from an already bound grid.
                ColWidthLarge.Kunde = .Columns("Kunde").Width
                ColWidthLarge.Objekt = .Columns("Objekt").Width
            End With
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Spaltenbreite großes Tile speichern
    ''' </summary>
    Public Sub saveLargeColWidth(ByVal wKunde As Integer, ByVal wObjekt As Integer)
        ' Sets the same stored widths from given values, without reading grid columns.
        Try
            ColWidthLarge.Kunde = wKunde
            ColWidthLarge.Objekt = wObjekt
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region " Grid EventHandling "


    Private Sub UltrGrid1_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles UltraGrid1.AfterRowUpdate
        Try
            ' Each time the grid commits a row's changes, the table named by invTableName is
            ' passed to speichern.
            Stg.cdFaktura.speichern(invTableName)
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Try
            ' An empty buffer gives the default layout; otherwise the buffered layout is loaded
            ' into the grid. The column layout is applied in both cases. If GridBuffer is Nothing,
            ' the IsEmpty call throws and the catch applies the defaults.
            If GridBuffer.IsEmpty Then
                executeGrid1DefaultLayout(e.Layout)
            Else
                GridBuffer.LoadLayoutFromBuffer(UltraGrid1)
            End If

            executeGrid1ColumnsLayout(e.Layout)

        Catch ex As Exception
            sdsMessage(ex.Message, , "Layout Belegliste")
            ' After an error, the default and column layouts are applied again, so the grid still
            ' gets a usable layout.
            executeGrid1DefaultLayout(e.Layout)
            executeGrid1ColumnsLayout(e.Layout)
        End Try
    End Sub

    Private Sub UltrGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        Try
            ' Outside setDataSource, a data row with a DBNull FID is made active, scrolled into
            ' view and counted.
            If Not isLoadingData Then
                If e.Row.IsDataRow Then
                    If IsDBNull(e.Row.Cells("FID").Value) Then
                        UltraGrid1.ActiveRow = e.Row
                        SGrid.GridRowBringToView(UltraGrid1, False)
                        countGrid1()
                    End If
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message)
        End Try
    End Sub



#End Region


End Class
