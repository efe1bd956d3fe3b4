<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F2_Main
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F2_Main))
        Me.Lb_ArmaEsp = New System.Windows.Forms.Label()
        Me.Lb_Grado = New System.Windows.Forms.Label()
        Me.Lb_Bienvenido = New System.Windows.Forms.Label()
        Me.LblUsername = New System.Windows.Forms.Label()
        Me.Link_Moodle = New System.Windows.Forms.LinkLabel()
        Me.Lbl_TipoExamYear = New System.Windows.Forms.Label()
        Me.Lb_Titulo_Entrenador = New System.Windows.Forms.Label()
        Me.Lbl_EntrenaVer = New System.Windows.Forms.Label()
        Me.Btn_ActualizaEntrenador = New System.Windows.Forms.Button()
        Me.Timer_CheckTime = New System.Windows.Forms.Timer(Me.components)
        Me.Lb_DiasHoraMinSeg = New System.Windows.Forms.Label()
        Me.Lb_Days = New System.Windows.Forms.Label()
        Me.Lb_FaltaPaExamen = New System.Windows.Forms.Label()
        Me.Lbl_FechaExamen = New System.Windows.Forms.Label()
        Me.Pnl_CountDown = New System.Windows.Forms.Panel()
        Me.Gpo_Tpreg = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Rbtn_Biblio = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Lb_BcoJeduceIngles = New System.Windows.Forms.Label()
        Me.Lb_Total_Ingles = New System.Windows.Forms.Label()
        Me.Lb_BcoJeduceRRGG = New System.Windows.Forms.Label()
        Me.Lb_BcoJeduceEsp = New System.Windows.Forms.Label()
        Me.Lb_Total_RRGG = New System.Windows.Forms.Label()
        Me.Lb_Total_Esp = New System.Windows.Forms.Label()
        Me.Rbtn_Banco_Jeduce = New System.Windows.Forms.RadioButton()
        Me.Rbtn_Todo = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Gpo_Btns = New System.Windows.Forms.GroupBox()
        Me.Btn_Practicar = New System.Windows.Forms.Button()
        Me.Btn_Simular = New System.Windows.Forms.Button()
        Me.Btn_Estudiar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Grpo_RRGG_Inglés = New System.Windows.Forms.GroupBox()
        Me.Btn_Desc_RRGG_Ingles = New System.Windows.Forms.Button()
        Me.Lb_Actu_INGLES = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lb_Actu_RRGG = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Btn_Desc_Esp = New System.Windows.Forms.Button()
        Me.Lb_Actu_TECNICA = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lbl_Arquitectura = New System.Windows.Forms.Label()
        Me.Link_JEDUCE_Biblio = New System.Windows.Forms.LinkLabel()
        Me.Btn_Configura = New System.Windows.Forms.Button()
        Me.Btn_FolderReporte = New System.Windows.Forms.Button()
        Me.Btn_Dtva = New System.Windows.Forms.Button()
        Me.Btn_Acerca = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Pic_Act_RI = New System.Windows.Forms.PictureBox()
        Me.Pic_IR = New System.Windows.Forms.PictureBox()
        Me.TT_Menu = New System.Windows.Forms.ToolTip(Me.components)
        Me.Link_JEDUCE_Bco = New System.Windows.Forms.LinkLabel()
        Me.Pnl_CountDown.SuspendLayout()
        Me.Gpo_Tpreg.SuspendLayout()
        Me.Gpo_Btns.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Grpo_RRGG_Inglés.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Act_RI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_IR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lb_ArmaEsp
        '
        Me.Lb_ArmaEsp.AutoSize = True
        Me.Lb_ArmaEsp.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Lb_ArmaEsp.Font = New System.Drawing.Font("Lucida Bright", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_ArmaEsp.ForeColor = System.Drawing.Color.Snow
        Me.Lb_ArmaEsp.Location = New System.Drawing.Point(11, 75)
        Me.Lb_ArmaEsp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lb_ArmaEsp.Name = "Lb_ArmaEsp"
        Me.Lb_ArmaEsp.Size = New System.Drawing.Size(524, 24)
        Me.Lb_ArmaEsp.TabIndex = 36
        Me.Lb_ArmaEsp.Text = "OPERADOR DE EQUIPO PESADO DE INGENIERIA"
        Me.Lb_ArmaEsp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_Grado
        '
        Me.Lb_Grado.AutoSize = True
        Me.Lb_Grado.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Lb_Grado.Font = New System.Drawing.Font("Lucida Bright", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Grado.ForeColor = System.Drawing.Color.Snow
        Me.Lb_Grado.Location = New System.Drawing.Point(11, 40)
        Me.Lb_Grado.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lb_Grado.Name = "Lb_Grado"
        Me.Lb_Grado.Size = New System.Drawing.Size(221, 24)
        Me.Lb_Grado.TabIndex = 35
        Me.Lb_Grado.Text = "Sub Oficial Primero"
        Me.Lb_Grado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_Bienvenido
        '
        Me.Lb_Bienvenido.AutoSize = True
        Me.Lb_Bienvenido.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Lb_Bienvenido.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Bienvenido.ForeColor = System.Drawing.Color.White
        Me.Lb_Bienvenido.Location = New System.Drawing.Point(6, 395)
        Me.Lb_Bienvenido.Name = "Lb_Bienvenido"
        Me.Lb_Bienvenido.Size = New System.Drawing.Size(87, 20)
        Me.Lb_Bienvenido.TabIndex = 31
        Me.Lb_Bienvenido.Text = "Bienvenido"
        '
        'LblUsername
        '
        Me.LblUsername.AutoSize = True
        Me.LblUsername.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.LblUsername.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsername.ForeColor = System.Drawing.Color.White
        Me.LblUsername.Location = New System.Drawing.Point(5, 418)
        Me.LblUsername.Name = "LblUsername"
        Me.LblUsername.Size = New System.Drawing.Size(422, 25)
        Me.LblUsername.TabIndex = 30
        Me.LblUsername.Text = "PEREZ GOMEZ JUAN CARLOS"
        '
        'Link_Moodle
        '
        Me.Link_Moodle.AutoSize = True
        Me.Link_Moodle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Link_Moodle.Location = New System.Drawing.Point(496, 371)
        Me.Link_Moodle.Name = "Link_Moodle"
        Me.Link_Moodle.Size = New System.Drawing.Size(181, 18)
        Me.Link_Moodle.TabIndex = 60
        Me.Link_Moodle.TabStop = True
        Me.Link_Moodle.Text = "Entrenador Web - En línea"
        '
        'Lbl_TipoExamYear
        '
        Me.Lbl_TipoExamYear.AutoSize = True
        Me.Lbl_TipoExamYear.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Lbl_TipoExamYear.Font = New System.Drawing.Font("Lucida Bright", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_TipoExamYear.ForeColor = System.Drawing.Color.Snow
        Me.Lbl_TipoExamYear.Location = New System.Drawing.Point(12, 7)
        Me.Lbl_TipoExamYear.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_TipoExamYear.Name = "Lbl_TipoExamYear"
        Me.Lbl_TipoExamYear.Size = New System.Drawing.Size(160, 24)
        Me.Lbl_TipoExamYear.TabIndex = 35
        Me.Lbl_TipoExamYear.Text = "Ascenso 2026"
        Me.Lbl_TipoExamYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_Titulo_Entrenador
        '
        Me.Lb_Titulo_Entrenador.AutoSize = True
        Me.Lb_Titulo_Entrenador.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Lb_Titulo_Entrenador.Font = New System.Drawing.Font("Lucida Bright", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Titulo_Entrenador.ForeColor = System.Drawing.Color.Yellow
        Me.Lb_Titulo_Entrenador.Location = New System.Drawing.Point(323, 1)
        Me.Lb_Titulo_Entrenador.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lb_Titulo_Entrenador.Name = "Lb_Titulo_Entrenador"
        Me.Lb_Titulo_Entrenador.Size = New System.Drawing.Size(197, 36)
        Me.Lb_Titulo_Entrenador.TabIndex = 35
        Me.Lb_Titulo_Entrenador.Text = "Entrenador"
        Me.Lb_Titulo_Entrenador.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_EntrenaVer
        '
        Me.Lbl_EntrenaVer.AutoSize = True
        Me.Lbl_EntrenaVer.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Lbl_EntrenaVer.Font = New System.Drawing.Font("Lucida Bright", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_EntrenaVer.ForeColor = System.Drawing.Color.Yellow
        Me.Lbl_EntrenaVer.Location = New System.Drawing.Point(371, 37)
        Me.Lbl_EntrenaVer.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_EntrenaVer.Name = "Lbl_EntrenaVer"
        Me.Lbl_EntrenaVer.Size = New System.Drawing.Size(100, 15)
        Me.Lbl_EntrenaVer.TabIndex = 35
        Me.Lbl_EntrenaVer.Text = "Versión 4.4.0.0"
        Me.Lbl_EntrenaVer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_ActualizaEntrenador
        '
        Me.Btn_ActualizaEntrenador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_ActualizaEntrenador.BackColor = System.Drawing.Color.White
        Me.Btn_ActualizaEntrenador.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ActualizaEntrenador.ForeColor = System.Drawing.Color.Black
        Me.Btn_ActualizaEntrenador.Image = CType(resources.GetObject("Btn_ActualizaEntrenador.Image"), System.Drawing.Image)
        Me.Btn_ActualizaEntrenador.Location = New System.Drawing.Point(772, 8)
        Me.Btn_ActualizaEntrenador.Name = "Btn_ActualizaEntrenador"
        Me.Btn_ActualizaEntrenador.Size = New System.Drawing.Size(49, 44)
        Me.Btn_ActualizaEntrenador.TabIndex = 62
        Me.Btn_ActualizaEntrenador.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TT_Menu.SetToolTip(Me.Btn_ActualizaEntrenador, "Click para actualizar el programa")
        Me.Btn_ActualizaEntrenador.UseVisualStyleBackColor = False
        '
        'Timer_CheckTime
        '
        Me.Timer_CheckTime.Interval = 500
        '
        'Lb_DiasHoraMinSeg
        '
        Me.Lb_DiasHoraMinSeg.AutoSize = True
        Me.Lb_DiasHoraMinSeg.BackColor = System.Drawing.Color.Transparent
        Me.Lb_DiasHoraMinSeg.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Lb_DiasHoraMinSeg.ForeColor = System.Drawing.Color.Black
        Me.Lb_DiasHoraMinSeg.Location = New System.Drawing.Point(17, 67)
        Me.Lb_DiasHoraMinSeg.Margin = New System.Windows.Forms.Padding(30, 0, 30, 0)
        Me.Lb_DiasHoraMinSeg.Name = "Lb_DiasHoraMinSeg"
        Me.Lb_DiasHoraMinSeg.Size = New System.Drawing.Size(299, 16)
        Me.Lb_DiasHoraMinSeg.TabIndex = 0
        Me.Lb_DiasHoraMinSeg.Text = "Dias             Horas         Minutos        Segundo"
        '
        'Lb_Days
        '
        Me.Lb_Days.AutoSize = True
        Me.Lb_Days.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Days.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Days.ForeColor = System.Drawing.Color.Red
        Me.Lb_Days.Location = New System.Drawing.Point(5, 26)
        Me.Lb_Days.Margin = New System.Windows.Forms.Padding(0)
        Me.Lb_Days.Name = "Lb_Days"
        Me.Lb_Days.Size = New System.Drawing.Size(287, 44)
        Me.Lb_Days.TabIndex = 0
        Me.Lb_Days.Text = "00 : 00 : 00 : 00"
        Me.Lb_Days.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_FaltaPaExamen
        '
        Me.Lb_FaltaPaExamen.AutoSize = True
        Me.Lb_FaltaPaExamen.BackColor = System.Drawing.Color.Transparent
        Me.Lb_FaltaPaExamen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_FaltaPaExamen.Location = New System.Drawing.Point(4, 4)
        Me.Lb_FaltaPaExamen.Name = "Lb_FaltaPaExamen"
        Me.Lb_FaltaPaExamen.Size = New System.Drawing.Size(79, 16)
        Me.Lb_FaltaPaExamen.TabIndex = 4
        Me.Lb_FaltaPaExamen.Text = "F. Examen:"
        '
        'Lbl_FechaExamen
        '
        Me.Lbl_FechaExamen.AutoSize = True
        Me.Lbl_FechaExamen.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_FechaExamen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_FechaExamen.ForeColor = System.Drawing.Color.Red
        Me.Lbl_FechaExamen.Location = New System.Drawing.Point(83, 1)
        Me.Lbl_FechaExamen.Name = "Lbl_FechaExamen"
        Me.Lbl_FechaExamen.Size = New System.Drawing.Size(217, 20)
        Me.Lbl_FechaExamen.TabIndex = 62
        Me.Lbl_FechaExamen.Text = "miércoles, 31 agosto de 2026"
        '
        'Pnl_CountDown
        '
        Me.Pnl_CountDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pnl_CountDown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_CountDown.Controls.Add(Me.Lbl_FechaExamen)
        Me.Pnl_CountDown.Controls.Add(Me.Lb_FaltaPaExamen)
        Me.Pnl_CountDown.Controls.Add(Me.Lb_Days)
        Me.Pnl_CountDown.Controls.Add(Me.Lb_DiasHoraMinSeg)
        Me.Pnl_CountDown.Location = New System.Drawing.Point(350, 109)
        Me.Pnl_CountDown.Name = "Pnl_CountDown"
        Me.Pnl_CountDown.Size = New System.Drawing.Size(340, 96)
        Me.Pnl_CountDown.TabIndex = 57
        Me.TT_Menu.SetToolTip(Me.Pnl_CountDown, "Doble click para ocultar o mostrar el cronómetro")
        '
        'Gpo_Tpreg
        '
        Me.Gpo_Tpreg.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Gpo_Tpreg.Controls.Add(Me.GroupBox2)
        Me.Gpo_Tpreg.Controls.Add(Me.Rbtn_Biblio)
        Me.Gpo_Tpreg.Controls.Add(Me.Label9)
        Me.Gpo_Tpreg.Controls.Add(Me.Label7)
        Me.Gpo_Tpreg.Controls.Add(Me.Label8)
        Me.Gpo_Tpreg.Controls.Add(Me.Label2)
        Me.Gpo_Tpreg.Controls.Add(Me.Label11)
        Me.Gpo_Tpreg.Controls.Add(Me.Label10)
        Me.Gpo_Tpreg.Controls.Add(Me.GroupBox4)
        Me.Gpo_Tpreg.Controls.Add(Me.Lb_BcoJeduceIngles)
        Me.Gpo_Tpreg.Controls.Add(Me.Lb_Total_Ingles)
        Me.Gpo_Tpreg.Controls.Add(Me.Lb_BcoJeduceRRGG)
        Me.Gpo_Tpreg.Controls.Add(Me.Lb_BcoJeduceEsp)
        Me.Gpo_Tpreg.Controls.Add(Me.Lb_Total_RRGG)
        Me.Gpo_Tpreg.Controls.Add(Me.Lb_Total_Esp)
        Me.Gpo_Tpreg.Controls.Add(Me.Rbtn_Banco_Jeduce)
        Me.Gpo_Tpreg.Controls.Add(Me.Rbtn_Todo)
        Me.Gpo_Tpreg.Controls.Add(Me.Label5)
        Me.Gpo_Tpreg.Controls.Add(Me.Label6)
        Me.Gpo_Tpreg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gpo_Tpreg.ForeColor = System.Drawing.Color.White
        Me.Gpo_Tpreg.Location = New System.Drawing.Point(5, 102)
        Me.Gpo_Tpreg.Name = "Gpo_Tpreg"
        Me.Gpo_Tpreg.Size = New System.Drawing.Size(250, 163)
        Me.Gpo_Tpreg.TabIndex = 65
        Me.Gpo_Tpreg.TabStop = False
        Me.Gpo_Tpreg.Text = "Tipo de Preguntas"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(62, 60)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(180, 10)
        Me.GroupBox2.TabIndex = 70
        Me.GroupBox2.TabStop = False
        '
        'Rbtn_Biblio
        '
        Me.Rbtn_Biblio.AutoSize = True
        Me.Rbtn_Biblio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Biblio.ForeColor = System.Drawing.Color.Khaki
        Me.Rbtn_Biblio.Location = New System.Drawing.Point(41, 77)
        Me.Rbtn_Biblio.Name = "Rbtn_Biblio"
        Me.Rbtn_Biblio.Size = New System.Drawing.Size(113, 44)
        Me.Rbtn_Biblio.TabIndex = 1
        Me.Rbtn_Biblio.Text = "Referencia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bibliográfica"
        Me.Rbtn_Biblio.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Franklin Gothic Book", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Silver
        Me.Label9.Location = New System.Drawing.Point(191, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 15)
        Me.Label9.TabIndex = 69
        Me.Label9.Text = "Esp      12"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Franklin Gothic Book", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(191, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 15)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "RRGG  12"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Franklin Gothic Book", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Silver
        Me.Label8.Location = New System.Drawing.Point(191, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 15)
        Me.Label8.TabIndex = 69
        Me.Label8.Text = "Inglés    6"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Franklin Gothic Book", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(191, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 15)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "Esp      28"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Franklin Gothic Book", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Silver
        Me.Label11.Location = New System.Drawing.Point(191, 73)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 15)
        Me.Label11.TabIndex = 69
        Me.Label11.Text = "Inglés  14"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Franklin Gothic Book", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Silver
        Me.Label10.Location = New System.Drawing.Point(191, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 15)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "RRGG  28"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(62, 124)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(180, 10)
        Me.GroupBox4.TabIndex = 70
        Me.GroupBox4.TabStop = False
        '
        'Lb_BcoJeduceIngles
        '
        Me.Lb_BcoJeduceIngles.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_BcoJeduceIngles.AutoSize = True
        Me.Lb_BcoJeduceIngles.BackColor = System.Drawing.Color.Transparent
        Me.Lb_BcoJeduceIngles.Font = New System.Drawing.Font("Franklin Gothic Book", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_BcoJeduceIngles.ForeColor = System.Drawing.Color.Silver
        Me.Lb_BcoJeduceIngles.Location = New System.Drawing.Point(165, 11)
        Me.Lb_BcoJeduceIngles.Name = "Lb_BcoJeduceIngles"
        Me.Lb_BcoJeduceIngles.Size = New System.Drawing.Size(25, 15)
        Me.Lb_BcoJeduceIngles.TabIndex = 69
        Me.Lb_BcoJeduceIngles.Text = "220"
        Me.Lb_BcoJeduceIngles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_Total_Ingles
        '
        Me.Lb_Total_Ingles.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_Total_Ingles.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Total_Ingles.Font = New System.Drawing.Font("Franklin Gothic Book", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Total_Ingles.ForeColor = System.Drawing.Color.Silver
        Me.Lb_Total_Ingles.Location = New System.Drawing.Point(157, 74)
        Me.Lb_Total_Ingles.Name = "Lb_Total_Ingles"
        Me.Lb_Total_Ingles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Total_Ingles.Size = New System.Drawing.Size(35, 15)
        Me.Lb_Total_Ingles.TabIndex = 69
        Me.Lb_Total_Ingles.Text = "0000"
        Me.Lb_Total_Ingles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_BcoJeduceRRGG
        '
        Me.Lb_BcoJeduceRRGG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_BcoJeduceRRGG.AutoSize = True
        Me.Lb_BcoJeduceRRGG.BackColor = System.Drawing.Color.Transparent
        Me.Lb_BcoJeduceRRGG.Font = New System.Drawing.Font("Franklin Gothic Book", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_BcoJeduceRRGG.ForeColor = System.Drawing.Color.Silver
        Me.Lb_BcoJeduceRRGG.Location = New System.Drawing.Point(165, 29)
        Me.Lb_BcoJeduceRRGG.Name = "Lb_BcoJeduceRRGG"
        Me.Lb_BcoJeduceRRGG.Size = New System.Drawing.Size(25, 15)
        Me.Lb_BcoJeduceRRGG.TabIndex = 69
        Me.Lb_BcoJeduceRRGG.Text = "100"
        Me.Lb_BcoJeduceRRGG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_BcoJeduceEsp
        '
        Me.Lb_BcoJeduceEsp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_BcoJeduceEsp.AutoSize = True
        Me.Lb_BcoJeduceEsp.BackColor = System.Drawing.Color.Transparent
        Me.Lb_BcoJeduceEsp.Font = New System.Drawing.Font("Franklin Gothic Book", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_BcoJeduceEsp.ForeColor = System.Drawing.Color.Silver
        Me.Lb_BcoJeduceEsp.Location = New System.Drawing.Point(165, 47)
        Me.Lb_BcoJeduceEsp.Name = "Lb_BcoJeduceEsp"
        Me.Lb_BcoJeduceEsp.Size = New System.Drawing.Size(25, 15)
        Me.Lb_BcoJeduceEsp.TabIndex = 69
        Me.Lb_BcoJeduceEsp.Text = "100"
        Me.Lb_BcoJeduceEsp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_Total_RRGG
        '
        Me.Lb_Total_RRGG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_Total_RRGG.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Total_RRGG.Font = New System.Drawing.Font("Franklin Gothic Book", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Total_RRGG.ForeColor = System.Drawing.Color.Silver
        Me.Lb_Total_RRGG.Location = New System.Drawing.Point(157, 92)
        Me.Lb_Total_RRGG.Name = "Lb_Total_RRGG"
        Me.Lb_Total_RRGG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Total_RRGG.Size = New System.Drawing.Size(35, 15)
        Me.Lb_Total_RRGG.TabIndex = 69
        Me.Lb_Total_RRGG.Text = "0000"
        Me.Lb_Total_RRGG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_Total_Esp
        '
        Me.Lb_Total_Esp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_Total_Esp.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Total_Esp.Font = New System.Drawing.Font("Franklin Gothic Book", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Total_Esp.ForeColor = System.Drawing.Color.Silver
        Me.Lb_Total_Esp.Location = New System.Drawing.Point(157, 110)
        Me.Lb_Total_Esp.Name = "Lb_Total_Esp"
        Me.Lb_Total_Esp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Total_Esp.Size = New System.Drawing.Size(35, 15)
        Me.Lb_Total_Esp.TabIndex = 69
        Me.Lb_Total_Esp.Text = "0000"
        Me.Lb_Total_Esp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Rbtn_Banco_Jeduce
        '
        Me.Rbtn_Banco_Jeduce.AutoSize = True
        Me.Rbtn_Banco_Jeduce.Checked = True
        Me.Rbtn_Banco_Jeduce.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Banco_Jeduce.ForeColor = System.Drawing.Color.Khaki
        Me.Rbtn_Banco_Jeduce.Location = New System.Drawing.Point(41, 17)
        Me.Rbtn_Banco_Jeduce.Name = "Rbtn_Banco_Jeduce"
        Me.Rbtn_Banco_Jeduce.Size = New System.Drawing.Size(79, 44)
        Me.Rbtn_Banco_Jeduce.TabIndex = 0
        Me.Rbtn_Banco_Jeduce.TabStop = True
        Me.Rbtn_Banco_Jeduce.Text = "Banco" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Jeduce"
        Me.Rbtn_Banco_Jeduce.UseVisualStyleBackColor = True
        '
        'Rbtn_Todo
        '
        Me.Rbtn_Todo.AutoSize = True
        Me.Rbtn_Todo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rbtn_Todo.ForeColor = System.Drawing.Color.Khaki
        Me.Rbtn_Todo.Location = New System.Drawing.Point(41, 134)
        Me.Rbtn_Todo.Name = "Rbtn_Todo"
        Me.Rbtn_Todo.Size = New System.Drawing.Size(63, 24)
        Me.Rbtn_Todo.TabIndex = 2
        Me.Rbtn_Todo.Text = "Todo"
        Me.Rbtn_Todo.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(6, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 16)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "30%"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(6, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 16)
        Me.Label6.TabIndex = 68
        Me.Label6.Text = "70%"
        '
        'Gpo_Btns
        '
        Me.Gpo_Btns.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Gpo_Btns.Controls.Add(Me.Btn_Practicar)
        Me.Gpo_Btns.Controls.Add(Me.Btn_Simular)
        Me.Gpo_Btns.Controls.Add(Me.Btn_Estudiar)
        Me.Gpo_Btns.Location = New System.Drawing.Point(261, 103)
        Me.Gpo_Btns.Name = "Gpo_Btns"
        Me.Gpo_Btns.Size = New System.Drawing.Size(76, 262)
        Me.Gpo_Btns.TabIndex = 66
        Me.Gpo_Btns.TabStop = False
        '
        'Btn_Practicar
        '
        Me.Btn_Practicar.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Practicar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Practicar.Image = CType(resources.GetObject("Btn_Practicar.Image"), System.Drawing.Image)
        Me.Btn_Practicar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Practicar.Location = New System.Drawing.Point(6, 96)
        Me.Btn_Practicar.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_Practicar.Name = "Btn_Practicar"
        Me.Btn_Practicar.Size = New System.Drawing.Size(63, 76)
        Me.Btn_Practicar.TabIndex = 3
        Me.Btn_Practicar.Text = "Practicar"
        Me.Btn_Practicar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Practicar.UseVisualStyleBackColor = False
        '
        'Btn_Simular
        '
        Me.Btn_Simular.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Simular.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Simular.Image = CType(resources.GetObject("Btn_Simular.Image"), System.Drawing.Image)
        Me.Btn_Simular.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Simular.Location = New System.Drawing.Point(6, 181)
        Me.Btn_Simular.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_Simular.Name = "Btn_Simular"
        Me.Btn_Simular.Size = New System.Drawing.Size(63, 76)
        Me.Btn_Simular.TabIndex = 4
        Me.Btn_Simular.Text = "Simular"
        Me.Btn_Simular.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Simular.UseVisualStyleBackColor = False
        '
        'Btn_Estudiar
        '
        Me.Btn_Estudiar.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Estudiar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Estudiar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Estudiar.ForeColor = System.Drawing.Color.Black
        Me.Btn_Estudiar.Image = CType(resources.GetObject("Btn_Estudiar.Image"), System.Drawing.Image)
        Me.Btn_Estudiar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Estudiar.Location = New System.Drawing.Point(6, 11)
        Me.Btn_Estudiar.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_Estudiar.Name = "Btn_Estudiar"
        Me.Btn_Estudiar.Size = New System.Drawing.Size(63, 76)
        Me.Btn_Estudiar.TabIndex = 2
        Me.Btn_Estudiar.Text = "Estudiar"
        Me.Btn_Estudiar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Estudiar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Khaki
        Me.Label1.Location = New System.Drawing.Point(28, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "RRGG :"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Grpo_RRGG_Inglés)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(5, 271)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(212, 120)
        Me.GroupBox1.TabIndex = 68
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fecha actual del Banco"
        '
        'Grpo_RRGG_Inglés
        '
        Me.Grpo_RRGG_Inglés.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Grpo_RRGG_Inglés.Controls.Add(Me.Label1)
        Me.Grpo_RRGG_Inglés.Controls.Add(Me.Btn_Desc_RRGG_Ingles)
        Me.Grpo_RRGG_Inglés.Controls.Add(Me.Lb_Actu_INGLES)
        Me.Grpo_RRGG_Inglés.Controls.Add(Me.Label3)
        Me.Grpo_RRGG_Inglés.Controls.Add(Me.Lb_Actu_RRGG)
        Me.Grpo_RRGG_Inglés.ForeColor = System.Drawing.Color.White
        Me.Grpo_RRGG_Inglés.Location = New System.Drawing.Point(4, 11)
        Me.Grpo_RRGG_Inglés.Name = "Grpo_RRGG_Inglés"
        Me.Grpo_RRGG_Inglés.Size = New System.Drawing.Size(201, 56)
        Me.Grpo_RRGG_Inglés.TabIndex = 70
        Me.Grpo_RRGG_Inglés.TabStop = False
        '
        'Btn_Desc_RRGG_Ingles
        '
        Me.Btn_Desc_RRGG_Ingles.BackColor = System.Drawing.Color.Transparent
        Me.Btn_Desc_RRGG_Ingles.Image = My.Resources.Resources.DescargaBco
        Me.Btn_Desc_RRGG_Ingles.Location = New System.Drawing.Point(156, 13)
        Me.Btn_Desc_RRGG_Ingles.Name = "Btn_Desc_RRGG_Ingles"
        Me.Btn_Desc_RRGG_Ingles.Size = New System.Drawing.Size(35, 33)
        Me.Btn_Desc_RRGG_Ingles.TabIndex = 70
        Me.Btn_Desc_RRGG_Ingles.Tag = ""
        Me.TT_Menu.SetToolTip(Me.Btn_Desc_RRGG_Ingles, "Click para actualizar Bco de RRGG e Inglés")
        Me.Btn_Desc_RRGG_Ingles.UseVisualStyleBackColor = False
        '
        'Lb_Actu_INGLES
        '
        Me.Lb_Actu_INGLES.AutoSize = True
        Me.Lb_Actu_INGLES.Location = New System.Drawing.Point(80, 35)
        Me.Lb_Actu_INGLES.Name = "Lb_Actu_INGLES"
        Me.Lb_Actu_INGLES.Size = New System.Drawing.Size(65, 13)
        Me.Lb_Actu_INGLES.TabIndex = 71
        Me.Lb_Actu_INGLES.Text = "00/00/0000"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Khaki
        Me.Label3.Location = New System.Drawing.Point(21, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "INGLÉS :"
        '
        'Lb_Actu_RRGG
        '
        Me.Lb_Actu_RRGG.AutoSize = True
        Me.Lb_Actu_RRGG.Location = New System.Drawing.Point(80, 14)
        Me.Lb_Actu_RRGG.Name = "Lb_Actu_RRGG"
        Me.Lb_Actu_RRGG.Size = New System.Drawing.Size(65, 13)
        Me.Lb_Actu_RRGG.TabIndex = 70
        Me.Lb_Actu_RRGG.Text = "00/00/0000"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Btn_Desc_Esp)
        Me.GroupBox3.Controls.Add(Me.Lb_Actu_TECNICA)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(4, 68)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(201, 48)
        Me.GroupBox3.TabIndex = 72
        Me.GroupBox3.TabStop = False
        '
        'Btn_Desc_Esp
        '
        Me.Btn_Desc_Esp.BackColor = System.Drawing.Color.Transparent
        Me.Btn_Desc_Esp.Image = My.Resources.Resources.DescargaBco
        Me.Btn_Desc_Esp.Location = New System.Drawing.Point(156, 9)
        Me.Btn_Desc_Esp.Name = "Btn_Desc_Esp"
        Me.Btn_Desc_Esp.Size = New System.Drawing.Size(35, 33)
        Me.Btn_Desc_Esp.TabIndex = 70
        Me.Btn_Desc_Esp.Tag = ""
        Me.TT_Menu.SetToolTip(Me.Btn_Desc_Esp, "Click para actualizar Bco Especialidad/Arma")
        Me.Btn_Desc_Esp.UseVisualStyleBackColor = False
        '
        'Lb_Actu_TECNICA
        '
        Me.Lb_Actu_TECNICA.AutoSize = True
        Me.Lb_Actu_TECNICA.Location = New System.Drawing.Point(81, 20)
        Me.Lb_Actu_TECNICA.Name = "Lb_Actu_TECNICA"
        Me.Lb_Actu_TECNICA.Size = New System.Drawing.Size(65, 13)
        Me.Lb_Actu_TECNICA.TabIndex = 72
        Me.Lb_Actu_TECNICA.Text = "00/00/0000"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Khaki
        Me.Label4.Location = New System.Drawing.Point(4, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "ESP/ARMA :"
        '
        'Lbl_Arquitectura
        '
        Me.Lbl_Arquitectura.AutoSize = True
        Me.Lbl_Arquitectura.BackColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.Lbl_Arquitectura.Font = New System.Drawing.Font("Lucida Bright", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Arquitectura.ForeColor = System.Drawing.Color.Yellow
        Me.Lbl_Arquitectura.Location = New System.Drawing.Point(406, 53)
        Me.Lbl_Arquitectura.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lbl_Arquitectura.Name = "Lbl_Arquitectura"
        Me.Lbl_Arquitectura.Size = New System.Drawing.Size(30, 15)
        Me.Lbl_Arquitectura.TabIndex = 35
        Me.Lbl_Arquitectura.Text = "x00"
        Me.Lbl_Arquitectura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Link_JEDUCE_Biblio
        '
        Me.Link_JEDUCE_Biblio.AutoSize = True
        Me.Link_JEDUCE_Biblio.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Link_JEDUCE_Biblio.Location = New System.Drawing.Point(426, 318)
        Me.Link_JEDUCE_Biblio.Name = "Link_JEDUCE_Biblio"
        Me.Link_JEDUCE_Biblio.Size = New System.Drawing.Size(251, 18)
        Me.Link_JEDUCE_Biblio.TabIndex = 69
        Me.Link_JEDUCE_Biblio.TabStop = True
        Me.Link_JEDUCE_Biblio.Text = "Ref. Bibliográficas desde la JEDUCE"
        '
        'Btn_Configura
        '
        Me.Btn_Configura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Configura.BackColor = System.Drawing.Color.White
        Me.Btn_Configura.Image = CType(resources.GetObject("Btn_Configura.Image"), System.Drawing.Image)
        Me.Btn_Configura.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Configura.Location = New System.Drawing.Point(744, 212)
        Me.Btn_Configura.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_Configura.Name = "Btn_Configura"
        Me.Btn_Configura.Size = New System.Drawing.Size(77, 69)
        Me.Btn_Configura.TabIndex = 41
        Me.Btn_Configura.Text = "Herramientas"
        Me.Btn_Configura.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Configura.UseVisualStyleBackColor = False
        '
        'Btn_FolderReporte
        '
        Me.Btn_FolderReporte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_FolderReporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_FolderReporte.ForeColor = System.Drawing.Color.Black
        Me.Btn_FolderReporte.Image = CType(resources.GetObject("Btn_FolderReporte.Image"), System.Drawing.Image)
        Me.Btn_FolderReporte.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_FolderReporte.Location = New System.Drawing.Point(758, 130)
        Me.Btn_FolderReporte.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_FolderReporte.Name = "Btn_FolderReporte"
        Me.Btn_FolderReporte.Size = New System.Drawing.Size(63, 76)
        Me.Btn_FolderReporte.TabIndex = 38
        Me.Btn_FolderReporte.Text = "Reportes"
        Me.Btn_FolderReporte.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_FolderReporte.UseVisualStyleBackColor = True
        '
        'Btn_Dtva
        '
        Me.Btn_Dtva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Dtva.BackColor = System.Drawing.Color.White
        Me.Btn_Dtva.Image = CType(resources.GetObject("Btn_Dtva.Image"), System.Drawing.Image)
        Me.Btn_Dtva.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Dtva.Location = New System.Drawing.Point(743, 287)
        Me.Btn_Dtva.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_Dtva.Name = "Btn_Dtva"
        Me.Btn_Dtva.Size = New System.Drawing.Size(77, 69)
        Me.Btn_Dtva.TabIndex = 39
        Me.Btn_Dtva.Text = "Directiva"
        Me.Btn_Dtva.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Dtva.UseVisualStyleBackColor = False
        '
        'Btn_Acerca
        '
        Me.Btn_Acerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Acerca.BackColor = System.Drawing.Color.White
        Me.Btn_Acerca.Image = CType(resources.GetObject("Btn_Acerca.Image"), System.Drawing.Image)
        Me.Btn_Acerca.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Acerca.Location = New System.Drawing.Point(744, 363)
        Me.Btn_Acerca.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_Acerca.Name = "Btn_Acerca"
        Me.Btn_Acerca.Size = New System.Drawing.Size(77, 69)
        Me.Btn_Acerca.TabIndex = 38
        Me.Btn_Acerca.Text = "Acerca de ..."
        Me.Btn_Acerca.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TT_Menu.SetToolTip(Me.Btn_Acerca, "Acerca de..")
        Me.Btn_Acerca.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.FondoMain
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(827, 450)
        Me.PictureBox1.TabIndex = 58
        Me.PictureBox1.TabStop = False
        '
        'Pic_Act_RI
        '
        Me.Pic_Act_RI.Location = New System.Drawing.Point(127, 20)
        Me.Pic_Act_RI.Name = "Pic_Act_RI"
        Me.Pic_Act_RI.Size = New System.Drawing.Size(38, 28)
        Me.Pic_Act_RI.TabIndex = 70
        Me.Pic_Act_RI.TabStop = False
        '
        'Pic_IR
        '
        Me.Pic_IR.Location = New System.Drawing.Point(127, 15)
        Me.Pic_IR.Name = "Pic_IR"
        Me.Pic_IR.Size = New System.Drawing.Size(28, 31)
        Me.Pic_IR.TabIndex = 70
        Me.Pic_IR.TabStop = False
        '
        'TT_Menu
        '
        Me.TT_Menu.IsBalloon = True
        '
        'Link_JEDUCE_Bco
        '
        Me.Link_JEDUCE_Bco.AutoSize = True
        Me.Link_JEDUCE_Bco.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Link_JEDUCE_Bco.Location = New System.Drawing.Point(403, 343)
        Me.Link_JEDUCE_Bco.Name = "Link_JEDUCE_Bco"
        Me.Link_JEDUCE_Bco.Size = New System.Drawing.Size(274, 18)
        Me.Link_JEDUCE_Bco.TabIndex = 69
        Me.Link_JEDUCE_Bco.TabStop = True
        Me.Link_JEDUCE_Bco.Text = "Bancos de Preguntas desde la JEDUCE"
        '
        'F2_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(827, 450)
        Me.Controls.Add(Me.Link_JEDUCE_Bco)
        Me.Controls.Add(Me.Link_JEDUCE_Biblio)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Gpo_Btns)
        Me.Controls.Add(Me.Gpo_Tpreg)
        Me.Controls.Add(Me.Btn_ActualizaEntrenador)
        Me.Controls.Add(Me.Pnl_CountDown)
        Me.Controls.Add(Me.Link_Moodle)
        Me.Controls.Add(Me.Btn_Configura)
        Me.Controls.Add(Me.Btn_FolderReporte)
        Me.Controls.Add(Me.Lb_ArmaEsp)
        Me.Controls.Add(Me.Lbl_TipoExamYear)
        Me.Controls.Add(Me.Lbl_Arquitectura)
        Me.Controls.Add(Me.Lbl_EntrenaVer)
        Me.Controls.Add(Me.Lb_Titulo_Entrenador)
        Me.Controls.Add(Me.Lb_Grado)
        Me.Controls.Add(Me.Btn_Dtva)
        Me.Controls.Add(Me.Btn_Acerca)
        Me.Controls.Add(Me.Lb_Bienvenido)
        Me.Controls.Add(Me.LblUsername)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "F2_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Pnl_CountDown.ResumeLayout(False)
        Me.Pnl_CountDown.PerformLayout()
        Me.Gpo_Tpreg.ResumeLayout(False)
        Me.Gpo_Tpreg.PerformLayout()
        Me.Gpo_Btns.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Grpo_RRGG_Inglés.ResumeLayout(False)
        Me.Grpo_RRGG_Inglés.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Act_RI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_IR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lb_ArmaEsp As Label
    Friend WithEvents Lb_Grado As Label
    Friend WithEvents Lb_Bienvenido As Label
    Friend WithEvents LblUsername As Label
    Friend WithEvents Btn_FolderReporte As Button
    Friend WithEvents Btn_Acerca As Button
    Friend WithEvents Btn_Dtva As Button
    Friend WithEvents Btn_Estudiar As Button
    Friend WithEvents Btn_Practicar As Button
    Friend WithEvents Btn_Simular As Button
    Friend WithEvents Btn_Configura As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Link_Moodle As LinkLabel
    Friend WithEvents Lbl_TipoExamYear As Label
    Friend WithEvents Lb_Titulo_Entrenador As Label
    Friend WithEvents Lbl_EntrenaVer As Label
    Friend WithEvents Btn_ActualizaEntrenador As Button
    Friend WithEvents Timer_CheckTime As Timer
    Friend WithEvents Lb_DiasHoraMinSeg As Label
    Friend WithEvents Lb_Days As Label
    Friend WithEvents Lb_FaltaPaExamen As Label
    Friend WithEvents Lbl_FechaExamen As Label
    Friend WithEvents Pnl_CountDown As Panel
    Friend WithEvents Gpo_Tpreg As GroupBox
    Friend WithEvents Rbtn_Todo As RadioButton
    Friend WithEvents Rbtn_Biblio As RadioButton
    Friend WithEvents Rbtn_Banco_Jeduce As RadioButton
    Friend WithEvents Gpo_Btns As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Lb_Actu_TECNICA As Label
    Friend WithEvents Lb_Actu_INGLES As Label
    Friend WithEvents Lb_Actu_RRGG As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Lbl_Arquitectura As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Link_JEDUCE_Biblio As LinkLabel
    Friend WithEvents Grpo_RRGG_Inglés As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Pic_Act_RI As PictureBox
    Friend WithEvents Pic_IR As PictureBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Lb_Total_Esp As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Btn_Desc_RRGG_Ingles As Button
    Friend WithEvents Btn_Desc_Esp As Button
    Friend WithEvents TT_Menu As ToolTip
    Friend WithEvents Link_JEDUCE_Bco As LinkLabel
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Lb_Total_Ingles As Label
    Friend WithEvents Lb_Total_RRGG As Label
    Friend WithEvents Lb_BcoJeduceIngles As Label
    Friend WithEvents Lb_BcoJeduceRRGG As Label
    Friend WithEvents Lb_BcoJeduceEsp As Label
End Class
