<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Descarga
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Descarga))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Lb_bytesIn = New System.Windows.Forms.Label()
        Me.Lb_percentage = New System.Windows.Forms.Label()
        Me.Lb_DescargaMensaje = New System.Windows.Forms.Label()
        Me.Btn_CheckInter = New System.Windows.Forms.Button()
        Me.Lb_EstadoConexion = New System.Windows.Forms.Label()
        Me.Pic_IR = New System.Windows.Forms.PictureBox()
        Me.Pic_ES = New System.Windows.Forms.PictureBox()
        Me.Pic_Ac = New System.Windows.Forms.PictureBox()
        Me.Pic_Li = New System.Windows.Forms.PictureBox()
        Me.Pic_Zip = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Pic_IR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_ES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Ac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Li, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Zip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.Lb_bytesIn)
        Me.GroupBox1.Controls.Add(Me.Lb_percentage)
        Me.GroupBox1.Controls.Add(Me.Lb_DescargaMensaje)
        Me.GroupBox1.Location = New System.Drawing.Point(130, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(482, 96)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(11, 33)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(397, 24)
        Me.ProgressBar1.TabIndex = 10
        '
        'Lb_bytesIn
        '
        Me.Lb_bytesIn.AutoSize = True
        Me.Lb_bytesIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Lb_bytesIn.Location = New System.Drawing.Point(285, 60)
        Me.Lb_bytesIn.Name = "Lb_bytesIn"
        Me.Lb_bytesIn.Size = New System.Drawing.Size(25, 15)
        Me.Lb_bytesIn.TabIndex = 7
        Me.Lb_bytesIn.Text = "0%"
        '
        'Lb_percentage
        '
        Me.Lb_percentage.AutoSize = True
        Me.Lb_percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Lb_percentage.Location = New System.Drawing.Point(414, 39)
        Me.Lb_percentage.Name = "Lb_percentage"
        Me.Lb_percentage.Size = New System.Drawing.Size(29, 15)
        Me.Lb_percentage.TabIndex = 7
        Me.Lb_percentage.Text = "Null"
        '
        'Lb_DescargaMensaje
        '
        Me.Lb_DescargaMensaje.AutoSize = True
        Me.Lb_DescargaMensaje.ForeColor = System.Drawing.Color.DarkGreen
        Me.Lb_DescargaMensaje.Location = New System.Drawing.Point(16, 66)
        Me.Lb_DescargaMensaje.Name = "Lb_DescargaMensaje"
        Me.Lb_DescargaMensaje.Size = New System.Drawing.Size(25, 13)
        Me.Lb_DescargaMensaje.TabIndex = 7
        Me.Lb_DescargaMensaje.Text = "Null"
        '
        'Btn_CheckInter
        '
        Me.Btn_CheckInter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CheckInter.Location = New System.Drawing.Point(475, 5)
        Me.Btn_CheckInter.Name = "Btn_CheckInter"
        Me.Btn_CheckInter.Size = New System.Drawing.Size(132, 33)
        Me.Btn_CheckInter.TabIndex = 34
        Me.Btn_CheckInter.Text = "Verificar conexión"
        Me.Btn_CheckInter.UseVisualStyleBackColor = True
        Me.Btn_CheckInter.Visible = False
        '
        'Lb_EstadoConexion
        '
        Me.Lb_EstadoConexion.AutoSize = True
        Me.Lb_EstadoConexion.BackColor = System.Drawing.Color.LightGray
        Me.Lb_EstadoConexion.ForeColor = System.Drawing.Color.Red
        Me.Lb_EstadoConexion.Location = New System.Drawing.Point(133, 13)
        Me.Lb_EstadoConexion.Name = "Lb_EstadoConexion"
        Me.Lb_EstadoConexion.Size = New System.Drawing.Size(222, 13)
        Me.Lb_EstadoConexion.TabIndex = 33
        Me.Lb_EstadoConexion.Text = "No conectado: No hay conexiones disponible"
        '
        'Pic_IR
        '
        Me.Pic_IR.Image = CType(resources.GetObject("Pic_IR.Image"), System.Drawing.Image)
        Me.Pic_IR.Location = New System.Drawing.Point(120, 144)
        Me.Pic_IR.Name = "Pic_IR"
        Me.Pic_IR.Size = New System.Drawing.Size(102, 107)
        Me.Pic_IR.TabIndex = 36
        Me.Pic_IR.TabStop = False
        Me.Pic_IR.Visible = False
        '
        'Pic_ES
        '
        Me.Pic_ES.Image = CType(resources.GetObject("Pic_ES.Image"), System.Drawing.Image)
        Me.Pic_ES.Location = New System.Drawing.Point(228, 144)
        Me.Pic_ES.Name = "Pic_ES"
        Me.Pic_ES.Size = New System.Drawing.Size(102, 107)
        Me.Pic_ES.TabIndex = 36
        Me.Pic_ES.TabStop = False
        Me.Pic_ES.Visible = False
        '
        'Pic_Ac
        '
        Me.Pic_Ac.Image = CType(resources.GetObject("Pic_Ac.Image"), System.Drawing.Image)
        Me.Pic_Ac.Location = New System.Drawing.Point(12, 144)
        Me.Pic_Ac.Name = "Pic_Ac"
        Me.Pic_Ac.Size = New System.Drawing.Size(102, 107)
        Me.Pic_Ac.TabIndex = 37
        Me.Pic_Ac.TabStop = False
        Me.Pic_Ac.Visible = False
        '
        'Pic_Li
        '
        Me.Pic_Li.Image = CType(resources.GetObject("Pic_Li.Image"), System.Drawing.Image)
        Me.Pic_Li.Location = New System.Drawing.Point(5, 5)
        Me.Pic_Li.Name = "Pic_Li"
        Me.Pic_Li.Size = New System.Drawing.Size(102, 107)
        Me.Pic_Li.TabIndex = 38
        Me.Pic_Li.TabStop = False
        Me.Pic_Li.Visible = False
        '
        'Pic_Zip
        '
        Me.Pic_Zip.Image = CType(resources.GetObject("Pic_Zip.Image"), System.Drawing.Image)
        Me.Pic_Zip.Location = New System.Drawing.Point(446, 144)
        Me.Pic_Zip.Name = "Pic_Zip"
        Me.Pic_Zip.Size = New System.Drawing.Size(102, 107)
        Me.Pic_Zip.TabIndex = 39
        Me.Pic_Zip.TabStop = False
        Me.Pic_Zip.Visible = False
        '
        'Frm_Descarga
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(631, 322)
        Me.Controls.Add(Me.Pic_Zip)
        Me.Controls.Add(Me.Pic_ES)
        Me.Controls.Add(Me.Pic_IR)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Btn_CheckInter)
        Me.Controls.Add(Me.Lb_EstadoConexion)
        Me.Controls.Add(Me.Pic_Ac)
        Me.Controls.Add(Me.Pic_Li)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "Frm_Descarga"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Descarga"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Pic_IR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_ES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Ac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Li, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Zip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Lb_bytesIn As System.Windows.Forms.Label
    Friend WithEvents Lb_percentage As System.Windows.Forms.Label
    Friend WithEvents Lb_DescargaMensaje As System.Windows.Forms.Label
    Friend WithEvents Btn_CheckInter As System.Windows.Forms.Button
    Friend WithEvents Lb_EstadoConexion As System.Windows.Forms.Label
    Friend WithEvents Pic_IR As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_ES As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Ac As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Li As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Zip As System.Windows.Forms.PictureBox
End Class
