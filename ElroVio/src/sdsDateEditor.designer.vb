<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsDateEditor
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim DropDownEditorButton1 As Infragistics.Win.UltraWinEditors.DropDownEditorButton
        Dim GridBagConstraint1 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        Appearance3 = New Infragistics.Win.Appearance
        Appearance4 = New Infragistics.Win.Appearance
        Dim GridBagConstraint3 As Infragistics.Win.Layout.GridBagConstraint = New Infragistics.Win.Layout.GridBagConstraint
        DropDownEditorButton1 = New Infragistics.Win.UltraWinEditors.DropDownEditorButton
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraGridBagLayoutPanel1 = New Infragistics.Win.Misc.UltraGridBagLayoutPanel
        Me.UltraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.UltraDateTimeEditor1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.UltraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGridBagLayoutPanel1.SuspendLayout()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDateTimeEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraPanel1
        '
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel1.Appearance = Appearance1
        Me.UltraPanel1.AutoSize = True
        Me.UltraPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraGridBagLayoutPanel1)
        Me.UltraPanel1.Location = New System.Drawing.Point(3, 30)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(216, 195)
        Me.UltraPanel1.TabIndex = 12
        Me.UltraPanel1.Visible = False
        '
        'UltraGridBagLayoutPanel1
        '
        Me.UltraGridBagLayoutPanel1.AutoSize = True
        Me.UltraGridBagLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraGridBagLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.UltraGridBagLayoutPanel1.Controls.Add(Me.UltraMonthViewMulti1)
        Me.UltraGridBagLayoutPanel1.Controls.Add(Me.UltraButton1)
        Me.UltraGridBagLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGridBagLayoutPanel1.Name = "UltraGridBagLayoutPanel1"
        Me.UltraGridBagLayoutPanel1.Padding = New System.Windows.Forms.Padding(5, 5, 5, 0)
        Me.UltraGridBagLayoutPanel1.Size = New System.Drawing.Size(210, 189)
        Me.UltraGridBagLayoutPanel1.TabIndex = 11
        '
        'UltraMonthViewMulti1
        '
        Me.UltraMonthViewMulti1.AllowMonthPopup = False
        Appearance2.BackColor = System.Drawing.Color.White
        Me.UltraMonthViewMulti1.Appearance = Appearance2
        Me.UltraMonthViewMulti1.BackColor = System.Drawing.Color.White
        Me.UltraMonthViewMulti1.BorderStyleMonthHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraMonthViewMulti1.CalendarInfo = Me.UltraCalendarInfo1
        Me.UltraMonthViewMulti1.CalendarLook = Me.UltraCalendarLook1
        Me.UltraMonthViewMulti1.DayDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyle.Office2010
        GridBagConstraint1.Fill = Infragistics.Win.Layout.FillType.Both
        GridBagConstraint1.OriginX = 0
        GridBagConstraint1.OriginY = 0
        Me.UltraGridBagLayoutPanel1.SetGridBagConstraint(Me.UltraMonthViewMulti1, GridBagConstraint1)
        Me.UltraMonthViewMulti1.Location = New System.Drawing.Point(5, 5)
        Me.UltraMonthViewMulti1.MinimumDaySize = New System.Drawing.Size(24, 18)
        Me.UltraMonthViewMulti1.MonthHeaderPadding = New System.Drawing.Size(-1, 3)
        Me.UltraMonthViewMulti1.MonthPadding = New System.Drawing.Size(3, 3)
        Me.UltraMonthViewMulti1.Name = "UltraMonthViewMulti1"
        Me.UltraGridBagLayoutPanel1.SetPreferredSize(Me.UltraMonthViewMulti1, New System.Drawing.Size(200, 149))
        Me.UltraMonthViewMulti1.Size = New System.Drawing.Size(197, 149)
        Me.UltraMonthViewMulti1.TabIndex = 10
        Me.UltraMonthViewMulti1.TabStop = False
        Me.UltraMonthViewMulti1.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.UltraMonthViewMulti1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCalendarInfo1
        '
        Me.UltraCalendarInfo1.SelectTypeDay = Infragistics.Win.UltraWinSchedule.SelectType.None
        '
        'UltraCalendarLook1
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.UltraCalendarLook1.ActiveDayAppearance = Appearance3
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraCalendarLook1.MonthHeaderAppearance = Appearance4
        Me.UltraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2007
        '
        'UltraButton1
        '
        Me.UltraButton1.AutoSize = True
        GridBagConstraint3.Fill = Infragistics.Win.Layout.FillType.Vertical
        GridBagConstraint3.Insets.Bottom = 5
        GridBagConstraint3.Insets.Top = 7
        GridBagConstraint3.OriginX = 0
        GridBagConstraint3.OriginY = 1
        Me.UltraGridBagLayoutPanel1.SetGridBagConstraint(Me.UltraButton1, GridBagConstraint3)
        Me.UltraButton1.Location = New System.Drawing.Point(67, 161)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Padding = New System.Drawing.Size(8, 0)
        Me.UltraGridBagLayoutPanel1.SetPreferredSize(Me.UltraButton1, New System.Drawing.Size(75, 23))
        Me.UltraButton1.Size = New System.Drawing.Size(60, 24)
        Me.UltraButton1.TabIndex = 11
        Me.UltraButton1.Text = "Heute"
        '
        'UltraDateTimeEditor1
        '
        Me.UltraDateTimeEditor1.AutoFillDate = Infragistics.Win.UltraWinMaskedEdit.AutoFillDate.None
        DropDownEditorButton1.Control = Me.UltraPanel1
        DropDownEditorButton1.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.None
        Me.UltraDateTimeEditor1.ButtonsRight.Add(DropDownEditorButton1)
        Me.UltraDateTimeEditor1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraDateTimeEditor1.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.UltraDateTimeEditor1.Location = New System.Drawing.Point(0, 0)
        Me.UltraDateTimeEditor1.Name = "UltraDateTimeEditor1"
        Me.UltraDateTimeEditor1.Size = New System.Drawing.Size(251, 21)
        Me.UltraDateTimeEditor1.TabIndex = 9
        '
        'sdsDateEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.UltraPanel1)
        Me.Controls.Add(Me.UltraDateTimeEditor1)
        Me.Name = "sdsDateEditor"
        Me.Size = New System.Drawing.Size(251, 228)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        Me.UltraPanel1.PerformLayout()
        CType(Me.UltraGridBagLayoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGridBagLayoutPanel1.ResumeLayout(False)
        Me.UltraGridBagLayoutPanel1.PerformLayout()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDateTimeEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraDateTimeEditor1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents UltraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents UltraGridBagLayoutPanel1 As Infragistics.Win.Misc.UltraGridBagLayoutPanel
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel

End Class
