<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsUltraControlBox
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LabelClose = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabelHead = New Infragistics.Win.Misc.UltraLabel
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance8
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.SeparatorSolid
        Me.UltraGroupBox1.ContentPadding.Bottom = 1
        Me.UltraGroupBox1.ContentPadding.Right = 1
        Me.UltraGroupBox1.ContentPadding.Top = 1
        Me.UltraGroupBox1.Controls.Add(Me.LabelClose)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabelHead)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(367, 22)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'LabelClose
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Arial"
        Appearance5.FontData.SizeInPoints = 10.5!
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.LabelClose.Appearance = Appearance5
        Me.LabelClose.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelClose.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.LabelClose.Dock = System.Windows.Forms.DockStyle.Right
        Appearance6.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.LabelClose.HotTrackAppearance = Appearance6
        Me.LabelClose.Location = New System.Drawing.Point(345, 1)
        Me.LabelClose.Name = "LabelClose"
        Me.LabelClose.Padding = New System.Drawing.Size(4, 2)
        Me.LabelClose.Size = New System.Drawing.Size(20, 19)
        Me.LabelClose.TabIndex = 60
        Me.LabelClose.Text = "x"
        Me.LabelClose.UseAppStyling = False
        Me.LabelClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.LabelClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelClose.WrapText = False
        '
        'UltraLabelHead
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabelHead.Appearance = Appearance7
        Me.UltraLabelHead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabelHead.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabelHead.Name = "UltraLabelHead"
        Me.UltraLabelHead.Size = New System.Drawing.Size(364, 19)
        Me.UltraLabelHead.TabIndex = 61
        Me.UltraLabelHead.Text = "Titel"
        Me.UltraLabelHead.UseAppStyling = False
        Me.UltraLabelHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'sdsUltraControlBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Name = "sdsUltraControlBox"
        Me.Size = New System.Drawing.Size(367, 22)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LabelClose As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabelHead As Infragistics.Win.Misc.UltraLabel

End Class
