' Builds a list of check boxes that show or hide the columns of an UltraGrid band, plus an
' optional "Autobreite" box that switches the grid's auto-fit on or off. ColumnChooser stacks the
' boxes vertically in a Panel from caption/key pairs. ColumnChooserFlowLayout adds them to a
' FlowLayoutPanel from a band and a list of column keys. In both classes every box's
' CheckedChanged is forwarded as ChooserElementClicked. SetVisibility then applies a box's state:
' the Tag holds either a column key or the marker "GridAutoSize". Errors in each method are caught
' and passed to Stg.sdsMessage.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Namespace IGGrid

Public Class ColumnChooser
    ''' <summary>
    ''' Style that SetVisibility assigns when the auto-size box is checked; unchecking always sets
    ''' AutoFitStyle.None instead.
    ''' </summary>
    Public AutoFit As AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    ''' <summary>
    ''' Index of the band whose columns are read in Intitialize and toggled in SetVisibility; both
    ''' must use the same band.
    ''' </summary>
    Public GridBandIndex As Integer = 0
    ''' <summary>
    ''' Vertical gap in pixels between stacked boxes, also used as the Y of the first box.
    ''' </summary>
    Public ElementSpacing As Integer = 6
    ''' <summary>
    ''' Prefix for generated control names, followed by the pair's start index, e.g. "chooser0",
    ''' "chooser2".
    ''' </summary>
    Public ElementNameBase As String = "chooser"

    ''' <summary>
    ''' ColumnData is read as caption/key pairs, e.g. {"Name","colName","Preis","colPrice"} gives
    ''' two boxes captioned "Name" and "Preis". Each box's initial check state is the inverse of
    ''' that column's Hidden flag in band GridBandIndex.
    ''' </summary>
    Public Sub Intitialize(ByVal Grid As UltraGrid, _
                           ByRef MenTool As Windows.Forms.Panel, _
                           ByVal IncludeAutosizeMode As Boolean, ByVal ParamArray ColumnData() As String)
        Try
            Dim cnt As Integer = 0
            ' Boxes start at X 15 and move down from there; ChoosePoint is a value copy, so each
            ' Offset only affects later controls.
            Dim ChoosePoint As New Point(15, ElementSpacing)
            ' The bound Length - 1 keeps cnt + 1 in range: with 4 entries cnt runs 0 and 2. With 5
            ' entries cnt also runs 0 and 2, and the unpaired last caption gets no box.
            Do While (cnt < (ColumnData.Length - 1))
                Dim chk As New UltraCheckEditor
                With chk
                    .Location = ChoosePoint
                    .UseOsThemes = Infragistics.Win.DefaultableBoolean.Default
                    .UseAppStyling = False
                    .GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
                    .Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
                    .Appearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
                    .AutoSize = True
                    .TabStop = False
                    .Name = ElementNameBase & cnt.ToString
                    .Text = ColumnData(cnt)
                    ' The column key in Tag is what SetVisibility uses later to find the column
                    ' again.
                    .Tag = ColumnData(cnt + 1)
                    .Checked = Not Grid.DisplayLayout.Bands(GridBandIndex).Columns(ColumnData(cnt + 1)).Hidden
                    ' Moves the next box below this one using the height that AutoSize produced,
                    ' plus the spacing.
                    ChoosePoint.Offset(0, chk.Height + ElementSpacing)
                    .Checked = Not Grid.DisplayLayout.Bands(GridBandIndex).Columns(ColumnData(cnt + 1)).Hidden
                End With
                ' Step of 2 advances to the next caption/key pair.
                cnt += 2
                ' The handler only re-raises ChooserElementClicked; the column is not changed
                ' until a listener calls SetVisibility.
                AddHandler chk.CheckedChanged, AddressOf UltraCheckEditor_CheckedChanged
                MenTool.Controls.Add(chk)
            Loop
            ' Separator label and auto-size box are placed below the last column box.
            If IncludeAutosizeMode Then
                Dim lbl As New Windows.Forms.Label()
                With lbl
                    .Location = New Point(35, ChoosePoint.Y)
                    .AutoSize = True
                    .BackColor = Color.Transparent
                    .ForeColor = Color.Silver
                    .Text = "- - - - - -"
                    ' The label's height is added without extra spacing, so the auto-size box sits
                    ' directly under the separator.
                    ChoosePoint.Offset(0, lbl.Height)
                End With
                MenTool.Controls.Add(lbl)
                Dim chkAutoSize As New UltraCheckEditor
                With chkAutoSize
                    .Location = ChoosePoint
                    .UseOsThemes = Infragistics.Win.DefaultableBoolean.Default
                    .UseAppStyling = False
                    .GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
                    .Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
                    .Appearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
                    .AutoSize = True
                    .TabStop = False
                    ' cnt now holds the index after the last pair, so with two pairs this box is
                    ' named "chooser4" and keeps the naming sequence unique.
                    .Name = ElementNameBase & cnt.ToString
                    .Text = "Autobreite"
                    ' The marker "GridAutoSize" in Tag is how SetVisibility tells this box apart
                    ' from column boxes.
                    .Tag = "GridAutoSize"
                    ' An AutoFitStyle of 0 leaves the box unchecked; any other value checks it.
                    If Grid.DisplayLayout.AutoFitStyle = 0 Then
                        .Checked = False
                    Else
                        .Checked = True
                    End If
                    AddHandler .CheckedChanged, AddressOf UltraCheckEditor_CheckedChanged
                End With
                MenTool.Controls.Add(chkAutoSize)
            End If
            With MenTool
                ' GrowAndShrink with AutoSize makes the panel fit the stacked controls, however
                ' many pairs were given.
                .AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
                .AutoSize = True
            End With

        Catch ex As Exception
            ' An exception, for example from looking up a column key, ends building; controls
            ' already added stay in the panel.
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies one chooser box to the grid. A Tag of "GridAutoSize" switches the layout between
    ''' AutoFit and None. Any other Tag is taken as a column key in band GridBandIndex.
    ''' </summary>
    Public Sub SetVisibility(ByVal Grid As UltraGrid, ByVal Element As UltraCheckEditor)
        Try
            If Element.Tag = "GridAutoSize" Then
                If Element.Checked Then
                    Grid.DisplayLayout.AutoFitStyle = AutoFit
                Else
                    Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
                End If
            Else
                ' Checked means visible, so the column's Hidden flag is the inverse of the box.
                Grid.DisplayLayout.Bands(GridBandIndex).Columns(Element.Tag).Hidden = Not Element.Checked
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Control as UltraCheckeditor
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UltraCheckEditor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The sender is the box that changed, so a listener can pass it directly to
            ' SetVisibility.
            RaiseEvent ChooserElementClicked(sender, e)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Spalten-Auswahl")
        End Try
    End Sub

    Public Event ChooserElementClicked(ByVal sender As Object, ByVal e As System.EventArgs)


