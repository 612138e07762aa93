<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsUltraTextEditor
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.DropDownEditorButton = New Infragistics.Win.UltraWinEditors.DropDownEditorButton()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraTextEditor2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LabelClose = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabelHead = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox2
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.UltraGroupBox2.Appearance = Appearance1
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Header
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance9
        Me.UltraGroupBox2.ContentPadding.Top = 1
        Me.UltraGroupBox2.Controls.Add(Me.Panel1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(257, 68)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(306, 168)
        Me.UltraGroupBox2.TabIndex = 2
        Me.UltraGroupBox2.UseAppStyling = False
        Me.UltraGroupBox2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraTextEditor2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(2, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel1.Size = New System.Drawing.Size(302, 143)
        Me.Panel1.TabIndex = 2
        '
        'UltraTextEditor2
        '
        Appearance3.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor2.Appearance = Appearance3
        Me.UltraTextEditor2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraTextEditor2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor2.Location = New System.Drawing.Point(3, 3)
        Me.UltraTextEditor2.Multiline = True
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraTextEditor2.Size = New System.Drawing.Size(296, 137)
        Me.UltraTextEditor2.TabIndex = 4
        Me.UltraTextEditor2.UseAppStyling = False
        Me.UltraTextEditor2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox1
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance4
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderBold
        Me.UltraGroupBox1.ContentPadding.Bottom = 1
        Me.UltraGroupBox1.ContentPadding.Right = 1
        Me.UltraGroupBox1.ContentPadding.Top = 1
        Me.UltraGroupBox1.Controls.Add(Me.LabelClose)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabelHead)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(2, 1)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(302, 22)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'LabelClose
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Arial"
        Appearance7.FontData.SizeInPoints = 10.5!
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.LabelClose.Appearance = Appearance7
        Me.LabelClose.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelClose.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.LabelClose.Dock = System.Windows.Forms.DockStyle.Right
        Appearance6.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.LabelClose.HotTrackAppearance = Appearance6
        Me.LabelClose.Location = New System.Drawing.Point(280, 1)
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
        Appearance5.ForeColor = System.Drawing.Color.DimGray
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabelHead.Appearance = Appearance5
        Me.UltraLabelHead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabelHead.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabelHead.Name = "UltraLabelHead"
        Me.UltraLabelHead.Size = New System.Drawing.Size(299, 19)
        Me.UltraLabelHead.TabIndex = 61
        Me.UltraLabelHead.Text = "Titel"
        Me.UltraLabelHead.UseAppStyling = False
        Me.UltraLabelHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTextEditor1
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.UltraTextEditor1.Appearance = Appearance2
        Me.UltraTextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance8.BackColor = System.Drawing.Color.Transparent
        EditorButton2.Appearance = Appearance8
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        EditorButton2.Control = Me.UltraGroupBox2
        Me.UltraTextEditor1.ButtonsRight.Add(EditorButton2)
        Me.UltraTextEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTextEditor1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTextEditor1.Multiline = True
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(135, 23)
        Me.UltraTextEditor1.TabIndex = 3
        Me.UltraTextEditor1.UseAppStyling = False
        Me.UltraTextEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'sdsUltraTextEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.Controls.Add(Me.UltraTextEditor1)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Name = "sdsUltraTextEditor"
        Me.Size = New System.Drawing.Size(135, 23)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LabelClose As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabelHead As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraTextEditor2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager

End Class
