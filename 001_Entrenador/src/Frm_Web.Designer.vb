<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Web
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Web))
        Me.Pic_Multiplataforma = New System.Windows.Forms.PictureBox()
        Me.RTextBoxDescripcion = New System.Windows.Forms.RichTextBox()
        Me.Btn_Aceptar = New System.Windows.Forms.Button()
        Me.Btn_Probar = New System.Windows.Forms.Button()
        CType(Me.Pic_Multiplataforma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pic_Multiplataforma
        '
        Me.Pic_Multiplataforma.Image = CType(resources.GetObject("Pic_Multiplataforma.Image"), System.Drawing.Image)
        Me.Pic_Multiplataforma.Location = New System.Drawing.Point(12, 38)
        Me.Pic_Multiplataforma.Name = "Pic_Multiplataforma"
        Me.Pic_Multiplataforma.Size = New System.Drawing.Size(271, 237)
        Me.Pic_Multiplataforma.TabIndex = 0
        Me.Pic_Multiplataforma.TabStop = False
        '
        'RTextBoxDescripcion
        '
        Me.RTextBoxDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTextBoxDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RTextBoxDescripcion.ForeColor = System.Drawing.Color.SteelBlue
        Me.RTextBoxDescripcion.Location = New System.Drawing.Point(289, 12)
        Me.RTextBoxDescripcion.Name = "RTextBoxDescripcion"
        Me.RTextBoxDescripcion.ReadOnly = True
        Me.RTextBoxDescripcion.Size = New System.Drawing.Size(338, 286)
        Me.RTextBoxDescripcion.TabIndex = 1
        Me.RTextBoxDescripcion.Text = ""
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.Location = New System.Drawing.Point(289, 304)
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Size = New System.Drawing.Size(109, 23)
        Me.Btn_Aceptar.TabIndex = 2
        Me.Btn_Aceptar.Text = "&Cerrar"
        Me.Btn_Aceptar.UseVisualStyleBackColor = True
        '
        'Btn_Probar
        '
        Me.Btn_Probar.Location = New System.Drawing.Point(501, 304)
        Me.Btn_Probar.Name = "Btn_Probar"
        Me.Btn_Probar.Size = New System.Drawing.Size(109, 23)
        Me.Btn_Probar.TabIndex = 3
        Me.Btn_Probar.Text = "&Probar el Demo"
        Me.Btn_Probar.UseVisualStyleBackColor = True
        '
        'Frm_Web
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 339)
        Me.ControlBox = False
        Me.Controls.Add(Me.Btn_Probar)
        Me.Controls.Add(Me.Btn_Aceptar)
        Me.Controls.Add(Me.RTextBoxDescripcion)
        Me.Controls.Add(Me.Pic_Multiplataforma)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Web"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entrenador Web - En línea"
        CType(Me.Pic_Multiplataforma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Pic_Multiplataforma As PictureBox
    Friend WithEvents RTextBoxDescripcion As RichTextBox
    Friend WithEvents Btn_Aceptar As Button
    Friend WithEvents Btn_Probar As Button
End Class
