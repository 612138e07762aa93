' Partial class of a user control that hosts UltraChart1 and lets the user pick chart types,
' legend placement, printing and zoom. initialChartSettings runs first: it hooks chart-type
' buttons to UltraButtonChartType_Click, which sets ChartType from each button's Tag. It also
' registers the txwS and txwR label renderers under the placeholders used in the axis format
' strings. showChart then binds a DataView, hides the ID and Gesamt columns, reapplies the
' chartAxisText settings and maps row IDs to display labels. Each method catches its own
' exceptions and reports them through Stg.sdsMessage, so a failure stops only that method.
#Region " Imports"

Imports Infragistics
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Resources.Appearance

Imports Infragistics.UltraChart.Shared.Styles

Imports Infragistics.UltraChart.Shared.Events


#End Region ' Imports

Partial Public Class templateUltraChart
    Inherits System.Windows.Forms.UserControl

#Region " setDesign "


    Sub setDesign()
        Try

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region ' setDesign




#Region " initilClass "





#End Region ' initialClass

#Region " initialChartSettings "


    ''' <summary>
    ''' Runs in one of two modes. With ShowFavorits, a chosen set of buttons is gathered onto the
    ''' tab at index 8 and only those are wired. Otherwise nine buttons are hidden and the buttons
    ''' on all eight tab pages are wired. Both modes then set the label hash.
    ''' </summary>
    Sub initialChartSettings(Optional ByVal EmptyText As String = "Keine Diagrammdaten ausgewählt.", Optional ShowFavorits As Boolean = True)
        Dim B As Infragistics.Win.Misc.UltraButton

        Try

            If ShowFavorits Then
                With UltraTabControl1
                    .UseAppStyling = False
                    .Style = UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
                    .Tabs(8).Visible = True
                    .Tabs(8).Selected = True
                End With

                F1.ContainerControl = UltraPanel1.ClientArea

                ' Controls.Add moves each button from its current parent into the panel, so these
                ' 20 buttons leave their original tab pages.
                With UltraPanel1.ClientArea.Controls

                    .Add(UltraButton18)
                    .Add(UltraButton21)
                    .Add(UltraButton25)
                    .Add(UltraButton26)
                    .Add(UltraButton28)
                    .Add(UltraButton29)
                    .Add(UltraButton30)
                    .Add(UltraButton44)
                    .Add(UltraButton46)
                    .Add(UltraButton48)
                    .Add(UltraButton50)
                    .Add(UltraButton15)
                    .Add(UltraButton16)
                    .Add(UltraButton17)
                    .Add(UltraButton1)
                    .Add(UltraButton7)
                    .Add(UltraButton8)
                    .Add(UltraButton4)
                    .Add(UltraButton5)
                    .Add(UltraButton40)

                End With

                ' The loop variable is typed UltraButton, so every child of the container must be
                ' an UltraButton. Any other control throws here, and the outer Catch then skips
                ' the label setup below.
                For Each B In UltraPanel1.ClientArea.Controls
                    ChartTypeSelctionCommands(B)
                Next

            Else
                ' Hidden buttons are still wired by the loops below; hiding them only keeps them
                ' from being clicked.
                ExcludeChartTypes(UltraButton13, UltraButton12, UltraButton11, UltraButton38, UltraButton32, UltraButton33, UltraButton24, UltraButton34, UltraButton36)
                ' The same rule applies to each tab page: a child that is not an UltraButton ends
                ' the method at the Catch.
                For Each B In UltraTabPageControl1.Controls
                    ChartTypeSelctionCommands(B)
                Next
                For Each B In UltraTabPageControl2.Controls
                    ChartTypeSelctionCommands(B)
                Next
                For Each B In UltraTabPageControl3.Controls
                    ChartTypeSelctionCommands(B)
                Next
                For Each B In UltraTabPageControl4.Controls
                    ChartTypeSelctionCommands(B)
                Next
                For Each B In UltraTabPageControl5.Controls
                    ChartTypeSelctionCommands(B)
                Next
                For Each B In UltraTabPageControl6.Controls
                    ChartTypeSelctionCommands(B)
                Next
                For Each B In UltraTabPageControl7.Controls
                    ChartTypeSelctionCommands(B)
                Next
                For Each B In UltraTabPageControl8.Controls
                    ChartTypeSelctionCommands(B)
                Next
            End If

            ' These keys must match the "<S_LABEL>" and "<I_Label>" placeholders exactly, because
            ' a default Hashtable compares keys case-sensitively. Through LabelHash, the chart
            ' hands each axis label to the mapped renderer object.
            Dim LHash As New Hashtable
            LHash.Add("S_LABEL", txwS)
            LHash.Add("I_Label", txwR)
            With UltraChart1
                .EmptyChartText = EmptyText
                .LabelHash = LHash
                .Axis.X.Labels.SeriesLabels.FormatString = "<S_LABEL>"
                .Axis.X.Labels.ItemFormatString = "<I_Label>"
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Diagramm-Vorbereitung")
        End Try
    End Sub

    ''' <summary>
    ''' Each call adds another Click handler, so wiring the same button twice would make a single
    ''' click run UltraButtonChartType_Click twice.
    ''' </summary>
    Private Sub ChartTypeSelctionCommands(ByVal e As Infragistics.Win.Misc.UltraButton)
        Try

            AddHandler e.Click, AddressOf UltraButtonChartType_Click
            With e
                .Appearance.BackColorAlpha = Alpha.Opaque
                .HotTrackAppearance.BackColorAlpha = Alpha.Transparent
            End With

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Accepts any number of buttons and hides each one; with no arguments it does nothing.
    ''' </summary>
    Private Sub ExcludeChartTypes(ByVal ParamArray ExcludeCommand As Infragistics.Win.Misc.UltraButton())
        Try
            Dim ExCmd As Infragistics.Win.Misc.UltraButton
            For Each ExCmd In ExcludeCommand
                ExCmd.Visible = False
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
#End Region 'initialChartSettings
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
#Region "UltraDockmanager"

    ''' <summary>
    ''' Enables tab auto-selection only when the numeric DockedLocation of the pane holding
    ''' UltraTabControl1 is 3 or 4, and disables it otherwise.
    ''' </summary>
    Private Sub UltraDockManager1_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles UltraDockManager1.AfterDockChange
        Try
            Dim Pn As Infragistics.Win.UltraWinDock.DockableControlPane = UltraDockManager1.PaneFromControl(UltraTabControl1)
            If Pn.DockAreaPane.DockedLocation = 3 Or Pn.DockAreaPane.DockedLocation = 4 Then
                UltraTabControl1.AutoSelect = True
            Else
                UltraTabControl1.AutoSelect = False
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#End Region ' UltraDockmanager

