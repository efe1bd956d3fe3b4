<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Editor_Preguntas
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
        Me.RTextE_D = New System.Windows.Forms.RichTextBox()
        Me.Btn_Add_TxtRespCorr = New System.Windows.Forms.Button()
        Me.Btn_OchoEspacios = New System.Windows.Forms.Button()
        Me.Txt_Secc = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_Cap = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_TDesc = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RB_D = New System.Windows.Forms.RadioButton()
        Me.RB_C = New System.Windows.Forms.RadioButton()
        Me.RB_B = New System.Windows.Forms.RadioButton()
        Me.RB_A = New System.Windows.Forms.RadioButton()
        Me.Txt_Parr = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_Titulo = New System.Windows.Forms.TextBox()
        Me.RTextE_E = New System.Windows.Forms.RichTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RTextE_Pregunta = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_Id = New System.Windows.Forms.TextBox()
        Me.Cmb_Id_Tpreg = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Chk_NivelPreg = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RB_E = New System.Windows.Forms.RadioButton()
        Me.RTextE_C = New System.Windows.Forms.RichTextBox()
        Me.RTextE_A = New System.Windows.Forms.RichTextBox()
        Me.Btn_Cancelar = New System.Windows.Forms.Button()
        Me.Txt_Id_Libro = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_Imagen = New System.Windows.Forms.TextBox()
        Me.BtnE_Grabar = New System.Windows.Forms.Button()
        Me.RTextE_Ref_Traduccion = New System.Windows.Forms.RichTextBox()
        Me.LbE_Traduc = New System.Windows.Forms.Label()
        Me.LbE_preg = New System.Windows.Forms.Label()
        Me.PnlE_Sppliter = New System.Windows.Forms.Panel()
        Me.SplitContE1 = New System.Windows.Forms.SplitContainer()
        Me.RTextE_B = New System.Windows.Forms.RichTextBox()
        Me.PnlE_Editar = New System.Windows.Forms.Panel()
        Me.PnlE_Sppliter.SuspendLayout()
        CType(Me.SplitContE1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContE1.Panel1.SuspendLayout()
        Me.SplitContE1.Panel2.SuspendLayout()
        Me.SplitContE1.SuspendLayout()
        Me.PnlE_Editar.SuspendLayout()
        Me.SuspendLayout()
        '
        'RTextE_D
        '
        Me.RTextE_D.BackColor = System.Drawing.Color.LemonChiffon
        Me.RTextE_D.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTextE_D.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.RTextE_D.Location = New System.Drawing.Point(58, 176)
        Me.RTextE_D.Name = "RTextE_D"
        Me.RTextE_D.Size = New System.Drawing.Size(998, 55)
        Me.RTextE_D.TabIndex = 0
        Me.RTextE_D.Text = ""
        '
        'Btn_Add_TxtRespCorr
        '
        Me.Btn_Add_TxtRespCorr.Location = New System.Drawing.Point(599, 645)
        Me.Btn_Add_TxtRespCorr.Name = "Btn_Add_TxtRespCorr"
        Me.Btn_Add_TxtRespCorr.Size = New System.Drawing.Size(169, 24)
        Me.Btn_Add_TxtRespCorr.TabIndex = 146
        Me.Btn_Add_TxtRespCorr.Text = "   <-------- Respuesta correcta."
        Me.Btn_Add_TxtRespCorr.UseVisualStyleBackColor = True
        '
        'Btn_OchoEspacios
        '
        Me.Btn_OchoEspacios.Location = New System.Drawing.Point(115, 2)
        Me.Btn_OchoEspacios.Name = "Btn_OchoEspacios"
        Me.Btn_OchoEspacios.Size = New System.Drawing.Size(96, 21)
        Me.Btn_OchoEspacios.TabIndex = 145
        Me.Btn_OchoEspacios.Text = "8 Espacios"
        Me.Btn_OchoEspacios.UseVisualStyleBackColor = True
        '
        'Txt_Secc
        '
        Me.Txt_Secc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_Secc.Location = New System.Drawing.Point(53, 619)
        Me.Txt_Secc.Name = "Txt_Secc"
        Me.Txt_Secc.Size = New System.Drawing.Size(379, 20)
        Me.Txt_Secc.TabIndex = 107
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 624)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Secc"
        '
        'Txt_Cap
        '
        Me.Txt_Cap.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_Cap.Location = New System.Drawing.Point(53, 594)
        Me.Txt_Cap.Name = "Txt_Cap"
        Me.Txt_Cap.Size = New System.Drawing.Size(379, 20)
        Me.Txt_Cap.TabIndex = 105
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 595)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 13)
        Me.Label8.TabIndex = 104
        Me.Label8.Text = "Cap"
        '
        'Txt_TDesc
        '
        Me.Txt_TDesc.Location = New System.Drawing.Point(53, 568)
        Me.Txt_TDesc.Name = "Txt_TDesc"
        Me.Txt_TDesc.Size = New System.Drawing.Size(379, 20)
        Me.Txt_TDesc.TabIndex = 103
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 572)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 102
        Me.Label7.Text = "TDesc"
        '
        'RB_D
        '
        Me.RB_D.AutoSize = True
        Me.RB_D.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RB_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_D.Location = New System.Drawing.Point(5, 187)
        Me.RB_D.Name = "RB_D"
        Me.RB_D.Size = New System.Drawing.Size(49, 33)
        Me.RB_D.TabIndex = 88
        Me.RB_D.TabStop = True
        Me.RB_D.Text = "D"
        Me.RB_D.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RB_D.UseVisualStyleBackColor = True
        '
        'RB_C
        '
        Me.RB_C.AutoSize = True
        Me.RB_C.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RB_C.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_C.Location = New System.Drawing.Point(5, 130)
        Me.RB_C.Name = "RB_C"
        Me.RB_C.Size = New System.Drawing.Size(49, 33)
        Me.RB_C.TabIndex = 88
        Me.RB_C.TabStop = True
        Me.RB_C.Text = "C"
        Me.RB_C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RB_C.UseVisualStyleBackColor = True
        '
        'RB_B
        '
        Me.RB_B.AutoSize = True
        Me.RB_B.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RB_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_B.Location = New System.Drawing.Point(5, 72)
        Me.RB_B.Name = "RB_B"
        Me.RB_B.Size = New System.Drawing.Size(48, 33)
        Me.RB_B.TabIndex = 88
        Me.RB_B.TabStop = True
        Me.RB_B.Text = "B"
        Me.RB_B.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RB_B.UseVisualStyleBackColor = True
        '
        'RB_A
        '
        Me.RB_A.AutoSize = True
        Me.RB_A.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RB_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_A.Location = New System.Drawing.Point(5, 13)
        Me.RB_A.Name = "RB_A"
        Me.RB_A.Size = New System.Drawing.Size(47, 33)
        Me.RB_A.TabIndex = 88
        Me.RB_A.TabStop = True
        Me.RB_A.Text = "A"
        Me.RB_A.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RB_A.UseVisualStyleBackColor = True
        '
        'Txt_Parr
        '
        Me.Txt_Parr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_Parr.Location = New System.Drawing.Point(53, 647)
        Me.Txt_Parr.Name = "Txt_Parr"
        Me.Txt_Parr.Size = New System.Drawing.Size(379, 20)
        Me.Txt_Parr.TabIndex = 101
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 650)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 13)
        Me.Label6.TabIndex = 100
        Me.Label6.Text = "Parr"
        '
        'Txt_Titulo
        '
        Me.Txt_Titulo.Location = New System.Drawing.Point(53, 542)
        Me.Txt_Titulo.Name = "Txt_Titulo"
        Me.Txt_Titulo.Size = New System.Drawing.Size(245, 20)
        Me.Txt_Titulo.TabIndex = 99
        '
        'RTextE_E
        '
        Me.RTextE_E.BackColor = System.Drawing.Color.LemonChiffon
        Me.RTextE_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTextE_E.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.RTextE_E.Location = New System.Drawing.Point(58, 234)
        Me.RTextE_E.Name = "RTextE_E"
        Me.RTextE_E.Size = New System.Drawing.Size(998, 55)
        Me.RTextE_E.TabIndex = 0
        Me.RTextE_E.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 547)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "Título"
        '
        'RTextE_Pregunta
        '
        Me.RTextE_Pregunta.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.RTextE_Pregunta.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTextE_Pregunta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RTextE_Pregunta.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.RTextE_Pregunta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.RTextE_Pregunta.Location = New System.Drawing.Point(0, 0)
        Me.RTextE_Pregunta.Name = "RTextE_Pregunta"
        Me.RTextE_Pregunta.Size = New System.Drawing.Size(1061, 212)
        Me.RTextE_Pregunta.TabIndex = 72
        Me.RTextE_Pregunta.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(282, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 13)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Id"
        '
        'Txt_Id
        '
        Me.Txt_Id.Enabled = False
        Me.Txt_Id.Location = New System.Drawing.Point(303, 2)
        Me.Txt_Id.Name = "Txt_Id"
        Me.Txt_Id.Size = New System.Drawing.Size(52, 20)
        Me.Txt_Id.TabIndex = 96
        '
        'Cmb_Id_Tpreg
        '
        Me.Cmb_Id_Tpreg.FormattingEnabled = True
        Me.Cmb_Id_Tpreg.Items.AddRange(New Object() {"1", "2"})
        Me.Cmb_Id_Tpreg.Location = New System.Drawing.Point(423, 2)
        Me.Cmb_Id_Tpreg.Name = "Cmb_Id_Tpreg"
        Me.Cmb_Id_Tpreg.Size = New System.Drawing.Size(60, 21)
        Me.Cmb_Id_Tpreg.TabIndex = 95
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(368, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 94
        Me.Label3.Text = "Id_Tpreg"
        '
        'Chk_NivelPreg
        '
        Me.Chk_NivelPreg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Chk_NivelPreg.AutoSize = True
        Me.Chk_NivelPreg.Location = New System.Drawing.Point(818, 4)
        Me.Chk_NivelPreg.Name = "Chk_NivelPreg"
        Me.Chk_NivelPreg.Size = New System.Drawing.Size(169, 17)
        Me.Chk_NivelPreg.TabIndex = 93
        Me.Chk_NivelPreg.Text = "Quitar pregunta guardada"
        Me.Chk_NivelPreg.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(496, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "Id_Libro"
        '
        'RB_E
        '
        Me.RB_E.AutoSize = True
        Me.RB_E.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RB_E.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_E.Location = New System.Drawing.Point(5, 247)
        Me.RB_E.Name = "RB_E"
        Me.RB_E.Size = New System.Drawing.Size(48, 33)
        Me.RB_E.TabIndex = 88
        Me.RB_E.TabStop = True
        Me.RB_E.Text = "E"
        Me.RB_E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RB_E.UseVisualStyleBackColor = True
        '
        'RTextE_C
        '
        Me.RTextE_C.BackColor = System.Drawing.Color.LemonChiffon
        Me.RTextE_C.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTextE_C.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.RTextE_C.Location = New System.Drawing.Point(57, 118)
        Me.RTextE_C.Name = "RTextE_C"
        Me.RTextE_C.Size = New System.Drawing.Size(998, 55)
        Me.RTextE_C.TabIndex = 0
        Me.RTextE_C.Text = ""
        '
        'RTextE_A
        '
        Me.RTextE_A.BackColor = System.Drawing.Color.LemonChiffon
        Me.RTextE_A.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTextE_A.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.RTextE_A.Location = New System.Drawing.Point(58, 2)
        Me.RTextE_A.Name = "RTextE_A"
        Me.RTextE_A.Size = New System.Drawing.Size(998, 55)
        Me.RTextE_A.TabIndex = 0
        Me.RTextE_A.Text = ""
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Btn_Cancelar.Location = New System.Drawing.Point(841, 645)
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(74, 24)
        Me.Btn_Cancelar.TabIndex = 91
        Me.Btn_Cancelar.Text = "&Cancelar"
        Me.Btn_Cancelar.UseVisualStyleBackColor = True
        '
        'Txt_Id_Libro
        '
        Me.Txt_Id_Libro.Enabled = False
        Me.Txt_Id_Libro.Location = New System.Drawing.Point(546, 2)
        Me.Txt_Id_Libro.Name = "Txt_Id_Libro"
        Me.Txt_Id_Libro.Size = New System.Drawing.Size(52, 20)
        Me.Txt_Id_Libro.TabIndex = 90
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(685, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "Imagen/OBS"
        '
        'Txt_Imagen
        '
        Me.Txt_Imagen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Txt_Imagen.Location = New System.Drawing.Point(627, 3)
        Me.Txt_Imagen.Name = "Txt_Imagen"
        Me.Txt_Imagen.Size = New System.Drawing.Size(52, 20)
        Me.Txt_Imagen.TabIndex = 88
        '
        'BtnE_Grabar
        '
        Me.BtnE_Grabar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnE_Grabar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.BtnE_Grabar.Location = New System.Drawing.Point(925, 645)
        Me.BtnE_Grabar.Name = "BtnE_Grabar"
        Me.BtnE_Grabar.Size = New System.Drawing.Size(74, 24)
        Me.BtnE_Grabar.TabIndex = 87
        Me.BtnE_Grabar.Text = "&Actualizar"
        Me.BtnE_Grabar.UseVisualStyleBackColor = True
        '
        'RTextE_Ref_Traduccion
        '
        Me.RTextE_Ref_Traduccion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RTextE_Ref_Traduccion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTextE_Ref_Traduccion.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTextE_Ref_Traduccion.Location = New System.Drawing.Point(438, 540)
        Me.RTextE_Ref_Traduccion.Name = "RTextE_Ref_Traduccion"
        Me.RTextE_Ref_Traduccion.Size = New System.Drawing.Size(625, 99)
        Me.RTextE_Ref_Traduccion.TabIndex = 85
        Me.RTextE_Ref_Traduccion.Text = ""
        '
        'LbE_Traduc
        '
        Me.LbE_Traduc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LbE_Traduc.AutoSize = True
        Me.LbE_Traduc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbE_Traduc.Location = New System.Drawing.Point(369, 543)
        Me.LbE_Traduc.Name = "LbE_Traduc"
        Me.LbE_Traduc.Size = New System.Drawing.Size(63, 15)
        Me.LbE_Traduc.TabIndex = 82
        Me.LbE_Traduc.Text = "Ref. / Trad"
        '
        'LbE_preg
        '
        Me.LbE_preg.AutoSize = True
        Me.LbE_preg.BackColor = System.Drawing.Color.Transparent
        Me.LbE_preg.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.LbE_preg.ForeColor = System.Drawing.Color.Black
        Me.LbE_preg.Location = New System.Drawing.Point(3, 3)
        Me.LbE_preg.Name = "LbE_preg"
        Me.LbE_preg.Size = New System.Drawing.Size(67, 18)
        Me.LbE_preg.TabIndex = 83
        Me.LbE_preg.Text = "Pregunta"
        '
        'PnlE_Sppliter
        '
        Me.PnlE_Sppliter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlE_Sppliter.Controls.Add(Me.SplitContE1)
        Me.PnlE_Sppliter.Location = New System.Drawing.Point(6, 24)
        Me.PnlE_Sppliter.Name = "PnlE_Sppliter"
        Me.PnlE_Sppliter.Size = New System.Drawing.Size(1063, 512)
        Me.PnlE_Sppliter.TabIndex = 81
        '
        'SplitContE1
        '
        Me.SplitContE1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContE1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContE1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContE1.Name = "SplitContE1"
        Me.SplitContE1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContE1.Panel1
        '
        Me.SplitContE1.Panel1.Controls.Add(Me.RTextE_Pregunta)
        '
        'SplitContE1.Panel2
        '
        Me.SplitContE1.Panel2.Controls.Add(Me.RB_E)
        Me.SplitContE1.Panel2.Controls.Add(Me.RB_D)
        Me.SplitContE1.Panel2.Controls.Add(Me.RB_C)
        Me.SplitContE1.Panel2.Controls.Add(Me.RB_B)
        Me.SplitContE1.Panel2.Controls.Add(Me.RB_A)
        Me.SplitContE1.Panel2.Controls.Add(Me.RTextE_E)
        Me.SplitContE1.Panel2.Controls.Add(Me.RTextE_D)
        Me.SplitContE1.Panel2.Controls.Add(Me.RTextE_C)
        Me.SplitContE1.Panel2.Controls.Add(Me.RTextE_B)
        Me.SplitContE1.Panel2.Controls.Add(Me.RTextE_A)
        Me.SplitContE1.Size = New System.Drawing.Size(1063, 512)
        Me.SplitContE1.SplitterDistance = 214
        Me.SplitContE1.TabIndex = 74
        '
        'RTextE_B
        '
        Me.RTextE_B.BackColor = System.Drawing.Color.LemonChiffon
        Me.RTextE_B.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTextE_B.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.RTextE_B.Location = New System.Drawing.Point(58, 60)
        Me.RTextE_B.Name = "RTextE_B"
        Me.RTextE_B.Size = New System.Drawing.Size(998, 55)
        Me.RTextE_B.TabIndex = 0
        Me.RTextE_B.Text = ""
        '
        'PnlE_Editar
        '
        Me.PnlE_Editar.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.PnlE_Editar.Controls.Add(Me.Btn_Add_TxtRespCorr)
        Me.PnlE_Editar.Controls.Add(Me.Btn_OchoEspacios)
        Me.PnlE_Editar.Controls.Add(Me.Txt_Secc)
        Me.PnlE_Editar.Controls.Add(Me.Label9)
        Me.PnlE_Editar.Controls.Add(Me.Txt_Cap)
        Me.PnlE_Editar.Controls.Add(Me.Label8)
        Me.PnlE_Editar.Controls.Add(Me.Txt_TDesc)
        Me.PnlE_Editar.Controls.Add(Me.Label7)
        Me.PnlE_Editar.Controls.Add(Me.Txt_Parr)
        Me.PnlE_Editar.Controls.Add(Me.Label6)
        Me.PnlE_Editar.Controls.Add(Me.Txt_Titulo)
        Me.PnlE_Editar.Controls.Add(Me.Label5)
        Me.PnlE_Editar.Controls.Add(Me.Label4)
        Me.PnlE_Editar.Controls.Add(Me.Txt_Id)
        Me.PnlE_Editar.Controls.Add(Me.Cmb_Id_Tpreg)
        Me.PnlE_Editar.Controls.Add(Me.Label3)
        Me.PnlE_Editar.Controls.Add(Me.Chk_NivelPreg)
        Me.PnlE_Editar.Controls.Add(Me.Label2)
        Me.PnlE_Editar.Controls.Add(Me.Btn_Cancelar)
        Me.PnlE_Editar.Controls.Add(Me.Txt_Id_Libro)
        Me.PnlE_Editar.Controls.Add(Me.Label1)
        Me.PnlE_Editar.Controls.Add(Me.Txt_Imagen)
        Me.PnlE_Editar.Controls.Add(Me.BtnE_Grabar)
        Me.PnlE_Editar.Controls.Add(Me.RTextE_Ref_Traduccion)
        Me.PnlE_Editar.Controls.Add(Me.LbE_Traduc)
        Me.PnlE_Editar.Controls.Add(Me.LbE_preg)
        Me.PnlE_Editar.Controls.Add(Me.PnlE_Sppliter)
        Me.PnlE_Editar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlE_Editar.Location = New System.Drawing.Point(0, 0)
        Me.PnlE_Editar.Name = "PnlE_Editar"
        Me.PnlE_Editar.Size = New System.Drawing.Size(1075, 676)
        Me.PnlE_Editar.TabIndex = 82
        '
        'Frm_Editor_Preguntas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1075, 676)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlE_Editar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Frm_Editor_Preguntas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Frm_Editor_Preguntas"
        Me.PnlE_Sppliter.ResumeLayout(False)
        Me.SplitContE1.Panel1.ResumeLayout(False)
        Me.SplitContE1.Panel2.ResumeLayout(False)
        Me.SplitContE1.Panel2.PerformLayout()
        CType(Me.SplitContE1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContE1.ResumeLayout(False)
        Me.PnlE_Editar.ResumeLayout(False)
        Me.PnlE_Editar.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RTextE_D As RichTextBox
    Friend WithEvents Btn_Add_TxtRespCorr As Button
    Friend WithEvents Btn_OchoEspacios As Button
    Friend WithEvents Txt_Secc As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Txt_Cap As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Txt_TDesc As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents RB_D As RadioButton
    Friend WithEvents RB_C As RadioButton
    Friend WithEvents RB_B As RadioButton
    Friend WithEvents RB_A As RadioButton
    Friend WithEvents Txt_Parr As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Txt_Titulo As TextBox
    Friend WithEvents RTextE_E As RichTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents RTextE_Pregunta As RichTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Txt_Id As TextBox
    Friend WithEvents Cmb_Id_Tpreg As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Chk_NivelPreg As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents RB_E As RadioButton
    Friend WithEvents RTextE_C As RichTextBox
    Friend WithEvents RTextE_A As RichTextBox
    Friend WithEvents Btn_Cancelar As Button
    Friend WithEvents Txt_Id_Libro As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Txt_Imagen As TextBox
    Friend WithEvents BtnE_Grabar As Button
    Friend WithEvents RTextE_Ref_Traduccion As RichTextBox
    Friend WithEvents LbE_Traduc As Label
    Friend WithEvents LbE_preg As Label
    Friend WithEvents PnlE_Sppliter As Panel
    Friend WithEvents SplitContE1 As SplitContainer
    Friend WithEvents RTextE_B As RichTextBox
    Friend WithEvents PnlE_Editar As Panel
End Class
