<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Msj_Correcto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Msj_Correcto))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Lbl_Correcta = New System.Windows.Forms.Label()
        Me.Btn_RC_Cerrar = New System.Windows.Forms.Button()
        Me.Lb_RespondidaEN = New System.Windows.Forms.Label()
        Me.Lbl_Cant_Intentos = New System.Windows.Forms.Label()
        Me.WB__Ref_Tradu = New System.Windows.Forms.WebBrowser()
        Me.Lb_Msj_Slidebutton = New System.Windows.Forms.Label()
        Me.Pic_NoGuardado = New System.Windows.Forms.PictureBox()
        Me.Pic_Guardado = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_NoGuardado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Guardado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(203, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(37, 35)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Lbl_Correcta
        '
        Me.Lbl_Correcta.AutoSize = True
        Me.Lbl_Correcta.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Correcta.ForeColor = System.Drawing.Color.DarkGreen
        Me.Lbl_Correcta.Location = New System.Drawing.Point(245, 3)
        Me.Lbl_Correcta.Name = "Lbl_Correcta"
        Me.Lbl_Correcta.Size = New System.Drawing.Size(292, 33)
        Me.Lbl_Correcta.TabIndex = 2
        Me.Lbl_Correcta.Text = "Respuesta Correcta"
        '
        'Btn_RC_Cerrar
        '
        Me.Btn_RC_Cerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_RC_Cerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btn_RC_Cerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.Btn_RC_Cerrar.Location = New System.Drawing.Point(703, 295)
        Me.Btn_RC_Cerrar.Name = "Btn_RC_Cerrar"
        Me.Btn_RC_Cerrar.Size = New System.Drawing.Size(75, 29)
        Me.Btn_RC_Cerrar.TabIndex = 1
        Me.Btn_RC_Cerrar.Text = "Cerrar"
        Me.Btn_RC_Cerrar.UseVisualStyleBackColor = False
        '
        'Lb_RespondidaEN
        '
        Me.Lb_RespondidaEN.AutoSize = True
        Me.Lb_RespondidaEN.ForeColor = System.Drawing.Color.Maroon
        Me.Lb_RespondidaEN.Location = New System.Drawing.Point(591, 18)
        Me.Lb_RespondidaEN.Name = "Lb_RespondidaEN"
        Me.Lb_RespondidaEN.Size = New System.Drawing.Size(160, 13)
        Me.Lb_RespondidaEN.TabIndex = 5
        Me.Lb_RespondidaEN.Text = "Respondida en:  00 min : 00 seg"
        '
        'Lbl_Cant_Intentos
        '
        Me.Lbl_Cant_Intentos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lbl_Cant_Intentos.AutoSize = True
        Me.Lbl_Cant_Intentos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cant_Intentos.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Cant_Intentos.Location = New System.Drawing.Point(12, 260)
        Me.Lbl_Cant_Intentos.Name = "Lbl_Cant_Intentos"
        Me.Lbl_Cant_Intentos.Size = New System.Drawing.Size(677, 15)
        Me.Lbl_Cant_Intentos.TabIndex = 7
        Me.Lbl_Cant_Intentos.Text = "Pregunta no guardada. ¿Ya se la aprendió? Si está seguro, felicitaciones; si no, gu" &
    "árdela para practicarla hasta aprenderla."
        '
        'WB__Ref_Tradu
        '
        Me.WB__Ref_Tradu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WB__Ref_Tradu.Location = New System.Drawing.Point(11, 44)
        Me.WB__Ref_Tradu.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WB__Ref_Tradu.Name = "WB__Ref_Tradu"
        Me.WB__Ref_Tradu.Size = New System.Drawing.Size(769, 207)
        Me.WB__Ref_Tradu.TabIndex = 80
        '
        'Lb_Msj_Slidebutton
        '
        Me.Lb_Msj_Slidebutton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_Msj_Slidebutton.AutoSize = True
        Me.Lb_Msj_Slidebutton.Location = New System.Drawing.Point(409, 298)
        Me.Lb_Msj_Slidebutton.Name = "Lb_Msj_Slidebutton"
        Me.Lb_Msj_Slidebutton.Size = New System.Drawing.Size(54, 13)
        Me.Lb_Msj_Slidebutton.TabIndex = 82
        Me.Lb_Msj_Slidebutton.Text = "Guardada"
        '
        'Pic_NoGuardado
        '
        Me.Pic_NoGuardado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pic_NoGuardado.Image = My.Resources.Resources.slide_off
        Me.Pic_NoGuardado.Location = New System.Drawing.Point(339, 285)
        Me.Pic_NoGuardado.Name = "Pic_NoGuardado"
        Me.Pic_NoGuardado.Size = New System.Drawing.Size(64, 38)
        Me.Pic_NoGuardado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_NoGuardado.TabIndex = 81
        Me.Pic_NoGuardado.TabStop = False
        Me.Pic_NoGuardado.Visible = False
        '
        'Pic_Guardado
        '
        Me.Pic_Guardado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pic_Guardado.Image = My.Resources.Resources.slide_on
        Me.Pic_Guardado.Location = New System.Drawing.Point(339, 285)
        Me.Pic_Guardado.Name = "Pic_Guardado"
        Me.Pic_Guardado.Size = New System.Drawing.Size(64, 38)
        Me.Pic_Guardado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_Guardado.TabIndex = 81
        Me.Pic_Guardado.TabStop = False
        Me.Pic_Guardado.Visible = False
        '
        'Msj_Correcto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(790, 328)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pic_NoGuardado)
        Me.Controls.Add(Me.Lb_Msj_Slidebutton)
        Me.Controls.Add(Me.Lbl_Cant_Intentos)
        Me.Controls.Add(Me.Pic_Guardado)
        Me.Controls.Add(Me.WB__Ref_Tradu)
        Me.Controls.Add(Me.Lb_RespondidaEN)
        Me.Controls.Add(Me.Btn_RC_Cerrar)
        Me.Controls.Add(Me.Lbl_Correcta)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(806, 367)
        Me.MinimizeBox = False
        Me.Name = "Msj_Correcto"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " "
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_NoGuardado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Guardado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Lbl_Correcta As Label
    Friend WithEvents Btn_RC_Cerrar As Button
    Friend WithEvents Lb_RespondidaEN As Label
    Friend WithEvents Lbl_Cant_Intentos As Label
    Friend WithEvents WB__Ref_Tradu As WebBrowser
    Friend WithEvents Lb_Msj_Slidebutton As Label
    Friend WithEvents Pic_NoGuardado As PictureBox
    Friend WithEvents Pic_Guardado As PictureBox
End Class
