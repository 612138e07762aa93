<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class templateMailAddress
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGridRowEditTemplate1 = New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate()
        Me.cmdSaveRecepient = New Infragistics.Win.Misc.UltraButton()
        Me.txRecepientEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cmdCancelRecepient = New Infragistics.Win.Misc.UltraButton()
        CType(Me.UltraGridRowEditTemplate1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGridRowEditTemplate1.SuspendLayout()
        CType(Me.txRecepientEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGridRowEditTemplate1
        '
        Appearance1.BackColor = System.Drawing.Color.Gainsboro
        Me.UltraGridRowEditTemplate1.Appearance = Appearance1
        Me.UltraGridRowEditTemplate1.AutoScroll = True
        Me.UltraGridRowEditTemplate1.BackColor = System.Drawing.Color.Gainsboro
        Me.UltraGridRowEditTemplate1.Controls.Add(Me.cmdCancelRecepient)
        Me.UltraGridRowEditTemplate1.Controls.Add(Me.cmdSaveRecepient)
        Me.UltraGridRowEditTemplate1.Controls.Add(Me.txRecepientEdit)
        Me.UltraGridRowEditTemplate1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGridRowEditTemplate1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGridRowEditTemplate1.Name = "UltraGridRowEditTemplate1"
        Me.UltraGridRowEditTemplate1.Padding = New System.Windows.Forms.Padding(6)
        Me.UltraGridRowEditTemplate1.Size = New System.Drawing.Size(330, 52)
        Me.UltraGridRowEditTemplate1.TabIndex = 2
        Me.UltraGridRowEditTemplate1.UseAppStyling = False
        Me.UltraGridRowEditTemplate1.Visible = False
        '
        'cmdSaveRecepient
        '
        Me.cmdSaveRecepient.Location = New System.Drawing.Point(269, 28)
        Me.cmdSaveRecepient.Name = "cmdSaveRecepient"
        Me.cmdSaveRecepient.Size = New System.Drawing.Size(55, 21)
        Me.cmdSaveRecepient.TabIndex = 2
        Me.cmdSaveRecepient.Text = "OK"
        '
        'txRecepientEdit
        '
        Me.txRecepientEdit.Dock = System.Windows.Forms.DockStyle.Top
        Me.txRecepientEdit.Location = New System.Drawing.Point(6, 6)
        Me.txRecepientEdit.Name = "txRecepientEdit"
        Me.txRecepientEdit.Size = New System.Drawing.Size(318, 21)
        Me.txRecepientEdit.TabIndex = 1
        '
        'cmdCancelRecepient
        '
        Me.cmdCancelRecepient.Location = New System.Drawing.Point(189, 28)
        Me.cmdCancelRecepient.Name = "cmdCancelRecepient"
        Me.cmdCancelRecepient.Size = New System.Drawing.Size(74, 21)
        Me.cmdCancelRecepient.TabIndex = 3
        Me.cmdCancelRecepient.Text = "Abbrechen"
        '
        'templateMailAddress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.UltraGridRowEditTemplate1)
        Me.Name = "templateMailAddress"
        Me.Size = New System.Drawing.Size(330, 52)
        CType(Me.UltraGridRowEditTemplate1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGridRowEditTemplate1.ResumeLayout(False)
        Me.UltraGridRowEditTemplate1.PerformLayout()
        CType(Me.txRecepientEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGridRowEditTemplate1 As Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate
    Friend WithEvents cmdSaveRecepient As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txRecepientEdit As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdCancelRecepient As Infragistics.Win.Misc.UltraButton

End Class
