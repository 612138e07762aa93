Imports SDSLC

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgHelpSmall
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgHelpSmall))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgHelpSmall_Fill_Panel = New System.Windows.Forms.Panel
        Me.SdsHelpContainer1 = New sdsHelpContainer
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgHelpSmall_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Appearance1.TextHAlignAsString = "Center"
        Me.UltraFormManager1.FormStyleSettings.CaptionAreaAppearance = Appearance1
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgHelpSmall_Fill_Panel
        '
        Me.dlgHelpSmall_Fill_Panel.Controls.Add(Me.SdsHelpContainer1)
        Me.dlgHelpSmall_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgHelpSmall_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgHelpSmall_Fill_Panel.Location = New System.Drawing.Point(8, 29)
        Me.dlgHelpSmall_Fill_Panel.Name = "dlgHelpSmall_Fill_Panel"
        Me.dlgHelpSmall_Fill_Panel.Size = New System.Drawing.Size(484, 363)
        Me.dlgHelpSmall_Fill_Panel.TabIndex = 0
        '
        'SdsHelpContainer1
        '
        Me.SdsHelpContainer1.BackColor = System.Drawing.Color.White
        Me.SdsHelpContainer1.cmdBarHeight = 32
        Me.SdsHelpContainer1.cmdBarVisible = True
        Me.SdsHelpContainer1.cmdCloseCaption = "Schliessen"
        Me.SdsHelpContainer1.cmdExitVisible = False
        Me.SdsHelpContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SdsHelpContainer1.HelpImagePaddingTop = New System.Drawing.Size(12, 12)
        Me.SdsHelpContainer1.HelpImageStyle = 1
        Me.SdsHelpContainer1.HelpImageWidth = 65
        Me.SdsHelpContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SdsHelpContainer1.Name = "SdsHelpContainer1"
        Me.SdsHelpContainer1.NavigatorStyle = 6
        Me.SdsHelpContainer1.rightIndent = 12
        Me.SdsHelpContainer1.Size = New System.Drawing.Size(484, 363)
        Me.SdsHelpContainer1.TabIndex = 0
        Me.SdsHelpContainer1.TransparencyVal = 0
        '
        '_dlgHelpSmall_UltraFormManager_Dock_Area_Left
        '
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 29)
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Left.Name = "_dlgHelpSmall_UltraFormManager_Dock_Area_Left"
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 363)
        '
        '_dlgHelpSmall_UltraFormManager_Dock_Area_Right
        '
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(492, 29)
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Right.Name = "_dlgHelpSmall_UltraFormManager_Dock_Area_Right"
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 363)
        '
        '_dlgHelpSmall_UltraFormManager_Dock_Area_Top
        '
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Top.Name = "_dlgHelpSmall_UltraFormManager_Dock_Area_Top"
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(500, 29)
        '
        '_dlgHelpSmall_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 392)
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Bottom.Name = "_dlgHelpSmall_UltraFormManager_Dock_Area_Bottom"
        Me._dlgHelpSmall_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(500, 8)
        '
        'dlgHelpSmall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 400)
        Me.Controls.Add(Me.dlgHelpSmall_Fill_Panel)
        Me.Controls.Add(Me._dlgHelpSmall_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgHelpSmall_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgHelpSmall_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgHelpSmall_UltraFormManager_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgHelpSmall"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hilfe und Informationen"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgHelpSmall_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgHelpSmall_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _dlgHelpSmall_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgHelpSmall_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgHelpSmall_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgHelpSmall_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents SdsHelpContainer1 As sdsHelpContainer
End Class
