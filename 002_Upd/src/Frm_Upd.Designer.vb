<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Upd
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Upd))
        Me.Lb_Mensajes = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Gpo_Actualiza = New System.Windows.Forms.GroupBox()
        Me.Btn_Cancelar = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Lb_bytesIn = New System.Windows.Forms.Label()
        Me.Lb_percentage = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpo_Actualiza.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lb_Mensajes
        '
        Me.Lb_Mensajes.AutoSize = True
        Me.Lb_Mensajes.ForeColor = System.Drawing.Color.Green
        Me.Lb_Mensajes.Location = New System.Drawing.Point(150, 20)
        Me.Lb_Mensajes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_Mensajes.Name = "Lb_Mensajes"
        Me.Lb_Mensajes.Size = New System.Drawing.Size(607, 16)
        Me.Lb_Mensajes.TabIndex = 0
        Me.Lb_Mensajes.Text = "El archivo E_x64.exe no se puede descarga desde Internet, verique su conexión y vu" &
    "elva a intentarlo."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Entrenador_128_upd
        Me.PictureBox1.Location = New System.Drawing.Point(21, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(122, 132)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Gpo_Actualiza
        '
        Me.Gpo_Actualiza.Controls.Add(Me.Lb_percentage)
        Me.Gpo_Actualiza.Controls.Add(Me.Lb_bytesIn)
        Me.Gpo_Actualiza.Controls.Add(Me.ProgressBar1)
        Me.Gpo_Actualiza.Location = New System.Drawing.Point(153, 52)
        Me.Gpo_Actualiza.Name = "Gpo_Actualiza"
        Me.Gpo_Actualiza.Size = New System.Drawing.Size(604, 65)
        Me.Gpo_Actualiza.TabIndex = 2
        Me.Gpo_Actualiza.TabStop = False
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Location = New System.Drawing.Point(668, 129)
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Cancelar.TabIndex = 3
        Me.Btn_Cancelar.Text = "&Cancelar"
        Me.Btn_Cancelar.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 21)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(517, 10)
        Me.ProgressBar1.TabIndex = 0
        '
        'Lb_bytesIn
        '
        Me.Lb_bytesIn.AutoSize = True
        Me.Lb_bytesIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_bytesIn.Location = New System.Drawing.Point(235, 43)
        Me.Lb_bytesIn.Name = "Lb_bytesIn"
        Me.Lb_bytesIn.Size = New System.Drawing.Size(32, 15)
        Me.Lb_bytesIn.TabIndex = 1
        Me.Lb_bytesIn.Text = "0mb"
        '
        'Lb_percentage
        '
        Me.Lb_percentage.AutoSize = True
        Me.Lb_percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_percentage.Location = New System.Drawing.Point(529, 18)
        Me.Lb_percentage.Name = "Lb_percentage"
        Me.Lb_percentage.Size = New System.Drawing.Size(25, 15)
        Me.Lb_percentage.TabIndex = 2
        Me.Lb_percentage.Text = "0%"
        '
        'Frm_Upd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 175)
        Me.Controls.Add(Me.Btn_Cancelar)
        Me.Controls.Add(Me.Gpo_Actualiza)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Lb_Mensajes)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Frm_Upd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Actualizador"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpo_Actualiza.ResumeLayout(False)
        Me.Gpo_Actualiza.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lb_Mensajes As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Gpo_Actualiza As System.Windows.Forms.GroupBox
    Friend WithEvents Lb_percentage As System.Windows.Forms.Label
    Friend WithEvents Lb_bytesIn As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.Button
End Class
