<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Msj_Ayuda_Achica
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Msj_Ayuda_Achica))
        Me.GrpBox1 = New System.Windows.Forms.GroupBox()
        Me.Lb_AsignaturaElegida = New System.Windows.Forms.Label()
        Me.Btn_1 = New System.Windows.Forms.Button()
        Me.Btn_2 = New System.Windows.Forms.Button()
        Me.Btn_3 = New System.Windows.Forms.Button()
        Me.Btn_4 = New System.Windows.Forms.Button()
        Me.Btn_5 = New System.Windows.Forms.Button()
        Me.Btn_6 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Lb_2_150 = New System.Windows.Forms.Label()
        Me.Lb_2_50_verde = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Lb_3_100 = New System.Windows.Forms.Label()
        Me.Lb_3_100_verde = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Lb_4_10 = New System.Windows.Forms.Label()
        Me.Lb_4_190_verde = New System.Windows.Forms.Label()
        Me.Lb_0 = New System.Windows.Forms.Label()
        Me.Lb_200_verde = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Lb_2_aprendidas = New System.Windows.Forms.Label()
        Me.Lb_3_aprendidas = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Lb_4_aprendidas = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GrpBox1.SuspendLayout
        Me.SuspendLayout
        '
        'GrpBox1
        '
        Me.GrpBox1.BackColor = System.Drawing.Color.LightBlue
        Me.GrpBox1.Controls.Add(Me.Label1)
        Me.GrpBox1.Controls.Add(Me.Btn_6)
        Me.GrpBox1.Controls.Add(Me.Btn_5)
        Me.GrpBox1.Controls.Add(Me.Btn_4)
        Me.GrpBox1.Controls.Add(Me.Btn_3)
        Me.GrpBox1.Controls.Add(Me.Btn_2)
        Me.GrpBox1.Controls.Add(Me.Btn_1)
        Me.GrpBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GrpBox1.Location = New System.Drawing.Point(103, 102)
        Me.GrpBox1.Name = "GrpBox1"
        Me.GrpBox1.Size = New System.Drawing.Size(633, 65)
        Me.GrpBox1.TabIndex = 0
        Me.GrpBox1.TabStop = false
        Me.GrpBox1.Text = "Banco Principal"
        '
        'Lb_AsignaturaElegida
        '
        Me.Lb_AsignaturaElegida.AutoSize = true
        Me.Lb_AsignaturaElegida.BackColor = System.Drawing.Color.LightBlue
        Me.Lb_AsignaturaElegida.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lb_AsignaturaElegida.ForeColor = System.Drawing.Color.Black
        Me.Lb_AsignaturaElegida.Location = New System.Drawing.Point(320, 84)
        Me.Lb_AsignaturaElegida.Name = "Lb_AsignaturaElegida"
        Me.Lb_AsignaturaElegida.Size = New System.Drawing.Size(193, 21)
        Me.Lb_AsignaturaElegida.TabIndex = 2
        Me.Lb_AsignaturaElegida.Text = "INGLÉS 200 PREGUNTAS"
        '
        'Btn_1
        '
        Me.Btn_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Btn_1.Location = New System.Drawing.Point(6, 25)
        Me.Btn_1.Name = "Btn_1"
        Me.Btn_1.Size = New System.Drawing.Size(86, 31)
        Me.Btn_1.TabIndex = 0
        Me.Btn_1.Text = "Reglamento 1"
        Me.Btn_1.UseVisualStyleBackColor = true
        '
        'Btn_2
        '
        Me.Btn_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Btn_2.Location = New System.Drawing.Point(97, 25)
        Me.Btn_2.Name = "Btn_2"
        Me.Btn_2.Size = New System.Drawing.Size(86, 31)
        Me.Btn_2.TabIndex = 1
        Me.Btn_2.Text = "2"
        Me.Btn_2.UseVisualStyleBackColor = true
        '
        'Btn_3
        '
        Me.Btn_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Btn_3.Location = New System.Drawing.Point(188, 25)
        Me.Btn_3.Name = "Btn_3"
        Me.Btn_3.Size = New System.Drawing.Size(86, 31)
        Me.Btn_3.TabIndex = 2
        Me.Btn_3.Text = "3"
        Me.Btn_3.UseVisualStyleBackColor = true
        '
        'Btn_4
        '
        Me.Btn_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Btn_4.Location = New System.Drawing.Point(279, 25)
        Me.Btn_4.Name = "Btn_4"
        Me.Btn_4.Size = New System.Drawing.Size(86, 31)
        Me.Btn_4.TabIndex = 3
        Me.Btn_4.Text = "4"
        Me.Btn_4.UseVisualStyleBackColor = true
        '
        'Btn_5
        '
        Me.Btn_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Btn_5.Location = New System.Drawing.Point(370, 25)
        Me.Btn_5.Name = "Btn_5"
        Me.Btn_5.Size = New System.Drawing.Size(86, 31)
        Me.Btn_5.TabIndex = 4
        Me.Btn_5.Text = "5"
        Me.Btn_5.UseVisualStyleBackColor = true
        '
        'Btn_6
        '
        Me.Btn_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Btn_6.Location = New System.Drawing.Point(461, 25)
        Me.Btn_6.Name = "Btn_6"
        Me.Btn_6.Size = New System.Drawing.Size(86, 31)
        Me.Btn_6.TabIndex = 5
        Me.Btn_6.Text = "6"
        Me.Btn_6.UseVisualStyleBackColor = true
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.Location = New System.Drawing.Point(553, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 25)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = " . . ."
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.Location = New System.Drawing.Point(120, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(439, 51)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.Location = New System.Drawing.Point(149, 161)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 25)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "↓"
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.Location = New System.Drawing.Point(234, 161)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 25)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "↓"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.Location = New System.Drawing.Point(319, 161)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 25)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "↓"
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.Location = New System.Drawing.Point(489, 161)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 25)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "↓"
        '
        'Lb_2_150
        '
        Me.Lb_2_150.AutoSize = true
        Me.Lb_2_150.BackColor = System.Drawing.Color.Pink
        Me.Lb_2_150.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lb_2_150.Location = New System.Drawing.Point(107, 199)
        Me.Lb_2_150.Name = "Lb_2_150"
        Me.Lb_2_150.Size = New System.Drawing.Size(515, 30)
        Me.Lb_2_150.TabIndex = 5
        Me.Lb_2_150.Text = "Banco personal (150 preguntas falladas guardadas)"
        '
        'Lb_2_50_verde
        '
        Me.Lb_2_50_verde.AutoSize = true
        Me.Lb_2_50_verde.BackColor = System.Drawing.Color.LightGreen
        Me.Lb_2_50_verde.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lb_2_50_verde.Location = New System.Drawing.Point(631, 200)
        Me.Lb_2_50_verde.Name = "Lb_2_50_verde"
        Me.Lb_2_50_verde.Size = New System.Drawing.Size(104, 30)
        Me.Lb_2_50_verde.TabIndex = 5
        Me.Lb_2_50_verde.Text = "50 fáciles"
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label10.Location = New System.Drawing.Point(578, 161)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 25)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "↓"
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label11.Location = New System.Drawing.Point(404, 161)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 25)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "↓"
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label12.Location = New System.Drawing.Point(536, 161)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 25)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "↓"
        '
        'Lb_3_100
        '
        Me.Lb_3_100.AutoSize = true
        Me.Lb_3_100.BackColor = System.Drawing.Color.Pink
        Me.Lb_3_100.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lb_3_100.Location = New System.Drawing.Point(107, 260)
        Me.Lb_3_100.Name = "Lb_3_100"
        Me.Lb_3_100.Size = New System.Drawing.Size(329, 30)
        Me.Lb_3_100.TabIndex = 5
        Me.Lb_3_100.Text = "Bco personal (100 preg falladas)"
        '
        'Lb_3_100_verde
        '
        Me.Lb_3_100_verde.AutoSize = true
        Me.Lb_3_100_verde.BackColor = System.Drawing.Color.LightGreen
        Me.Lb_3_100_verde.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lb_3_100_verde.Location = New System.Drawing.Point(444, 258)
        Me.Lb_3_100_verde.Name = "Lb_3_100_verde"
        Me.Lb_3_100_verde.Size = New System.Drawing.Size(292, 30)
        Me.Lb_3_100_verde.TabIndex = 5
        Me.Lb_3_100_verde.Text = "  100 preguntas aprendidas  "
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label15.Location = New System.Drawing.Point(548, 229)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 25)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "↓"
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label16.Location = New System.Drawing.Point(574, 229)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 25)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "↓"
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label17.Location = New System.Drawing.Point(600, 229)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 25)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "↓"
        '
        'Lb_4_10
        '
        Me.Lb_4_10.AutoSize = true
        Me.Lb_4_10.BackColor = System.Drawing.Color.Pink
        Me.Lb_4_10.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lb_4_10.Location = New System.Drawing.Point(107, 316)
        Me.Lb_4_10.Name = "Lb_4_10"
        Me.Lb_4_10.Size = New System.Drawing.Size(169, 30)
        Me.Lb_4_10.TabIndex = 5
        Me.Lb_4_10.Text = "10 preg falladas"
        '
        'Lb_4_190_verde
        '
        Me.Lb_4_190_verde.AutoSize = true
        Me.Lb_4_190_verde.BackColor = System.Drawing.Color.LightGreen
        Me.Lb_4_190_verde.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lb_4_190_verde.Location = New System.Drawing.Point(282, 316)
        Me.Lb_4_190_verde.Name = "Lb_4_190_verde"
        Me.Lb_4_190_verde.Size = New System.Drawing.Size(454, 30)
        Me.Lb_4_190_verde.TabIndex = 5
        Me.Lb_4_190_verde.Text = "               190 preguntas aprendidas                "
        '
        'Lb_0
        '
        Me.Lb_0.AutoSize = true
        Me.Lb_0.BackColor = System.Drawing.Color.Pink
        Me.Lb_0.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lb_0.Location = New System.Drawing.Point(107, 377)
        Me.Lb_0.Name = "Lb_0"
        Me.Lb_0.Size = New System.Drawing.Size(25, 30)
        Me.Lb_0.TabIndex = 5
        Me.Lb_0.Text = "0"
        '
        'Lb_200_verde
        '
        Me.Lb_200_verde.AutoSize = true
        Me.Lb_200_verde.BackColor = System.Drawing.Color.LightGreen
        Me.Lb_200_verde.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Lb_200_verde.Location = New System.Drawing.Point(138, 377)
        Me.Lb_200_verde.Name = "Lb_200_verde"
        Me.Lb_200_verde.Size = New System.Drawing.Size(595, 30)
        Me.Lb_200_verde.TabIndex = 5
        Me.Lb_200_verde.Text = "                                    200 aprendidas                                    "
        '
        'Label30
        '
        Me.Label30.AutoSize = true
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label30.Location = New System.Drawing.Point(123, 59)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(139, 17)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "Ejemplo paso a paso:"
        '
        'Label24
        '
        Me.Label24.AutoSize = true
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label24.Location = New System.Drawing.Point(522, 229)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 25)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "↓"
        '
        'Label31
        '
        Me.Label31.AutoSize = true
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(3, 132)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(99, 21)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "1ra práctica"
        '
        'Label32
        '
        Me.Label32.AutoSize = true
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(3, 204)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(103, 21)
        Me.Label32.TabIndex = 7
        Me.Label32.Text = "2da práctica"
        '
        'Label33
        '
        Me.Label33.AutoSize = true
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(3, 265)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(99, 21)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "3ra práctica"
        '
        'Label34
        '
        Me.Label34.AutoSize = true
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Blue
        Me.Label34.Location = New System.Drawing.Point(3, 320)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(99, 21)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "4ta práctica"
        '
        'Lb_2_aprendidas
        '
        Me.Lb_2_aprendidas.AutoSize = true
        Me.Lb_2_aprendidas.Location = New System.Drawing.Point(450, 237)
        Me.Lb_2_aprendidas.Name = "Lb_2_aprendidas"
        Me.Lb_2_aprendidas.Size = New System.Drawing.Size(74, 13)
        Me.Lb_2_aprendidas.TabIndex = 8
        Me.Lb_2_aprendidas.Text = "50 aprendidas"
        '
        'Lb_3_aprendidas
        '
        Me.Lb_3_aprendidas.AutoSize = true
        Me.Lb_3_aprendidas.Location = New System.Drawing.Point(283, 299)
        Me.Lb_3_aprendidas.Name = "Lb_3_aprendidas"
        Me.Lb_3_aprendidas.Size = New System.Drawing.Size(74, 13)
        Me.Lb_3_aprendidas.TabIndex = 8
        Me.Lb_3_aprendidas.Text = "90 aprendidas"
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.Location = New System.Drawing.Point(381, 291)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 25)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "↓"
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label9.Location = New System.Drawing.Point(355, 291)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 25)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "↓"
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label13.Location = New System.Drawing.Point(407, 291)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 25)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "↓"
        '
        'Lb_4_aprendidas
        '
        Me.Lb_4_aprendidas.AutoSize = true
        Me.Lb_4_aprendidas.Location = New System.Drawing.Point(128, 354)
        Me.Lb_4_aprendidas.Name = "Lb_4_aprendidas"
        Me.Lb_4_aprendidas.Size = New System.Drawing.Size(74, 13)
        Me.Lb_4_aprendidas.TabIndex = 8
        Me.Lb_4_aprendidas.Text = "10 aprendidas"
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label14.Location = New System.Drawing.Point(226, 346)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 25)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "↓"
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label18.Location = New System.Drawing.Point(200, 346)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 25)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "↓"
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label19.Location = New System.Drawing.Point(252, 346)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 25)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "↓"
        '
        'Msj_Ayuda_Achica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 417)
        Me.Controls.Add(Me.Lb_AsignaturaElegida)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Lb_200_verde)
        Me.Controls.Add(Me.Lb_4_190_verde)
        Me.Controls.Add(Me.Lb_3_100_verde)
        Me.Controls.Add(Me.Lb_2_50_verde)
        Me.Controls.Add(Me.Lb_0)
        Me.Controls.Add(Me.Lb_4_10)
        Me.Controls.Add(Me.Lb_3_100)
        Me.Controls.Add(Me.Lb_2_150)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GrpBox1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Lb_4_aprendidas)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Lb_3_aprendidas)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lb_2_aprendidas)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "Msj_Ayuda_Achica"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Achica la cancha"
        Me.TopMost = true
        Me.GrpBox1.ResumeLayout(false)
        Me.GrpBox1.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Friend WithEvents GrpBox1 As GroupBox
    Friend WithEvents Lb_AsignaturaElegida As Label
    Friend WithEvents Btn_1 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Btn_6 As Button
    Friend WithEvents Btn_5 As Button
    Friend WithEvents Btn_4 As Button
    Friend WithEvents Btn_3 As Button
    Friend WithEvents Btn_2 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Lb_2_150 As Label
    Friend WithEvents Lb_2_50_verde As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Lb_3_100 As Label
    Friend WithEvents Lb_3_100_verde As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Lb_4_10 As Label
    Friend WithEvents Lb_4_190_verde As Label
    Friend WithEvents Lb_0 As Label
    Friend WithEvents Lb_200_verde As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Lb_2_aprendidas As Label
    Friend WithEvents Lb_3_aprendidas As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Lb_4_aprendidas As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
End Class
