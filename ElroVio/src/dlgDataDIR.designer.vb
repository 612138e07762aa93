<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDataDIR
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDataDIR))
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgDataDIR_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdDIR = New Infragistics.Win.Misc.UltraButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SDSDataPath = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton()
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgDataDIR_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgDataDIR_Fill_Panel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SDSDataPath, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraFormManager1.FormStyleSettings.Style = CType(8, Infragistics.Win.UltraWinForm.UltraFormStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgDataDIR_Fill_Panel
        '
        Me.dlgDataDIR_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.dlgDataDIR_Fill_Panel.ClientArea.Controls.Add(Me.cmdDIR)
        Me.dlgDataDIR_Fill_Panel.ClientArea.Controls.Add(Me.PictureBox1)
        Me.dlgDataDIR_Fill_Panel.ClientArea.Controls.Add(Me.SDSDataPath)
        Me.dlgDataDIR_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.dlgDataDIR_Fill_Panel.ClientArea.Controls.Add(Me.cmdOK)
        Me.dlgDataDIR_Fill_Panel.ClientArea.Controls.Add(Me.cmdClose)
        Me.dlgDataDIR_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgDataDIR_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgDataDIR_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgDataDIR_Fill_Panel.Name = "dlgDataDIR_Fill_Panel"
        Me.dlgDataDIR_Fill_Panel.Size = New System.Drawing.Size(566, 373)
        Me.dlgDataDIR_Fill_Panel.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance12.FontData.SizeInPoints = 12.0!
        Me.UltraLabel2.Appearance = Appearance12
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(86, 45)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(298, 21)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.Text = "Verzeichnis für Programmeinstellungen:"
        '
        'cmdDIR
        '
        Me.cmdDIR.AutoSize = True
        Me.cmdDIR.Location = New System.Drawing.Point(474, 260)
        Me.cmdDIR.Name = "cmdDIR"
        Me.cmdDIR.Padding = New System.Drawing.Size(5, 0)
        Me.cmdDIR.Size = New System.Drawing.Size(34, 24)
        Me.cmdDIR.TabIndex = 7
        Me.cmdDIR.TabStop = False
        Me.cmdDIR.Text = "..."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(15, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(61, 47)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'SDSDataPath
        '
        Me.SDSDataPath.Location = New System.Drawing.Point(86, 263)
        Me.SDSDataPath.Name = "SDSDataPath"
        Me.SDSDataPath.Nullable = False
        Me.SDSDataPath.Size = New System.Drawing.Size(382, 21)
        Me.SDSDataPath.TabIndex = 5
        Me.SDSDataPath.TabStop = False
        '
        'UltraLabel1
        '
        Appearance13.FontData.SizeInPoints = 10.0!
        Me.UltraLabel1.Appearance = Appearance13
        Me.UltraLabel1.Location = New System.Drawing.Point(88, 86)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(420, 156)
        Me.UltraLabel1.TabIndex = 4
        Me.UltraLabel1.Text = "Datenverzeichnis"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(444, 316)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(89, 25)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(349, 316)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(89, 25)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.TabStop = False
        Me.cmdClose.Text = "Abbrechen"
        '
        '_dlgDataDIR_UltraFormManager_Dock_Area_Left
        '
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Left.Name = "_dlgDataDIR_UltraFormManager_Dock_Area_Left"
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 373)
        '
        '_dlgDataDIR_UltraFormManager_Dock_Area_Right
        '
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(574, 28)
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Right.Name = "_dlgDataDIR_UltraFormManager_Dock_Area_Right"
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 373)
        '
        '_dlgDataDIR_UltraFormManager_Dock_Area_Top
        '
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Top.Name = "_dlgDataDIR_UltraFormManager_Dock_Area_Top"
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(582, 28)
        '
        '_dlgDataDIR_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 401)
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Bottom.Name = "_dlgDataDIR_UltraFormManager_Dock_Area_Bottom"
        Me._dlgDataDIR_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(582, 8)
        '
        'dlgDataDIR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(582, 409)
        Me.ControlBox = False
        Me.Controls.Add(Me.dlgDataDIR_Fill_Panel)
        Me.Controls.Add(Me._dlgDataDIR_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgDataDIR_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgDataDIR_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgDataDIR_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "dlgDataDIR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SDS Faktura"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgDataDIR_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgDataDIR_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgDataDIR_Fill_Panel.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SDSDataPath, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgDataDIR_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgDataDIR_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgDataDIR_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgDataDIR_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgDataDIR_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SDSDataPath As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDIR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
End Class
