<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMDI
    Inherits System.Windows.Forms.Form

    'Form重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ShowCALENDARIOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowCITACEXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowCALENDARIOToolStripMenuItem, Me.ShowCITACEXToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(600, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'ShowCALENDARIOToolStripMenuItem
        '
        Me.ShowCALENDARIOToolStripMenuItem.Name = "ShowCALENDARIOToolStripMenuItem"
        Me.ShowCALENDARIOToolStripMenuItem.Size = New System.Drawing.Size(114, 20)
        Me.ShowCALENDARIOToolStripMenuItem.Text = "Show CALENDARIO"
        '
        'ShowCITACEXToolStripMenuItem
        '
        Me.ShowCITACEXToolStripMenuItem.Name = "ShowCITACEXToolStripMenuItem"
        Me.ShowCITACEXToolStripMenuItem.Size = New System.Drawing.Size(92, 20)
        Me.ShowCITACEXToolStripMenuItem.Text = "Show CITACEX"
        '
        'FormMDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 500)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormMDI"
        Me.Text = "FormMDI"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ShowCALENDARIOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowCITACEXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
