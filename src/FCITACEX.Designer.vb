<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCITACEX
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
        Me.FECHA_CITADO = New System.Windows.Forms.DateTimePicker()
        Me.BBuscarFecha = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'FECHA_CITADO
        '
        Me.FECHA_CITADO.Location = New System.Drawing.Point(45, 77)
        Me.FECHA_CITADO.Name = "FECHA_CITADO"
        Me.FECHA_CITADO.Size = New System.Drawing.Size(200, 20)
        Me.FECHA_CITADO.TabIndex = 0
        '
        'BBuscarFecha
        '
        Me.BBuscarFecha.Location = New System.Drawing.Point(62, 168)
        Me.BBuscarFecha.Name = "BBuscarFecha"
        Me.BBuscarFecha.Size = New System.Drawing.Size(167, 42)
        Me.BBuscarFecha.TabIndex = 1
        Me.BBuscarFecha.Text = "Buscar fecha en FCalendario_Cita"
        Me.BBuscarFecha.UseVisualStyleBackColor = True
        '
        'FCITACEX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 261)
        Me.Controls.Add(Me.BBuscarFecha)
        Me.Controls.Add(Me.FECHA_CITADO)
        Me.Name = "FCITACEX"
        Me.Text = "FCITACEX"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FECHA_CITADO As System.Windows.Forms.DateTimePicker
    Friend WithEvents BBuscarFecha As System.Windows.Forms.Button
End Class
