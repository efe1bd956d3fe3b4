<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Practicar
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Practicar))
        Me.Pnl_Superior = New System.Windows.Forms.Panel()
        Me.Gpo_BcosPP = New System.Windows.Forms.GroupBox()
        Me.RB_Personal = New System.Windows.Forms.RadioButton()
        Me.RB_Principal = New System.Windows.Forms.RadioButton()
        Me.Pnl_Principal = New System.Windows.Forms.Panel()
        Me.Lb_Pr_RRGG = New System.Windows.Forms.Label()
        Me.Lb_Total_Principal = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lb_Pr_Esp = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lb_Pr_Ingles = New System.Windows.Forms.Label()
        Me.Pnl_Personal = New System.Windows.Forms.Panel()
        Me.Lb_Total_Personal = New System.Windows.Forms.Label()
        Me.Lb_P_Esp = New System.Windows.Forms.Label()
        Me.Lb_P_RRGG = New System.Windows.Forms.Label()
        Me.Lb_NomP_Ingles = New System.Windows.Forms.Label()
        Me.Lb_P_Ingles = New System.Windows.Forms.Label()
        Me.Lb_NomP_RRGG = New System.Windows.Forms.Label()
        Me.Lb_NomP_Esp = New System.Windows.Forms.Label()
        Me.btnAbreviaturas = New System.Windows.Forms.Button()
        Me.Cmb_FontSize = New System.Windows.Forms.ComboBox()
        Me.Pic_Deshacer = New System.Windows.Forms.PictureBox()
        Me.Lb_Font = New System.Windows.Forms.Label()
        Me.Btn_Achica = New System.Windows.Forms.Button()
        Me.Lb_P_Subtema = New System.Windows.Forms.Label()
        Me.Lb_P_Asignatura = New System.Windows.Forms.Label()
        Me.Lb_P_Tema = New System.Windows.Forms.Label()
        Me.Gpo_Estadística = New System.Windows.Forms.GroupBox()
        Me.Chk_Incorrectas = New System.Windows.Forms.CheckBox()
        Me.LabIntentos = New System.Windows.Forms.Label()
        Me.Lb_Est_Incorrect = New System.Windows.Forms.Label()
        Me.LabIncorrectas = New System.Windows.Forms.Label()
        Me.LabCorrectas = New System.Windows.Forms.Label()
        Me.Lb_correct = New System.Windows.Forms.Label()
        Me.Label_intentos = New System.Windows.Forms.Label()
        Me.Gpo_Opciones = New System.Windows.Forms.GroupBox()
        Me.Chk_SeparaOpc = New System.Windows.Forms.CheckBox()
        Me.Chk_Alter_V_H = New System.Windows.Forms.CheckBox()
        Me.Chk_NumeroPreg = New System.Windows.Forms.CheckBox()
        Me.Gpo_Cronometro = New System.Windows.Forms.GroupBox()
        Me.ImgTimerDetenido = New System.Windows.Forms.PictureBox()
        Me.Lb_CronoReglam = New System.Windows.Forms.Label()
        Me.ImgTimeTrabajando = New System.Windows.Forms.PictureBox()
        Me.CheckMostrarAviso = New System.Windows.Forms.CheckBox()
        Me.LSp = New System.Windows.Forms.Label()
        Me.LMp = New System.Windows.Forms.Label()
        Me.Lb_preg = New System.Windows.Forms.Label()
        Me.Lb_crono_Regl = New System.Windows.Forms.Label()
        Me.Lb_dospuntos = New System.Windows.Forms.Label()
        Me.Gpo_CmbPreguntas = New System.Windows.Forms.GroupBox()
        Me.Chk_NumPreg1 = New System.Windows.Forms.CheckBox()
        Me.Lb_SubTema = New System.Windows.Forms.Label()
        Me.Cmbo_Subtema = New System.Windows.Forms.ComboBox()
        Me.Cmbo_Tema = New System.Windows.Forms.ComboBox()
        Me.RTextEdit = New System.Windows.Forms.RichTextBox()
        Me.Lb_Tema = New System.Windows.Forms.Label()
        Me.Lb_Asignatura = New System.Windows.Forms.Label()
        Me.Cmbo_Asignatura = New System.Windows.Forms.ComboBox()
        Me.RTextBoxRef_Traduccion = New System.Windows.Forms.RichTextBox()
        Me.Btn_SalirTest = New System.Windows.Forms.Button()
        Me.Pnl_Inferior = New System.Windows.Forms.Panel()
        Me.Lb_rest = New System.Windows.Forms.Label()
        Me.Lb_total_preg = New System.Windows.Forms.Label()
        Me.Lb_numActual = New System.Windows.Forms.Label()
        Me.Lb_total_preguntas = New System.Windows.Forms.Label()
        Me.Lb_restantes = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.TimerReglam = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPregunta = New System.Windows.Forms.Timer(Me.components)
        Me.RTextBoxReporte = New System.Windows.Forms.RichTextBox()
        Me.Pic_BienHecho = New System.Windows.Forms.PictureBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.WB_Reporte = New System.Windows.Forms.WebBrowser()
        Me.Pnl_Superior.SuspendLayout()
        Me.Gpo_BcosPP.SuspendLayout()
        Me.Pnl_Principal.SuspendLayout()
        Me.Pnl_Personal.SuspendLayout()
        CType(Me.Pic_Deshacer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpo_Estadística.SuspendLayout()
        Me.Gpo_Opciones.SuspendLayout()
        Me.Gpo_Cronometro.SuspendLayout()
        CType(Me.ImgTimerDetenido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTimeTrabajando, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpo_CmbPreguntas.SuspendLayout()
        Me.Pnl_Inferior.SuspendLayout()
        CType(Me.Pic_BienHecho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pnl_Superior
        '
        Me.Pnl_Superior.BackColor = System.Drawing.Color.DarkGreen
        Me.Pnl_Superior.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Superior.Controls.Add(Me.Gpo_BcosPP)
        Me.Pnl_Superior.Controls.Add(Me.btnAbreviaturas)
        Me.Pnl_Superior.Controls.Add(Me.Cmb_FontSize)
        Me.Pnl_Superior.Controls.Add(Me.Pic_Deshacer)
        Me.Pnl_Superior.Controls.Add(Me.Lb_Font)
        Me.Pnl_Superior.Controls.Add(Me.Btn_Achica)
        Me.Pnl_Superior.Controls.Add(Me.Lb_P_Subtema)
        Me.Pnl_Superior.Controls.Add(Me.Lb_P_Asignatura)
        Me.Pnl_Superior.Controls.Add(Me.Lb_P_Tema)
        Me.Pnl_Superior.Controls.Add(Me.Gpo_Estadística)
        Me.Pnl_Superior.Controls.Add(Me.Gpo_Opciones)
        Me.Pnl_Superior.Controls.Add(Me.Gpo_Cronometro)
        Me.Pnl_Superior.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pnl_Superior.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pnl_Superior.Location = New System.Drawing.Point(0, 0)
        Me.Pnl_Superior.Name = "Pnl_Superior"
        Me.Pnl_Superior.Size = New System.Drawing.Size(1184, 140)
        Me.Pnl_Superior.TabIndex = 61
        '
        'Gpo_BcosPP
        '
        Me.Gpo_BcosPP.Controls.Add(Me.RB_Personal)
        Me.Gpo_BcosPP.Controls.Add(Me.RB_Principal)
        Me.Gpo_BcosPP.Controls.Add(Me.Pnl_Principal)
        Me.Gpo_BcosPP.Controls.Add(Me.Pnl_Personal)
        Me.Gpo_BcosPP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gpo_BcosPP.ForeColor = System.Drawing.Color.Yellow
        Me.Gpo_BcosPP.Location = New System.Drawing.Point(3, 0)
        Me.Gpo_BcosPP.Name = "Gpo_BcosPP"
        Me.Gpo_BcosPP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Gpo_BcosPP.Size = New System.Drawing.Size(167, 134)
        Me.Gpo_BcosPP.TabIndex = 199
        Me.Gpo_BcosPP.TabStop = False
        Me.Gpo_BcosPP.Text = "Banco"
        '
        'RB_Personal
        '
        Me.RB_Personal.AutoSize = True
        Me.RB_Personal.BackColor = System.Drawing.Color.DarkGreen
        Me.RB_Personal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Personal.ForeColor = System.Drawing.Color.LightGray
        Me.RB_Personal.Location = New System.Drawing.Point(6, 84)
        Me.RB_Personal.Name = "RB_Personal"
        Me.RB_Personal.Size = New System.Drawing.Size(82, 20)
        Me.RB_Personal.TabIndex = 101
        Me.RB_Personal.Text = "Personal"
        Me.RB_Personal.UseVisualStyleBackColor = False
        '
        'RB_Principal
        '
        Me.RB_Principal.AutoSize = True
        Me.RB_Principal.BackColor = System.Drawing.Color.DarkGreen
        Me.RB_Principal.Checked = True
        Me.RB_Principal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Principal.ForeColor = System.Drawing.Color.Yellow
        Me.RB_Principal.Location = New System.Drawing.Point(6, 25)
        Me.RB_Principal.Name = "RB_Principal"
        Me.RB_Principal.Size = New System.Drawing.Size(83, 20)
        Me.RB_Principal.TabIndex = 102
        Me.RB_Principal.TabStop = True
        Me.RB_Principal.Text = "Principal"
        Me.RB_Principal.UseVisualStyleBackColor = False
        '
        'Pnl_Principal
        '
        Me.Pnl_Principal.BackColor = System.Drawing.Color.DarkGreen
        Me.Pnl_Principal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Principal.Controls.Add(Me.Lb_Pr_RRGG)
        Me.Pnl_Principal.Controls.Add(Me.Lb_Total_Principal)
        Me.Pnl_Principal.Controls.Add(Me.Label3)
        Me.Pnl_Principal.Controls.Add(Me.Lb_Pr_Esp)
        Me.Pnl_Principal.Controls.Add(Me.Label4)
        Me.Pnl_Principal.Controls.Add(Me.Label1)
        Me.Pnl_Principal.Controls.Add(Me.Lb_Pr_Ingles)
        Me.Pnl_Principal.Location = New System.Drawing.Point(23, 13)
        Me.Pnl_Principal.Name = "Pnl_Principal"
        Me.Pnl_Principal.Size = New System.Drawing.Size(141, 57)
        Me.Pnl_Principal.TabIndex = 83
        '
        'Lb_Pr_RRGG
        '
        Me.Lb_Pr_RRGG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_Pr_RRGG.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Pr_RRGG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Pr_RRGG.ForeColor = System.Drawing.Color.Yellow
        Me.Lb_Pr_RRGG.Location = New System.Drawing.Point(60, 20)
        Me.Lb_Pr_RRGG.Name = "Lb_Pr_RRGG"
        Me.Lb_Pr_RRGG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Pr_RRGG.Size = New System.Drawing.Size(37, 15)
        Me.Lb_Pr_RRGG.TabIndex = 199
        Me.Lb_Pr_RRGG.Text = "0000"
        Me.Lb_Pr_RRGG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_Total_Principal
        '
        Me.Lb_Total_Principal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_Total_Principal.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Total_Principal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Total_Principal.ForeColor = System.Drawing.Color.Yellow
        Me.Lb_Total_Principal.Location = New System.Drawing.Point(6, 35)
        Me.Lb_Total_Principal.Name = "Lb_Total_Principal"
        Me.Lb_Total_Principal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Total_Principal.Size = New System.Drawing.Size(37, 15)
        Me.Lb_Total_Principal.TabIndex = 198
        Me.Lb_Total_Principal.Text = "0000"
        Me.Lb_Total_Principal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(99, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 14)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "RRGG"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_Pr_Esp
        '
        Me.Lb_Pr_Esp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_Pr_Esp.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Pr_Esp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Pr_Esp.ForeColor = System.Drawing.Color.Yellow
        Me.Lb_Pr_Esp.Location = New System.Drawing.Point(60, 37)
        Me.Lb_Pr_Esp.Name = "Lb_Pr_Esp"
        Me.Lb_Pr_Esp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Pr_Esp.Size = New System.Drawing.Size(37, 15)
        Me.Lb_Pr_Esp.TabIndex = 199
        Me.Lb_Pr_Esp.Text = "0000"
        Me.Lb_Pr_Esp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(99, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 14)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "Esp"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(99, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 14)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "Inglés"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_Pr_Ingles
        '
        Me.Lb_Pr_Ingles.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_Pr_Ingles.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Pr_Ingles.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Pr_Ingles.ForeColor = System.Drawing.Color.Yellow
        Me.Lb_Pr_Ingles.Location = New System.Drawing.Point(60, 2)
        Me.Lb_Pr_Ingles.Name = "Lb_Pr_Ingles"
        Me.Lb_Pr_Ingles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Pr_Ingles.Size = New System.Drawing.Size(37, 17)
        Me.Lb_Pr_Ingles.TabIndex = 199
        Me.Lb_Pr_Ingles.Text = "0000"
        Me.Lb_Pr_Ingles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pnl_Personal
        '
        Me.Pnl_Personal.BackColor = System.Drawing.Color.Transparent
        Me.Pnl_Personal.Controls.Add(Me.Lb_Total_Personal)
        Me.Pnl_Personal.Controls.Add(Me.Lb_P_Esp)
        Me.Pnl_Personal.Controls.Add(Me.Lb_P_RRGG)
        Me.Pnl_Personal.Controls.Add(Me.Lb_NomP_Ingles)
        Me.Pnl_Personal.Controls.Add(Me.Lb_P_Ingles)
        Me.Pnl_Personal.Controls.Add(Me.Lb_NomP_RRGG)
        Me.Pnl_Personal.Controls.Add(Me.Lb_NomP_Esp)
        Me.Pnl_Personal.Enabled = False
        Me.Pnl_Personal.Location = New System.Drawing.Point(23, 72)
        Me.Pnl_Personal.Name = "Pnl_Personal"
        Me.Pnl_Personal.Size = New System.Drawing.Size(141, 57)
        Me.Pnl_Personal.TabIndex = 199
        '
        'Lb_Total_Personal
        '
        Me.Lb_Total_Personal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_Total_Personal.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Total_Personal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Total_Personal.ForeColor = System.Drawing.Color.Yellow
        Me.Lb_Total_Personal.Location = New System.Drawing.Point(10, 35)
        Me.Lb_Total_Personal.Name = "Lb_Total_Personal"
        Me.Lb_Total_Personal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Total_Personal.Size = New System.Drawing.Size(37, 15)
        Me.Lb_Total_Personal.TabIndex = 199
        Me.Lb_Total_Personal.Text = "0000"
        Me.Lb_Total_Personal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_P_Esp
        '
        Me.Lb_P_Esp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_P_Esp.BackColor = System.Drawing.Color.Transparent
        Me.Lb_P_Esp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_P_Esp.ForeColor = System.Drawing.Color.Yellow
        Me.Lb_P_Esp.Location = New System.Drawing.Point(61, 39)
        Me.Lb_P_Esp.Name = "Lb_P_Esp"
        Me.Lb_P_Esp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_P_Esp.Size = New System.Drawing.Size(37, 15)
        Me.Lb_P_Esp.TabIndex = 199
        Me.Lb_P_Esp.Text = "0000"
        Me.Lb_P_Esp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_P_RRGG
        '
        Me.Lb_P_RRGG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_P_RRGG.BackColor = System.Drawing.Color.Transparent
        Me.Lb_P_RRGG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_P_RRGG.ForeColor = System.Drawing.Color.Yellow
        Me.Lb_P_RRGG.Location = New System.Drawing.Point(61, 22)
        Me.Lb_P_RRGG.Name = "Lb_P_RRGG"
        Me.Lb_P_RRGG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_P_RRGG.Size = New System.Drawing.Size(37, 15)
        Me.Lb_P_RRGG.TabIndex = 199
        Me.Lb_P_RRGG.Text = "0000"
        Me.Lb_P_RRGG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_NomP_Ingles
        '
        Me.Lb_NomP_Ingles.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_NomP_Ingles.AutoSize = True
        Me.Lb_NomP_Ingles.BackColor = System.Drawing.Color.Transparent
        Me.Lb_NomP_Ingles.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_NomP_Ingles.ForeColor = System.Drawing.Color.White
        Me.Lb_NomP_Ingles.Location = New System.Drawing.Point(100, 5)
        Me.Lb_NomP_Ingles.Name = "Lb_NomP_Ingles"
        Me.Lb_NomP_Ingles.Size = New System.Drawing.Size(35, 14)
        Me.Lb_NomP_Ingles.TabIndex = 65
        Me.Lb_NomP_Ingles.Text = "Inglés"
        Me.Lb_NomP_Ingles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_P_Ingles
        '
        Me.Lb_P_Ingles.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_P_Ingles.BackColor = System.Drawing.Color.Transparent
        Me.Lb_P_Ingles.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_P_Ingles.ForeColor = System.Drawing.Color.Yellow
        Me.Lb_P_Ingles.Location = New System.Drawing.Point(61, 4)
        Me.Lb_P_Ingles.Name = "Lb_P_Ingles"
        Me.Lb_P_Ingles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_P_Ingles.Size = New System.Drawing.Size(37, 17)
        Me.Lb_P_Ingles.TabIndex = 199
        Me.Lb_P_Ingles.Text = "0000"
        Me.Lb_P_Ingles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_NomP_RRGG
        '
        Me.Lb_NomP_RRGG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_NomP_RRGG.AutoSize = True
        Me.Lb_NomP_RRGG.BackColor = System.Drawing.Color.Transparent
        Me.Lb_NomP_RRGG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_NomP_RRGG.ForeColor = System.Drawing.Color.White
        Me.Lb_NomP_RRGG.Location = New System.Drawing.Point(100, 23)
        Me.Lb_NomP_RRGG.Name = "Lb_NomP_RRGG"
        Me.Lb_NomP_RRGG.Size = New System.Drawing.Size(37, 14)
        Me.Lb_NomP_RRGG.TabIndex = 65
        Me.Lb_NomP_RRGG.Text = "RRGG"
        Me.Lb_NomP_RRGG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_NomP_Esp
        '
        Me.Lb_NomP_Esp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_NomP_Esp.AutoSize = True
        Me.Lb_NomP_Esp.BackColor = System.Drawing.Color.Transparent
        Me.Lb_NomP_Esp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_NomP_Esp.ForeColor = System.Drawing.Color.White
        Me.Lb_NomP_Esp.Location = New System.Drawing.Point(100, 39)
        Me.Lb_NomP_Esp.Name = "Lb_NomP_Esp"
        Me.Lb_NomP_Esp.Size = New System.Drawing.Size(25, 14)
        Me.Lb_NomP_Esp.TabIndex = 65
        Me.Lb_NomP_Esp.Text = "Esp"
        Me.Lb_NomP_Esp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAbreviaturas
        '
        Me.btnAbreviaturas.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbreviaturas.Location = New System.Drawing.Point(470, 8)
        Me.btnAbreviaturas.Name = "btnAbreviaturas"
        Me.btnAbreviaturas.Size = New System.Drawing.Size(116, 23)
        Me.btnAbreviaturas.TabIndex = 196
        Me.btnAbreviaturas.Text = "Abreviaturas"
        Me.btnAbreviaturas.UseVisualStyleBackColor = True
        '
        'Cmb_FontSize
        '
        Me.Cmb_FontSize.FormattingEnabled = True
        Me.Cmb_FontSize.Items.AddRange(New Object() {"12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"})
        Me.Cmb_FontSize.Location = New System.Drawing.Point(236, 9)
        Me.Cmb_FontSize.Name = "Cmb_FontSize"
        Me.Cmb_FontSize.Size = New System.Drawing.Size(51, 25)
        Me.Cmb_FontSize.TabIndex = 81
        Me.Cmb_FontSize.Text = "16"
        '
        'Pic_Deshacer
        '
        Me.Pic_Deshacer.Image = CType(resources.GetObject("Pic_Deshacer.Image"), System.Drawing.Image)
        Me.Pic_Deshacer.Location = New System.Drawing.Point(293, 10)
        Me.Pic_Deshacer.Name = "Pic_Deshacer"
        Me.Pic_Deshacer.Size = New System.Drawing.Size(23, 23)
        Me.Pic_Deshacer.TabIndex = 101
        Me.Pic_Deshacer.TabStop = False
        '
        'Lb_Font
        '
        Me.Lb_Font.AutoSize = True
        Me.Lb_Font.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Font.ForeColor = System.Drawing.Color.White
        Me.Lb_Font.Location = New System.Drawing.Point(190, 13)
        Me.Lb_Font.Name = "Lb_Font"
        Me.Lb_Font.Size = New System.Drawing.Size(40, 14)
        Me.Lb_Font.TabIndex = 80
        Me.Lb_Font.Text = "Fuente"
        '
        'Btn_Achica
        '
        Me.Btn_Achica.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Achica.Location = New System.Drawing.Point(348, 8)
        Me.Btn_Achica.Name = "Btn_Achica"
        Me.Btn_Achica.Size = New System.Drawing.Size(116, 23)
        Me.Btn_Achica.TabIndex = 78
        Me.Btn_Achica.Text = "Achica la cancha"
        Me.Btn_Achica.UseVisualStyleBackColor = True
        Me.Btn_Achica.Visible = False
        '
        'Lb_P_Subtema
        '
        Me.Lb_P_Subtema.AutoSize = True
        Me.Lb_P_Subtema.BackColor = System.Drawing.Color.Transparent
        Me.Lb_P_Subtema.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_P_Subtema.ForeColor = System.Drawing.Color.White
        Me.Lb_P_Subtema.Location = New System.Drawing.Point(190, 117)
        Me.Lb_P_Subtema.Name = "Lb_P_Subtema"
        Me.Lb_P_Subtema.Size = New System.Drawing.Size(57, 15)
        Me.Lb_P_Subtema.TabIndex = 77
        Me.Lb_P_Subtema.Text = "Subtema"
        Me.Lb_P_Subtema.Visible = False
        '
        'Lb_P_Asignatura
        '
        Me.Lb_P_Asignatura.AutoSize = True
        Me.Lb_P_Asignatura.BackColor = System.Drawing.Color.Transparent
        Me.Lb_P_Asignatura.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_P_Asignatura.ForeColor = System.Drawing.Color.White
        Me.Lb_P_Asignatura.Location = New System.Drawing.Point(189, 75)
        Me.Lb_P_Asignatura.Name = "Lb_P_Asignatura"
        Me.Lb_P_Asignatura.Size = New System.Drawing.Size(66, 15)
        Me.Lb_P_Asignatura.TabIndex = 77
        Me.Lb_P_Asignatura.Text = "Asignatura"
        Me.Lb_P_Asignatura.Visible = False
        '
        'Lb_P_Tema
        '
        Me.Lb_P_Tema.AutoSize = True
        Me.Lb_P_Tema.BackColor = System.Drawing.Color.Transparent
        Me.Lb_P_Tema.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_P_Tema.ForeColor = System.Drawing.Color.White
        Me.Lb_P_Tema.Location = New System.Drawing.Point(190, 96)
        Me.Lb_P_Tema.Name = "Lb_P_Tema"
        Me.Lb_P_Tema.Size = New System.Drawing.Size(38, 15)
        Me.Lb_P_Tema.TabIndex = 77
        Me.Lb_P_Tema.Text = "Tema"
        Me.Lb_P_Tema.Visible = False
        '
        'Gpo_Estadística
        '
        Me.Gpo_Estadística.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gpo_Estadística.Controls.Add(Me.Chk_Incorrectas)
        Me.Gpo_Estadística.Controls.Add(Me.LabIntentos)
        Me.Gpo_Estadística.Controls.Add(Me.Lb_Est_Incorrect)
        Me.Gpo_Estadística.Controls.Add(Me.LabIncorrectas)
        Me.Gpo_Estadística.Controls.Add(Me.LabCorrectas)
        Me.Gpo_Estadística.Controls.Add(Me.Lb_correct)
        Me.Gpo_Estadística.Controls.Add(Me.Label_intentos)
        Me.Gpo_Estadística.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gpo_Estadística.ForeColor = System.Drawing.Color.Yellow
        Me.Gpo_Estadística.Location = New System.Drawing.Point(868, 2)
        Me.Gpo_Estadística.Name = "Gpo_Estadística"
        Me.Gpo_Estadística.Size = New System.Drawing.Size(124, 77)
        Me.Gpo_Estadística.TabIndex = 66
        Me.Gpo_Estadística.TabStop = False
        Me.Gpo_Estadística.Text = "Estadísticas"
        Me.Gpo_Estadística.Visible = False
        '
        'Chk_Incorrectas
        '
        Me.Chk_Incorrectas.AutoSize = True
        Me.Chk_Incorrectas.Location = New System.Drawing.Point(106, 38)
        Me.Chk_Incorrectas.Name = "Chk_Incorrectas"
        Me.Chk_Incorrectas.Size = New System.Drawing.Size(15, 14)
        Me.Chk_Incorrectas.TabIndex = 80
        Me.Chk_Incorrectas.UseVisualStyleBackColor = True
        '
        'LabIntentos
        '
        Me.LabIntentos.AutoSize = True
        Me.LabIntentos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabIntentos.ForeColor = System.Drawing.Color.Yellow
        Me.LabIntentos.Location = New System.Drawing.Point(74, 54)
        Me.LabIntentos.Name = "LabIntentos"
        Me.LabIntentos.Size = New System.Drawing.Size(13, 14)
        Me.LabIntentos.TabIndex = 67
        Me.LabIntentos.Text = "0"
        '
        'Lb_Est_Incorrect
        '
        Me.Lb_Est_Incorrect.AutoSize = True
        Me.Lb_Est_Incorrect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Est_Incorrect.ForeColor = System.Drawing.Color.White
        Me.Lb_Est_Incorrect.Location = New System.Drawing.Point(5, 36)
        Me.Lb_Est_Incorrect.Name = "Lb_Est_Incorrect"
        Me.Lb_Est_Incorrect.Size = New System.Drawing.Size(62, 14)
        Me.Lb_Est_Incorrect.TabIndex = 65
        Me.Lb_Est_Incorrect.Text = "Incorrectas"
        '
        'LabIncorrectas
        '
        Me.LabIncorrectas.AutoSize = True
        Me.LabIncorrectas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabIncorrectas.ForeColor = System.Drawing.Color.Yellow
        Me.LabIncorrectas.Location = New System.Drawing.Point(74, 36)
        Me.LabIncorrectas.Name = "LabIncorrectas"
        Me.LabIncorrectas.Size = New System.Drawing.Size(13, 14)
        Me.LabIncorrectas.TabIndex = 65
        Me.LabIncorrectas.Text = "0"
        '
        'LabCorrectas
        '
        Me.LabCorrectas.AutoSize = True
        Me.LabCorrectas.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabCorrectas.ForeColor = System.Drawing.Color.Yellow
        Me.LabCorrectas.Location = New System.Drawing.Point(74, 18)
        Me.LabCorrectas.Name = "LabCorrectas"
        Me.LabCorrectas.Size = New System.Drawing.Size(13, 14)
        Me.LabCorrectas.TabIndex = 65
        Me.LabCorrectas.Text = "0"
        '
        'Lb_correct
        '
        Me.Lb_correct.AutoSize = True
        Me.Lb_correct.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_correct.ForeColor = System.Drawing.Color.White
        Me.Lb_correct.Location = New System.Drawing.Point(12, 18)
        Me.Lb_correct.Name = "Lb_correct"
        Me.Lb_correct.Size = New System.Drawing.Size(55, 14)
        Me.Lb_correct.TabIndex = 64
        Me.Lb_correct.Text = "Correctas"
        '
        'Label_intentos
        '
        Me.Label_intentos.AutoSize = True
        Me.Label_intentos.BackColor = System.Drawing.Color.DarkGreen
        Me.Label_intentos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_intentos.ForeColor = System.Drawing.Color.White
        Me.Label_intentos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_intentos.Location = New System.Drawing.Point(22, 54)
        Me.Label_intentos.Name = "Label_intentos"
        Me.Label_intentos.Size = New System.Drawing.Size(45, 14)
        Me.Label_intentos.TabIndex = 47
        Me.Label_intentos.Text = "Intentos"
        '
        'Gpo_Opciones
        '
        Me.Gpo_Opciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gpo_Opciones.BackColor = System.Drawing.Color.DarkGreen
        Me.Gpo_Opciones.Controls.Add(Me.Chk_SeparaOpc)
        Me.Gpo_Opciones.Controls.Add(Me.Chk_Alter_V_H)
        Me.Gpo_Opciones.Controls.Add(Me.Chk_NumeroPreg)
        Me.Gpo_Opciones.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gpo_Opciones.ForeColor = System.Drawing.Color.Yellow
        Me.Gpo_Opciones.Location = New System.Drawing.Point(707, 2)
        Me.Gpo_Opciones.Name = "Gpo_Opciones"
        Me.Gpo_Opciones.Size = New System.Drawing.Size(156, 77)
        Me.Gpo_Opciones.TabIndex = 76
        Me.Gpo_Opciones.TabStop = False
        Me.Gpo_Opciones.Text = "Opciones"
        Me.Gpo_Opciones.Visible = False
        '
        'Chk_SeparaOpc
        '
        Me.Chk_SeparaOpc.AutoSize = True
        Me.Chk_SeparaOpc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_SeparaOpc.ForeColor = System.Drawing.Color.White
        Me.Chk_SeparaOpc.Location = New System.Drawing.Point(6, 53)
        Me.Chk_SeparaOpc.Name = "Chk_SeparaOpc"
        Me.Chk_SeparaOpc.Size = New System.Drawing.Size(125, 18)
        Me.Chk_SeparaOpc.TabIndex = 102
        Me.Chk_SeparaOpc.Text = "Alternativas separar"
        Me.Chk_SeparaOpc.UseVisualStyleBackColor = True
        '
        'Chk_Alter_V_H
        '
        Me.Chk_Alter_V_H.AutoSize = True
        Me.Chk_Alter_V_H.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Alter_V_H.ForeColor = System.Drawing.Color.White
        Me.Chk_Alter_V_H.Location = New System.Drawing.Point(6, 34)
        Me.Chk_Alter_V_H.Name = "Chk_Alter_V_H"
        Me.Chk_Alter_V_H.Size = New System.Drawing.Size(149, 18)
        Me.Chk_Alter_V_H.TabIndex = 103
        Me.Chk_Alter_V_H.Text = "Alternativas en horizontal"
        Me.Chk_Alter_V_H.UseVisualStyleBackColor = True
        '
        'Chk_NumeroPreg
        '
        Me.Chk_NumeroPreg.AutoSize = True
        Me.Chk_NumeroPreg.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_NumeroPreg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_NumeroPreg.ForeColor = System.Drawing.Color.White
        Me.Chk_NumeroPreg.Location = New System.Drawing.Point(6, 15)
        Me.Chk_NumeroPreg.Name = "Chk_NumeroPreg"
        Me.Chk_NumeroPreg.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chk_NumeroPreg.Size = New System.Drawing.Size(123, 18)
        Me.Chk_NumeroPreg.TabIndex = 100
        Me.Chk_NumeroPreg.Text = "Mostrar N° pregunta"
        Me.Chk_NumeroPreg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_NumeroPreg.UseVisualStyleBackColor = True
        '
        'Gpo_Cronometro
        '
        Me.Gpo_Cronometro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gpo_Cronometro.Controls.Add(Me.ImgTimerDetenido)
        Me.Gpo_Cronometro.Controls.Add(Me.Lb_CronoReglam)
        Me.Gpo_Cronometro.Controls.Add(Me.ImgTimeTrabajando)
        Me.Gpo_Cronometro.Controls.Add(Me.CheckMostrarAviso)
        Me.Gpo_Cronometro.Controls.Add(Me.LSp)
        Me.Gpo_Cronometro.Controls.Add(Me.LMp)
        Me.Gpo_Cronometro.Controls.Add(Me.Lb_preg)
        Me.Gpo_Cronometro.Controls.Add(Me.Lb_crono_Regl)
        Me.Gpo_Cronometro.Controls.Add(Me.Lb_dospuntos)
        Me.Gpo_Cronometro.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gpo_Cronometro.ForeColor = System.Drawing.Color.Yellow
        Me.Gpo_Cronometro.Location = New System.Drawing.Point(998, 2)
        Me.Gpo_Cronometro.Name = "Gpo_Cronometro"
        Me.Gpo_Cronometro.Size = New System.Drawing.Size(180, 77)
        Me.Gpo_Cronometro.TabIndex = 68
        Me.Gpo_Cronometro.TabStop = False
        Me.Gpo_Cronometro.Text = "Cronómetro"
        Me.Gpo_Cronometro.Visible = False
        '
        'ImgTimerDetenido
        '
        Me.ImgTimerDetenido.Image = CType(resources.GetObject("ImgTimerDetenido.Image"), System.Drawing.Image)
        Me.ImgTimerDetenido.Location = New System.Drawing.Point(121, 14)
        Me.ImgTimerDetenido.Name = "ImgTimerDetenido"
        Me.ImgTimerDetenido.Size = New System.Drawing.Size(54, 53)
        Me.ImgTimerDetenido.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTimerDetenido.TabIndex = 74
        Me.ImgTimerDetenido.TabStop = False
        '
        'Lb_CronoReglam
        '
        Me.Lb_CronoReglam.AutoSize = True
        Me.Lb_CronoReglam.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CronoReglam.ForeColor = System.Drawing.Color.Yellow
        Me.Lb_CronoReglam.Location = New System.Drawing.Point(69, 18)
        Me.Lb_CronoReglam.Name = "Lb_CronoReglam"
        Me.Lb_CronoReglam.Size = New System.Drawing.Size(49, 14)
        Me.Lb_CronoReglam.TabIndex = 73
        Me.Lb_CronoReglam.Text = "00:00:00"
        '
        'ImgTimeTrabajando
        '
        Me.ImgTimeTrabajando.Image = CType(resources.GetObject("ImgTimeTrabajando.Image"), System.Drawing.Image)
        Me.ImgTimeTrabajando.Location = New System.Drawing.Point(121, 14)
        Me.ImgTimeTrabajando.Name = "ImgTimeTrabajando"
        Me.ImgTimeTrabajando.Size = New System.Drawing.Size(54, 53)
        Me.ImgTimeTrabajando.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgTimeTrabajando.TabIndex = 70
        Me.ImgTimeTrabajando.TabStop = False
        Me.ImgTimeTrabajando.Visible = False
        '
        'CheckMostrarAviso
        '
        Me.CheckMostrarAviso.AutoSize = True
        Me.CheckMostrarAviso.Checked = True
        Me.CheckMostrarAviso.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckMostrarAviso.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckMostrarAviso.ForeColor = System.Drawing.Color.White
        Me.CheckMostrarAviso.Location = New System.Drawing.Point(6, 54)
        Me.CheckMostrarAviso.Name = "CheckMostrarAviso"
        Me.CheckMostrarAviso.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckMostrarAviso.Size = New System.Drawing.Size(98, 18)
        Me.CheckMostrarAviso.TabIndex = 72
        Me.CheckMostrarAviso.Text = "Mostrar avisos"
        Me.CheckMostrarAviso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckMostrarAviso.UseVisualStyleBackColor = True
        '
        'LSp
        '
        Me.LSp.AutoSize = True
        Me.LSp.BackColor = System.Drawing.Color.DarkGreen
        Me.LSp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSp.ForeColor = System.Drawing.Color.Yellow
        Me.LSp.Location = New System.Drawing.Point(104, 37)
        Me.LSp.Name = "LSp"
        Me.LSp.Size = New System.Drawing.Size(13, 14)
        Me.LSp.TabIndex = 68
        Me.LSp.Text = "0"
        '
        'LMp
        '
        Me.LMp.AutoSize = True
        Me.LMp.BackColor = System.Drawing.Color.DarkGreen
        Me.LMp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LMp.ForeColor = System.Drawing.Color.Yellow
        Me.LMp.Location = New System.Drawing.Point(74, 37)
        Me.LMp.Name = "LMp"
        Me.LMp.Size = New System.Drawing.Size(13, 14)
        Me.LMp.TabIndex = 66
        Me.LMp.Text = "0"
        '
        'Lb_preg
        '
        Me.Lb_preg.AutoSize = True
        Me.Lb_preg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_preg.ForeColor = System.Drawing.Color.White
        Me.Lb_preg.Location = New System.Drawing.Point(6, 37)
        Me.Lb_preg.Name = "Lb_preg"
        Me.Lb_preg.Size = New System.Drawing.Size(50, 14)
        Me.Lb_preg.TabIndex = 65
        Me.Lb_preg.Text = "Pregunta"
        '
        'Lb_crono_Regl
        '
        Me.Lb_crono_Regl.AutoSize = True
        Me.Lb_crono_Regl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_crono_Regl.ForeColor = System.Drawing.Color.White
        Me.Lb_crono_Regl.Location = New System.Drawing.Point(4, 17)
        Me.Lb_crono_Regl.Name = "Lb_crono_Regl"
        Me.Lb_crono_Regl.Size = New System.Drawing.Size(63, 14)
        Me.Lb_crono_Regl.TabIndex = 64
        Me.Lb_crono_Regl.Text = "Reglamento"
        '
        'Lb_dospuntos
        '
        Me.Lb_dospuntos.AutoSize = True
        Me.Lb_dospuntos.BackColor = System.Drawing.Color.DarkGreen
        Me.Lb_dospuntos.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_dospuntos.ForeColor = System.Drawing.Color.Yellow
        Me.Lb_dospuntos.Location = New System.Drawing.Point(88, 37)
        Me.Lb_dospuntos.Name = "Lb_dospuntos"
        Me.Lb_dospuntos.Size = New System.Drawing.Size(13, 15)
        Me.Lb_dospuntos.TabIndex = 75
        Me.Lb_dospuntos.Text = " :"
        '
        'Gpo_CmbPreguntas
        '
        Me.Gpo_CmbPreguntas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gpo_CmbPreguntas.BackColor = System.Drawing.Color.DarkGreen
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Chk_NumPreg1)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Lb_SubTema)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Cmbo_Subtema)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Cmbo_Tema)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.RTextEdit)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Lb_Tema)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Lb_Asignatura)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Cmbo_Asignatura)
        Me.Gpo_CmbPreguntas.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gpo_CmbPreguntas.ForeColor = System.Drawing.Color.Yellow
        Me.Gpo_CmbPreguntas.Location = New System.Drawing.Point(174, 164)
        Me.Gpo_CmbPreguntas.Name = "Gpo_CmbPreguntas"
        Me.Gpo_CmbPreguntas.Size = New System.Drawing.Size(942, 107)
        Me.Gpo_CmbPreguntas.TabIndex = 70
        Me.Gpo_CmbPreguntas.TabStop = False
        Me.Gpo_CmbPreguntas.Text = "Preguntas"
        '
        'Chk_NumPreg1
        '
        Me.Chk_NumPreg1.AutoSize = True
        Me.Chk_NumPreg1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_NumPreg1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_NumPreg1.ForeColor = System.Drawing.Color.White
        Me.Chk_NumPreg1.Location = New System.Drawing.Point(455, 19)
        Me.Chk_NumPreg1.Name = "Chk_NumPreg1"
        Me.Chk_NumPreg1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chk_NumPreg1.Size = New System.Drawing.Size(189, 20)
        Me.Chk_NumPreg1.TabIndex = 101
        Me.Chk_NumPreg1.Text = "Mostrar el N° de la pregunta"
        Me.Chk_NumPreg1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_NumPreg1.UseVisualStyleBackColor = True
        '
        'Lb_SubTema
        '
        Me.Lb_SubTema.AutoSize = True
        Me.Lb_SubTema.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_SubTema.ForeColor = System.Drawing.Color.White
        Me.Lb_SubTema.Location = New System.Drawing.Point(13, 78)
        Me.Lb_SubTema.Name = "Lb_SubTema"
        Me.Lb_SubTema.Size = New System.Drawing.Size(60, 16)
        Me.Lb_SubTema.TabIndex = 75
        Me.Lb_SubTema.Text = "Subtema"
        Me.Lb_SubTema.Visible = False
        '
        'Cmbo_Subtema
        '
        Me.Cmbo_Subtema.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmbo_Subtema.FormattingEnabled = True
        Me.Cmbo_Subtema.Location = New System.Drawing.Point(78, 75)
        Me.Cmbo_Subtema.Name = "Cmbo_Subtema"
        Me.Cmbo_Subtema.Size = New System.Drawing.Size(766, 26)
        Me.Cmbo_Subtema.TabIndex = 74
        Me.Cmbo_Subtema.Visible = False
        '
        'Cmbo_Tema
        '
        Me.Cmbo_Tema.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmbo_Tema.FormattingEnabled = True
        Me.Cmbo_Tema.Location = New System.Drawing.Point(78, 47)
        Me.Cmbo_Tema.Name = "Cmbo_Tema"
        Me.Cmbo_Tema.Size = New System.Drawing.Size(766, 26)
        Me.Cmbo_Tema.TabIndex = 68
        '
        'RTextEdit
        '
        Me.RTextEdit.BackColor = System.Drawing.Color.Linen
        Me.RTextEdit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTextEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTextEdit.Location = New System.Drawing.Point(325, 21)
        Me.RTextEdit.Name = "RTextEdit"
        Me.RTextEdit.Size = New System.Drawing.Size(41, 20)
        Me.RTextEdit.TabIndex = 73
        Me.RTextEdit.Text = ""
        Me.RTextEdit.Visible = False
        '
        'Lb_Tema
        '
        Me.Lb_Tema.AutoSize = True
        Me.Lb_Tema.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Tema.ForeColor = System.Drawing.Color.White
        Me.Lb_Tema.Location = New System.Drawing.Point(36, 52)
        Me.Lb_Tema.Name = "Lb_Tema"
        Me.Lb_Tema.Size = New System.Drawing.Size(39, 16)
        Me.Lb_Tema.TabIndex = 69
        Me.Lb_Tema.Text = "Tema"
        '
        'Lb_Asignatura
        '
        Me.Lb_Asignatura.AutoSize = True
        Me.Lb_Asignatura.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Asignatura.ForeColor = System.Drawing.Color.White
        Me.Lb_Asignatura.Location = New System.Drawing.Point(5, 23)
        Me.Lb_Asignatura.Name = "Lb_Asignatura"
        Me.Lb_Asignatura.Size = New System.Drawing.Size(70, 16)
        Me.Lb_Asignatura.TabIndex = 69
        Me.Lb_Asignatura.Text = "Asignatura"
        '
        'Cmbo_Asignatura
        '
        Me.Cmbo_Asignatura.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmbo_Asignatura.FormattingEnabled = True
        Me.Cmbo_Asignatura.Location = New System.Drawing.Point(78, 19)
        Me.Cmbo_Asignatura.Name = "Cmbo_Asignatura"
        Me.Cmbo_Asignatura.Size = New System.Drawing.Size(224, 26)
        Me.Cmbo_Asignatura.TabIndex = 67
        '
        'RTextBoxRef_Traduccion
        '
        Me.RTextBoxRef_Traduccion.BackColor = System.Drawing.Color.Linen
        Me.RTextBoxRef_Traduccion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTextBoxRef_Traduccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTextBoxRef_Traduccion.Location = New System.Drawing.Point(253, 433)
        Me.RTextBoxRef_Traduccion.Name = "RTextBoxRef_Traduccion"
        Me.RTextBoxRef_Traduccion.Size = New System.Drawing.Size(715, 152)
        Me.RTextBoxRef_Traduccion.TabIndex = 67
        Me.RTextBoxRef_Traduccion.Text = ""
        Me.RTextBoxRef_Traduccion.Visible = False
        '
        'Btn_SalirTest
        '
        Me.Btn_SalirTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_SalirTest.AutoSize = True
        Me.Btn_SalirTest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Btn_SalirTest.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Btn_SalirTest.FlatAppearance.BorderSize = 0
        Me.Btn_SalirTest.ForeColor = System.Drawing.Color.White
        Me.Btn_SalirTest.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Btn_SalirTest.Location = New System.Drawing.Point(1058, 7)
        Me.Btn_SalirTest.Name = "Btn_SalirTest"
        Me.Btn_SalirTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_SalirTest.Size = New System.Drawing.Size(114, 34)
        Me.Btn_SalirTest.TabIndex = 49
        Me.Btn_SalirTest.Text = "&Salir del Test"
        Me.Btn_SalirTest.UseVisualStyleBackColor = False
        Me.Btn_SalirTest.Visible = False
        '
        'Pnl_Inferior
        '
        Me.Pnl_Inferior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl_Inferior.BackColor = System.Drawing.Color.Gainsboro
        Me.Pnl_Inferior.Controls.Add(Me.Lb_rest)
        Me.Pnl_Inferior.Controls.Add(Me.Lb_total_preg)
        Me.Pnl_Inferior.Controls.Add(Me.Btn_SalirTest)
        Me.Pnl_Inferior.Controls.Add(Me.Lb_numActual)
        Me.Pnl_Inferior.Controls.Add(Me.Lb_total_preguntas)
        Me.Pnl_Inferior.Controls.Add(Me.Lb_restantes)
        Me.Pnl_Inferior.Controls.Add(Me.ProgressBar1)
        Me.Pnl_Inferior.Enabled = False
        Me.Pnl_Inferior.Location = New System.Drawing.Point(0, 630)
        Me.Pnl_Inferior.Name = "Pnl_Inferior"
        Me.Pnl_Inferior.Size = New System.Drawing.Size(1184, 46)
        Me.Pnl_Inferior.TabIndex = 64
        '
        'Lb_rest
        '
        Me.Lb_rest.AutoSize = True
        Me.Lb_rest.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_rest.Location = New System.Drawing.Point(8, 26)
        Me.Lb_rest.Name = "Lb_rest"
        Me.Lb_rest.Size = New System.Drawing.Size(51, 15)
        Me.Lb_rest.TabIndex = 102
        Me.Lb_rest.Text = "Restantes:"
        '
        'Lb_total_preg
        '
        Me.Lb_total_preg.AutoSize = True
        Me.Lb_total_preg.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_total_preg.Location = New System.Drawing.Point(29, 6)
        Me.Lb_total_preg.Name = "Lb_total_preg"
        Me.Lb_total_preg.Size = New System.Drawing.Size(30, 15)
        Me.Lb_total_preg.TabIndex = 102
        Me.Lb_total_preg.Text = "Total:"
        '
        'Lb_numActual
        '
        Me.Lb_numActual.AutoSize = True
        Me.Lb_numActual.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lb_numActual.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_numActual.ForeColor = System.Drawing.Color.Black
        Me.Lb_numActual.Location = New System.Drawing.Point(250, 16)
        Me.Lb_numActual.Name = "Lb_numActual"
        Me.Lb_numActual.Size = New System.Drawing.Size(14, 15)
        Me.Lb_numActual.TabIndex = 100
        Me.Lb_numActual.Text = "0"
        Me.Lb_numActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_numActual.Visible = False
        '
        'Lb_total_preguntas
        '
        Me.Lb_total_preguntas.AutoSize = True
        Me.Lb_total_preguntas.BackColor = System.Drawing.Color.Transparent
        Me.Lb_total_preguntas.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_total_preguntas.ForeColor = System.Drawing.Color.Black
        Me.Lb_total_preguntas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_total_preguntas.Location = New System.Drawing.Point(61, 6)
        Me.Lb_total_preguntas.Name = "Lb_total_preguntas"
        Me.Lb_total_preguntas.Size = New System.Drawing.Size(13, 16)
        Me.Lb_total_preguntas.TabIndex = 99
        Me.Lb_total_preguntas.Text = "0"
        Me.Lb_total_preguntas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lb_total_preguntas.Visible = False
        '
        'Lb_restantes
        '
        Me.Lb_restantes.AutoSize = True
        Me.Lb_restantes.BackColor = System.Drawing.Color.Transparent
        Me.Lb_restantes.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_restantes.ForeColor = System.Drawing.Color.Black
        Me.Lb_restantes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_restantes.Location = New System.Drawing.Point(61, 26)
        Me.Lb_restantes.Name = "Lb_restantes"
        Me.Lb_restantes.Size = New System.Drawing.Size(13, 16)
        Me.Lb_restantes.TabIndex = 98
        Me.Lb_restantes.Text = "0"
        Me.Lb_restantes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lb_restantes.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(139, 13)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(229, 21)
        Me.ProgressBar1.TabIndex = 101
        Me.ProgressBar1.Visible = False
        '
        'FontDialog1
        '
        Me.FontDialog1.ShowColor = True
        '
        'TimerPregunta
        '
        Me.TimerPregunta.Interval = 1000
        '
        'RTextBoxReporte
        '
        Me.RTextBoxReporte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RTextBoxReporte.BackColor = System.Drawing.Color.White
        Me.RTextBoxReporte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RTextBoxReporte.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.RTextBoxReporte.ForeColor = System.Drawing.Color.Red
        Me.RTextBoxReporte.Location = New System.Drawing.Point(17, 470)
        Me.RTextBoxReporte.Name = "RTextBoxReporte"
        Me.RTextBoxReporte.ReadOnly = True
        Me.RTextBoxReporte.Size = New System.Drawing.Size(1156, 131)
        Me.RTextBoxReporte.TabIndex = 66
        Me.RTextBoxReporte.Text = ""
        Me.RTextBoxReporte.Visible = False
        '
        'Pic_BienHecho
        '
        Me.Pic_BienHecho.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Pic_BienHecho.Image = CType(resources.GetObject("Pic_BienHecho.Image"), System.Drawing.Image)
        Me.Pic_BienHecho.Location = New System.Drawing.Point(368, 249)
        Me.Pic_BienHecho.Name = "Pic_BienHecho"
        Me.Pic_BienHecho.Size = New System.Drawing.Size(272, 178)
        Me.Pic_BienHecho.TabIndex = 67
        Me.Pic_BienHecho.TabStop = False
        Me.Pic_BienHecho.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(4, 141)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1176, 486)
        Me.WebBrowser1.TabIndex = 78
        '
        'WB_Reporte
        '
        Me.WB_Reporte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WB_Reporte.Location = New System.Drawing.Point(619, 266)
        Me.WB_Reporte.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WB_Reporte.Name = "WB_Reporte"
        Me.WB_Reporte.Size = New System.Drawing.Size(513, 123)
        Me.WB_Reporte.TabIndex = 79
        Me.WB_Reporte.Visible = False
        '
        'Frm_Practicar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1184, 676)
        Me.Controls.Add(Me.Gpo_CmbPreguntas)
        Me.Controls.Add(Me.WB_Reporte)
        Me.Controls.Add(Me.RTextBoxRef_Traduccion)
        Me.Controls.Add(Me.Pic_BienHecho)
        Me.Controls.Add(Me.RTextBoxReporte)
        Me.Controls.Add(Me.Pnl_Inferior)
        Me.Controls.Add(Me.Pnl_Superior)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Practicar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Pnl_Superior.ResumeLayout(False)
        Me.Pnl_Superior.PerformLayout()
        Me.Gpo_BcosPP.ResumeLayout(False)
        Me.Gpo_BcosPP.PerformLayout()
        Me.Pnl_Principal.ResumeLayout(False)
        Me.Pnl_Principal.PerformLayout()
        Me.Pnl_Personal.ResumeLayout(False)
        Me.Pnl_Personal.PerformLayout()
        CType(Me.Pic_Deshacer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpo_Estadística.ResumeLayout(False)
        Me.Gpo_Estadística.PerformLayout()
        Me.Gpo_Opciones.ResumeLayout(False)
        Me.Gpo_Opciones.PerformLayout()
        Me.Gpo_Cronometro.ResumeLayout(False)
        Me.Gpo_Cronometro.PerformLayout()
        CType(Me.ImgTimerDetenido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTimeTrabajando, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpo_CmbPreguntas.ResumeLayout(False)
        Me.Gpo_CmbPreguntas.PerformLayout()
        Me.Pnl_Inferior.ResumeLayout(False)
        Me.Pnl_Inferior.PerformLayout()
        CType(Me.Pic_BienHecho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pnl_Superior As Panel
    Friend WithEvents Btn_SalirTest As Button
    Friend WithEvents Label_intentos As Label
    Friend WithEvents LabCorrectas As Label
    Friend WithEvents Lb_correct As Label
    Friend WithEvents Pnl_Inferior As Panel
    Friend WithEvents Gpo_Estadística As GroupBox
    Friend WithEvents Lb_Est_Incorrect As Label
    Friend WithEvents LabIntentos As Label
    Friend WithEvents LabIncorrectas As Label
    Friend WithEvents Gpo_CmbPreguntas As GroupBox
    Friend WithEvents Cmbo_Tema As ComboBox
    Friend WithEvents Lb_Tema As Label
    Friend WithEvents Lb_Asignatura As Label
    Friend WithEvents Cmbo_Asignatura As ComboBox
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents RTextBoxRef_Traduccion As RichTextBox
    Friend WithEvents Gpo_Cronometro As GroupBox
    Friend WithEvents ImgTimeTrabajando As PictureBox
    Friend WithEvents LSp As Label
    Friend WithEvents LMp As Label
    Friend WithEvents Lb_preg As Label
    Friend WithEvents Lb_crono_Regl As Label
    Friend WithEvents TimerReglam As Timer
    Friend WithEvents TimerPregunta As Timer
    Friend WithEvents CheckMostrarAviso As CheckBox
    Friend WithEvents Lb_CronoReglam As Label
    Friend WithEvents ImgTimerDetenido As PictureBox
    Friend WithEvents Lb_dospuntos As Label
    Friend WithEvents RTextEdit As RichTextBox
    Friend WithEvents Lb_numActual As Label
    Friend WithEvents Lb_total_preguntas As Label
    Friend WithEvents Lb_restantes As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Chk_Incorrectas As CheckBox
    Friend WithEvents RTextBoxReporte As RichTextBox
    Friend WithEvents Gpo_Opciones As GroupBox
    Friend WithEvents Pic_BienHecho As PictureBox
    Friend WithEvents Lb_SubTema As Label
    Friend WithEvents Cmbo_Subtema As ComboBox
    Friend WithEvents Lb_P_Tema As Label
    Friend WithEvents Lb_rest As Label
    Friend WithEvents Lb_total_preg As Label
    Friend WithEvents Btn_Achica As Button
    Friend WithEvents Cmb_FontSize As ComboBox
    Friend WithEvents Lb_Font As Label
    Friend WithEvents Chk_SeparaOpc As CheckBox
    Friend WithEvents Chk_Alter_V_H As CheckBox
    Friend WithEvents Chk_NumeroPreg As CheckBox
    Friend WithEvents Pic_Deshacer As PictureBox
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents Chk_NumPreg1 As CheckBox
    Friend WithEvents WB_Reporte As WebBrowser
    Friend WithEvents btnAbreviaturas As Button
    Friend WithEvents Lb_P_Asignatura As Label
    Friend WithEvents Lb_P_Subtema As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Gpo_BcosPP As GroupBox
    Friend WithEvents RB_Personal As RadioButton
    Friend WithEvents RB_Principal As RadioButton
    Friend WithEvents Pnl_Principal As Panel
    Friend WithEvents Lb_Pr_RRGG As Label
    Friend WithEvents Lb_Total_Principal As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Lb_Pr_Esp As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Lb_Pr_Ingles As Label
    Friend WithEvents Pnl_Personal As Panel
    Friend WithEvents Lb_Total_Personal As Label
    Friend WithEvents Lb_P_Esp As Label
    Friend WithEvents Lb_P_RRGG As Label
    Friend WithEvents Lb_NomP_Ingles As Label
    Friend WithEvents Lb_P_Ingles As Label
    Friend WithEvents Lb_NomP_RRGG As Label
    Friend WithEvents Lb_NomP_Esp As Label
End Class
