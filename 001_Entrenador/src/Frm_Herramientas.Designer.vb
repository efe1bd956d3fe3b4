<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Herramientas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Herramientas))
        Me.Gpo_ErrorOLEDB = New System.Windows.Forms.GroupBox()
        Me.Btn_DescargaOLEDB = New System.Windows.Forms.Button()
        Me.Lb_MsjOLEDB = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lb_EstadoConexion = New System.Windows.Forms.Label()
        Me.Btn_CheckInter = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn_DescargaImagenes = New System.Windows.Forms.Button()
        Me.Pic_Zip = New System.Windows.Forms.PictureBox()
        Me.Btn_RestPregGuardadas_IR = New System.Windows.Forms.Button()
        Me.Btn_RestPregGuardadas_ES = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Gpo_ErrorOLEDB.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Pic_Zip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gpo_ErrorOLEDB
        '
        Me.Gpo_ErrorOLEDB.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Gpo_ErrorOLEDB.Controls.Add(Me.Btn_DescargaOLEDB)
        Me.Gpo_ErrorOLEDB.Controls.Add(Me.Lb_MsjOLEDB)
        Me.Gpo_ErrorOLEDB.Controls.Add(Me.Label1)
        Me.Gpo_ErrorOLEDB.Enabled = False
        Me.Gpo_ErrorOLEDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gpo_ErrorOLEDB.Location = New System.Drawing.Point(7, 46)
        Me.Gpo_ErrorOLEDB.Name = "Gpo_ErrorOLEDB"
        Me.Gpo_ErrorOLEDB.Size = New System.Drawing.Size(482, 135)
        Me.Gpo_ErrorOLEDB.TabIndex = 29
        Me.Gpo_ErrorOLEDB.TabStop = False
        Me.Gpo_ErrorOLEDB.Text = "Driver de Office"
        '
        'Btn_DescargaOLEDB
        '
        Me.Btn_DescargaOLEDB.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Btn_DescargaOLEDB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_DescargaOLEDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_DescargaOLEDB.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Btn_DescargaOLEDB.Image = CType(resources.GetObject("Btn_DescargaOLEDB.Image"), System.Drawing.Image)
        Me.Btn_DescargaOLEDB.Location = New System.Drawing.Point(338, 18)
        Me.Btn_DescargaOLEDB.Name = "Btn_DescargaOLEDB"
        Me.Btn_DescargaOLEDB.Size = New System.Drawing.Size(115, 111)
        Me.Btn_DescargaOLEDB.TabIndex = 13
        Me.Btn_DescargaOLEDB.UseVisualStyleBackColor = False
        '
        'Lb_MsjOLEDB
        '
        Me.Lb_MsjOLEDB.AutoSize = True
        Me.Lb_MsjOLEDB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_MsjOLEDB.Location = New System.Drawing.Point(12, 54)
        Me.Lb_MsjOLEDB.Name = "Lb_MsjOLEDB"
        Me.Lb_MsjOLEDB.Size = New System.Drawing.Size(316, 16)
        Me.Lb_MsjOLEDB.TabIndex = 12
        Me.Lb_MsjOLEDB.Text = "Descarga y luego instala el Driver que repara el Error:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(328, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 15)
        Me.Label1.TabIndex = 7
        '
        'Lb_EstadoConexion
        '
        Me.Lb_EstadoConexion.AutoSize = True
        Me.Lb_EstadoConexion.BackColor = System.Drawing.Color.LightGray
        Me.Lb_EstadoConexion.ForeColor = System.Drawing.Color.Red
        Me.Lb_EstadoConexion.Location = New System.Drawing.Point(15, 15)
        Me.Lb_EstadoConexion.Name = "Lb_EstadoConexion"
        Me.Lb_EstadoConexion.Size = New System.Drawing.Size(307, 18)
        Me.Lb_EstadoConexion.TabIndex = 30
        Me.Lb_EstadoConexion.Text = "No conectado: No hay conexiones disponible"
        '
        'Btn_CheckInter
        '
        Me.Btn_CheckInter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CheckInter.Location = New System.Drawing.Point(357, 7)
        Me.Btn_CheckInter.Name = "Btn_CheckInter"
        Me.Btn_CheckInter.Size = New System.Drawing.Size(132, 33)
        Me.Btn_CheckInter.TabIndex = 31
        Me.Btn_CheckInter.Text = "Verificar conexión"
        Me.Btn_CheckInter.UseVisualStyleBackColor = True
        Me.Btn_CheckInter.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Btn_DescargaImagenes)
        Me.GroupBox1.Controls.Add(Me.Pic_Zip)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 207)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(477, 139)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Descargar carpeta de Imagenes"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(291, 16)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Si en las preguntas no aparecen las imagenes, "
        '
        'Btn_DescargaImagenes
        '
        Me.Btn_DescargaImagenes.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_DescargaImagenes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_DescargaImagenes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_DescargaImagenes.Location = New System.Drawing.Point(90, 62)
        Me.Btn_DescargaImagenes.Name = "Btn_DescargaImagenes"
        Me.Btn_DescargaImagenes.Size = New System.Drawing.Size(218, 38)
        Me.Btn_DescargaImagenes.TabIndex = 42
        Me.Btn_DescargaImagenes.Text = "Descargar Imagenes"
        Me.Btn_DescargaImagenes.UseVisualStyleBackColor = False
        '
        'Pic_Zip
        '
        Me.Pic_Zip.Image = CType(resources.GetObject("Pic_Zip.Image"), System.Drawing.Image)
        Me.Pic_Zip.Location = New System.Drawing.Point(363, 23)
        Me.Pic_Zip.Name = "Pic_Zip"
        Me.Pic_Zip.Size = New System.Drawing.Size(102, 100)
        Me.Pic_Zip.TabIndex = 41
        Me.Pic_Zip.TabStop = False
        '
        'Btn_RestPregGuardadas_IR
        '
        Me.Btn_RestPregGuardadas_IR.Location = New System.Drawing.Point(20, 23)
        Me.Btn_RestPregGuardadas_IR.Name = "Btn_RestPregGuardadas_IR"
        Me.Btn_RestPregGuardadas_IR.Size = New System.Drawing.Size(401, 48)
        Me.Btn_RestPregGuardadas_IR.TabIndex = 44
        Me.Btn_RestPregGuardadas_IR.Text = "RRGG e Inglés "
        Me.Btn_RestPregGuardadas_IR.UseVisualStyleBackColor = True
        '
        'Btn_RestPregGuardadas_ES
        '
        Me.Btn_RestPregGuardadas_ES.Location = New System.Drawing.Point(20, 77)
        Me.Btn_RestPregGuardadas_ES.Name = "Btn_RestPregGuardadas_ES"
        Me.Btn_RestPregGuardadas_ES.Size = New System.Drawing.Size(401, 44)
        Me.Btn_RestPregGuardadas_ES.TabIndex = 45
        Me.Btn_RestPregGuardadas_ES.Text = "Arma / Especialidad"
        Me.Btn_RestPregGuardadas_ES.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Btn_RestPregGuardadas_IR)
        Me.GroupBox2.Controls.Add(Me.Btn_RestPregGuardadas_ES)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 361)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(477, 143)
        Me.GroupBox2.TabIndex = 46
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Crear Backup de preguntas guardadas"
        '
        'Frm_Herramientas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(504, 534)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Btn_CheckInter)
        Me.Controls.Add(Me.Lb_EstadoConexion)
        Me.Controls.Add(Me.Gpo_ErrorOLEDB)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Frm_Herramientas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Herramientas"
        Me.TopMost = True
        Me.Gpo_ErrorOLEDB.ResumeLayout(False)
        Me.Gpo_ErrorOLEDB.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Pic_Zip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Gpo_ErrorOLEDB As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Lb_MsjOLEDB As Label
    Friend WithEvents Lb_EstadoConexion As Label
    Friend WithEvents Btn_CheckInter As Button
    Friend WithEvents Btn_DescargaOLEDB As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Btn_DescargaImagenes As Button
    Friend WithEvents Pic_Zip As PictureBox
    Friend WithEvents Btn_RestPregGuardadas_IR As Button
    Friend WithEvents Btn_RestPregGuardadas_ES As Button
    Friend WithEvents GroupBox2 As GroupBox
End Class
