<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Simular1_Login
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Simular1_Login))
        Me.Txt_Usuario = New System.Windows.Forms.TextBox()
        Me.Txt_Contraseña = New System.Windows.Forms.TextBox()
        Me.Txt_Contra = New System.Windows.Forms.TextBox()
        Me.Txt_Usu = New System.Windows.Forms.TextBox()
        Me.Pnl_DatosErroneos = New System.Windows.Forms.Panel()
        Me.Lb_datoErroneo = New System.Windows.Forms.Label()
        Me.Lb_VerOcultarPwd = New System.Windows.Forms.Label()
        Me.Pic_BtnAcceso = New System.Windows.Forms.PictureBox()
        Me.Btn_Salir = New System.Windows.Forms.Button()
        Me.Pnl_DatosErroneos.SuspendLayout()
        CType(Me.Pic_BtnAcceso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Txt_Usuario
        '
        Me.Txt_Usuario.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Txt_Usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(14, Byte), Integer))
        Me.Txt_Usuario.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Usuario.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Usuario.ForeColor = System.Drawing.Color.White
        Me.Txt_Usuario.Location = New System.Drawing.Point(73, 169)
        Me.Txt_Usuario.MaxLength = 9
        Me.Txt_Usuario.Name = "Txt_Usuario"
        Me.Txt_Usuario.Size = New System.Drawing.Size(200, 19)
        Me.Txt_Usuario.TabIndex = 2
        '
        'Txt_Contraseña
        '
        Me.Txt_Contraseña.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Txt_Contraseña.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(14, Byte), Integer))
        Me.Txt_Contraseña.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Contraseña.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Txt_Contraseña.ForeColor = System.Drawing.Color.White
        Me.Txt_Contraseña.Location = New System.Drawing.Point(72, 222)
        Me.Txt_Contraseña.MaxLength = 9
        Me.Txt_Contraseña.Name = "Txt_Contraseña"
        Me.Txt_Contraseña.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt_Contraseña.Size = New System.Drawing.Size(201, 19)
        Me.Txt_Contraseña.TabIndex = 4
        '
        'Txt_Contra
        '
        Me.Txt_Contra.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(14, Byte), Integer))
        Me.Txt_Contra.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Contra.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Txt_Contra.ForeColor = System.Drawing.Color.White
        Me.Txt_Contra.Location = New System.Drawing.Point(72, 222)
        Me.Txt_Contra.MaxLength = 10
        Me.Txt_Contra.Name = "Txt_Contra"
        Me.Txt_Contra.Size = New System.Drawing.Size(201, 19)
        Me.Txt_Contra.TabIndex = 3
        Me.Txt_Contra.Text = "Contraseña"
        '
        'Txt_Usu
        '
        Me.Txt_Usu.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(14, Byte), Integer))
        Me.Txt_Usu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt_Usu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Usu.ForeColor = System.Drawing.Color.White
        Me.Txt_Usu.Location = New System.Drawing.Point(74, 169)
        Me.Txt_Usu.MaxLength = 9
        Me.Txt_Usu.Name = "Txt_Usu"
        Me.Txt_Usu.Size = New System.Drawing.Size(200, 19)
        Me.Txt_Usu.TabIndex = 1
        Me.Txt_Usu.Text = "Nombre de usuario"
        '
        'Pnl_DatosErroneos
        '
        Me.Pnl_DatosErroneos.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_DatosErroneos.Controls.Add(Me.Lb_datoErroneo)
        Me.Pnl_DatosErroneos.Location = New System.Drawing.Point(39, 97)
        Me.Pnl_DatosErroneos.Name = "Pnl_DatosErroneos"
        Me.Pnl_DatosErroneos.Size = New System.Drawing.Size(312, 47)
        Me.Pnl_DatosErroneos.TabIndex = 14
        Me.Pnl_DatosErroneos.Visible = False
        '
        'Lb_datoErroneo
        '
        Me.Lb_datoErroneo.AutoSize = True
        Me.Lb_datoErroneo.BackColor = System.Drawing.Color.Transparent
        Me.Lb_datoErroneo.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Lb_datoErroneo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(43, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Lb_datoErroneo.Location = New System.Drawing.Point(5, 17)
        Me.Lb_datoErroneo.Name = "Lb_datoErroneo"
        Me.Lb_datoErroneo.Size = New System.Drawing.Size(297, 17)
        Me.Lb_datoErroneo.TabIndex = 0
        Me.Lb_datoErroneo.Text = "Acceso Inválido. Por favor, inténtelo otra vez."
        '
        'Lb_VerOcultarPwd
        '
        Me.Lb_VerOcultarPwd.AutoSize = True
        Me.Lb_VerOcultarPwd.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(14, Byte), Integer))
        Me.Lb_VerOcultarPwd.ForeColor = System.Drawing.Color.Transparent
        Me.Lb_VerOcultarPwd.Location = New System.Drawing.Point(357, 224)
        Me.Lb_VerOcultarPwd.Name = "Lb_VerOcultarPwd"
        Me.Lb_VerOcultarPwd.Size = New System.Drawing.Size(32, 17)
        Me.Lb_VerOcultarPwd.TabIndex = 16
        Me.Lb_VerOcultarPwd.Text = "      "
        '
        'Pic_BtnAcceso
        '
        Me.Pic_BtnAcceso.BackColor = System.Drawing.Color.DarkGreen
        Me.Pic_BtnAcceso.BackgroundImage = My.Resources.Resources.BtnAcceso0
        Me.Pic_BtnAcceso.Location = New System.Drawing.Point(40, 279)
        Me.Pic_BtnAcceso.Name = "Pic_BtnAcceso"
        Me.Pic_BtnAcceso.Size = New System.Drawing.Size(311, 40)
        Me.Pic_BtnAcceso.TabIndex = 8
        Me.Pic_BtnAcceso.TabStop = False
        '
        'Btn_Salir
        '
        Me.Btn_Salir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Salir.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Salir.Location = New System.Drawing.Point(981, 2)
        Me.Btn_Salir.Name = "Btn_Salir"
        Me.Btn_Salir.Size = New System.Drawing.Size(26, 23)
        Me.Btn_Salir.TabIndex = 17
        Me.Btn_Salir.Text = "X"
        Me.Btn_Salir.UseVisualStyleBackColor = True
        '
        'Frm_Simular1_Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.login_sin_Btn
        Me.ClientSize = New System.Drawing.Size(1008, 676)
        Me.ControlBox = False
        Me.Controls.Add(Me.Btn_Salir)
        Me.Controls.Add(Me.Lb_VerOcultarPwd)
        Me.Controls.Add(Me.Pic_BtnAcceso)
        Me.Controls.Add(Me.Pnl_DatosErroneos)
        Me.Controls.Add(Me.Txt_Contra)
        Me.Controls.Add(Me.Txt_Usu)
        Me.Controls.Add(Me.Txt_Contraseña)
        Me.Controls.Add(Me.Txt_Usuario)
        Me.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Frm_Simular1_Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entrenador - Simular - Login"
        Me.Pnl_DatosErroneos.ResumeLayout(False)
        Me.Pnl_DatosErroneos.PerformLayout()
        CType(Me.Pic_BtnAcceso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txt_Usuario As TextBox
    Friend WithEvents Txt_Contraseña As TextBox
    Friend WithEvents Txt_Contra As TextBox
    Friend WithEvents Txt_Usu As TextBox
    Friend WithEvents Pnl_DatosErroneos As Panel
    Friend WithEvents Lb_datoErroneo As Label
    Friend WithEvents Lb_VerOcultarPwd As Label
    Friend WithEvents Pic_BtnAcceso As PictureBox
    Friend WithEvents Btn_Salir As Button
End Class
