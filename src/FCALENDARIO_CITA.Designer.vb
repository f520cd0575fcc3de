<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCALENDARIO_CITA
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBFechaIniciale = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBFechaFinale = New System.Windows.Forms.TextBox()
        Me.BLleanarDGV = New System.Windows.Forms.Button()
        Me.DGVActivo = New System.Windows.Forms.DataGridView()
        Me.DGVNoActivo = New System.Windows.Forms.DataGridView()
        Me.LBOtorgada = New System.Windows.Forms.ListBox()
        Me.LBNoOtorgada = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BMostrarCITACEX = New System.Windows.Forms.Button()
        Me.BAgregar = New System.Windows.Forms.Button()
        CType(Me.DGVActivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVNoActivo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fecha iniciale"
        '
        'TBFechaIniciale
        '
        Me.TBFechaIniciale.Location = New System.Drawing.Point(111, 28)
        Me.TBFechaIniciale.Name = "TBFechaIniciale"
        Me.TBFechaIniciale.Size = New System.Drawing.Size(90, 20)
        Me.TBFechaIniciale.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(229, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Fercha finale"
        '
        'TBFechaFinale
        '
        Me.TBFechaFinale.Location = New System.Drawing.Point(299, 27)
        Me.TBFechaFinale.Name = "TBFechaFinale"
        Me.TBFechaFinale.Size = New System.Drawing.Size(90, 20)
        Me.TBFechaFinale.TabIndex = 1
        '
        'BLleanarDGV
        '
        Me.BLleanarDGV.DialogResult = System.Windows.Forms.DialogResult.No
        Me.BLleanarDGV.Location = New System.Drawing.Point(454, 29)
        Me.BLleanarDGV.Name = "BLleanarDGV"
        Me.BLleanarDGV.Size = New System.Drawing.Size(75, 46)
        Me.BLleanarDGV.TabIndex = 2
        Me.BLleanarDGV.Text = "Lleanar DGVs"
        Me.BLleanarDGV.UseVisualStyleBackColor = True
        '
        'DGVActivo
        '
        Me.DGVActivo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVActivo.Location = New System.Drawing.Point(30, 87)
        Me.DGVActivo.Name = "DGVActivo"
        Me.DGVActivo.Size = New System.Drawing.Size(149, 150)
        Me.DGVActivo.TabIndex = 3
        '
        'DGVNoActivo
        '
        Me.DGVNoActivo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVNoActivo.Location = New System.Drawing.Point(251, 87)
        Me.DGVNoActivo.Name = "DGVNoActivo"
        Me.DGVNoActivo.Size = New System.Drawing.Size(149, 150)
        Me.DGVNoActivo.TabIndex = 3
        '
        'LBOtorgada
        '
        Me.LBOtorgada.FormattingEnabled = True
        Me.LBOtorgada.Location = New System.Drawing.Point(30, 261)
        Me.LBOtorgada.Name = "LBOtorgada"
        Me.LBOtorgada.Size = New System.Drawing.Size(149, 121)
        Me.LBOtorgada.TabIndex = 4
        '
        'LBNoOtorgada
        '
        Me.LBNoOtorgada.FormattingEnabled = True
        Me.LBNoOtorgada.Location = New System.Drawing.Point(251, 261)
        Me.LBNoOtorgada.Name = "LBNoOtorgada"
        Me.LBNoOtorgada.Size = New System.Drawing.Size(149, 121)
        Me.LBNoOtorgada.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Fechas otorgadas"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(248, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Fechas no otorgadas"
        '
        'BMostrarCITACEX
        '
        Me.BMostrarCITACEX.Location = New System.Drawing.Point(422, 90)
        Me.BMostrarCITACEX.Name = "BMostrarCITACEX"
        Me.BMostrarCITACEX.Size = New System.Drawing.Size(106, 43)
        Me.BMostrarCITACEX.TabIndex = 5
        Me.BMostrarCITACEX.Text = "Mostrar CITACEX"
        Me.BMostrarCITACEX.UseVisualStyleBackColor = True
        '
        'BAgregar
        '
        Me.BAgregar.Location = New System.Drawing.Point(426, 198)
        Me.BAgregar.Name = "BAgregar"
        Me.BAgregar.Size = New System.Drawing.Size(102, 39)
        Me.BAgregar.TabIndex = 6
        Me.BAgregar.Text = "Agregar en no otorgadas"
        Me.BAgregar.UseVisualStyleBackColor = True
        '
        'FCALENDARIO_CITA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 416)
        Me.Controls.Add(Me.BAgregar)
        Me.Controls.Add(Me.BMostrarCITACEX)
        Me.Controls.Add(Me.LBNoOtorgada)
        Me.Controls.Add(Me.LBOtorgada)
        Me.Controls.Add(Me.DGVNoActivo)
        Me.Controls.Add(Me.DGVActivo)
        Me.Controls.Add(Me.BLleanarDGV)
        Me.Controls.Add(Me.TBFechaFinale)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TBFechaIniciale)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FCALENDARIO_CITA"
        Me.Text = "FCALENDARIO_CITA"
        CType(Me.DGVActivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVNoActivo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBFechaIniciale As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBFechaFinale As System.Windows.Forms.TextBox
    Friend WithEvents BLleanarDGV As System.Windows.Forms.Button
    Friend WithEvents DGVActivo As System.Windows.Forms.DataGridView
    Friend WithEvents DGVNoActivo As System.Windows.Forms.DataGridView
    Friend WithEvents LBOtorgada As System.Windows.Forms.ListBox
    Friend WithEvents LBNoOtorgada As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BMostrarCITACEX As System.Windows.Forms.Button
    Friend WithEvents BAgregar As System.Windows.Forms.Button
End Class
