<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgMailMerge
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgMailMerge))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgMailMerge_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraNumericEditor2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.LabelRowsCount = New Infragistics.Win.Misc.UltraLabel
        Me.cmdPrint = New Infragistics.Win.Misc.UltraButton
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgMailMerge_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgMailMerge_Fill_Panel.SuspendLayout()
        CType(Me.UltraNumericEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2007
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgMailMerge_Fill_Panel
        '
        '
        'dlgMailMerge_Fill_Panel.ClientArea
        '
        Me.dlgMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.UltraPictureBox1)
        Me.dlgMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.dlgMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.UltraNumericEditor2)
        Me.dlgMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.dlgMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.cmdClose)
        Me.dlgMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.LabelRowsCount)
        Me.dlgMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.cmdPrint)
        Me.dlgMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.UltraNumericEditor1)
        Me.dlgMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel27)
        Me.dlgMailMerge_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgMailMerge_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgMailMerge_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgMailMerge_Fill_Panel.Name = "dlgMailMerge_Fill_Panel"
        Me.dlgMailMerge_Fill_Panel.Size = New System.Drawing.Size(380, 244)
        Me.dlgMailMerge_Fill_Panel.TabIndex = 0
        '
        'UltraPictureBox1
        '
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraPictureBox1.Appearance = Appearance1
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(15, 6)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(62, 50)
        Me.UltraPictureBox1.TabIndex = 173
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(184, 110)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(22, 14)
        Me.UltraLabel3.TabIndex = 172
        Me.UltraLabel3.Text = "bis:"
        '
        'UltraNumericEditor2
        '
        Me.UltraNumericEditor2.Location = New System.Drawing.Point(212, 106)
        Me.UltraNumericEditor2.Name = "UltraNumericEditor2"
        Me.UltraNumericEditor2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor2.Size = New System.Drawing.Size(100, 21)
        Me.UltraNumericEditor2.TabIndex = 171
        '
        'UltraLabel2
        '
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(78, 86)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(37, 14)
        Me.UltraLabel2.TabIndex = 170
        Me.UltraLabel2.Text = "Briefe:"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(205, 200)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(118, 26)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "Beenden"
        '
        'LabelRowsCount
        '
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.LabelRowsCount.Appearance = Appearance5
        Me.LabelRowsCount.AutoSize = True
        Me.LabelRowsCount.Location = New System.Drawing.Point(78, 142)
        Me.LabelRowsCount.Name = "LabelRowsCount"
        Me.LabelRowsCount.Size = New System.Drawing.Size(77, 14)
        Me.LabelRowsCount.TabIndex = 169
        Me.LabelRowsCount.Text = "von insgesamt"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(81, 200)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(118, 26)
        Me.cmdPrint.TabIndex = 0
        Me.cmdPrint.Text = "Drucken"
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(78, 106)
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(100, 21)
        Me.UltraNumericEditor1.TabIndex = 2
        '
        'UltraLabel27
        '
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance3.FontData.SizeInPoints = 11.0!
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Bottom"
        Me.UltraLabel27.Appearance = Appearance3
        Me.UltraLabel27.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel27.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel27.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Padding = New System.Drawing.Size(15, 5)
        Me.UltraLabel27.Size = New System.Drawing.Size(380, 44)
        Me.UltraLabel27.TabIndex = 166
        Me.UltraLabel27.Text = "Serienbrief drucken:"
        '
        '_dlgMailMerge_UltraFormManager_Dock_Area_Left
        '
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Left.Name = "_dlgMailMerge_UltraFormManager_Dock_Area_Left"
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 244)
        '
        '_dlgMailMerge_UltraFormManager_Dock_Area_Right
        '
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(388, 28)
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Right.Name = "_dlgMailMerge_UltraFormManager_Dock_Area_Right"
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 244)
        '
        '_dlgMailMerge_UltraFormManager_Dock_Area_Top
        '
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Top.Name = "_dlgMailMerge_UltraFormManager_Dock_Area_Top"
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(396, 28)
        '
        '_dlgMailMerge_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 272)
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Bottom.Name = "_dlgMailMerge_UltraFormManager_Dock_Area_Bottom"
        Me._dlgMailMerge_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(396, 8)
        '
        'dlgMailMerge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 280)
        Me.Controls.Add(Me.dlgMailMerge_Fill_Panel)
        Me.Controls.Add(Me._dlgMailMerge_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgMailMerge_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgMailMerge_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgMailMerge_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgMailMerge"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgMailMerge_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgMailMerge_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgMailMerge_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraNumericEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgMailMerge_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgMailMerge_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgMailMerge_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgMailMerge_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgMailMerge_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents cmdPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelRowsCount As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraNumericEditor2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
End Class
