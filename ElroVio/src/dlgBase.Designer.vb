<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgBase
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
        Me.components = New System.ComponentModel.Container
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.SdsDateFormatPicker1 = New ElroVio.sdsDateFormatPicker
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.SdsProxyPhones1 = New ElroVio.sdsProxyPhones
        Me.dlgBase_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._dlgBase_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgBase_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgBase_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.dlgBase_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.SdsDateFormatPicker1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(314, 229)
        '
        'SdsDateFormatPicker1
        '
        Me.SdsDateFormatPicker1.BackColor = System.Drawing.Color.Transparent
        Me.SdsDateFormatPicker1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SdsDateFormatPicker1.Location = New System.Drawing.Point(0, 0)
        Me.SdsDateFormatPicker1.Name = "SdsDateFormatPicker1"
        Me.SdsDateFormatPicker1.Padding = New System.Windows.Forms.Padding(8)
        Me.SdsDateFormatPicker1.Size = New System.Drawing.Size(314, 229)
        Me.SdsDateFormatPicker1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.SdsProxyPhones1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(314, 229)
        '
        'SdsProxyPhones1
        '
        Me.SdsProxyPhones1.BackColor = System.Drawing.Color.Transparent
        Me.SdsProxyPhones1.DesignIndex = 0
        Me.SdsProxyPhones1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SdsProxyPhones1.Location = New System.Drawing.Point(0, 0)
        Me.SdsProxyPhones1.Name = "SdsProxyPhones1"
        Me.SdsProxyPhones1.Size = New System.Drawing.Size(314, 229)
        Me.SdsProxyPhones1.TabIndex = 0
        '
        'dlgBase_Fill_Panel
        '
        Me.dlgBase_Fill_Panel.BackColor = System.Drawing.Color.Transparent
        Me.dlgBase_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.dlgBase_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgBase_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgBase_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgBase_Fill_Panel.Name = "dlgBase_Fill_Panel"
        Me.dlgBase_Fill_Panel.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.dlgBase_Fill_Panel.Size = New System.Drawing.Size(314, 234)
        Me.dlgBase_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 5)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(314, 229)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl1.TabIndex = 1
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "tab1"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(314, 229)
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.WindowsXP
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgBase_UltraFormManager_Dock_Area_Left
        '
        Me._dlgBase_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgBase_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgBase_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgBase_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgBase_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgBase_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgBase_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgBase_UltraFormManager_Dock_Area_Left.Name = "_dlgBase_UltraFormManager_Dock_Area_Left"
        Me._dlgBase_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 234)
        '
        '_dlgBase_UltraFormManager_Dock_Area_Right
        '
        Me._dlgBase_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgBase_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgBase_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgBase_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgBase_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgBase_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgBase_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(322, 28)
        Me._dlgBase_UltraFormManager_Dock_Area_Right.Name = "_dlgBase_UltraFormManager_Dock_Area_Right"
        Me._dlgBase_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 234)
        '
        '_dlgBase_UltraFormManager_Dock_Area_Top
        '
        Me._dlgBase_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgBase_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgBase_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgBase_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgBase_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgBase_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgBase_UltraFormManager_Dock_Area_Top.Name = "_dlgBase_UltraFormManager_Dock_Area_Top"
        Me._dlgBase_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(330, 28)
        '
        '_dlgBase_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 262)
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.Name = "_dlgBase_UltraFormManager_Dock_Area_Bottom"
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(330, 8)
        '
        'dlgBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 270)
        Me.Controls.Add(Me.dlgBase_Fill_Panel)
        Me.Controls.Add(Me._dlgBase_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgBase_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgBase_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgBase_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgBase"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.dlgBase_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dlgBase_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents SdsDateFormatPicker1 As ElroVio.sdsDateFormatPicker
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents SdsProxyPhones1 As ElroVio.sdsProxyPhones
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _dlgBase_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgBase_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgBase_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgBase_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
End Class
