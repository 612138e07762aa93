<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class templateTaskList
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
        Me.UltraGridTasks = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.PanelCommands = New System.Windows.Forms.Panel
        Me.cmdOpen = New Infragistics.Win.Misc.UltraButton
        Me.cmdDelete = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraGridTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCommands.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGridTasks
        '
        Me.UltraGridTasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGridTasks.Location = New System.Drawing.Point(0, 0)
        Me.UltraGridTasks.Name = "UltraGridTasks"
        Me.UltraGridTasks.Size = New System.Drawing.Size(300, 222)
        Me.UltraGridTasks.TabIndex = 0
        Me.UltraGridTasks.Text = "Dokumente"
        '
        'PanelCommands
        '
        Me.PanelCommands.Controls.Add(Me.cmdDelete)
        Me.PanelCommands.Controls.Add(Me.cmdOpen)
        Me.PanelCommands.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelCommands.Location = New System.Drawing.Point(0, 222)
        Me.PanelCommands.Name = "PanelCommands"
        Me.PanelCommands.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelCommands.Size = New System.Drawing.Size(300, 28)
        Me.PanelCommands.TabIndex = 1
        '
        'cmdOpen
        '
        Me.cmdOpen.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdOpen.Location = New System.Drawing.Point(2, 2)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(80, 24)
        Me.cmdOpen.TabIndex = 0
        Me.cmdOpen.Text = "Öffnen"
        '
        'cmdDelete
        '
        Me.cmdDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdDelete.Location = New System.Drawing.Point(82, 2)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(80, 24)
        Me.cmdDelete.TabIndex = 1
        Me.cmdDelete.Text = "Löschen"
        '
        'templateTaskList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraGridTasks)
        Me.Controls.Add(Me.PanelCommands)
        Me.Name = "templateTaskList"
        Me.Size = New System.Drawing.Size(300, 250)
        CType(Me.UltraGridTasks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCommands.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGridTasks As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents PanelCommands As System.Windows.Forms.Panel
    Friend WithEvents cmdOpen As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdDelete As Infragistics.Win.Misc.UltraButton
End Class