End Class
''' <summary>
''' Same chooser behaviour as ColumnChooser, but boxes are added to a FlowLayoutPanel in the order
''' of a key list. Captions and tooltips come from the column headers. The auto-size box goes into a
''' separate panel.
''' </summary>
Public Class ColumnChooserFlowLayout
    Public AutoFit As AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

    ''' <summary>
    ''' Tooltips from TPI are drawn as plain rectangles rather than balloons.
    ''' </summary>
    Public Sub New()
        Try
            TPI.IsBalloon = False
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' One ToolTip instance serves every box this object creates.
    ''' </summary>
    Public TPI As New ToolTip
    ''' <summary>
    ''' Dock side for the auto-size box inside its own panel.
    ''' </summary>
    Public AutoWidthLocation As Windows.Forms.DockStyle = DockStyle.Left

    ''' <summary>
    ''' ColKey decides both which columns get a box and their order. Boxes go into e, and the
    ''' auto-size box into AutoWidth.
    ''' </summary>
    Public Sub InitializeFromBand(ByVal e As Windows.Forms.FlowLayoutPanel, _
                                  ByVal ColumnBand As UltraGridBand, ByVal ColKey As ObjectModel.Collection(Of String), ByVal AutoWidth As Windows.Forms.Panel)
        Try
            Dim chkCount As Integer
            For chkCount = 0 To ColKey.Count - 1
                Dim chk As New UltraCheckEditor
                ' Column looked up by key; a missing key raises an exception, which ends the loop
                ' through the catch below.
                Dim Col As UltraGridColumn = ColumnBand.Columns(ColKey(chkCount))
                With chk
                    ' Name combines band key and position in ColKey, e.g. band "Band0" and index 2
                    ' give "Band02".
                    .Name = ColumnBand.Key & chkCount.ToString
                    .TabStop = False
                    .Text = Col.Header.Caption
                    .Tag = Col.Key
                    .Checked = Not Col.Hidden
                    .UseOsThemes = 0
                    ' Only headers with tooltip text get a tooltip, so boxes without one show
                    ' none.
                    If Not String.IsNullOrEmpty(Col.Header.ToolTipText) Then
                        TPI.SetToolTip(chk, Col.Header.ToolTipText)
                    End If
                    .UseOsThemes = Infragistics.Win.DefaultableBoolean.Default
                    .UseAppStyling = False
                    .GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
                    .Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
                    .Appearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
                    .AutoSize = True
                    .TabStop = False
                End With
                AddHandler chk.CheckedChanged, AddressOf UltraCheckEditor_CheckedChanged
                e.Controls.Add(chk)
            Next
            Dim chkAuto As New UltraCheckEditor
            With chkAuto
                ' Docking inside the AutoWidth panel, not flow layout, positions this box.
                .Dock = AutoWidthLocation
                .UseOsThemes = Infragistics.Win.DefaultableBoolean.Default
                .UseAppStyling = False
                .GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
                .Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
                .CheckAlign = ContentAlignment.MiddleLeft
                .Appearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
                .AutoSize = True
                .TabStop = False
                ' After the For loop chkCount equals ColKey.Count, so with three keys the name
                ' ends in "3", one past the last column box.
                .Name = ColumnBand.Key & chkCount.ToString
                .Text = "Autobreite"
                .Tag = "GridAutoSize"
                TPI.SetToolTip(chkAuto, "Listenbreite automatisch an den Bildschirm anpassen.")
                ' A value of 0 leaves the box unchecked; anything else checks it.
                If ColumnBand.Layout.Grid.DisplayLayout.AutoFitStyle = 0 Then
                    .Checked = False
                Else
                    .Checked = True
                End If
                AddHandler .CheckedChanged, AddressOf UltraCheckEditor_CheckedChanged
            End With
            AutoWidth.Controls.Add(chkAuto)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Spalten-Auswahl")
        End Try
    End Sub
    ''' <summary>
    ''' Same as the overload above but without the auto-size box, for callers that do not offer
    ''' auto-fit.
    ''' </summary>
    Public Sub InitializeFromBand(ByVal e As Windows.Forms.FlowLayoutPanel, _
                                  ByVal ColumnBand As UltraGridBand, ByVal ColKey As ObjectModel.Collection(Of String))
        Try
            For chkCount As Integer = 0 To ColKey.Count - 1
                Dim chk As New UltraCheckEditor
                Dim Col As UltraGridColumn = ColumnBand.Columns(ColKey(chkCount))
                With chk
                    .Name = ColumnBand.Key & chkCount.ToString
                    .TabStop = False
                    .Text = Col.Header.Caption
                    .Tag = Col.Key
                    .Checked = Not Col.Hidden
                    .UseOsThemes = 0
                    If Not String.IsNullOrEmpty(Col.Header.ToolTipText) Then
                        TPI.SetToolTip(chk, Col.Header.ToolTipText)
                    End If
                    .UseOsThemes = Infragistics.Win.DefaultableBoolean.Default
                    .UseAppStyling = False
                    .GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
                    .Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
                    .Appearance.BackColorAlpha = Infragistics.Win.Alpha.Transparent
                    .AutoSize = True
                    .TabStop = False
                End With
                AddHandler chk.CheckedChanged, AddressOf UltraCheckEditor_CheckedChanged
                e.Controls.Add(chk)
            Next
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Spalten-Auswahl")
        End Try
    End Sub

    ''' <summary>
    ''' Band-based counterpart of ColumnChooser.SetVisibility. The grid is reached through the
    ''' band's layout, so no grid argument is needed.
    ''' </summary>
    Public Sub SetVisibility(ByVal e As UltraGridBand, ByVal Element As UltraCheckEditor)
        Try
            If Element.Tag = "GridAutoSize" Then
                If Element.Checked Then
                    e.Layout.Grid.DisplayLayout.AutoFitStyle = AutoFit
                Else
                    e.Layout.Grid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
                End If
            Else
                ' Checked means visible, so Hidden becomes the inverse of the box.
                e.Columns.Item(Element.Tag).Hidden = Not Element.Checked
            End If
        Catch ex As Exception
            Stg.sdsMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Control as UltraCheckeditor
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UltraCheckEditor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Forwards the changed box as sender; the grid is not touched until SetVisibility is
            ' called.
            RaiseEvent ChooserElementClicked(sender, e)
        Catch ex As Exception
            Stg.sdsMessage(ex.Message, , "Spalten-Auswahl")
        End Try
    End Sub

    Public Event ChooserElementClicked(ByVal sender As Object, ByVal e As System.EventArgs)


End Class
End Namespace
