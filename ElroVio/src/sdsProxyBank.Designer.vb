<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsProxyBank
    Inherits System.Windows.Forms.UserControl

    'UserControl1 überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdNext = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBoxBack = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelAnmerkung = New Infragistics.Win.Misc.UltraLabel
        Me.Bemerkungen = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.BLZ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.Konto = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.Bank = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LabelHeader = New Infragistics.Win.Misc.UltraLabel
        Me.LabelHelp = New Infragistics.Win.Misc.UltraLabel
        Me.LabelClose = New Infragistics.Win.Misc.UltraLabel
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBoxBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxBack.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Bemerkungen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Konto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox2
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance4
        Me.UltraGroupBox2.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance9
        Me.UltraGroupBox2.ContentPadding.Bottom = 3
        Me.UltraGroupBox2.ContentPadding.Right = 8
        Me.UltraGroupBox2.ContentPadding.Top = 5
        Me.UltraGroupBox2.Controls.Add(Me.cmdNext)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox2.Controls.Add(Me.cmdOK)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Controls.Add(Me.cmdClose)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 165)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(394, 30)
        Me.UltraGroupBox2.TabIndex = 4
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'cmdNext
        '
        Me.cmdNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdNext.Location = New System.Drawing.Point(150, 5)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(75, 21)
        Me.cmdNext.TabIndex = 0
        Me.cmdNext.Text = "Nächste"
        Me.cmdNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel3.Location = New System.Drawing.Point(225, 5)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(5, 21)
        Me.UltraLabel3.TabIndex = 1
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(230, 5)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 21)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel1.Location = New System.Drawing.Point(305, 5)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(5, 21)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(310, 5)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 21)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.TabStop = False
        Me.cmdClose.Text = "Abbrechen"
        Me.cmdClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBoxBack
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxBack.Appearance = Appearance3
        Me.UltraGroupBoxBack.BorderStyle = CType(13, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBoxBack.ContentAreaAppearance = Appearance10
        Me.UltraGroupBoxBack.ContentPadding.Bottom = 2
        Me.UltraGroupBoxBack.ContentPadding.Top = 3
        Me.UltraGroupBoxBack.Controls.Add(Me.Panel1)
        Me.UltraGroupBoxBack.Controls.Add(Me.UltraGroupBox1)
        Me.UltraGroupBoxBack.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBoxBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBoxBack.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBoxBack.Name = "UltraGroupBoxBack"
        Me.UltraGroupBoxBack.Size = New System.Drawing.Size(400, 200)
        Me.UltraGroupBoxBack.TabIndex = 4
        Me.UltraGroupBoxBack.UseAppStyling = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelAnmerkung)
        Me.Panel1.Controls.Add(Me.Bemerkungen)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BLZ)
        Me.Panel1.Controls.Add(Me.UltraLabel4)
        Me.Panel1.Controls.Add(Me.Konto)
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.Bank)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(18, 19, 20, 14)
        Me.Panel1.Size = New System.Drawing.Size(394, 135)
        Me.Panel1.TabIndex = 0
        '
        'LabelAnmerkung
        '
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Appearance51.ForeColor = System.Drawing.Color.DimGray
        Appearance51.TextHAlignAsString = "Right"
        Me.LabelAnmerkung.Appearance = Appearance51
        Me.LabelAnmerkung.Location = New System.Drawing.Point(30, 26)
        Me.LabelAnmerkung.Name = "LabelAnmerkung"
        Me.LabelAnmerkung.Padding = New System.Drawing.Size(1, 0)
        Me.LabelAnmerkung.Size = New System.Drawing.Size(81, 17)
        Me.LabelAnmerkung.TabIndex = 5
        Me.LabelAnmerkung.Text = "Bezeichnung:"
        Me.LabelAnmerkung.UseAppStyling = False
        Me.LabelAnmerkung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Bemerkungen
        '
        Me.Bemerkungen.Location = New System.Drawing.Point(116, 24)
        Me.Bemerkungen.MaxLength = 255
        Me.Bemerkungen.Name = "Bemerkungen"
        Me.Bemerkungen.Size = New System.Drawing.Size(245, 21)
        Me.Bemerkungen.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.ForeColor = System.Drawing.Color.DimGray
        Appearance1.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.Location = New System.Drawing.Point(30, 50)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(81, 21)
        Me.UltraLabel2.TabIndex = 5
        Me.UltraLabel2.Text = "BLZ:"
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BLZ
        '
        Me.BLZ.Location = New System.Drawing.Point(116, 50)
        Me.BLZ.MaxLength = 50
        Me.BLZ.Name = "BLZ"
        Me.BLZ.Size = New System.Drawing.Size(245, 21)
        Me.BLZ.TabIndex = 1
        '
        'UltraLabel4
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.ForeColor = System.Drawing.Color.DimGray
        Appearance2.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance2
        Me.UltraLabel4.Location = New System.Drawing.Point(30, 78)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(81, 16)
        Me.UltraLabel4.TabIndex = 5
        Me.UltraLabel4.Text = "KTO:"
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Konto
        '
        Me.Konto.Location = New System.Drawing.Point(116, 76)
        Me.Konto.MaxLength = 50
        Me.Konto.Name = "Konto"
        Me.Konto.Size = New System.Drawing.Size(245, 21)
        Me.Konto.TabIndex = 2
        '
        'UltraLabel5
        '
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Appearance34.ForeColor = System.Drawing.Color.DimGray
        Appearance34.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance34
        Me.UltraLabel5.Location = New System.Drawing.Point(30, 104)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel5.Size = New System.Drawing.Size(81, 16)
        Me.UltraLabel5.TabIndex = 5
        Me.UltraLabel5.Text = "Bank:"
        Me.UltraLabel5.UseAppStyling = False
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Bank
        '
        Me.Bank.Location = New System.Drawing.Point(116, 102)
        Me.Bank.MaxLength = 255
        Me.Bank.Name = "Bank"
        Me.Bank.Size = New System.Drawing.Size(245, 21)
        Me.Bank.TabIndex = 3
        '
        'UltraGroupBox1
        '
        Appearance36.BackColor = System.Drawing.Color.Lavender
        Me.UltraGroupBox1.Appearance = Appearance36
        Me.UltraGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance19
        Me.UltraGroupBox1.ContentPadding.Bottom = 3
        Me.UltraGroupBox1.ContentPadding.Right = 2
        Me.UltraGroupBox1.ContentPadding.Top = 3
        Me.UltraGroupBox1.Controls.Add(Me.LabelHeader)
        Me.UltraGroupBox1.Controls.Add(Me.LabelHelp)
        Me.UltraGroupBox1.Controls.Add(Me.LabelClose)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(394, 27)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'LabelHeader
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.DimGray
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.LabelHeader.Appearance = Appearance7
        Me.LabelHeader.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelHeader.Location = New System.Drawing.Point(1, 3)
        Me.LabelHeader.Name = "LabelHeader"
        Me.LabelHeader.Padding = New System.Drawing.Size(20, 0)
        Me.LabelHeader.Size = New System.Drawing.Size(354, 20)
        Me.LabelHeader.TabIndex = 2
        Me.LabelHeader.Text = "Bankverbindung"
        Me.LabelHeader.UseAppStyling = False
        Me.LabelHeader.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelHelp
        '
        Appearance8.BackColor = System.Drawing.Color.Goldenrod
        Appearance8.BackColor2 = System.Drawing.Color.Cornsilk
        Appearance8.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance8.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance8.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance8.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.SizeInPoints = 7.5!
        Appearance8.ForeColor = System.Drawing.Color.DimGray
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.LabelHelp.Appearance = Appearance8
        Me.LabelHelp.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.LabelHelp.Dock = System.Windows.Forms.DockStyle.Right
        Appearance37.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance37.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance37.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance37.ForeColor = System.Drawing.Color.White
        Me.LabelHelp.HotTrackAppearance = Appearance37
        Me.LabelHelp.Location = New System.Drawing.Point(355, 3)
        Me.LabelHelp.Name = "LabelHelp"
        Me.LabelHelp.Size = New System.Drawing.Size(18, 20)
        Me.LabelHelp.TabIndex = 3
        Me.LabelHelp.Text = "?"
        Me.LabelHelp.UseAppStyling = False
        Me.LabelHelp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.LabelHelp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelClose
        '
        Appearance38.BackColor = System.Drawing.Color.Goldenrod
        Appearance38.BackColor2 = System.Drawing.Color.Cornsilk
        Appearance38.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance38.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance38.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance38.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.FontData.SizeInPoints = 7.5!
        Appearance38.ForeColor = System.Drawing.Color.DimGray
        Appearance38.TextHAlignAsString = "Center"
        Appearance38.TextVAlignAsString = "Middle"
        Me.LabelClose.Appearance = Appearance38
        Me.LabelClose.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.LabelClose.Dock = System.Windows.Forms.DockStyle.Right
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance5.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance5.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.LabelClose.HotTrackAppearance = Appearance5
        Me.LabelClose.Location = New System.Drawing.Point(373, 3)
        Me.LabelClose.Name = "LabelClose"
        Me.LabelClose.Size = New System.Drawing.Size(18, 20)
        Me.LabelClose.TabIndex = 1
        Me.LabelClose.Text = "X"
        Me.LabelClose.UseAppStyling = False
        Me.LabelClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.LabelClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.AutoPopDelay = 50000
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.Panel1
        '
        'sdsProxyBank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.UltraGroupBoxBack)
        Me.Name = "sdsProxyBank"
        Me.Size = New System.Drawing.Size(400, 200)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBoxBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxBack.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Bemerkungen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Konto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBoxBack As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LabelHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelHelp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelClose As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Bemerkungen As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LabelAnmerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Bank As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Konto As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents BLZ As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager

End Class
