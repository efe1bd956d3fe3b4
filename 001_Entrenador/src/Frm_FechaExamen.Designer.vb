<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_FechaExamen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FechaExamen))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.DTp_FechaExamen = New System.Windows.Forms.DateTimePicker()
        Me.Chk_CuentaRegresiva = New System.Windows.Forms.CheckBox()
        Me.Lb_FaltaPaExamen = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Lbl_estado = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(2, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(88, 94)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'DTp_FechaExamen
        '
        Me.DTp_FechaExamen.CustomFormat = ""
        Me.DTp_FechaExamen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTp_FechaExamen.Location = New System.Drawing.Point(114, 42)
        Me.DTp_FechaExamen.Name = "DTp_FechaExamen"
        Me.DTp_FechaExamen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DTp_FechaExamen.Size = New System.Drawing.Size(295, 24)
        Me.DTp_FechaExamen.TabIndex = 7
        Me.DTp_FechaExamen.Value = New Date(2023, 9, 12, 0, 0, 0, 0)
        '
        'Chk_CuentaRegresiva
        '
        Me.Chk_CuentaRegresiva.AutoSize = True
        Me.Chk_CuentaRegresiva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_CuentaRegresiva.Location = New System.Drawing.Point(113, 116)
        Me.Chk_CuentaRegresiva.Name = "Chk_CuentaRegresiva"
        Me.Chk_CuentaRegresiva.Size = New System.Drawing.Size(15, 14)
        Me.Chk_CuentaRegresiva.TabIndex = 1
        Me.Chk_CuentaRegresiva.UseVisualStyleBackColor = True
        '
        'Lb_FaltaPaExamen
        '
        Me.Lb_FaltaPaExamen.AutoSize = True
        Me.Lb_FaltaPaExamen.BackColor = System.Drawing.Color.Transparent
        Me.Lb_FaltaPaExamen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_FaltaPaExamen.Location = New System.Drawing.Point(111, 23)
        Me.Lb_FaltaPaExamen.Name = "Lb_FaltaPaExamen"
        Me.Lb_FaltaPaExamen.Size = New System.Drawing.Size(131, 16)
        Me.Lb_FaltaPaExamen.TabIndex = 29
        Me.Lb_FaltaPaExamen.Text = "Fecha del examen:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(134, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(262, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Mostrar cronometro de cuenta regresiva"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 101)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(88, 94)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Lbl_estado
        '
        Me.Lbl_estado.AutoSize = True
        Me.Lbl_estado.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_estado.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_estado.Location = New System.Drawing.Point(200, 134)
        Me.Lbl_estado.Name = "Lbl_estado"
        Me.Lbl_estado.Size = New System.Drawing.Size(57, 16)
        Me.Lbl_estado.TabIndex = 30
        Me.Lbl_estado.Text = "Desactivado"
        '
        'Frm_FechaExamen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(422, 203)
        Me.Controls.Add(Me.Lbl_estado)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lb_FaltaPaExamen)
        Me.Controls.Add(Me.Chk_CuentaRegresiva)
        Me.Controls.Add(Me.DTp_FechaExamen)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_FechaExamen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fecha del Examen"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents DTp_FechaExamen As DateTimePicker
    Friend WithEvents Chk_CuentaRegresiva As CheckBox
    Friend WithEvents Lb_FaltaPaExamen As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Lbl_estado As Label
End Class
