' Controls how the chart shows values and labels. Setting showInThousand switches the axis number
' format and unit caption between thousands and full values, then reapplies the chart settings.
' LabelTextWrapper is a label renderer that cuts series or item labels to a fixed number of
' characters. Errors in both are reported through Stg.sdsMessage rather than being thrown.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Shared.Styles
Imports System.Drawing.Printing
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Data.Series

Partial Public Class templateUltraChart
    Inherits System.Windows.Forms.UserControl

    '**************** Darstellung in (Tausend) *****************
    Public Property showInThousand() As Boolean
        Get
            showInThousand = inThousand
        End Get
        Set(ByVal value As Boolean)
            Try
                inThousand = value
                If value Then
                    ' The comma right before the decimal point divides the value by 1000, so
                    ' 1234567 appears as about 1235.
                    chartAxisText(0) = "<DATA_VALUE:##0,.>" 'Tausend => 1.000,-
                    chartAxisText(1) = "in tausend EUR"
                Else
                    chartAxisText(0) = "<DATA_VALUE:##,###,###>"
                    chartAxisText(1) = ""
                End If
                ' Runs only after both texts are set, so the chart picks up the matching format
                ' and caption together.
                Call setChartSettings()
            Catch ex As Exception
                Call Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, "Diagramm: Einheit")
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The constructor flag picks what is shortened: series labels (limit SeriesLength, default 10)
    ''' when True, item labels (limit RowsLength, default 8) when False.
    ''' </summary>
    Public Class LabelTextWrapper
        Implements Infragistics.UltraChart.Resources.IRenderLabel

        'Default Label Length
        Private SL As Integer = 10
        Private RL As Integer = 8
        Private typL As Boolean
        Public Property SeriesLength() As Integer
            Get
                SeriesLength = SL
            End Get
            Set(ByVal value As Integer)
                Try
                    SL = value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                End Try
            End Set
        End Property

        Public Property RowsLength() As Integer
            Get
                RowsLength = RL
            End Get
            Set(ByVal value As Integer)
                Try
                    RL = value
                Catch ex As Exception
                    Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                End Try
            End Set
        End Property

        Public Sub New(Optional ByVal SLabel As Boolean = True)
            typL = SLabel
        End Sub

        Public Function ToString(ByVal context As System.Collections.Hashtable) As String Implements Infragistics.UltraChart.Resources.IRenderLabel.ToString
            Dim crun As Integer              'current runlength character length
            Try
                Dim crawLabel As String
                If typL Then
                    crawLabel = context.Item("SERIES_LABEL")       'raw label
                    crun = SL
                Else
                    crawLabel = context.Item("ITEM_LABEL")       'raw label
                    crun = RL
                End If

                Dim srun As String      'shortened run

                ' The label is cut to the first crun characters with no ellipsis. With the default
                ' of 10, the series label "Umsatz Nord 2020" becomes "Umsatz Nor". Shorter labels
                ' pass through unchanged.
                If crawLabel.Length > crun Then                'process runlength characters
                    srun = crawLabel.Substring(0, crun)
                    Return srun
                Else
                    Return crawLabel
                End If

            Catch ex As Exception
                ' A key missing from the context leaves crawLabel Nothing, so Length throws and
                ' the label is rendered as "***".
                Stg.sdsMessage(ex.Message, MsgBoxStyle.OkOnly, Nothing)
                ToString = "***"
            End Try
        End Function
    End Class

End Class
