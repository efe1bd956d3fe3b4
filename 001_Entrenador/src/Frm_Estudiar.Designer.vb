<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Estudiar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Estudiar))
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.BtnPrev = New System.Windows.Forms.Button()
        Me.Cmbo_Tema = New System.Windows.Forms.ComboBox()
        Me.Lb_Asignatura = New System.Windows.Forms.Label()
        Me.Cmbo_Asignatura = New System.Windows.Forms.ComboBox()
        Me.Gpo_CmbPreguntas = New System.Windows.Forms.GroupBox()
        Me.btnAbreviaturas = New System.Windows.Forms.Button()
        Me.Lb_Subtema = New System.Windows.Forms.Label()
        Me.Cmbo_Subtema = New System.Windows.Forms.ComboBox()
        Me.Cmb_FontSize = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn_Exportar = New System.Windows.Forms.Button()
        Me.Btn_Editor = New System.Windows.Forms.Button()
        Me.Btn_Editar_Reg = New System.Windows.Forms.Button()
        Me.Lb_Tema = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Lb_Restantes = New System.Windows.Forms.Label()
        Me.Gpo_Opciones = New System.Windows.Forms.GroupBox()
        Me.Chk_Alter_V_H = New System.Windows.Forms.CheckBox()
        Me.Chk_SeparaOpc = New System.Windows.Forms.CheckBox()
        Me.Chk_Ref_Traduccion = New System.Windows.Forms.CheckBox()
        Me.Chk_SoloRepCorrecta = New System.Windows.Forms.CheckBox()
        Me.Pnl_Superior = New System.Windows.Forms.Panel()
        Me.Lb_TemaMostrado = New System.Windows.Forms.Label()
        Me.Btn_Reglam = New System.Windows.Forms.Button()
        Me.Lb_Total_Principal = New System.Windows.Forms.Label()
        Me.Lb_Total_Personal = New System.Windows.Forms.Label()
        Me.RB_Principal = New System.Windows.Forms.RadioButton()
        Me.Lb_P_Esp = New System.Windows.Forms.Label()
        Me.Lb_P_RRGG = New System.Windows.Forms.Label()
        Me.Lb_P_Ingles = New System.Windows.Forms.Label()
        Me.Lb_NomP_Esp = New System.Windows.Forms.Label()
        Me.Lb_NomP_RRGG = New System.Windows.Forms.Label()
        Me.Lb_NomP_Ingles = New System.Windows.Forms.Label()
        Me.RB_Personal = New System.Windows.Forms.RadioButton()
        Me.Lb_numActual = New System.Windows.Forms.Label()
        Me.Lb_total_preguntas = New System.Windows.Forms.Label()
        Me.Pnl_Inferior = New System.Windows.Forms.Panel()
        Me.Pic_NoGuardado = New System.Windows.Forms.PictureBox()
        Me.Lb_Msj_Slidebutton = New System.Windows.Forms.Label()
        Me.Txt_Ir_a = New System.Windows.Forms.TextBox()
        Me.Btn_Ir_aPregunta = New System.Windows.Forms.Button()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.Pic_Guardado = New System.Windows.Forms.PictureBox()
        Me.SplitCont_Estudiar = New System.Windows.Forms.SplitContainer()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.WB_Ref_Traduccion = New System.Windows.Forms.WebBrowser()
        Me.Pnl_BiblioDes = New System.Windows.Forms.Panel()
        Me.SaveHtml = New System.Windows.Forms.Button()
        Me.Tab_BiblioDes = New System.Windows.Forms.TabControl()
        Me.Tab_ModoLista = New System.Windows.Forms.TabPage()
        Me.SplitCont_BiblioDes = New System.Windows.Forms.SplitContainer()
        Me.DGV_1 = New System.Windows.Forms.DataGridView()
        Me.WB_ModoTabla = New System.Windows.Forms.WebBrowser()
        Me.Tab_ModoLectura = New System.Windows.Forms.TabPage()
        Me.WB_ModoLectura = New System.Windows.Forms.WebBrowser()
        Me.Btn_Imprimir = New System.Windows.Forms.Button()
        Me.Btn_OcultaPnlBiblioDes = New System.Windows.Forms.Button()
        Me.Lb_CodigoRegLibro = New System.Windows.Forms.Label()
        Me.Pnl_Central = New System.Windows.Forms.Panel()
        Me.TT_Estudiar = New System.Windows.Forms.ToolTip(Me.components)
        Me.Gpo_BcosPP = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lb_Pr_Ingles = New System.Windows.Forms.Label()
        Me.Lb_Pr_RRGG = New System.Windows.Forms.Label()
        Me.Lb_Pr_Esp = New System.Windows.Forms.Label()
        Me.Pnl_Personal = New System.Windows.Forms.Panel()
        Me.Pnl_Principal = New System.Windows.Forms.Panel()
        Me.Gpo_CmbPreguntas.SuspendLayout()
        Me.Gpo_Opciones.SuspendLayout()
        Me.Pnl_Superior.SuspendLayout()
        Me.Pnl_Inferior.SuspendLayout()
        CType(Me.Pic_NoGuardado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Guardado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitCont_Estudiar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitCont_Estudiar.Panel1.SuspendLayout()
        Me.SplitCont_Estudiar.Panel2.SuspendLayout()
        Me.SplitCont_Estudiar.SuspendLayout()
        Me.Pnl_BiblioDes.SuspendLayout()
        Me.Tab_BiblioDes.SuspendLayout()
        Me.Tab_ModoLista.SuspendLayout()
        CType(Me.SplitCont_BiblioDes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitCont_BiblioDes.Panel1.SuspendLayout()
        Me.SplitCont_BiblioDes.Panel2.SuspendLayout()
        Me.SplitCont_BiblioDes.SuspendLayout()
        CType(Me.DGV_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_ModoLectura.SuspendLayout()
        Me.Pnl_Central.SuspendLayout()
        Me.Gpo_BcosPP.SuspendLayout()
        Me.Pnl_Personal.SuspendLayout()
        Me.Pnl_Principal.SuspendLayout()
        Me.SuspendLayout()
        '
        'FontDialog1
        '
        Me.FontDialog1.ShowColor = True
        '
        'BtnPrev
        '
        Me.BtnPrev.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnPrev.AutoSize = True
        Me.BtnPrev.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.BtnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrev.ForeColor = System.Drawing.Color.Black
        Me.BtnPrev.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnPrev.Location = New System.Drawing.Point(568, 9)
        Me.BtnPrev.Name = "BtnPrev"
        Me.BtnPrev.Size = New System.Drawing.Size(76, 28)
        Me.BtnPrev.TabIndex = 67
        Me.BtnPrev.Text = "Anterior"
        Me.BtnPrev.UseVisualStyleBackColor = False
        '
        'Cmbo_Tema
        '
        Me.Cmbo_Tema.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmbo_Tema.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmbo_Tema.FormattingEnabled = True
        Me.Cmbo_Tema.Location = New System.Drawing.Point(80, 45)
        Me.Cmbo_Tema.Name = "Cmbo_Tema"
        Me.Cmbo_Tema.Size = New System.Drawing.Size(693, 26)
        Me.Cmbo_Tema.TabIndex = 68
        Me.TT_Estudiar.SetToolTip(Me.Cmbo_Tema, "Click en la esquian ""v"" para deplegar la lista y elegir un tema")
        '
        'Lb_Asignatura
        '
        Me.Lb_Asignatura.AutoSize = True
        Me.Lb_Asignatura.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Asignatura.ForeColor = System.Drawing.Color.White
        Me.Lb_Asignatura.Location = New System.Drawing.Point(5, 21)
        Me.Lb_Asignatura.Name = "Lb_Asignatura"
        Me.Lb_Asignatura.Size = New System.Drawing.Size(70, 16)
        Me.Lb_Asignatura.TabIndex = 69
        Me.Lb_Asignatura.Text = "Asignatura"
        '
        'Cmbo_Asignatura
        '
        Me.Cmbo_Asignatura.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmbo_Asignatura.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmbo_Asignatura.FormattingEnabled = True
        Me.Cmbo_Asignatura.Location = New System.Drawing.Point(80, 15)
        Me.Cmbo_Asignatura.Name = "Cmbo_Asignatura"
        Me.Cmbo_Asignatura.Size = New System.Drawing.Size(261, 26)
        Me.Cmbo_Asignatura.TabIndex = 67
        '
        'Gpo_CmbPreguntas
        '
        Me.Gpo_CmbPreguntas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.btnAbreviaturas)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Lb_Subtema)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Cmbo_Subtema)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Cmb_FontSize)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Label2)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Btn_Exportar)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Btn_Editor)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Cmbo_Tema)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Btn_Editar_Reg)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Lb_Tema)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Lb_Asignatura)
        Me.Gpo_CmbPreguntas.Controls.Add(Me.Cmbo_Asignatura)
        Me.Gpo_CmbPreguntas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gpo_CmbPreguntas.ForeColor = System.Drawing.Color.Yellow
        Me.Gpo_CmbPreguntas.Location = New System.Drawing.Point(174, 0)
        Me.Gpo_CmbPreguntas.Name = "Gpo_CmbPreguntas"
        Me.Gpo_CmbPreguntas.Size = New System.Drawing.Size(780, 110)
        Me.Gpo_CmbPreguntas.TabIndex = 70
        Me.Gpo_CmbPreguntas.TabStop = False
        Me.Gpo_CmbPreguntas.Text = "Preguntas"
        '
        'btnAbreviaturas
        '
        Me.btnAbreviaturas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbreviaturas.BackColor = System.Drawing.SystemColors.Control
        Me.btnAbreviaturas.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbreviaturas.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnAbreviaturas.Location = New System.Drawing.Point(567, 15)
        Me.btnAbreviaturas.Name = "btnAbreviaturas"
        Me.btnAbreviaturas.Size = New System.Drawing.Size(97, 26)
        Me.btnAbreviaturas.TabIndex = 196
        Me.btnAbreviaturas.Text = "Abreviaturas"
        Me.btnAbreviaturas.UseVisualStyleBackColor = False
        '
        'Lb_Subtema
        '
        Me.Lb_Subtema.AutoSize = True
        Me.Lb_Subtema.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Subtema.ForeColor = System.Drawing.Color.White
        Me.Lb_Subtema.Location = New System.Drawing.Point(13, 79)
        Me.Lb_Subtema.Name = "Lb_Subtema"
        Me.Lb_Subtema.Size = New System.Drawing.Size(62, 16)
        Me.Lb_Subtema.TabIndex = 98
        Me.Lb_Subtema.Text = "SubTema"
        Me.Lb_Subtema.Visible = False
        '
        'Cmbo_Subtema
        '
        Me.Cmbo_Subtema.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmbo_Subtema.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmbo_Subtema.FormattingEnabled = True
        Me.Cmbo_Subtema.Location = New System.Drawing.Point(80, 75)
        Me.Cmbo_Subtema.Name = "Cmbo_Subtema"
        Me.Cmbo_Subtema.Size = New System.Drawing.Size(693, 26)
        Me.Cmbo_Subtema.TabIndex = 97
        Me.Cmbo_Subtema.Visible = False
        '
        'Cmb_FontSize
        '
        Me.Cmb_FontSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_FontSize.FormattingEnabled = True
        Me.Cmb_FontSize.Items.AddRange(New Object() {"12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"})
        Me.Cmb_FontSize.Location = New System.Drawing.Point(721, 15)
        Me.Cmb_FontSize.Name = "Cmb_FontSize"
        Me.Cmb_FontSize.Size = New System.Drawing.Size(51, 23)
        Me.Cmb_FontSize.TabIndex = 98
        Me.Cmb_FontSize.Text = "16"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(670, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 15)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "Fuente"
        '
        'Btn_Exportar
        '
        Me.Btn_Exportar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Exportar.ForeColor = System.Drawing.Color.Black
        Me.Btn_Exportar.Location = New System.Drawing.Point(364, 14)
        Me.Btn_Exportar.Name = "Btn_Exportar"
        Me.Btn_Exportar.Size = New System.Drawing.Size(52, 26)
        Me.Btn_Exportar.TabIndex = 95
        Me.Btn_Exportar.Text = "Export"
        Me.Btn_Exportar.UseVisualStyleBackColor = True
        Me.Btn_Exportar.Visible = False
        '
        'Btn_Editor
        '
        Me.Btn_Editor.Enabled = False
        Me.Btn_Editor.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Btn_Editor.ForeColor = System.Drawing.Color.Black
        Me.Btn_Editor.Location = New System.Drawing.Point(495, 15)
        Me.Btn_Editor.Name = "Btn_Editor"
        Me.Btn_Editor.Size = New System.Drawing.Size(71, 26)
        Me.Btn_Editor.TabIndex = 72
        Me.Btn_Editor.Text = "Edit Preg"
        Me.Btn_Editor.UseVisualStyleBackColor = True
        Me.Btn_Editor.Visible = False
        '
        'Btn_Editar_Reg
        '
        Me.Btn_Editar_Reg.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Btn_Editar_Reg.ForeColor = System.Drawing.Color.Black
        Me.Btn_Editar_Reg.Location = New System.Drawing.Point(422, 14)
        Me.Btn_Editar_Reg.Name = "Btn_Editar_Reg"
        Me.Btn_Editar_Reg.Size = New System.Drawing.Size(67, 26)
        Me.Btn_Editar_Reg.TabIndex = 96
        Me.Btn_Editar_Reg.Text = "Edit Reg"
        Me.Btn_Editar_Reg.UseVisualStyleBackColor = True
        Me.Btn_Editar_Reg.Visible = False
        '
        'Lb_Tema
        '
        Me.Lb_Tema.AutoSize = True
        Me.Lb_Tema.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Tema.ForeColor = System.Drawing.Color.White
        Me.Lb_Tema.Location = New System.Drawing.Point(36, 50)
        Me.Lb_Tema.Name = "Lb_Tema"
        Me.Lb_Tema.Size = New System.Drawing.Size(39, 16)
        Me.Lb_Tema.TabIndex = 69
        Me.Lb_Tema.Text = "Tema"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(271, 13)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(229, 21)
        Me.ProgressBar1.TabIndex = 97
        Me.ProgressBar1.Visible = False
        '
        'Lb_Restantes
        '
        Me.Lb_Restantes.AutoSize = True
        Me.Lb_Restantes.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Restantes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lb_Restantes.ForeColor = System.Drawing.Color.Black
        Me.Lb_Restantes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_Restantes.Location = New System.Drawing.Point(230, 16)
        Me.Lb_Restantes.Name = "Lb_Restantes"
        Me.Lb_Restantes.Size = New System.Drawing.Size(36, 16)
        Me.Lb_Restantes.TabIndex = 50
        Me.Lb_Restantes.Text = "0000"
        Me.Lb_Restantes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lb_Restantes.Visible = False
        '
        'Gpo_Opciones
        '
        Me.Gpo_Opciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gpo_Opciones.Controls.Add(Me.Chk_Alter_V_H)
        Me.Gpo_Opciones.Controls.Add(Me.Chk_SeparaOpc)
        Me.Gpo_Opciones.Controls.Add(Me.Chk_Ref_Traduccion)
        Me.Gpo_Opciones.Controls.Add(Me.Chk_SoloRepCorrecta)
        Me.Gpo_Opciones.Enabled = False
        Me.Gpo_Opciones.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gpo_Opciones.ForeColor = System.Drawing.Color.Yellow
        Me.Gpo_Opciones.Location = New System.Drawing.Point(958, 0)
        Me.Gpo_Opciones.Name = "Gpo_Opciones"
        Me.Gpo_Opciones.Size = New System.Drawing.Size(147, 110)
        Me.Gpo_Opciones.TabIndex = 66
        Me.Gpo_Opciones.TabStop = False
        Me.Gpo_Opciones.Text = "Ver"
        '
        'Chk_Alter_V_H
        '
        Me.Chk_Alter_V_H.AutoSize = True
        Me.Chk_Alter_V_H.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Alter_V_H.ForeColor = System.Drawing.Color.White
        Me.Chk_Alter_V_H.Location = New System.Drawing.Point(7, 59)
        Me.Chk_Alter_V_H.Name = "Chk_Alter_V_H"
        Me.Chk_Alter_V_H.Size = New System.Drawing.Size(134, 18)
        Me.Chk_Alter_V_H.TabIndex = 99
        Me.Chk_Alter_V_H.Text = "Alternativas horizontal"
        Me.Chk_Alter_V_H.UseVisualStyleBackColor = True
        '
        'Chk_SeparaOpc
        '
        Me.Chk_SeparaOpc.AutoSize = True
        Me.Chk_SeparaOpc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_SeparaOpc.ForeColor = System.Drawing.Color.White
        Me.Chk_SeparaOpc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Chk_SeparaOpc.Location = New System.Drawing.Point(7, 80)
        Me.Chk_SeparaOpc.Name = "Chk_SeparaOpc"
        Me.Chk_SeparaOpc.Size = New System.Drawing.Size(139, 18)
        Me.Chk_SeparaOpc.TabIndex = 71
        Me.Chk_SeparaOpc.Text = "Alternativas separadas"
        Me.Chk_SeparaOpc.UseVisualStyleBackColor = True
        '
        'Chk_Ref_Traduccion
        '
        Me.Chk_Ref_Traduccion.AutoSize = True
        Me.Chk_Ref_Traduccion.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_Ref_Traduccion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Ref_Traduccion.ForeColor = System.Drawing.Color.White
        Me.Chk_Ref_Traduccion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Chk_Ref_Traduccion.Location = New System.Drawing.Point(7, 17)
        Me.Chk_Ref_Traduccion.Name = "Chk_Ref_Traduccion"
        Me.Chk_Ref_Traduccion.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chk_Ref_Traduccion.Size = New System.Drawing.Size(135, 18)
        Me.Chk_Ref_Traduccion.TabIndex = 68
        Me.Chk_Ref_Traduccion.Text = "Texto Ref / Traducción"
        Me.Chk_Ref_Traduccion.UseVisualStyleBackColor = True
        '
        'Chk_SoloRepCorrecta
        '
        Me.Chk_SoloRepCorrecta.AutoSize = True
        Me.Chk_SoloRepCorrecta.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_SoloRepCorrecta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_SoloRepCorrecta.ForeColor = System.Drawing.Color.White
        Me.Chk_SoloRepCorrecta.Location = New System.Drawing.Point(7, 38)
        Me.Chk_SoloRepCorrecta.Name = "Chk_SoloRepCorrecta"
        Me.Chk_SoloRepCorrecta.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chk_SoloRepCorrecta.Size = New System.Drawing.Size(130, 18)
        Me.Chk_SoloRepCorrecta.TabIndex = 68
        Me.Chk_SoloRepCorrecta.Text = "Pregunta y respuesta"
        Me.Chk_SoloRepCorrecta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_SoloRepCorrecta.UseVisualStyleBackColor = True
        '
        'Pnl_Superior
        '
        Me.Pnl_Superior.BackColor = System.Drawing.Color.DarkGreen
        Me.Pnl_Superior.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Superior.Controls.Add(Me.Gpo_CmbPreguntas)
        Me.Pnl_Superior.Controls.Add(Me.Gpo_BcosPP)
        Me.Pnl_Superior.Controls.Add(Me.Lb_TemaMostrado)
        Me.Pnl_Superior.Controls.Add(Me.Btn_Reglam)
        Me.Pnl_Superior.Controls.Add(Me.Gpo_Opciones)
        Me.Pnl_Superior.Dock = System.Windows.Forms.DockStyle.Top
        Me.Pnl_Superior.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pnl_Superior.Location = New System.Drawing.Point(0, 0)
        Me.Pnl_Superior.Name = "Pnl_Superior"
        Me.Pnl_Superior.Size = New System.Drawing.Size(1184, 140)
        Me.Pnl_Superior.TabIndex = 71
        '
        'Lb_TemaMostrado
        '
        Me.Lb_TemaMostrado.AutoSize = True
        Me.Lb_TemaMostrado.BackColor = System.Drawing.Color.Transparent
        Me.Lb_TemaMostrado.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_TemaMostrado.ForeColor = System.Drawing.Color.White
        Me.Lb_TemaMostrado.Location = New System.Drawing.Point(185, 116)
        Me.Lb_TemaMostrado.Name = "Lb_TemaMostrado"
        Me.Lb_TemaMostrado.Size = New System.Drawing.Size(44, 17)
        Me.Lb_TemaMostrado.TabIndex = 99
        Me.Lb_TemaMostrado.Text = "Tema"
        Me.Lb_TemaMostrado.Visible = False
        '
        'Btn_Reglam
        '
        Me.Btn_Reglam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Reglam.Enabled = False
        Me.Btn_Reglam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Reglam.ForeColor = System.Drawing.Color.Green
        Me.Btn_Reglam.Image = CType(resources.GetObject("Btn_Reglam.Image"), System.Drawing.Image)
        Me.Btn_Reglam.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Reglam.Location = New System.Drawing.Point(1109, 11)
        Me.Btn_Reglam.Margin = New System.Windows.Forms.Padding(2)
        Me.Btn_Reglam.Name = "Btn_Reglam"
        Me.Btn_Reglam.Size = New System.Drawing.Size(69, 91)
        Me.Btn_Reglam.TabIndex = 96
        Me.Btn_Reglam.Text = "Bibliografía"
        Me.Btn_Reglam.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TT_Estudiar.SetToolTip(Me.Btn_Reglam, "Click para ver la bibliografía desarrollada")
        Me.Btn_Reglam.UseVisualStyleBackColor = True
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
        'Lb_numActual
        '
        Me.Lb_numActual.AutoSize = True
        Me.Lb_numActual.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lb_numActual.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_numActual.ForeColor = System.Drawing.Color.Black
        Me.Lb_numActual.Location = New System.Drawing.Point(372, 16)
        Me.Lb_numActual.Name = "Lb_numActual"
        Me.Lb_numActual.Size = New System.Drawing.Size(35, 15)
        Me.Lb_numActual.TabIndex = 96
        Me.Lb_numActual.Text = "0000"
        Me.Lb_numActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_numActual.Visible = False
        '
        'Lb_total_preguntas
        '
        Me.Lb_total_preguntas.AutoSize = True
        Me.Lb_total_preguntas.BackColor = System.Drawing.Color.Transparent
        Me.Lb_total_preguntas.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_total_preguntas.ForeColor = System.Drawing.Color.Black
        Me.Lb_total_preguntas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lb_total_preguntas.Location = New System.Drawing.Point(508, 16)
        Me.Lb_total_preguntas.Name = "Lb_total_preguntas"
        Me.Lb_total_preguntas.Size = New System.Drawing.Size(36, 16)
        Me.Lb_total_preguntas.TabIndex = 95
        Me.Lb_total_preguntas.Text = "0000"
        Me.Lb_total_preguntas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lb_total_preguntas.Visible = False
        '
        'Pnl_Inferior
        '
        Me.Pnl_Inferior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl_Inferior.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Pnl_Inferior.Controls.Add(Me.Pic_NoGuardado)
        Me.Pnl_Inferior.Controls.Add(Me.Lb_Msj_Slidebutton)
        Me.Pnl_Inferior.Controls.Add(Me.Lb_numActual)
        Me.Pnl_Inferior.Controls.Add(Me.Lb_total_preguntas)
        Me.Pnl_Inferior.Controls.Add(Me.Txt_Ir_a)
        Me.Pnl_Inferior.Controls.Add(Me.Btn_Ir_aPregunta)
        Me.Pnl_Inferior.Controls.Add(Me.Lb_Restantes)
        Me.Pnl_Inferior.Controls.Add(Me.BtnNext)
        Me.Pnl_Inferior.Controls.Add(Me.BtnPrev)
        Me.Pnl_Inferior.Controls.Add(Me.ProgressBar1)
        Me.Pnl_Inferior.Controls.Add(Me.Pic_Guardado)
        Me.Pnl_Inferior.Enabled = False
        Me.Pnl_Inferior.Location = New System.Drawing.Point(0, 630)
        Me.Pnl_Inferior.Name = "Pnl_Inferior"
        Me.Pnl_Inferior.Size = New System.Drawing.Size(1184, 45)
        Me.Pnl_Inferior.TabIndex = 73
        '
        'Pic_NoGuardado
        '
        Me.Pic_NoGuardado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pic_NoGuardado.Enabled = False
        Me.Pic_NoGuardado.Image = My.Resources.Resources.slide_off
        Me.Pic_NoGuardado.Location = New System.Drawing.Point(17, 4)
        Me.Pic_NoGuardado.Name = "Pic_NoGuardado"
        Me.Pic_NoGuardado.Size = New System.Drawing.Size(64, 38)
        Me.Pic_NoGuardado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_NoGuardado.TabIndex = 98
        Me.Pic_NoGuardado.TabStop = False
        '
        'Lb_Msj_Slidebutton
        '
        Me.Lb_Msj_Slidebutton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lb_Msj_Slidebutton.AutoSize = True
        Me.Lb_Msj_Slidebutton.Location = New System.Drawing.Point(87, 17)
        Me.Lb_Msj_Slidebutton.Name = "Lb_Msj_Slidebutton"
        Me.Lb_Msj_Slidebutton.Size = New System.Drawing.Size(54, 13)
        Me.Lb_Msj_Slidebutton.TabIndex = 100
        Me.Lb_Msj_Slidebutton.Text = "Guardada"
        '
        'Txt_Ir_a
        '
        Me.Txt_Ir_a.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Txt_Ir_a.Location = New System.Drawing.Point(969, 12)
        Me.Txt_Ir_a.Name = "Txt_Ir_a"
        Me.Txt_Ir_a.Size = New System.Drawing.Size(41, 20)
        Me.Txt_Ir_a.TabIndex = 68
        Me.Txt_Ir_a.Text = "1"
        Me.Txt_Ir_a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Ir_a.Visible = False
        '
        'Btn_Ir_aPregunta
        '
        Me.Btn_Ir_aPregunta.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Btn_Ir_aPregunta.AutoSize = True
        Me.Btn_Ir_aPregunta.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Btn_Ir_aPregunta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Ir_aPregunta.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Btn_Ir_aPregunta.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Btn_Ir_aPregunta.Location = New System.Drawing.Point(853, 9)
        Me.Btn_Ir_aPregunta.Name = "Btn_Ir_aPregunta"
        Me.Btn_Ir_aPregunta.Size = New System.Drawing.Size(111, 28)
        Me.Btn_Ir_aPregunta.TabIndex = 65
        Me.Btn_Ir_aPregunta.Text = "Ir a la pregunta N°"
        Me.Btn_Ir_aPregunta.UseVisualStyleBackColor = False
        Me.Btn_Ir_aPregunta.Visible = False
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnNext.AutoSize = True
        Me.BtnNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.BtnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNext.ForeColor = System.Drawing.Color.Black
        Me.BtnNext.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnNext.Location = New System.Drawing.Point(675, 9)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(76, 28)
        Me.BtnNext.TabIndex = 65
        Me.BtnNext.Text = "Siguiente"
        Me.BtnNext.UseVisualStyleBackColor = False
        '
        'Pic_Guardado
        '
        Me.Pic_Guardado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Pic_Guardado.Enabled = False
        Me.Pic_Guardado.Image = My.Resources.Resources.slide_on
        Me.Pic_Guardado.Location = New System.Drawing.Point(17, 4)
        Me.Pic_Guardado.Name = "Pic_Guardado"
        Me.Pic_Guardado.Size = New System.Drawing.Size(64, 38)
        Me.Pic_Guardado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_Guardado.TabIndex = 99
        Me.Pic_Guardado.TabStop = False
        '
        'SplitCont_Estudiar
        '
        Me.SplitCont_Estudiar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitCont_Estudiar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitCont_Estudiar.Location = New System.Drawing.Point(0, 0)
        Me.SplitCont_Estudiar.Name = "SplitCont_Estudiar"
        Me.SplitCont_Estudiar.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitCont_Estudiar.Panel1
        '
        Me.SplitCont_Estudiar.Panel1.Controls.Add(Me.WebBrowser1)
        '
        'SplitCont_Estudiar.Panel2
        '
        Me.SplitCont_Estudiar.Panel2.Controls.Add(Me.WB_Ref_Traduccion)
        Me.SplitCont_Estudiar.Size = New System.Drawing.Size(1168, 478)
        Me.SplitCont_Estudiar.SplitterDistance = 322
        Me.SplitCont_Estudiar.TabIndex = 74
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1166, 320)
        Me.WebBrowser1.TabIndex = 1
        '
        'WB_Ref_Traduccion
        '
        Me.WB_Ref_Traduccion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WB_Ref_Traduccion.Location = New System.Drawing.Point(0, 0)
        Me.WB_Ref_Traduccion.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WB_Ref_Traduccion.Name = "WB_Ref_Traduccion"
        Me.WB_Ref_Traduccion.Size = New System.Drawing.Size(1166, 150)
        Me.WB_Ref_Traduccion.TabIndex = 2
        '
        'Pnl_BiblioDes
        '
        Me.Pnl_BiblioDes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl_BiblioDes.BackColor = System.Drawing.Color.DarkGreen
        Me.Pnl_BiblioDes.Controls.Add(Me.SaveHtml)
        Me.Pnl_BiblioDes.Controls.Add(Me.Tab_BiblioDes)
        Me.Pnl_BiblioDes.Controls.Add(Me.Btn_Imprimir)
        Me.Pnl_BiblioDes.Controls.Add(Me.Btn_OcultaPnlBiblioDes)
        Me.Pnl_BiblioDes.Controls.Add(Me.Lb_CodigoRegLibro)
        Me.Pnl_BiblioDes.Location = New System.Drawing.Point(48, 188)
        Me.Pnl_BiblioDes.Name = "Pnl_BiblioDes"
        Me.Pnl_BiblioDes.Size = New System.Drawing.Size(1072, 432)
        Me.Pnl_BiblioDes.TabIndex = 75
        Me.Pnl_BiblioDes.Visible = False
        '
        'SaveHtml
        '
        Me.SaveHtml.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveHtml.Location = New System.Drawing.Point(921, 9)
        Me.SaveHtml.Name = "SaveHtml"
        Me.SaveHtml.Size = New System.Drawing.Size(66, 23)
        Me.SaveHtml.TabIndex = 82
        Me.SaveHtml.Text = "Exportar"
        Me.SaveHtml.UseVisualStyleBackColor = True
        '
        'Tab_BiblioDes
        '
        Me.Tab_BiblioDes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tab_BiblioDes.Controls.Add(Me.Tab_ModoLista)
        Me.Tab_BiblioDes.Controls.Add(Me.Tab_ModoLectura)
        Me.Tab_BiblioDes.Location = New System.Drawing.Point(13, 39)
        Me.Tab_BiblioDes.Name = "Tab_BiblioDes"
        Me.Tab_BiblioDes.SelectedIndex = 0
        Me.Tab_BiblioDes.Size = New System.Drawing.Size(1046, 379)
        Me.Tab_BiblioDes.TabIndex = 82
        '
        'Tab_ModoLista
        '
        Me.Tab_ModoLista.Controls.Add(Me.SplitCont_BiblioDes)
        Me.Tab_ModoLista.Location = New System.Drawing.Point(4, 22)
        Me.Tab_ModoLista.Name = "Tab_ModoLista"
        Me.Tab_ModoLista.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_ModoLista.Size = New System.Drawing.Size(1038, 353)
        Me.Tab_ModoLista.TabIndex = 0
        Me.Tab_ModoLista.Text = "Modo Lista"
        Me.Tab_ModoLista.UseVisualStyleBackColor = True
        '
        'SplitCont_BiblioDes
        '
        Me.SplitCont_BiblioDes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitCont_BiblioDes.Location = New System.Drawing.Point(3, 3)
        Me.SplitCont_BiblioDes.Name = "SplitCont_BiblioDes"
        Me.SplitCont_BiblioDes.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitCont_BiblioDes.Panel1
        '
        Me.SplitCont_BiblioDes.Panel1.Controls.Add(Me.DGV_1)
        '
        'SplitCont_BiblioDes.Panel2
        '
        Me.SplitCont_BiblioDes.Panel2.Controls.Add(Me.WB_ModoTabla)
        Me.SplitCont_BiblioDes.Size = New System.Drawing.Size(1032, 347)
        Me.SplitCont_BiblioDes.SplitterDistance = 172
        Me.SplitCont_BiblioDes.TabIndex = 10
        '
        'DGV_1
        '
        Me.DGV_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV_1.Location = New System.Drawing.Point(0, 0)
        Me.DGV_1.Name = "DGV_1"
        Me.DGV_1.Size = New System.Drawing.Size(1032, 172)
        Me.DGV_1.TabIndex = 8
        '
        'WB_ModoTabla
        '
        Me.WB_ModoTabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WB_ModoTabla.Location = New System.Drawing.Point(0, 0)
        Me.WB_ModoTabla.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WB_ModoTabla.Name = "WB_ModoTabla"
        Me.WB_ModoTabla.Size = New System.Drawing.Size(1032, 171)
        Me.WB_ModoTabla.TabIndex = 4
        '
        'Tab_ModoLectura
        '
        Me.Tab_ModoLectura.Controls.Add(Me.WB_ModoLectura)
        Me.Tab_ModoLectura.Location = New System.Drawing.Point(4, 22)
        Me.Tab_ModoLectura.Name = "Tab_ModoLectura"
        Me.Tab_ModoLectura.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_ModoLectura.Size = New System.Drawing.Size(1038, 353)
        Me.Tab_ModoLectura.TabIndex = 1
        Me.Tab_ModoLectura.Text = "Modo Lectura"
        Me.Tab_ModoLectura.UseVisualStyleBackColor = True
        '
        'WB_ModoLectura
        '
        Me.WB_ModoLectura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WB_ModoLectura.Location = New System.Drawing.Point(3, 3)
        Me.WB_ModoLectura.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WB_ModoLectura.Name = "WB_ModoLectura"
        Me.WB_ModoLectura.Size = New System.Drawing.Size(1032, 347)
        Me.WB_ModoLectura.TabIndex = 3
        '
        'Btn_Imprimir
        '
        Me.Btn_Imprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Imprimir.Location = New System.Drawing.Point(849, 9)
        Me.Btn_Imprimir.Name = "Btn_Imprimir"
        Me.Btn_Imprimir.Size = New System.Drawing.Size(66, 23)
        Me.Btn_Imprimir.TabIndex = 81
        Me.Btn_Imprimir.Text = "Imprimir"
        Me.Btn_Imprimir.UseVisualStyleBackColor = True
        '
        'Btn_OcultaPnlBiblioDes
        '
        Me.Btn_OcultaPnlBiblioDes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_OcultaPnlBiblioDes.Location = New System.Drawing.Point(993, 9)
        Me.Btn_OcultaPnlBiblioDes.Name = "Btn_OcultaPnlBiblioDes"
        Me.Btn_OcultaPnlBiblioDes.Size = New System.Drawing.Size(66, 23)
        Me.Btn_OcultaPnlBiblioDes.TabIndex = 7
        Me.Btn_OcultaPnlBiblioDes.Text = "Cerrar"
        Me.Btn_OcultaPnlBiblioDes.UseVisualStyleBackColor = True
        '
        'Lb_CodigoRegLibro
        '
        Me.Lb_CodigoRegLibro.AutoSize = True
        Me.Lb_CodigoRegLibro.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CodigoRegLibro.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.Lb_CodigoRegLibro.Location = New System.Drawing.Point(9, 6)
        Me.Lb_CodigoRegLibro.Name = "Lb_CodigoRegLibro"
        Me.Lb_CodigoRegLibro.Size = New System.Drawing.Size(201, 21)
        Me.Lb_CodigoRegLibro.TabIndex = 4
        Me.Lb_CodigoRegLibro.Text = "Bibliografía Desarrollada"
        '
        'Pnl_Central
        '
        Me.Pnl_Central.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl_Central.Controls.Add(Me.SplitCont_Estudiar)
        Me.Pnl_Central.Location = New System.Drawing.Point(12, 146)
        Me.Pnl_Central.Name = "Pnl_Central"
        Me.Pnl_Central.Size = New System.Drawing.Size(1168, 478)
        Me.Pnl_Central.TabIndex = 74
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
        Me.Gpo_BcosPP.TabIndex = 198
        Me.Gpo_BcosPP.TabStop = False
        Me.Gpo_BcosPP.Text = "Banco"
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
        'Frm_Estudiar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1184, 676)
        Me.Controls.Add(Me.Pnl_BiblioDes)
        Me.Controls.Add(Me.Pnl_Central)
        Me.Controls.Add(Me.Pnl_Superior)
        Me.Controls.Add(Me.Pnl_Inferior)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Estudiar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Gpo_CmbPreguntas.ResumeLayout(False)
        Me.Gpo_CmbPreguntas.PerformLayout()
        Me.Gpo_Opciones.ResumeLayout(False)
        Me.Gpo_Opciones.PerformLayout()
        Me.Pnl_Superior.ResumeLayout(False)
        Me.Pnl_Superior.PerformLayout()
        Me.Pnl_Inferior.ResumeLayout(False)
        Me.Pnl_Inferior.PerformLayout()
        CType(Me.Pic_NoGuardado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Guardado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitCont_Estudiar.Panel1.ResumeLayout(False)
        Me.SplitCont_Estudiar.Panel2.ResumeLayout(False)
        CType(Me.SplitCont_Estudiar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitCont_Estudiar.ResumeLayout(False)
        Me.Pnl_BiblioDes.ResumeLayout(False)
        Me.Pnl_BiblioDes.PerformLayout()
        Me.Tab_BiblioDes.ResumeLayout(False)
        Me.Tab_ModoLista.ResumeLayout(False)
        Me.SplitCont_BiblioDes.Panel1.ResumeLayout(False)
        Me.SplitCont_BiblioDes.Panel2.ResumeLayout(False)
        CType(Me.SplitCont_BiblioDes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitCont_BiblioDes.ResumeLayout(False)
        CType(Me.DGV_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_ModoLectura.ResumeLayout(False)
        Me.Pnl_Central.ResumeLayout(False)
        Me.Gpo_BcosPP.ResumeLayout(False)
        Me.Gpo_BcosPP.PerformLayout()
        Me.Pnl_Personal.ResumeLayout(False)
        Me.Pnl_Personal.PerformLayout()
        Me.Pnl_Principal.ResumeLayout(False)
        Me.Pnl_Principal.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents BtnPrev As Button
    Friend WithEvents Cmbo_Tema As ComboBox
    Friend WithEvents Lb_Asignatura As Label
    Friend WithEvents Cmbo_Asignatura As ComboBox
    Friend WithEvents Gpo_CmbPreguntas As GroupBox
    Friend WithEvents Lb_Tema As Label
    Friend WithEvents Gpo_Opciones As GroupBox
    Friend WithEvents Chk_Ref_Traduccion As CheckBox
    Friend WithEvents Chk_SoloRepCorrecta As CheckBox
    Friend WithEvents Pnl_Superior As Panel
    Friend WithEvents Pnl_Inferior As Panel
    Friend WithEvents Lb_Restantes As Label
    Friend WithEvents BtnNext As Button
    Friend WithEvents Txt_Ir_a As TextBox
    Friend WithEvents Btn_Ir_aPregunta As Button
    Friend WithEvents SplitCont_Estudiar As SplitContainer
    Friend WithEvents Pnl_Central As Panel
    Friend WithEvents Chk_SeparaOpc As CheckBox
    Friend WithEvents Btn_Editor As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Lb_numActual As Label
    Friend WithEvents Lb_total_preguntas As Label
    Friend WithEvents Btn_Exportar As Button
    Friend WithEvents Btn_Reglam As Button
    Friend WithEvents Pnl_BiblioDes As Panel
    Friend WithEvents Lb_CodigoRegLibro As Label
    Friend WithEvents Btn_OcultaPnlBiblioDes As Button
    Friend WithEvents DGV_1 As DataGridView
    Friend WithEvents SplitCont_BiblioDes As SplitContainer
    Friend WithEvents Btn_Editar_Reg As Button
    Friend WithEvents TT_Estudiar As ToolTip
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents Chk_Alter_V_H As CheckBox
    Friend WithEvents Cmb_FontSize As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents WB_Ref_Traduccion As WebBrowser
    Friend WithEvents Btn_Imprimir As Button
    Friend WithEvents SaveHtml As Button
    Friend WithEvents WB_ModoTabla As WebBrowser
    Friend WithEvents Lb_TemaMostrado As Label
    Friend WithEvents Lb_Subtema As Label
    Friend WithEvents Cmbo_Subtema As ComboBox
    Friend WithEvents Tab_BiblioDes As TabControl
    Friend WithEvents Tab_ModoLista As TabPage
    Friend WithEvents Tab_ModoLectura As TabPage
    Friend WithEvents WB_ModoLectura As WebBrowser
    Friend WithEvents btnAbreviaturas As Button
    Friend WithEvents Lb_Msj_Slidebutton As Label
    Friend WithEvents Pic_NoGuardado As PictureBox
    Friend WithEvents Pic_Guardado As PictureBox
    Friend WithEvents Lb_Total_Personal As Label
    Friend WithEvents RB_Principal As RadioButton
    Friend WithEvents Lb_Total_Principal As Label
    Friend WithEvents Lb_P_Esp As Label
    Friend WithEvents Lb_P_RRGG As Label
    Friend WithEvents Lb_P_Ingles As Label
    Friend WithEvents Lb_NomP_Esp As Label
    Friend WithEvents Lb_NomP_RRGG As Label
    Friend WithEvents Lb_NomP_Ingles As Label
    Friend WithEvents RB_Personal As RadioButton
    Friend WithEvents Gpo_BcosPP As GroupBox
    Friend WithEvents Lb_Pr_Esp As Label
    Friend WithEvents Lb_Pr_RRGG As Label
    Friend WithEvents Lb_Pr_Ingles As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Pnl_Principal As Panel
    Friend WithEvents Pnl_Personal As Panel
End Class
