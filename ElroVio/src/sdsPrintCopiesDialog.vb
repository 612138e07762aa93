' A user control where the user sets a copy count and whether to print the original, and can
' optionally pick a specific printer and paper trays, then raises ExecutePrint with those choices.
' Choosing option 1 switches tabs and fills the printer combo once from the installed printers.
' Each printer change rebuilds the tray lists of both tray combos. The button click packs
' everything into sdsPrintCopiesEventArgs, leaving the printer parameters Nothing for option 0.
' Every handler reports exceptions through sdsMessage instead of passing them on.
Imports ElroVio.priveVio.sdsHandler.PrintDocHandler
Public Class sdsPrintCopiesDialog
    Inherits System.Windows.Forms.UserControl

    Private Sub UltraOptionSet1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraOptionSet1.ValueChanged
        Try
            If UltraTabControl1.Tabs.Count > 0 Then
                ' The option value is used directly as the tab index, so option 0 shows the first
                ' tab and option 1 the second.
                UltraTabControl1.SelectedTab = UltraTabControl1.Tabs.Item(UltraOptionSet1.Value)

                ' Because of the DataSource check, the printer list is built only on the first
                ' switch to option 1, and a printer chosen earlier stays selected.
                If UltraOptionSet1.Value = 1 And IsNothing(ComboPrinter.DataSource) Then
                    Dim installedPrinters As New System.Collections.ObjectModel.Collection(Of String)

                    For Each printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                        installedPrinters.Add(printer)
                    Next printer
                    With ComboPrinter
                        .DataSource = installedPrinters

                        ' A new PrintDocument starts with the default printer's settings, so its
                        ' PrinterName preselects the system default. If that name is empty, the
                        ' first listed printer is used.
                        Dim d As New Printing.PrintDocument()
                        If String.IsNullOrEmpty(d.PrinterSettings.PrinterName) Then
                            .PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.FirstRow)
                        Else
                            .Value = d.PrinterSettings.PrinterName
                        End If
                    End With
                End If
            End If
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub ComboPrinter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboPrinter.ValueChanged
        Try
            ' The row with Nummer -1 is added first, so FirstRow selects this "use default" entry.
            ' Real trays get their index in PaperSources, so a printer with two trays yields the
            ' values -1, 0 and 1.
            Dim t As New DataTable("PZ")
            With t
                .Columns.Add("Schacht")
                .Columns.Add("Nummer", GetType(Integer))
                .Rows.Add("-Standardeinstellung-", -1)
            End With

            Dim d As New Printing.PrintDocument()
            d.PrinterSettings.PrinterName = ComboPrinter.Value.ToString

            Dim r As DataRow
            For pz As Integer = 0 To d.PrinterSettings.PaperSources.Count - 1
                r = t.NewRow
                r.Item("Schacht") = d.PrinterSettings.PaperSources.Item(pz).SourceName
                r.Item("Nummer") = pz
                t.Rows.Add(r)
            Next pz
            ' Each tray combo gets its own DataView over the same table rather than sharing one
            ' view.
            Dim dv As New DataView(t)
            lockDataview(dv)
            Dim dvMain As New DataView(t)
            lockDataview(dvMain)

            With ComboFirstSource
                .DataSource = dv
                .DisplayMember = "Schacht"
                .ValueMember = "Nummer"
                .PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.FirstRow)
            End With
            With ComboSource
                .DataSource = dvMain
                .DisplayMember = "Schacht"
                .ValueMember = "Nummer"
                .PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.FirstRow)
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub ComboPrinter_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ComboPrinter.InitializeLayout
        Try
            With e.Layout
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .Bands(0).ColHeadersVisible = False
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Both tray combos use this handler. Hiding Nummer leaves only the tray name visible while
    ''' Nummer stays the value member.
    ''' </summary>
    Private Sub ComboSource_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ComboFirstSource.InitializeLayout, ComboSource.InitializeLayout
        Try
            With e.Layout
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .Bands(0).ColHeadersVisible = False
                .Bands(0).Columns("Nummer").Hidden = True
            End With
        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Try
            ' Option 0 means the system printer. The two-argument constructor leaves
            ' SelectedPrinterParameters Nothing.
            If UltraOptionSet1.Value = 0 Then
                RaiseEvent ExecutePrint(Me, New sdsPrintCopiesEventArgs(UltraNumericEditor1.Value, UltraCheckEditor1.Checked))
            Else
                Dim oParameters As New sdsPrintingParameters
                ' The value is the printer name string bound from the installed-printers list.
                oParameters.SelectedPrinter = ComboPrinter.Value
                ' A value of -1 is the default-setting row, so the matching tray property is
                ' simply left unset.
                If ComboFirstSource.Value > -1 Then
                    oParameters.FirstPaperSource = CType(ComboFirstSource.Value, Integer)
                End If
                If ComboSource.Value > -1 Then
                    oParameters.MainPaperSource = CType(ComboSource.Value, Integer)
                End If
                RaiseEvent ExecutePrint(Me, New sdsPrintCopiesEventArgs(UltraNumericEditor1.Value, UltraCheckEditor1.Checked, oParameters))

            End If

        Catch ex As Exception
            sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Carries the dialog's choices to ExecutePrint handlers. The fields are ReadOnly and assigned
    ''' only in the constructors.
    ''' </summary>
    Public Class sdsPrintCopiesEventArgs
        Inherits EventArgs

        Public ReadOnly CopiesCount As Integer
        Public ReadOnly PrintOriginal As Boolean
        Public ReadOnly SelectedPrinterParameters As sdsPrintingParameters = Nothing
        Public Sub New(ByVal n As Integer, ByVal UseOriginal As Boolean)
            Try
                CopiesCount = n
                PrintOriginal = UseOriginal
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
        Public Sub New(ByVal n As Integer, ByVal UseOriginal As Boolean, ByVal PrinterParameters As sdsPrintingParameters)
            Try
                CopiesCount = n
                PrintOriginal = UseOriginal
                SelectedPrinterParameters = PrinterParameters
            Catch ex As Exception
                sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
            End Try
        End Sub
        ''' <summary>
        ''' True when no printer parameters were passed, meaning the receiver should print on the
        ''' system printer with its default trays.
        ''' </summary>
        Public ReadOnly Property UseSystemPrinter() As Boolean
            Get
                Return IsNothing(SelectedPrinterParameters)
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Raised only from the print button's click handler, once per click, with the current
    ''' settings.
    ''' </summary>
    Public Event ExecutePrint(ByVal sender As Object, ByVal e As sdsPrintCopiesEventArgs)
End Class
