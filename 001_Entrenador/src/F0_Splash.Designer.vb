<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F0_Splash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F0_Splash))
        Me.Lbl_Titulo = New System.Windows.Forms.Label()
        Me.Lbl_desarrollador = New System.Windows.Forms.Label()
        Me.Pic_Fondo = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Pic_Flexiones = New System.Windows.Forms.PictureBox()
        Me.Lbl_version = New System.Windows.Forms.Label()
        Me.Lbl_mensajes = New System.Windows.Forms.Label()
        Me.Pic_EntrenaRedondo = New System.Windows.Forms.PictureBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        CType(Me.Pic_Fondo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Flexiones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_EntrenaRedondo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_Titulo
        '
        Me.Lbl_Titulo.AutoSize = True
        Me.Lbl_Titulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Lbl_Titulo.Font = New System.Drawing.Font("Microsoft YaHei", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Titulo.ForeColor = System.Drawing.Color.LightYellow
        Me.Lbl_Titulo.Location = New System.Drawing.Point(63, 3)
        Me.Lbl_Titulo.Name = "Lbl_Titulo"
        Me.Lbl_Titulo.Size = New System.Drawing.Size(208, 42)
        Me.Lbl_Titulo.TabIndex = 17
        Me.Lbl_Titulo.Text = "Entrenador "
        '
        'Lbl_desarrollador
        '
        Me.Lbl_desarrollador.AutoSize = True
        Me.Lbl_desarrollador.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Lbl_desarrollador.Font = New System.Drawing.Font("Palatino Linotype", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_desarrollador.ForeColor = System.Drawing.Color.DarkSeaGreen
        Me.Lbl_desarrollador.Location = New System.Drawing.Point(427, 328)
        Me.Lbl_desarrollador.Name = "Lbl_desarrollador"
        Me.Lbl_desarrollador.Size = New System.Drawing.Size(105, 17)
        Me.Lbl_desarrollador.TabIndex = 16
        Me.Lbl_desarrollador.Text = "Ing. L.Welretra A."
        '
        'Pic_Fondo
        '
        Me.Pic_Fondo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Pic_Fondo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pic_Fondo.Location = New System.Drawing.Point(0, 0)
        Me.Pic_Fondo.Name = "Pic_Fondo"
        Me.Pic_Fondo.Size = New System.Drawing.Size(534, 360)
        Me.Pic_Fondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_Fondo.TabIndex = 24
        Me.Pic_Fondo.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(388, 95)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(55, 22)
        Me.TextBox1.TabIndex = 23
        Me.TextBox1.Visible = False
        '
        'Timer1
        '
        '
        'Pic_Flexiones
        '
        Me.Pic_Flexiones.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Pic_Flexiones.Image = CType(resources.GetObject("Pic_Flexiones.Image"), System.Drawing.Image)
        Me.Pic_Flexiones.Location = New System.Drawing.Point(197, 50)
        Me.Pic_Flexiones.Name = "Pic_Flexiones"
        Me.Pic_Flexiones.Size = New System.Drawing.Size(329, 274)
        Me.Pic_Flexiones.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Flexiones.TabIndex = 26
        Me.Pic_Flexiones.TabStop = False
        '
        'Lbl_version
        '
        Me.Lbl_version.AutoSize = True
        Me.Lbl_version.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Lbl_version.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_version.ForeColor = System.Drawing.Color.GhostWhite
        Me.Lbl_version.Location = New System.Drawing.Point(347, 23)
        Me.Lbl_version.Name = "Lbl_version"
        Me.Lbl_version.Size = New System.Drawing.Size(35, 18)
        Me.Lbl_version.TabIndex = 27
        Me.Lbl_version.Text = "Ver  "
        '
        'Lbl_mensajes
        '
        Me.Lbl_mensajes.AutoSize = True
        Me.Lbl_mensajes.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Lbl_mensajes.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Lbl_mensajes.Location = New System.Drawing.Point(12, 326)
        Me.Lbl_mensajes.Name = "Lbl_mensajes"
        Me.Lbl_mensajes.Size = New System.Drawing.Size(0, 13)
        Me.Lbl_mensajes.TabIndex = 28
        '
        'Pic_EntrenaRedondo
        '
        Me.Pic_EntrenaRedondo.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Pic_EntrenaRedondo.Image = CType(resources.GetObject("Pic_EntrenaRedondo.Image"), System.Drawing.Image)
        Me.Pic_EntrenaRedondo.Location = New System.Drawing.Point(7, 50)
        Me.Pic_EntrenaRedondo.Name = "Pic_EntrenaRedondo"
        Me.Pic_EntrenaRedondo.Size = New System.Drawing.Size(185, 192)
        Me.Pic_EntrenaRedondo.TabIndex = 29
        Me.Pic_EntrenaRedondo.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(1, 350)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(531, 10)
        Me.ProgressBar1.TabIndex = 30
        '
        'F0_Splash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 360)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Pic_EntrenaRedondo)
        Me.Controls.Add(Me.Lbl_mensajes)
        Me.Controls.Add(Me.Lbl_version)
        Me.Controls.Add(Me.Lbl_Titulo)
        Me.Controls.Add(Me.Lbl_desarrollador)
        Me.Controls.Add(Me.Pic_Flexiones)
        Me.Controls.Add(Me.Pic_Fondo)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "F0_Splash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.Pic_Fondo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Flexiones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_EntrenaRedondo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lbl_Titulo As Label
    Friend WithEvents Lbl_desarrollador As Label
    Friend WithEvents Pic_Fondo As PictureBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Pic_Flexiones As PictureBox
    Friend WithEvents Lbl_version As Label
    Friend WithEvents Lbl_mensajes As Label
    Friend WithEvents Pic_EntrenaRedondo As PictureBox
    Friend WithEvents ProgressBar1 As ProgressBar
End Class
