<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Editor_Reg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Editor_Reg))
        Me.Btn_Tab_x_Esp = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Btn_2_Espacios = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_Id = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_Id_Parr = New System.Windows.Forms.TextBox()
        Me.Cmb_Titulo = New System.Windows.Forms.ComboBox()
        Me.Txt_Parr = New System.Windows.Forms.TextBox()
        Me.Txt_Secc = New System.Windows.Forms.TextBox()
        Me.Txt_Cap = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_Detalle = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Btn_Grabar_Ref = New System.Windows.Forms.Button()
        Me.Btn_Siguiente = New System.Windows.Forms.Button()
        Me.Btn_Atras = New System.Windows.Forms.Button()
        Me.Chk_GrabaAutomatic = New System.Windows.Forms.CheckBox()
        Me.Lb_TotReg = New System.Windows.Forms.Label()
        Me.Txt_Ir_a = New System.Windows.Forms.TextBox()
        Me.Btn_Ir_aRegistro = New System.Windows.Forms.Button()
        Me.Chk_RB = New System.Windows.Forms.CheckBox()
        Me.Btn_6_Espacios = New System.Windows.Forms.Button()
        Me.Btn_11_Espacios = New System.Windows.Forms.Button()
        Me.Btn_16_Espacios = New System.Windows.Forms.Button()
        Me.Btn_StrFileImagen = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Tab_x_Esp
        '
        Me.Btn_Tab_x_Esp.Location = New System.Drawing.Point(6, 23)
        Me.Btn_Tab_x_Esp.Name = "Btn_Tab_x_Esp"
        Me.Btn_Tab_x_Esp.Size = New System.Drawing.Size(147, 23)
        Me.Btn_Tab_x_Esp.TabIndex = 139
        Me.Btn_Tab_x_Esp.Text = "Reemplaza Tab x Esp"
        Me.Btn_Tab_x_Esp.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Btn_Tab_x_Esp)
        Me.GroupBox1.Location = New System.Drawing.Point(726, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(162, 100)
        Me.GroupBox1.TabIndex = 160
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Herramientas"
        '
        'Btn_2_Espacios
        '
        Me.Btn_2_Espacios.Location = New System.Drawing.Point(845, 137)
        Me.Btn_2_Espacios.Name = "Btn_2_Espacios"
        Me.Btn_2_Espacios.Size = New System.Drawing.Size(82, 24)
        Me.Btn_2_Espacios.TabIndex = 140
        Me.Btn_2_Espacios.Text = "a. "
        Me.Btn_2_Espacios.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_2_Espacios.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 148)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 157
        Me.Label1.Text = "Detalle"
        '
        'Txt_Id
        '
        Me.Txt_Id.Enabled = False
        Me.Txt_Id.Location = New System.Drawing.Point(55, 10)
        Me.Txt_Id.Name = "Txt_Id"
        Me.Txt_Id.Size = New System.Drawing.Size(60, 20)
        Me.Txt_Id.TabIndex = 147
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(34, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 13)
        Me.Label4.TabIndex = 146
        Me.Label4.Text = "Id"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 144
        Me.Label2.Text = "Id_Parr"
        '
        'Txt_Id_Parr
        '
        Me.Txt_Id_Parr.Enabled = False
        Me.Txt_Id_Parr.Location = New System.Drawing.Point(55, 36)
        Me.Txt_Id_Parr.Name = "Txt_Id_Parr"
        Me.Txt_Id_Parr.Size = New System.Drawing.Size(60, 20)
        Me.Txt_Id_Parr.TabIndex = 142
        '
        'Cmb_Titulo
        '
        Me.Cmb_Titulo.FormattingEnabled = True
        Me.Cmb_Titulo.Location = New System.Drawing.Point(408, 5)
        Me.Cmb_Titulo.Name = "Cmb_Titulo"
        Me.Cmb_Titulo.Size = New System.Drawing.Size(159, 21)
        Me.Cmb_Titulo.TabIndex = 155
        '
        'Txt_Parr
        '
        Me.Txt_Parr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Parr.Location = New System.Drawing.Point(55, 108)
        Me.Txt_Parr.Name = "Txt_Parr"
        Me.Txt_Parr.Size = New System.Drawing.Size(665, 21)
        Me.Txt_Parr.TabIndex = 154
        '
        'Txt_Secc
        '
        Me.Txt_Secc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txt_Secc.Location = New System.Drawing.Point(55, 85)
        Me.Txt_Secc.Name = "Txt_Secc"
        Me.Txt_Secc.Size = New System.Drawing.Size(665, 21)
        Me.Txt_Secc.TabIndex = 153
        '
        'Txt_Cap
        '
        Me.Txt_Cap.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Txt_Cap.Location = New System.Drawing.Point(55, 62)
        Me.Txt_Cap.Name = "Txt_Cap"
        Me.Txt_Cap.Size = New System.Drawing.Size(665, 21)
        Me.Txt_Cap.TabIndex = 152
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(24, 111)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 13)
        Me.Label11.TabIndex = 151
        Me.Label11.Text = "Parr"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 150
        Me.Label10.Text = "Secc"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(24, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 13)
        Me.Label9.TabIndex = 149
        Me.Label9.Text = "Cap"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(367, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 148
        Me.Label7.Text = "Título:"
        '
        'Txt_Detalle
        '
        Me.Txt_Detalle.BackColor = System.Drawing.Color.White
        Me.Txt_Detalle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Detalle.Location = New System.Drawing.Point(55, 134)
        Me.Txt_Detalle.Multiline = True
        Me.Txt_Detalle.Name = "Txt_Detalle"
        Me.Txt_Detalle.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Txt_Detalle.Size = New System.Drawing.Size(784, 409)
        Me.Txt_Detalle.TabIndex = 156
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(833, 321)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 159
        Me.Label5.Text = "________"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 321)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 158
        Me.Label3.Text = "________"
        '
        'Btn_Grabar_Ref
        '
        Me.Btn_Grabar_Ref.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Grabar_Ref.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn_Grabar_Ref.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Btn_Grabar_Ref.Image = CType(resources.GetObject("Btn_Grabar_Ref.Image"), System.Drawing.Image)
        Me.Btn_Grabar_Ref.Location = New System.Drawing.Point(839, 547)
        Me.Btn_Grabar_Ref.Name = "Btn_Grabar_Ref"
        Me.Btn_Grabar_Ref.Size = New System.Drawing.Size(88, 29)
        Me.Btn_Grabar_Ref.TabIndex = 145
        Me.Btn_Grabar_Ref.Text = "&Grabar"
        Me.Btn_Grabar_Ref.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Btn_Grabar_Ref.UseVisualStyleBackColor = True
        '
        'Btn_Siguiente
        '
        Me.Btn_Siguiente.Location = New System.Drawing.Point(335, 552)
        Me.Btn_Siguiente.Name = "Btn_Siguiente"
        Me.Btn_Siguiente.Size = New System.Drawing.Size(88, 29)
        Me.Btn_Siguiente.TabIndex = 162
        Me.Btn_Siguiente.Text = "Siguiente"
        Me.Btn_Siguiente.UseVisualStyleBackColor = True
        '
        'Btn_Atras
        '
        Me.Btn_Atras.Location = New System.Drawing.Point(160, 552)
        Me.Btn_Atras.Name = "Btn_Atras"
        Me.Btn_Atras.Size = New System.Drawing.Size(88, 29)
        Me.Btn_Atras.TabIndex = 163
        Me.Btn_Atras.Text = "Atras"
        Me.Btn_Atras.UseVisualStyleBackColor = True
        '
        'Chk_GrabaAutomatic
        '
        Me.Chk_GrabaAutomatic.AutoSize = True
        Me.Chk_GrabaAutomatic.Location = New System.Drawing.Point(720, 555)
        Me.Chk_GrabaAutomatic.Name = "Chk_GrabaAutomatic"
        Me.Chk_GrabaAutomatic.Size = New System.Drawing.Size(113, 17)
        Me.Chk_GrabaAutomatic.TabIndex = 164
        Me.Chk_GrabaAutomatic.Text = "Grabar automatico"
        Me.Chk_GrabaAutomatic.UseVisualStyleBackColor = True
        '
        'Lb_TotReg
        '
        Me.Lb_TotReg.AutoSize = True
        Me.Lb_TotReg.Location = New System.Drawing.Point(620, 559)
        Me.Lb_TotReg.Name = "Lb_TotReg"
        Me.Lb_TotReg.Size = New System.Drawing.Size(51, 13)
        Me.Lb_TotReg.TabIndex = 165
        Me.Lb_TotReg.Text = "Registros"
        '
        'Txt_Ir_a
        '
        Me.Txt_Ir_a.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Txt_Ir_a.Location = New System.Drawing.Point(563, 556)
        Me.Txt_Ir_a.Name = "Txt_Ir_a"
        Me.Txt_Ir_a.Size = New System.Drawing.Size(41, 20)
        Me.Txt_Ir_a.TabIndex = 167
        Me.Txt_Ir_a.Text = "1"
        Me.Txt_Ir_a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Btn_Ir_aRegistro
        '
        Me.Btn_Ir_aRegistro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Btn_Ir_aRegistro.AutoSize = True
        Me.Btn_Ir_aRegistro.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Btn_Ir_aRegistro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Ir_aRegistro.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Btn_Ir_aRegistro.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Btn_Ir_aRegistro.Location = New System.Drawing.Point(447, 553)
        Me.Btn_Ir_aRegistro.Name = "Btn_Ir_aRegistro"
        Me.Btn_Ir_aRegistro.Size = New System.Drawing.Size(111, 28)
        Me.Btn_Ir_aRegistro.TabIndex = 166
        Me.Btn_Ir_aRegistro.Text = "Ir al registro N°"
        Me.Btn_Ir_aRegistro.UseVisualStyleBackColor = False
        '
        'Chk_RB
        '
        Me.Chk_RB.AutoSize = True
        Me.Chk_RB.Location = New System.Drawing.Point(137, 38)
        Me.Chk_RB.Name = "Chk_RB"
        Me.Chk_RB.Size = New System.Drawing.Size(41, 17)
        Me.Chk_RB.TabIndex = 168
        Me.Chk_RB.Text = "RB"
        Me.Chk_RB.UseVisualStyleBackColor = True
        '
        'Btn_6_Espacios
        '
        Me.Btn_6_Espacios.Location = New System.Drawing.Point(853, 167)
        Me.Btn_6_Espacios.Name = "Btn_6_Espacios"
        Me.Btn_6_Espacios.Size = New System.Drawing.Size(72, 25)
        Me.Btn_6_Espacios.TabIndex = 140
        Me.Btn_6_Espacios.Text = "1)"
        Me.Btn_6_Espacios.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_6_Espacios.UseVisualStyleBackColor = True
        '
        'Btn_11_Espacios
        '
        Me.Btn_11_Espacios.Location = New System.Drawing.Point(863, 198)
        Me.Btn_11_Espacios.Name = "Btn_11_Espacios"
        Me.Btn_11_Espacios.Size = New System.Drawing.Size(63, 22)
        Me.Btn_11_Espacios.TabIndex = 140
        Me.Btn_11_Espacios.Text = "a)"
        Me.Btn_11_Espacios.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_11_Espacios.UseVisualStyleBackColor = True
        '
        'Btn_16_Espacios
        '
        Me.Btn_16_Espacios.Location = New System.Drawing.Point(878, 226)
        Me.Btn_16_Espacios.Name = "Btn_16_Espacios"
        Me.Btn_16_Espacios.Size = New System.Drawing.Size(47, 24)
        Me.Btn_16_Espacios.TabIndex = 140
        Me.Btn_16_Espacios.Text = "(1)"
        Me.Btn_16_Espacios.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_16_Espacios.UseVisualStyleBackColor = True
        '
        'Btn_StrFileImagen
        '
        Me.Btn_StrFileImagen.Location = New System.Drawing.Point(850, 350)
        Me.Btn_StrFileImagen.Name = "Btn_StrFileImagen"
        Me.Btn_StrFileImagen.Size = New System.Drawing.Size(75, 21)
        Me.Btn_StrFileImagen.TabIndex = 169
        Me.Btn_StrFileImagen.Text = "Str Imagen"
        Me.Btn_StrFileImagen.UseVisualStyleBackColor = True
        '
        'Frm_Editor_Reg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(939, 586)
        Me.Controls.Add(Me.Btn_StrFileImagen)
        Me.Controls.Add(Me.Btn_16_Espacios)
        Me.Controls.Add(Me.Btn_11_Espacios)
        Me.Controls.Add(Me.Btn_6_Espacios)
        Me.Controls.Add(Me.Btn_2_Espacios)
        Me.Controls.Add(Me.Chk_RB)
        Me.Controls.Add(Me.Txt_Ir_a)
        Me.Controls.Add(Me.Btn_Ir_aRegistro)
        Me.Controls.Add(Me.Lb_TotReg)
        Me.Controls.Add(Me.Chk_GrabaAutomatic)
        Me.Controls.Add(Me.Btn_Atras)
        Me.Controls.Add(Me.Btn_Siguiente)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_Id)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt_Id_Parr)
        Me.Controls.Add(Me.Cmb_Titulo)
        Me.Controls.Add(Me.Txt_Parr)
        Me.Controls.Add(Me.Txt_Secc)
        Me.Controls.Add(Me.Txt_Cap)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Txt_Detalle)
        Me.Controls.Add(Me.Btn_Grabar_Ref)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Name = "Frm_Editor_Reg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Editor_Reglamento"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Btn_Tab_x_Esp As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Txt_Id As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Txt_Id_Parr As TextBox
    Friend WithEvents Cmb_Titulo As ComboBox
    Friend WithEvents Txt_Parr As TextBox
    Friend WithEvents Txt_Secc As TextBox
    Friend WithEvents Txt_Cap As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Txt_Detalle As TextBox
    Friend WithEvents Btn_Grabar_Ref As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Btn_Siguiente As Button
    Friend WithEvents Btn_Atras As Button
    Friend WithEvents Chk_GrabaAutomatic As CheckBox
    Friend WithEvents Lb_TotReg As Label
    Friend WithEvents Txt_Ir_a As TextBox
    Friend WithEvents Btn_Ir_aRegistro As Button
    Friend WithEvents Btn_2_Espacios As Button
    Friend WithEvents Chk_RB As CheckBox
    Friend WithEvents Btn_6_Espacios As Button
    Friend WithEvents Btn_11_Espacios As Button
    Friend WithEvents Btn_16_Espacios As Button
    Friend WithEvents Btn_StrFileImagen As Button
End Class
