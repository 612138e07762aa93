<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgKontaktStatus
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgKontaktStatus_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.UltraCombo1 = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.SdsButtonBarBottom1 = New ElroVio.sdsButtonBarBottom
        Me.kStatusIMG = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.LabelAdress = New Infragistics.Win.Misc.UltraLabel
        Me.LabelName = New Infragistics.Win.Misc.UltraLabel
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgKontaktStatus_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgKontaktStatus_Fill_Panel.SuspendLayout()
        CType(Me.UltraCombo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.Style = CType(8, Infragistics.Win.UltraWinForm.UltraFormStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgKontaktStatus_Fill_Panel
        '
        '
        'dlgKontaktStatus_Fill_Panel.ClientArea
        '
        Me.dlgKontaktStatus_Fill_Panel.ClientArea.Controls.Add(Me.UltraCombo1)
        Me.dlgKontaktStatus_Fill_Panel.ClientArea.Controls.Add(Me.SdsButtonBarBottom1)
        Me.dlgKontaktStatus_Fill_Panel.ClientArea.Controls.Add(Me.kStatusIMG)
        Me.dlgKontaktStatus_Fill_Panel.ClientArea.Controls.Add(Me.LabelAdress)
        Me.dlgKontaktStatus_Fill_Panel.ClientArea.Controls.Add(Me.LabelName)
        Me.dlgKontaktStatus_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgKontaktStatus_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgKontaktStatus_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgKontaktStatus_Fill_Panel.Name = "dlgKontaktStatus_Fill_Panel"
        Me.dlgKontaktStatus_Fill_Panel.Size = New System.Drawing.Size(428, 272)
        Me.dlgKontaktStatus_Fill_Panel.TabIndex = 0
        '
        'UltraCombo1
        '
        Me.UltraCombo1.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraCombo1.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.DiagonalResize
        Me.UltraCombo1.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.UltraCombo1.Location = New System.Drawing.Point(79, 165)
        Me.UltraCombo1.Name = "UltraCombo1"
        Me.UltraCombo1.NullText = "- Standard -"
        Me.UltraCombo1.Size = New System.Drawing.Size(297, 22)
        Me.UltraCombo1.TabIndex = 0
        '
        'SdsButtonBarBottom1
        '
        Me.SdsButtonBarBottom1.BackColor = System.Drawing.Color.Transparent
        Me.SdsButtonBarBottom1.ButtonPadding = New System.Windows.Forms.Padding(0, 7, 5, 5)
        Me.SdsButtonBarBottom1.cmdCancelCaption = "Abbrechen"
        Me.SdsButtonBarBottom1.cmdCancelWidth = 76
        Me.SdsButtonBarBottom1.cmdNextCaption = "Nächster"
        Me.SdsButtonBarBottom1.cmdNextTip = "Speichern und nächsten Datensatz erfassen."
        Me.SdsButtonBarBottom1.cmdNextVisible = False
        Me.SdsButtonBarBottom1.cmdNextWidth = 76
        Me.SdsButtonBarBottom1.cmdOKCaption = "OK"
        Me.SdsButtonBarBottom1.cmdOkTip = "Speichern und schliessen."
        Me.SdsButtonBarBottom1.cmdOKWidth = 76
        Me.SdsButtonBarBottom1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdsButtonBarBottom1.Location = New System.Drawing.Point(0, 231)
        Me.SdsButtonBarBottom1.Name = "SdsButtonBarBottom1"
        Me.SdsButtonBarBottom1.Size = New System.Drawing.Size(428, 41)
        Me.SdsButtonBarBottom1.TabIndex = 1
        '
        'kStatusIMG
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.kStatusIMG.Appearance = Appearance1
        Me.kStatusIMG.BorderShadowColor = System.Drawing.Color.Empty
        Me.kStatusIMG.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.kStatusIMG.Location = New System.Drawing.Point(42, 162)
        Me.kStatusIMG.Name = "kStatusIMG"
        Me.kStatusIMG.Size = New System.Drawing.Size(27, 27)
        Me.kStatusIMG.TabIndex = 76
        Me.kStatusIMG.UseAppStyling = False
        Me.kStatusIMG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelAdress
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Me.LabelAdress.Appearance = Appearance2
        Me.LabelAdress.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LabelAdress.Location = New System.Drawing.Point(42, 64)
        Me.LabelAdress.Name = "LabelAdress"
        Me.LabelAdress.Size = New System.Drawing.Size(334, 77)
        Me.LabelAdress.TabIndex = 1
        Me.LabelAdress.Text = "Name"
        '
        'LabelName
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Me.LabelName.Appearance = Appearance3
        Me.LabelName.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LabelName.Location = New System.Drawing.Point(42, 35)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(334, 23)
        Me.LabelName.TabIndex = 0
        Me.LabelName.Text = "Name"
        Me.LabelName.WrapText = False
        '
        '_dlgKontaktStatus_UltraFormManager_Dock_Area_Left
        '
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Left.Name = "_dlgKontaktStatus_UltraFormManager_Dock_Area_Left"
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 272)
        '
        '_dlgKontaktStatus_UltraFormManager_Dock_Area_Right
        '
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(436, 28)
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Right.Name = "_dlgKontaktStatus_UltraFormManager_Dock_Area_Right"
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 272)
        '
        '_dlgKontaktStatus_UltraFormManager_Dock_Area_Top
        '
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Top.Name = "_dlgKontaktStatus_UltraFormManager_Dock_Area_Top"
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(444, 28)
        '
        '_dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 300)
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom.Name = "_dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom"
        Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(444, 8)
        '
        'dlgKontaktStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 308)
        Me.Controls.Add(Me.dlgKontaktStatus_Fill_Panel)
        Me.Controls.Add(Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgKontaktStatus"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Status"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgKontaktStatus_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgKontaktStatus_Fill_Panel.ClientArea.PerformLayout()
        Me.dlgKontaktStatus_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraCombo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents dlgKontaktStatus_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgKontaktStatus_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgKontaktStatus_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgKontaktStatus_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgKontaktStatus_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents LabelAdress As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SdsButtonBarBottom1 As ElroVio.sdsButtonBarBottom
    Friend WithEvents kStatusIMG As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraCombo1 As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
