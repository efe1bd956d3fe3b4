<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Simular2_Menu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Simular2_Menu))
        Me.Pnl_Inferior = New System.Windows.Forms.Panel()
        Me.Lb_Identificacion = New System.Windows.Forms.Label()
        Me.Btn_Volver = New System.Windows.Forms.Button()
        Me.Pnl_Superior = New System.Windows.Forms.Panel()
        Me.Lb_ExamenEscrito = New System.Windows.Forms.Label()
        Me.Cmb_ExamEscrito = New System.Windows.Forms.ComboBox()
        Me.Pic_Menu_Perfil = New System.Windows.Forms.PictureBox()
        Me.Pic_Menu_CampanaChat = New System.Windows.Forms.PictureBox()
        Me.Pic_Menu_menu = New System.Windows.Forms.PictureBox()
        Me.Lb_Exam_Ingles = New System.Windows.Forms.Label()
        Me.Lb_Exam_Especialidad = New System.Windows.Forms.Label()
        Me.Lb_Exam_RRGG = New System.Windows.Forms.Label()
        Me.Chk_Ingles = New System.Windows.Forms.CheckBox()
        Me.Chk_RRGG = New System.Windows.Forms.CheckBox()
        Me.Chk_Tecnica = New System.Windows.Forms.CheckBox()
        Me.Lb_Msj_CreandoExamen = New System.Windows.Forms.Label()
        Me.Pnl_NotaFinal = New System.Windows.Forms.Panel()
        Me.Lb_NOTA_Final = New System.Windows.Forms.Label()
        Me.Lb_Calificacion_Tecnica = New System.Windows.Forms.Label()
        Me.Lb_Calificacion_RRGG = New System.Windows.Forms.Label()
        Me.Lb_Calificacion_Ingles = New System.Windows.Forms.Label()
        Me.Lb_boleta = New System.Windows.Forms.Label()
        Me.Lb_Coeficiente_Tecnica = New System.Windows.Forms.Label()
        Me.Lb_Coeficiente_RRGG = New System.Windows.Forms.Label()
        Me.Lb_Coeficiente_Ingles = New System.Windows.Forms.Label()
        Me.Lb_Nota_Examen_Tecnica = New System.Windows.Forms.Label()
        Me.Lb_Nota_Examen_RRGG = New System.Windows.Forms.Label()
        Me.Lb_Nota_Examen_Ingles = New System.Windows.Forms.Label()
        Me.PicBoleta = New System.Windows.Forms.PictureBox()
        Me.Lb_20_NotaIngles = New System.Windows.Forms.Label()
        Me.Lb_20_NotaTecnica = New System.Windows.Forms.Label()
        Me.Lb_20_NotaRRgg = New System.Windows.Forms.Label()
        Me.Lb_rr = New System.Windows.Forms.Label()
        Me.Lb_tec = New System.Windows.Forms.Label()
        Me.Lb_ing = New System.Windows.Forms.Label()
        Me.Pic_Hoja_Chk_Ingles = New System.Windows.Forms.PictureBox()
        Me.Pic_Hoja_Chk_Especialidad = New System.Windows.Forms.PictureBox()
        Me.Pic_Hoja_Chk_RRGG = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Pic_Exam_HojasChekInglesEsp = New System.Windows.Forms.PictureBox()
        Me.Pnl_Superior.SuspendLayout()
        CType(Me.Pic_Menu_Perfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Menu_CampanaChat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Menu_menu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_NotaFinal.SuspendLayout()
        CType(Me.PicBoleta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Hoja_Chk_Ingles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Hoja_Chk_Especialidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Hoja_Chk_RRGG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Exam_HojasChekInglesEsp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pnl_Inferior
        '
        Me.Pnl_Inferior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl_Inferior.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(9, Byte), Integer))
        Me.Pnl_Inferior.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Pnl_Inferior.ForeColor = System.Drawing.Color.White
        Me.Pnl_Inferior.Location = New System.Drawing.Point(0, 636)
        Me.Pnl_Inferior.Name = "Pnl_Inferior"
        Me.Pnl_Inferior.Size = New System.Drawing.Size(1008, 40)
        Me.Pnl_Inferior.TabIndex = 17
        '
        'Lb_Identificacion
        '
        Me.Lb_Identificacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_Identificacion.AutoSize = True
        Me.Lb_Identificacion.Location = New System.Drawing.Point(564, 11)
        Me.Lb_Identificacion.Name = "Lb_Identificacion"
        Me.Lb_Identificacion.Size = New System.Drawing.Size(254, 17)
        Me.Lb_Identificacion.TabIndex = 0
        Me.Lb_Identificacion.Text = "TCOX / SOX APELLIDOS NOMBRES"
        '
        'Btn_Volver
        '
        Me.Btn_Volver.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Volver.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(9, Byte), Integer))
        Me.Btn_Volver.ForeColor = System.Drawing.Color.White
        Me.Btn_Volver.Location = New System.Drawing.Point(970, 4)
        Me.Btn_Volver.Name = "Btn_Volver"
        Me.Btn_Volver.Size = New System.Drawing.Size(35, 30)
        Me.Btn_Volver.TabIndex = 7
        Me.Btn_Volver.Text = "X"
        Me.Btn_Volver.UseVisualStyleBackColor = False
        '
        'Pnl_Superior
        '
        Me.Pnl_Superior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl_Superior.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(9, Byte), Integer))
        Me.Pnl_Superior.Controls.Add(Me.Lb_ExamenEscrito)
        Me.Pnl_Superior.Controls.Add(Me.Cmb_ExamEscrito)
        Me.Pnl_Superior.Controls.Add(Me.Pic_Menu_Perfil)
        Me.Pnl_Superior.Controls.Add(Me.Pic_Menu_CampanaChat)
        Me.Pnl_Superior.Controls.Add(Me.Pic_Menu_menu)
        Me.Pnl_Superior.Controls.Add(Me.Btn_Volver)
        Me.Pnl_Superior.Controls.Add(Me.Lb_Identificacion)
        Me.Pnl_Superior.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Pnl_Superior.ForeColor = System.Drawing.Color.White
        Me.Pnl_Superior.Location = New System.Drawing.Point(0, 0)
        Me.Pnl_Superior.Name = "Pnl_Superior"
        Me.Pnl_Superior.Size = New System.Drawing.Size(1008, 40)
        Me.Pnl_Superior.TabIndex = 15
        '
        'Lb_ExamenEscrito
        '
        Me.Lb_ExamenEscrito.AutoSize = True
        Me.Lb_ExamenEscrito.Location = New System.Drawing.Point(109, 11)
        Me.Lb_ExamenEscrito.Name = "Lb_ExamenEscrito"
        Me.Lb_ExamenEscrito.Size = New System.Drawing.Size(110, 17)
        Me.Lb_ExamenEscrito.TabIndex = 12
        Me.Lb_ExamenEscrito.Text = "Examen escrito"
        Me.Lb_ExamenEscrito.Visible = False
        '
        'Cmb_ExamEscrito
        '
        Me.Cmb_ExamEscrito.FormattingEnabled = True
        Me.Cmb_ExamEscrito.Location = New System.Drawing.Point(225, 8)
        Me.Cmb_ExamEscrito.Name = "Cmb_ExamEscrito"
        Me.Cmb_ExamEscrito.Size = New System.Drawing.Size(232, 25)
        Me.Cmb_ExamEscrito.TabIndex = 11
        Me.Cmb_ExamEscrito.Visible = False
        '
        'Pic_Menu_Perfil
        '
        Me.Pic_Menu_Perfil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pic_Menu_Perfil.Image = CType(resources.GetObject("Pic_Menu_Perfil.Image"), System.Drawing.Image)
        Me.Pic_Menu_Perfil.Location = New System.Drawing.Point(896, 1)
        Me.Pic_Menu_Perfil.Name = "Pic_Menu_Perfil"
        Me.Pic_Menu_Perfil.Size = New System.Drawing.Size(68, 39)
        Me.Pic_Menu_Perfil.TabIndex = 10
        Me.Pic_Menu_Perfil.TabStop = False
        '
        'Pic_Menu_CampanaChat
        '
        Me.Pic_Menu_CampanaChat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pic_Menu_CampanaChat.Image = CType(resources.GetObject("Pic_Menu_CampanaChat.Image"), System.Drawing.Image)
        Me.Pic_Menu_CampanaChat.Location = New System.Drawing.Point(500, 5)
        Me.Pic_Menu_CampanaChat.Name = "Pic_Menu_CampanaChat"
        Me.Pic_Menu_CampanaChat.Size = New System.Drawing.Size(58, 30)
        Me.Pic_Menu_CampanaChat.TabIndex = 9
        Me.Pic_Menu_CampanaChat.TabStop = False
        '
        'Pic_Menu_menu
        '
        Me.Pic_Menu_menu.Image = CType(resources.GetObject("Pic_Menu_menu.Image"), System.Drawing.Image)
        Me.Pic_Menu_menu.Location = New System.Drawing.Point(54, 8)
        Me.Pic_Menu_menu.Name = "Pic_Menu_menu"
        Me.Pic_Menu_menu.Size = New System.Drawing.Size(35, 26)
        Me.Pic_Menu_menu.TabIndex = 8
        Me.Pic_Menu_menu.TabStop = False
        '
        'Lb_Exam_Ingles
        '
        Me.Lb_Exam_Ingles.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Exam_Ingles.AutoSize = True
        Me.Lb_Exam_Ingles.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Lb_Exam_Ingles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Lb_Exam_Ingles.Location = New System.Drawing.Point(83, 394)
        Me.Lb_Exam_Ingles.Name = "Lb_Exam_Ingles"
        Me.Lb_Exam_Ingles.Size = New System.Drawing.Size(164, 18)
        Me.Lb_Exam_Ingles.TabIndex = 20
        Me.Lb_Exam_Ingles.Text = "EXAMEN DE INGLÉS"
        '
        'Lb_Exam_Especialidad
        '
        Me.Lb_Exam_Especialidad.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Exam_Especialidad.AutoSize = True
        Me.Lb_Exam_Especialidad.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Lb_Exam_Especialidad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Lb_Exam_Especialidad.Location = New System.Drawing.Point(83, 435)
        Me.Lb_Exam_Especialidad.Name = "Lb_Exam_Especialidad"
        Me.Lb_Exam_Especialidad.Size = New System.Drawing.Size(224, 18)
        Me.Lb_Exam_Especialidad.TabIndex = 20
        Me.Lb_Exam_Especialidad.Text = "EXAMEN DE ESPECIALIDAD"
        '
        'Lb_Exam_RRGG
        '
        Me.Lb_Exam_RRGG.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Exam_RRGG.AutoSize = True
        Me.Lb_Exam_RRGG.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Lb_Exam_RRGG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(81, Byte), Integer))
        Me.Lb_Exam_RRGG.Location = New System.Drawing.Point(83, 475)
        Me.Lb_Exam_RRGG.Name = "Lb_Exam_RRGG"
        Me.Lb_Exam_RRGG.Size = New System.Drawing.Size(153, 18)
        Me.Lb_Exam_RRGG.TabIndex = 20
        Me.Lb_Exam_RRGG.Text = "EXAMEN DE RRGG"
        '
        'Chk_Ingles
        '
        Me.Chk_Ingles.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Chk_Ingles.AutoSize = True
        Me.Chk_Ingles.Enabled = False
        Me.Chk_Ingles.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Chk_Ingles.Location = New System.Drawing.Point(923, 396)
        Me.Chk_Ingles.Name = "Chk_Ingles"
        Me.Chk_Ingles.Size = New System.Drawing.Size(15, 14)
        Me.Chk_Ingles.TabIndex = 21
        Me.Chk_Ingles.UseVisualStyleBackColor = True
        '
        'Chk_RRGG
        '
        Me.Chk_RRGG.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Chk_RRGG.AutoSize = True
        Me.Chk_RRGG.Enabled = False
        Me.Chk_RRGG.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Chk_RRGG.Location = New System.Drawing.Point(923, 478)
        Me.Chk_RRGG.Name = "Chk_RRGG"
        Me.Chk_RRGG.Size = New System.Drawing.Size(15, 14)
        Me.Chk_RRGG.TabIndex = 22
        Me.Chk_RRGG.UseVisualStyleBackColor = True
        '
        'Chk_Tecnica
        '
        Me.Chk_Tecnica.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Chk_Tecnica.AutoSize = True
        Me.Chk_Tecnica.Enabled = False
        Me.Chk_Tecnica.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Chk_Tecnica.Location = New System.Drawing.Point(923, 437)
        Me.Chk_Tecnica.Name = "Chk_Tecnica"
        Me.Chk_Tecnica.Size = New System.Drawing.Size(15, 14)
        Me.Chk_Tecnica.TabIndex = 23
        Me.Chk_Tecnica.UseVisualStyleBackColor = True
        '
        'Lb_Msj_CreandoExamen
        '
        Me.Lb_Msj_CreandoExamen.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_Msj_CreandoExamen.AutoSize = True
        Me.Lb_Msj_CreandoExamen.BackColor = System.Drawing.Color.Yellow
        Me.Lb_Msj_CreandoExamen.ForeColor = System.Drawing.Color.Red
        Me.Lb_Msj_CreandoExamen.Location = New System.Drawing.Point(306, 346)
        Me.Lb_Msj_CreandoExamen.Name = "Lb_Msj_CreandoExamen"
        Me.Lb_Msj_CreandoExamen.Size = New System.Drawing.Size(185, 17)
        Me.Lb_Msj_CreandoExamen.TabIndex = 24
        Me.Lb_Msj_CreandoExamen.Text = "Un momento por favor ......."
        Me.Lb_Msj_CreandoExamen.Visible = False
        '
        'Pnl_NotaFinal
        '
        Me.Pnl_NotaFinal.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pnl_NotaFinal.BackColor = System.Drawing.Color.Transparent
        Me.Pnl_NotaFinal.Controls.Add(Me.Lb_NOTA_Final)
        Me.Pnl_NotaFinal.Controls.Add(Me.Lb_Calificacion_Tecnica)
        Me.Pnl_NotaFinal.Controls.Add(Me.Lb_Calificacion_RRGG)
        Me.Pnl_NotaFinal.Controls.Add(Me.Lb_Calificacion_Ingles)
        Me.Pnl_NotaFinal.Controls.Add(Me.Lb_boleta)
        Me.Pnl_NotaFinal.Controls.Add(Me.Lb_Coeficiente_Tecnica)
        Me.Pnl_NotaFinal.Controls.Add(Me.Lb_Coeficiente_RRGG)
        Me.Pnl_NotaFinal.Controls.Add(Me.Lb_Coeficiente_Ingles)
        Me.Pnl_NotaFinal.Controls.Add(Me.Lb_Nota_Examen_Tecnica)
        Me.Pnl_NotaFinal.Controls.Add(Me.Lb_Nota_Examen_RRGG)
        Me.Pnl_NotaFinal.Controls.Add(Me.Lb_Nota_Examen_Ingles)
        Me.Pnl_NotaFinal.Controls.Add(Me.PicBoleta)
        Me.Pnl_NotaFinal.Location = New System.Drawing.Point(95, 93)
        Me.Pnl_NotaFinal.Name = "Pnl_NotaFinal"
        Me.Pnl_NotaFinal.Size = New System.Drawing.Size(988, 250)
        Me.Pnl_NotaFinal.TabIndex = 28
        Me.Pnl_NotaFinal.Visible = False
        '
        'Lb_NOTA_Final
        '
        Me.Lb_NOTA_Final.AutoSize = True
        Me.Lb_NOTA_Final.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_NOTA_Final.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_NOTA_Final.Location = New System.Drawing.Point(679, 186)
        Me.Lb_NOTA_Final.Name = "Lb_NOTA_Final"
        Me.Lb_NOTA_Final.Size = New System.Drawing.Size(36, 18)
        Me.Lb_NOTA_Final.TabIndex = 11
        Me.Lb_NOTA_Final.Text = "0.00"
        '
        'Lb_Calificacion_Tecnica
        '
        Me.Lb_Calificacion_Tecnica.AutoSize = True
        Me.Lb_Calificacion_Tecnica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_Calificacion_Tecnica.Location = New System.Drawing.Point(673, 155)
        Me.Lb_Calificacion_Tecnica.Name = "Lb_Calificacion_Tecnica"
        Me.Lb_Calificacion_Tecnica.Size = New System.Drawing.Size(36, 17)
        Me.Lb_Calificacion_Tecnica.TabIndex = 10
        Me.Lb_Calificacion_Tecnica.Text = "0.00"
        '
        'Lb_Calificacion_RRGG
        '
        Me.Lb_Calificacion_RRGG.AutoSize = True
        Me.Lb_Calificacion_RRGG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_Calificacion_RRGG.Location = New System.Drawing.Point(680, 124)
        Me.Lb_Calificacion_RRGG.Name = "Lb_Calificacion_RRGG"
        Me.Lb_Calificacion_RRGG.Size = New System.Drawing.Size(36, 17)
        Me.Lb_Calificacion_RRGG.TabIndex = 9
        Me.Lb_Calificacion_RRGG.Text = "0.00"
        '
        'Lb_Calificacion_Ingles
        '
        Me.Lb_Calificacion_Ingles.AutoSize = True
        Me.Lb_Calificacion_Ingles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_Calificacion_Ingles.Location = New System.Drawing.Point(680, 93)
        Me.Lb_Calificacion_Ingles.Name = "Lb_Calificacion_Ingles"
        Me.Lb_Calificacion_Ingles.Size = New System.Drawing.Size(36, 17)
        Me.Lb_Calificacion_Ingles.TabIndex = 8
        Me.Lb_Calificacion_Ingles.Text = "0.00"
        '
        'Lb_boleta
        '
        Me.Lb_boleta.AutoSize = True
        Me.Lb_boleta.BackColor = System.Drawing.Color.Transparent
        Me.Lb_boleta.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.Lb_boleta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_boleta.Location = New System.Drawing.Point(12, 13)
        Me.Lb_boleta.Name = "Lb_boleta"
        Me.Lb_boleta.Size = New System.Drawing.Size(208, 25)
        Me.Lb_boleta.TabIndex = 7
        Me.Lb_boleta.Text = "Boleta de Nota Final"
        '
        'Lb_Coeficiente_Tecnica
        '
        Me.Lb_Coeficiente_Tecnica.AutoSize = True
        Me.Lb_Coeficiente_Tecnica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_Coeficiente_Tecnica.Location = New System.Drawing.Point(458, 155)
        Me.Lb_Coeficiente_Tecnica.Name = "Lb_Coeficiente_Tecnica"
        Me.Lb_Coeficiente_Tecnica.Size = New System.Drawing.Size(36, 17)
        Me.Lb_Coeficiente_Tecnica.TabIndex = 5
        Me.Lb_Coeficiente_Tecnica.Text = "0.00"
        '
        'Lb_Coeficiente_RRGG
        '
        Me.Lb_Coeficiente_RRGG.AutoSize = True
        Me.Lb_Coeficiente_RRGG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_Coeficiente_RRGG.Location = New System.Drawing.Point(458, 124)
        Me.Lb_Coeficiente_RRGG.Name = "Lb_Coeficiente_RRGG"
        Me.Lb_Coeficiente_RRGG.Size = New System.Drawing.Size(36, 17)
        Me.Lb_Coeficiente_RRGG.TabIndex = 4
        Me.Lb_Coeficiente_RRGG.Text = "0.00"
        '
        'Lb_Coeficiente_Ingles
        '
        Me.Lb_Coeficiente_Ingles.AutoSize = True
        Me.Lb_Coeficiente_Ingles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_Coeficiente_Ingles.Location = New System.Drawing.Point(458, 93)
        Me.Lb_Coeficiente_Ingles.Name = "Lb_Coeficiente_Ingles"
        Me.Lb_Coeficiente_Ingles.Size = New System.Drawing.Size(36, 17)
        Me.Lb_Coeficiente_Ingles.TabIndex = 3
        Me.Lb_Coeficiente_Ingles.Text = "0.00"
        '
        'Lb_Nota_Examen_Tecnica
        '
        Me.Lb_Nota_Examen_Tecnica.AutoSize = True
        Me.Lb_Nota_Examen_Tecnica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_Nota_Examen_Tecnica.Location = New System.Drawing.Point(298, 155)
        Me.Lb_Nota_Examen_Tecnica.Name = "Lb_Nota_Examen_Tecnica"
        Me.Lb_Nota_Examen_Tecnica.Size = New System.Drawing.Size(36, 17)
        Me.Lb_Nota_Examen_Tecnica.TabIndex = 2
        Me.Lb_Nota_Examen_Tecnica.Text = "0.00"
        '
        'Lb_Nota_Examen_RRGG
        '
        Me.Lb_Nota_Examen_RRGG.AutoSize = True
        Me.Lb_Nota_Examen_RRGG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_Nota_Examen_RRGG.Location = New System.Drawing.Point(298, 124)
        Me.Lb_Nota_Examen_RRGG.Name = "Lb_Nota_Examen_RRGG"
        Me.Lb_Nota_Examen_RRGG.Size = New System.Drawing.Size(36, 17)
        Me.Lb_Nota_Examen_RRGG.TabIndex = 1
        Me.Lb_Nota_Examen_RRGG.Text = "0.00"
        '
        'Lb_Nota_Examen_Ingles
        '
        Me.Lb_Nota_Examen_Ingles.AutoSize = True
        Me.Lb_Nota_Examen_Ingles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_Nota_Examen_Ingles.Location = New System.Drawing.Point(298, 93)
        Me.Lb_Nota_Examen_Ingles.Name = "Lb_Nota_Examen_Ingles"
        Me.Lb_Nota_Examen_Ingles.Size = New System.Drawing.Size(36, 17)
        Me.Lb_Nota_Examen_Ingles.TabIndex = 0
        Me.Lb_Nota_Examen_Ingles.Text = "0.00"
        '
        'PicBoleta
        '
        Me.PicBoleta.Image = CType(resources.GetObject("PicBoleta.Image"), System.Drawing.Image)
        Me.PicBoleta.Location = New System.Drawing.Point(6, 48)
        Me.PicBoleta.Name = "PicBoleta"
        Me.PicBoleta.Size = New System.Drawing.Size(823, 168)
        Me.PicBoleta.TabIndex = 6
        Me.PicBoleta.TabStop = False
        '
        'Lb_20_NotaIngles
        '
        Me.Lb_20_NotaIngles.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_20_NotaIngles.AutoSize = True
        Me.Lb_20_NotaIngles.BackColor = System.Drawing.Color.Transparent
        Me.Lb_20_NotaIngles.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.Lb_20_NotaIngles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_20_NotaIngles.Location = New System.Drawing.Point(332, 389)
        Me.Lb_20_NotaIngles.Name = "Lb_20_NotaIngles"
        Me.Lb_20_NotaIngles.Size = New System.Drawing.Size(54, 25)
        Me.Lb_20_NotaIngles.TabIndex = 30
        Me.Lb_20_NotaIngles.Text = "0.00"
        Me.Lb_20_NotaIngles.Visible = False
        '
        'Lb_20_NotaTecnica
        '
        Me.Lb_20_NotaTecnica.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_20_NotaTecnica.AutoSize = True
        Me.Lb_20_NotaTecnica.BackColor = System.Drawing.Color.Transparent
        Me.Lb_20_NotaTecnica.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.Lb_20_NotaTecnica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_20_NotaTecnica.Location = New System.Drawing.Point(332, 430)
        Me.Lb_20_NotaTecnica.Name = "Lb_20_NotaTecnica"
        Me.Lb_20_NotaTecnica.Size = New System.Drawing.Size(54, 25)
        Me.Lb_20_NotaTecnica.TabIndex = 30
        Me.Lb_20_NotaTecnica.Text = "0.00"
        Me.Lb_20_NotaTecnica.Visible = False
        '
        'Lb_20_NotaRRgg
        '
        Me.Lb_20_NotaRRgg.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_20_NotaRRgg.AutoSize = True
        Me.Lb_20_NotaRRgg.BackColor = System.Drawing.Color.Transparent
        Me.Lb_20_NotaRRgg.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.Lb_20_NotaRRgg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_20_NotaRRgg.Location = New System.Drawing.Point(332, 471)
        Me.Lb_20_NotaRRgg.Name = "Lb_20_NotaRRgg"
        Me.Lb_20_NotaRRgg.Size = New System.Drawing.Size(54, 25)
        Me.Lb_20_NotaRRgg.TabIndex = 31
        Me.Lb_20_NotaRRgg.Text = "0.00"
        Me.Lb_20_NotaRRgg.Visible = False
        '
        'Lb_rr
        '
        Me.Lb_rr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_rr.AutoSize = True
        Me.Lb_rr.BackColor = System.Drawing.Color.Transparent
        Me.Lb_rr.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.Lb_rr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_rr.Location = New System.Drawing.Point(396, 472)
        Me.Lb_rr.Name = "Lb_rr"
        Me.Lb_rr.Size = New System.Drawing.Size(78, 25)
        Me.Lb_rr.TabIndex = 34
        Me.Lb_rr.Text = "/ 20.00"
        Me.Lb_rr.Visible = False
        '
        'Lb_tec
        '
        Me.Lb_tec.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_tec.AutoSize = True
        Me.Lb_tec.BackColor = System.Drawing.Color.Transparent
        Me.Lb_tec.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.Lb_tec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_tec.Location = New System.Drawing.Point(396, 431)
        Me.Lb_tec.Name = "Lb_tec"
        Me.Lb_tec.Size = New System.Drawing.Size(78, 25)
        Me.Lb_tec.TabIndex = 32
        Me.Lb_tec.Text = "/ 20.00"
        Me.Lb_tec.Visible = False
        '
        'Lb_ing
        '
        Me.Lb_ing.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lb_ing.AutoSize = True
        Me.Lb_ing.BackColor = System.Drawing.Color.Transparent
        Me.Lb_ing.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.Lb_ing.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_ing.Location = New System.Drawing.Point(396, 390)
        Me.Lb_ing.Name = "Lb_ing"
        Me.Lb_ing.Size = New System.Drawing.Size(78, 25)
        Me.Lb_ing.TabIndex = 33
        Me.Lb_ing.Text = "/ 20.00"
        Me.Lb_ing.Visible = False
        '
        'Pic_Hoja_Chk_Ingles
        '
        Me.Pic_Hoja_Chk_Ingles.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pic_Hoja_Chk_Ingles.Image = My.Resources.Resources.Menu_Lista_icoCheck
        Me.Pic_Hoja_Chk_Ingles.Location = New System.Drawing.Point(49, 389)
        Me.Pic_Hoja_Chk_Ingles.Name = "Pic_Hoja_Chk_Ingles"
        Me.Pic_Hoja_Chk_Ingles.Size = New System.Drawing.Size(27, 30)
        Me.Pic_Hoja_Chk_Ingles.TabIndex = 37
        Me.Pic_Hoja_Chk_Ingles.TabStop = False
        '
        'Pic_Hoja_Chk_Especialidad
        '
        Me.Pic_Hoja_Chk_Especialidad.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pic_Hoja_Chk_Especialidad.Image = My.Resources.Resources.Menu_Lista_icoCheck
        Me.Pic_Hoja_Chk_Especialidad.Location = New System.Drawing.Point(49, 430)
        Me.Pic_Hoja_Chk_Especialidad.Name = "Pic_Hoja_Chk_Especialidad"
        Me.Pic_Hoja_Chk_Especialidad.Size = New System.Drawing.Size(27, 30)
        Me.Pic_Hoja_Chk_Especialidad.TabIndex = 36
        Me.Pic_Hoja_Chk_Especialidad.TabStop = False
        '
        'Pic_Hoja_Chk_RRGG
        '
        Me.Pic_Hoja_Chk_RRGG.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pic_Hoja_Chk_RRGG.Image = My.Resources.Resources.Menu_Lista_icoCheck
        Me.Pic_Hoja_Chk_RRGG.Location = New System.Drawing.Point(49, 471)
        Me.Pic_Hoja_Chk_RRGG.Name = "Pic_Hoja_Chk_RRGG"
        Me.Pic_Hoja_Chk_RRGG.Size = New System.Drawing.Size(27, 30)
        Me.Pic_Hoja_Chk_RRGG.TabIndex = 35
        Me.Pic_Hoja_Chk_RRGG.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(31, 57)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(939, 245)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'Pic_Exam_HojasChekInglesEsp
        '
        Me.Pic_Exam_HojasChekInglesEsp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pic_Exam_HojasChekInglesEsp.Image = CType(resources.GetObject("Pic_Exam_HojasChekInglesEsp.Image"), System.Drawing.Image)
        Me.Pic_Exam_HojasChekInglesEsp.Location = New System.Drawing.Point(12, 330)
        Me.Pic_Exam_HojasChekInglesEsp.Name = "Pic_Exam_HojasChekInglesEsp"
        Me.Pic_Exam_HojasChekInglesEsp.Size = New System.Drawing.Size(970, 245)
        Me.Pic_Exam_HojasChekInglesEsp.TabIndex = 19
        Me.Pic_Exam_HojasChekInglesEsp.TabStop = False
        '
        'Frm_Simular2_Menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1008, 676)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pnl_NotaFinal)
        Me.Controls.Add(Me.Pic_Hoja_Chk_Ingles)
        Me.Controls.Add(Me.Pic_Hoja_Chk_Especialidad)
        Me.Controls.Add(Me.Pic_Hoja_Chk_RRGG)
        Me.Controls.Add(Me.Lb_rr)
        Me.Controls.Add(Me.Lb_tec)
        Me.Controls.Add(Me.Lb_ing)
        Me.Controls.Add(Me.Lb_20_NotaRRgg)
        Me.Controls.Add(Me.Lb_20_NotaTecnica)
        Me.Controls.Add(Me.Lb_20_NotaIngles)
        Me.Controls.Add(Me.Lb_Msj_CreandoExamen)
        Me.Controls.Add(Me.Chk_Tecnica)
        Me.Controls.Add(Me.Chk_RRGG)
        Me.Controls.Add(Me.Chk_Ingles)
        Me.Controls.Add(Me.Lb_Exam_RRGG)
        Me.Controls.Add(Me.Lb_Exam_Especialidad)
        Me.Controls.Add(Me.Lb_Exam_Ingles)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Pnl_Inferior)
        Me.Controls.Add(Me.Pnl_Superior)
        Me.Controls.Add(Me.Pic_Exam_HojasChekInglesEsp)
        Me.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Simular2_Menu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entrenador - Simular - Menú"
        Me.Pnl_Superior.ResumeLayout(False)
        Me.Pnl_Superior.PerformLayout()
        CType(Me.Pic_Menu_Perfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Menu_CampanaChat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Menu_menu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_NotaFinal.ResumeLayout(False)
        Me.Pnl_NotaFinal.PerformLayout()
        CType(Me.PicBoleta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Hoja_Chk_Ingles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Hoja_Chk_Especialidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Hoja_Chk_RRGG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Exam_HojasChekInglesEsp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Pnl_Inferior As Panel
    Friend WithEvents Lb_Identificacion As Label
    Friend WithEvents Btn_Volver As Button
    Friend WithEvents Pnl_Superior As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Pic_Exam_HojasChekInglesEsp As PictureBox
    Friend WithEvents Pic_Menu_Perfil As PictureBox
    Friend WithEvents Pic_Menu_CampanaChat As PictureBox
    Friend WithEvents Pic_Menu_menu As PictureBox
    Friend WithEvents Lb_Exam_Ingles As Label
    Friend WithEvents Lb_Exam_Especialidad As Label
    Friend WithEvents Lb_Exam_RRGG As Label
    Friend WithEvents Chk_Ingles As CheckBox
    Friend WithEvents Chk_RRGG As CheckBox
    Friend WithEvents Chk_Tecnica As CheckBox
    Friend WithEvents Lb_Msj_CreandoExamen As Label
    Friend WithEvents Pnl_NotaFinal As Panel
    Friend WithEvents Lb_NOTA_Final As Label
    Friend WithEvents Lb_Calificacion_Tecnica As Label
    Friend WithEvents Lb_Calificacion_RRGG As Label
    Friend WithEvents Lb_Calificacion_Ingles As Label
    Friend WithEvents Lb_boleta As Label
    Friend WithEvents Lb_Coeficiente_Tecnica As Label
    Friend WithEvents Lb_Coeficiente_RRGG As Label
    Friend WithEvents Lb_Coeficiente_Ingles As Label
    Friend WithEvents Lb_Nota_Examen_Tecnica As Label
    Friend WithEvents Lb_Nota_Examen_RRGG As Label
    Friend WithEvents Lb_Nota_Examen_Ingles As Label
    Friend WithEvents PicBoleta As PictureBox
    Friend WithEvents Lb_20_NotaIngles As Label
    Friend WithEvents Lb_20_NotaTecnica As Label
    Friend WithEvents Lb_20_NotaRRgg As Label
    Friend WithEvents Lb_rr As Label
    Friend WithEvents Lb_tec As Label
    Friend WithEvents Lb_ing As Label
    Friend WithEvents Pic_Hoja_Chk_RRGG As PictureBox
    Friend WithEvents Cmb_ExamEscrito As ComboBox
    Friend WithEvents Pic_Hoja_Chk_Especialidad As PictureBox
    Friend WithEvents Pic_Hoja_Chk_Ingles As PictureBox
    Friend WithEvents Lb_ExamenEscrito As Label
End Class
