<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsSpecialCharSelector
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Durchmesser", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Auflistungspunkt", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Wurzelzeichen", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.cmdDurchmesser = New Infragistics.Win.Misc.UltraButton
        Me.cmdPromille = New Infragistics.Win.Misc.UltraButton
        Me.cmdTeiler = New Infragistics.Win.Misc.UltraButton
        Me.cmdPunkt = New Infragistics.Win.Misc.UltraButton
        Me.cmdWurzel = New Infragistics.Win.Misc.UltraButton
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdDurchmesser
        '
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.cmdDurchmesser.Appearance = Appearance3
        Me.cmdDurchmesser.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ListBoxItem2007Button
        Me.cmdDurchmesser.Location = New System.Drawing.Point(149, 3)
        Me.cmdDurchmesser.Name = "cmdDurchmesser"
        Me.cmdDurchmesser.ShowFocusRect = False
        Me.cmdDurchmesser.Size = New System.Drawing.Size(27, 27)
        Me.cmdDurchmesser.TabIndex = 0
        Me.cmdDurchmesser.TabStop = False
        Me.cmdDurchmesser.Text = "1"
        UltraToolTipInfo1.ToolTipText = "Durchmesser"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdDurchmesser, UltraToolTipInfo1)
        Me.cmdDurchmesser.UseAppStyling = False
        Me.cmdDurchmesser.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdPromille
        '
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.cmdPromille.Appearance = Appearance1
        Me.cmdPromille.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ListBoxItem2007Button
        Me.cmdPromille.Location = New System.Drawing.Point(119, 3)
        Me.cmdPromille.Name = "cmdPromille"
        Me.cmdPromille.ShowFocusRect = False
        Me.cmdPromille.Size = New System.Drawing.Size(27, 27)
        Me.cmdPromille.TabIndex = 1
        Me.cmdPromille.TabStop = False
        Me.cmdPromille.Text = "1"
        Me.cmdPromille.UseAppStyling = False
        Me.cmdPromille.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdTeiler
        '
        Appearance2.FontData.SizeInPoints = 10.0!
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.cmdTeiler.Appearance = Appearance2
        Me.cmdTeiler.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ListBoxItem2007Button
        Me.cmdTeiler.Location = New System.Drawing.Point(89, 3)
        Me.cmdTeiler.Name = "cmdTeiler"
        Me.cmdTeiler.ShowFocusRect = False
        Me.cmdTeiler.Size = New System.Drawing.Size(27, 27)
        Me.cmdTeiler.TabIndex = 2
        Me.cmdTeiler.TabStop = False
        Me.cmdTeiler.Text = "1"
        Me.cmdTeiler.UseAppStyling = False
        Me.cmdTeiler.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdPunkt
        '
        Appearance4.FontData.SizeInPoints = 10.0!
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.cmdPunkt.Appearance = Appearance4
        Me.cmdPunkt.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ListBoxItem2007Button
        Me.cmdPunkt.Location = New System.Drawing.Point(59, 3)
        Me.cmdPunkt.Name = "cmdPunkt"
        Me.cmdPunkt.ShowFocusRect = False
        Me.cmdPunkt.Size = New System.Drawing.Size(27, 27)
        Me.cmdPunkt.TabIndex = 3
        Me.cmdPunkt.TabStop = False
        Me.cmdPunkt.Text = "1"
        UltraToolTipInfo2.ToolTipText = "Auflistungspunkt"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdPunkt, UltraToolTipInfo2)
        Me.cmdPunkt.UseAppStyling = False
        Me.cmdPunkt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdWurzel
        '
        Appearance5.FontData.SizeInPoints = 10.0!
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.cmdWurzel.Appearance = Appearance5
        Me.cmdWurzel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ListBoxItem2007Button
        Me.cmdWurzel.Location = New System.Drawing.Point(29, 3)
        Me.cmdWurzel.Name = "cmdWurzel"
        Me.cmdWurzel.ShowFocusRect = False
        Me.cmdWurzel.Size = New System.Drawing.Size(27, 27)
        Me.cmdWurzel.TabIndex = 4
        Me.cmdWurzel.TabStop = False
        Me.cmdWurzel.Text = "1"
        UltraToolTipInfo3.ToolTipText = "Wurzelzeichen"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdWurzel, UltraToolTipInfo3)
        Me.cmdWurzel.UseAppStyling = False
        Me.cmdWurzel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Center
        Me.UltraFlowLayoutManager1.HorizontalGap = 3
        Me.UltraFlowLayoutManager1.VerticalGap = 3
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'sdsSpecialCharSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmdWurzel)
        Me.Controls.Add(Me.cmdPunkt)
        Me.Controls.Add(Me.cmdTeiler)
        Me.Controls.Add(Me.cmdPromille)
        Me.Controls.Add(Me.cmdDurchmesser)
        Me.Name = "sdsSpecialCharSelector"
        Me.Size = New System.Drawing.Size(206, 33)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdDurchmesser As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPromille As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTeiler As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPunkt As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdWurzel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager

End Class
