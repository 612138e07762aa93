<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsHelpButton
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sdsHelpButton))
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hilfe und Informationen anzeigen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hilfe und Informationen anzeigen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraPictureBoxHLP = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraButtonHLP = New Infragistics.Win.Misc.UltraButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.GroupBoxExtendedBase = New Infragistics.Win.Misc.UltraGroupBox
        Me.GroupBoxExtendedContent = New Infragistics.Win.Misc.UltraGroupBox
        Me.GroupBoxExtendedCaption = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraPictureBoxExtended = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.LabelExtendedCaption = New System.Windows.Forms.Label
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.GroupBoxExtendedBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxExtendedBase.SuspendLayout()
        CType(Me.GroupBoxExtendedContent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxExtendedCaption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxExtendedCaption.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraPictureBoxHLP
        '
        Me.UltraPictureBoxHLP.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBoxHLP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPictureBoxHLP.Image = CType(resources.GetObject("UltraPictureBoxHLP.Image"), Object)
        Me.UltraPictureBoxHLP.Location = New System.Drawing.Point(1, 1)
        Me.UltraPictureBoxHLP.Name = "UltraPictureBoxHLP"
        Me.UltraPictureBoxHLP.Padding = New System.Drawing.Size(2, 2)
        Me.UltraPictureBoxHLP.Size = New System.Drawing.Size(25, 25)
        Me.UltraPictureBoxHLP.TabIndex = 0
        UltraToolTipInfo2.ToolTipText = "Hilfe und Informationen anzeigen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraPictureBoxHLP, UltraToolTipInfo2)
        Me.UltraPictureBoxHLP.UseAppStyling = False
        Me.UltraPictureBoxHLP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.AutoPopDelay = 0
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraButtonHLP
        '
        Appearance19.ForeColor = System.Drawing.Color.DimGray
        Appearance19.Image = "help2.png"
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance19.TextHAlignAsString = "Left"
        Me.UltraButtonHLP.Appearance = Appearance19
        Me.UltraButtonHLP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.UltraButtonHLP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UltraButtonHLP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraButtonHLP.ImageList = Me.ImageList1
        Me.UltraButtonHLP.Location = New System.Drawing.Point(1, 1)
        Me.UltraButtonHLP.Name = "UltraButtonHLP"
        Me.UltraButtonHLP.Padding = New System.Drawing.Size(4, 0)
        Me.UltraButtonHLP.Size = New System.Drawing.Size(25, 25)
        Me.UltraButtonHLP.TabIndex = 3
        Me.UltraButtonHLP.TabStop = False
        Me.UltraButtonHLP.Text = "?"
        UltraToolTipInfo1.ToolTipText = "Hilfe und Informationen anzeigen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraButtonHLP, UltraToolTipInfo1)
        Me.UltraButtonHLP.UseAppStyling = False
        Me.UltraButtonHLP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButtonHLP.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "help2.png")
        Me.ImageList1.Images.SetKeyName(1, "Sign010.ico")
        Me.ImageList1.Images.SetKeyName(2, "information.png")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.MaximumSize = New System.Drawing.Size(300, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Label1.Size = New System.Drawing.Size(58, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "InfoText"
        '
        'UltraGroupBox1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.Lavender
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid3D
        Appearance43.BorderColor = System.Drawing.Color.Gray
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance43
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(198, 261)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(82, 73)
        Me.UltraGroupBox1.TabIndex = 2
        Me.UltraGroupBox1.UseAppStyling = False
        Me.UltraGroupBox1.Visible = False
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.PopupControl = Me.UltraGroupBox1
        '
        'GroupBoxExtendedBase
        '
        Me.GroupBoxExtendedBase.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid3D
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.GroupBoxExtendedBase.ContentAreaAppearance = Appearance2
        Me.GroupBoxExtendedBase.Controls.Add(Me.GroupBoxExtendedContent)
        Me.GroupBoxExtendedBase.Controls.Add(Me.GroupBoxExtendedCaption)
        Me.GroupBoxExtendedBase.Location = New System.Drawing.Point(74, 117)
        Me.GroupBoxExtendedBase.Name = "GroupBoxExtendedBase"
        Me.GroupBoxExtendedBase.Size = New System.Drawing.Size(300, 131)
        Me.GroupBoxExtendedBase.TabIndex = 4
        Me.GroupBoxExtendedBase.UseAppStyling = False
        Me.GroupBoxExtendedBase.Visible = False
        '
        'GroupBoxExtendedContent
        '
        Me.GroupBoxExtendedContent.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.UtilityBorder
        Me.GroupBoxExtendedContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxExtendedContent.Location = New System.Drawing.Point(2, 34)
        Me.GroupBoxExtendedContent.Name = "GroupBoxExtendedContent"
        Me.GroupBoxExtendedContent.Size = New System.Drawing.Size(296, 95)
        Me.GroupBoxExtendedContent.TabIndex = 5
        Me.GroupBoxExtendedContent.UseAppStyling = False
        '
        'GroupBoxExtendedCaption
        '
        Appearance44.BackColor = System.Drawing.Color.Lavender
        Appearance44.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GroupBoxExtendedCaption.Appearance = Appearance44
        Me.GroupBoxExtendedCaption.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderSolid
        Me.GroupBoxExtendedCaption.Controls.Add(Me.UltraPictureBoxExtended)
        Me.GroupBoxExtendedCaption.Controls.Add(Me.LabelExtendedCaption)
        Me.GroupBoxExtendedCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBoxExtendedCaption.Location = New System.Drawing.Point(2, 0)
        Me.GroupBoxExtendedCaption.Name = "GroupBoxExtendedCaption"
        Me.GroupBoxExtendedCaption.Size = New System.Drawing.Size(296, 34)
        Me.GroupBoxExtendedCaption.TabIndex = 4
        Me.GroupBoxExtendedCaption.UseAppStyling = False
        '
        'UltraPictureBoxExtended
        '
        Appearance5.AlphaLevel = CType(150, Short)
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.ImageAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraPictureBoxExtended.Appearance = Appearance5
        Me.UltraPictureBoxExtended.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBoxExtended.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBoxExtended.Location = New System.Drawing.Point(266, 6)
        Me.UltraPictureBoxExtended.Name = "UltraPictureBoxExtended"
        Me.UltraPictureBoxExtended.Size = New System.Drawing.Size(24, 24)
        Me.UltraPictureBoxExtended.TabIndex = 4
        Me.UltraPictureBoxExtended.UseAppStyling = False
        Me.UltraPictureBoxExtended.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraPictureBoxExtended.Visible = False
        '
        'LabelExtendedCaption
        '
        Me.LabelExtendedCaption.AutoSize = True
        Me.LabelExtendedCaption.BackColor = System.Drawing.Color.Transparent
        Me.LabelExtendedCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelExtendedCaption.ForeColor = System.Drawing.Color.DimGray
        Me.LabelExtendedCaption.Location = New System.Drawing.Point(0, 0)
        Me.LabelExtendedCaption.MaximumSize = New System.Drawing.Size(300, 0)
        Me.LabelExtendedCaption.Name = "LabelExtendedCaption"
        Me.LabelExtendedCaption.Padding = New System.Windows.Forms.Padding(6, 8, 6, 4)
        Me.LabelExtendedCaption.Size = New System.Drawing.Size(72, 30)
        Me.LabelExtendedCaption.TabIndex = 3
        Me.LabelExtendedCaption.Text = "InfoText"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "bullet_ball_orange_small.ico")
        Me.ImageList2.Images.SetKeyName(1, "bullet_ball_yellow_small.ico")
        Me.ImageList2.Images.SetKeyName(2, "bullet_ball_gray_small.ico")
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(60, 273)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(49, 61)
        Me.UltraPictureBox1.TabIndex = 5
        '
        'UltraPictureBox2
        '
        Me.UltraPictureBox2.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox2.Image = CType(resources.GetObject("UltraPictureBox2.Image"), Object)
        Me.UltraPictureBox2.Location = New System.Drawing.Point(136, 273)
        Me.UltraPictureBox2.Name = "UltraPictureBox2"
        Me.UltraPictureBox2.Size = New System.Drawing.Size(36, 50)
        Me.UltraPictureBox2.TabIndex = 6
        '
        'sdsHelpButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.UltraPictureBox2)
        Me.Controls.Add(Me.UltraPictureBox1)
        Me.Controls.Add(Me.GroupBoxExtendedBase)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.UltraPictureBoxHLP)
        Me.Controls.Add(Me.UltraButtonHLP)
        Me.Name = "sdsHelpButton"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Size = New System.Drawing.Size(27, 27)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.GroupBoxExtendedBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxExtendedBase.ResumeLayout(False)
        CType(Me.GroupBoxExtendedContent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxExtendedCaption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxExtendedCaption.ResumeLayout(False)
        Me.GroupBoxExtendedCaption.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraPictureBoxHLP As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraPopupControlContainer1 As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents UltraButtonHLP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupBoxExtendedBase As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LabelExtendedCaption As System.Windows.Forms.Label
    Friend WithEvents GroupBoxExtendedContent As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GroupBoxExtendedCaption As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents UltraPictureBoxExtended As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox

End Class