#Region " UltraToolbarmanager "

    ''' <summary>
    ''' Legend tools are identified by category and take precedence over the key checks; any other
    ''' key not listed here is ignored.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            If e.Tool.SharedProps.Category = "legend" Then
                ShowLegend(e.Tool.Key)

            ElseIf e.Tool.Key = "print" Then
                UltraChart1.PrintChart()

            ElseIf e.Tool.Key = "printM" Then
                ' The PrintDialog edits the printer settings of pdoc, and the chart prints with
                ' those settings only when the user confirms with OK.
                Dim pdoc As New Drawing.Printing.PrintDocument
                Dim pD As New PrintDialog

                pD.Document = pdoc

                If pD.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    UltraChart1.PrintChart(pdoc.DefaultPageSettings.PrinterSettings, pdoc.DefaultPageSettings)
                End If

            ElseIf e.Tool.Key = "swapax" Then
                With UltraChart1
                    ' Each click flips the current orientation, so two clicks restore the original
                    ' layout.
                    .Data.SwapRowsAndColumns = Not .Data.SwapRowsAndColumns
                End With

            ElseIf e.Tool.Key = "zoombar" Then
                ' The state of the toggle button drives both axes' scroll scales together.
                Dim vB As Boolean = Fkts.GetStateButtonValue(e.Tool)
                With UltraChart1
                    .Axis.X.ScrollScale.Visible = vB
                    .Axis.Y.ScrollScale.Visible = vB
                End With

            ElseIf e.Tool.Key = "office2007" Then
                If Fkts.GetStateButtonValue(e.Tool) Then
                    UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.Office2007Style
                Else
                    UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.Pastel
                End If
            End If

        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#End Region '' UltraToolbarmanager

#Region " showchart all types "

    ''' <summary>
    ''' A DataView with no rows hides the chart but is still bound. The ID column must exist,
    ''' because it is excluded from plotting and readSeriesText uses it to look up labels. cSeries
    ''' must be keyed by the string form of each row's ID.
    ''' </summary>
    Sub showChart(ByVal dvC As DataView, ByVal cSeries As Collection, ByVal HeaderString As String)
        Try
            Cursor.Current = Cursors.WaitCursor
            With UltraChart1
                .Visible = (dvC.Count > 0)
                .Data.DataSource = dvC
                .Data.DataBind()
                .TitleTop.Text = HeaderString
                .Data.IncludeColumn("ID", False)
                ' Called after binding so the bottom title and Y label format apply to the newly
                ' bound data.
                setChartSettings()
                If dvC.Table.Columns.Contains("Gesamt") Then
                    .Data.IncludeColumn("Gesamt", False)
                End If

                ' Row labels are replaced only when the collection has entries; otherwise the
                ' chart keeps its default row labels.
                If cSeries.Count > 0 Then .Data.SetRowLabels(readSeriesText(dvC, cSeries))

                .Dock = DockStyle.Fill
            End With

            ' The cursor is reset on both the normal and the error path so it never stays on the
            ' wait cursor.
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Stg.sdsMessage(ex.Message, , "Diagramm anzeigen.")
        End Try
    End Sub

    ''' <summary>
    ''' chartAxisText(1) becomes the bottom title and chartAxisText(0) the Y-axis label format. It
    ''' is reapplied after every data bind and every chart-type change.
    ''' </summary>
    Private Sub setChartSettings()
        Try
            With UltraChart1
                .TitleBottom.Text = chartAxisText(1)
                .Axis.Y.Labels.ItemFormatString = chartAxisText(0)
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraButtonChartType_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            ' Tag is read late-bound, so it must hold a value that converts to a ChartType;
            ' otherwise the Catch reports the error and the old type stays.
            UltraChart1.ChartType = sender.tag
            setChartSettings()
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub UltraChart1_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart1.InvalidDataReceived
        Try
            ' Replaces the chart's message whenever the bound data does not fit the selected chart
            ' type.
            e.Text = "Das Diagramm ist für diese Datenstruktur nicht vefügbar."
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns one label per DataView row, in view order. For example, rows with IDs 5, 9 and 2
    ''' give source("5"), source("9") and source("2"). An empty view gives a zero-length array,
    ''' because ret(-1) declares no elements. A missing key throws, and the method then returns
    ''' Nothing after showing the message.
    ''' </summary>
    Private Function readSeriesText(ByVal dv As DataView, ByVal source As Collection) As String()
        Try
            Dim ret(dv.Count - 1) As String
            For n As Integer = 0 To dv.Count - 1
                ret(n) = source.Item(dv.Item(n).Item("ID").ToString)
            Next
            Return ret
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Diagramm-Bezeichner")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' "LegNo" hides the legend. Any other key shows it, but only LegR, LegL, LegT and LegB change
    ''' its location; an unknown key keeps the previous location.
    ''' </summary>
    Private Sub ShowLegend(legendstyle As String)
        Try
            With UltraChart1
                If legendstyle = "LegNo" Then
                    .Legend.Visible = False

                Else
                    If legendstyle = "LegR" Then
                        .Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Right
                    ElseIf legendstyle = "LegL" Then
                        .Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Left
                    ElseIf legendstyle = "LegT" Then
                        .Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Top
                    ElseIf legendstyle = "LegB" Then
                        .Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Bottom
                    End If

                    .Legend.Visible = True
                End If
            End With
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    Private Sub TrackSeries_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then

            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

#End Region ' showchart all types

    ''' <summary>
    ''' txwS is the renderer registered under S_LABEL, so its new SeriesLength affects the series
    ''' labels drawn through the "&lt;S_LABEL&gt;" format string set here.
    ''' </summary>
    Private Sub UltraNumericEditor1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraNumericEditor1.ValueChanged
        Try
            txwS.SeriesLength = UltraNumericEditor1.Value
            UltraChart1.Axis.X.Labels.SeriesLabels.FormatString = "<S_LABEL>"
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
End Class
