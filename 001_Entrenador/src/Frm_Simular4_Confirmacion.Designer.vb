<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Simular4_Confirmacion
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Simular4_Confirmacion))
        Me.Lb_confirmacion = New System.Windows.Forms.Label()
        Me.Grpo_Confirma = New System.Windows.Forms.GroupBox()
        Me.Lb3 = New System.Windows.Forms.Label()
        Me.Btn_EnviarTodo_y_Terminar = New System.Windows.Forms.Button()
        Me.Lb2 = New System.Windows.Forms.Label()
        Me.Lb1 = New System.Windows.Forms.Label()
        Me.Btn_Cancelar = New System.Windows.Forms.Button()
        Me.Pic_Close = New System.Windows.Forms.PictureBox()
        Me.Grpo_Confirma.SuspendLayout()
        CType(Me.Pic_Close, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lb_confirmacion
        '
        Me.Lb_confirmacion.AutoSize = True
        Me.Lb_confirmacion.BackColor = System.Drawing.Color.Transparent
        Me.Lb_confirmacion.Font = New System.Drawing.Font("Arial", 16.0!)
        Me.Lb_confirmacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.Lb_confirmacion.Location = New System.Drawing.Point(9, 8)
        Me.Lb_confirmacion.Name = "Lb_confirmacion"
        Me.Lb_confirmacion.Size = New System.Drawing.Size(140, 25)
        Me.Lb_confirmacion.TabIndex = 0
        Me.Lb_confirmacion.Text = "Confirmación"
        '
        'Grpo_Confirma
        '
        Me.Grpo_Confirma.BackColor = System.Drawing.Color.MintCream
        Me.Grpo_Confirma.Controls.Add(Me.Lb3)
        Me.Grpo_Confirma.Controls.Add(Me.Btn_EnviarTodo_y_Terminar)
        Me.Grpo_Confirma.Controls.Add(Me.Lb2)
        Me.Grpo_Confirma.Controls.Add(Me.Lb1)
        Me.Grpo_Confirma.Location = New System.Drawing.Point(-2, 31)
        Me.Grpo_Confirma.Name = "Grpo_Confirma"
        Me.Grpo_Confirma.Size = New System.Drawing.Size(281, 201)
        Me.Grpo_Confirma.TabIndex = 1
        Me.Grpo_Confirma.TabStop = False
        '
        'Lb3
        '
        Me.Lb3.AutoSize = True
        Me.Lb3.BackColor = System.Drawing.Color.MintCream
        Me.Lb3.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Lb3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lb3.Location = New System.Drawing.Point(7, 61)
        Me.Lb3.Name = "Lb3"
        Me.Lb3.Size = New System.Drawing.Size(186, 17)
        Me.Lb3.TabIndex = 6
        Me.Lb3.Text = "de resolver el cuestionario.."
        '
        'Btn_EnviarTodo_y_Terminar
        '
        Me.Btn_EnviarTodo_y_Terminar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Btn_EnviarTodo_y_Terminar.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Btn_EnviarTodo_y_Terminar.Location = New System.Drawing.Point(41, 112)
        Me.Btn_EnviarTodo_y_Terminar.Name = "Btn_EnviarTodo_y_Terminar"
        Me.Btn_EnviarTodo_y_Terminar.Size = New System.Drawing.Size(209, 34)
        Me.Btn_EnviarTodo_y_Terminar.TabIndex = 6
        Me.Btn_EnviarTodo_y_Terminar.Text = "ENVIAR TODO Y TERMINAR"
        Me.Btn_EnviarTodo_y_Terminar.UseVisualStyleBackColor = True
        '
        'Lb2
        '
        Me.Lb2.AutoSize = True
        Me.Lb2.BackColor = System.Drawing.Color.MintCream
        Me.Lb2.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Lb2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lb2.Location = New System.Drawing.Point(7, 39)
        Me.Lb2.Name = "Lb2"
        Me.Lb2.Size = New System.Drawing.Size(269, 17)
        Me.Lb2.TabIndex = 4
        Me.Lb2.Text = "cambiar sus respuestas de este intento "
        '
        'Lb1
        '
        Me.Lb1.AutoSize = True
        Me.Lb1.BackColor = System.Drawing.Color.MintCream
        Me.Lb1.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Lb1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lb1.Location = New System.Drawing.Point(7, 17)
        Me.Lb1.Name = "Lb1"
        Me.Lb1.Size = New System.Drawing.Size(243, 17)
        Me.Lb1.TabIndex = 5
        Me.Lb1.Text = "Una vez que haga el envío, no podrá"
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Btn_Cancelar.Location = New System.Drawing.Point(89, 187)
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(113, 34)
        Me.Btn_Cancelar.TabIndex = 5
        Me.Btn_Cancelar.Text = "CANCELAR"
        Me.Btn_Cancelar.UseVisualStyleBackColor = True
        '
        'Pic_Close
        '
        Me.Pic_Close.Image = CType(resources.GetObject("Pic_Close.Image"), System.Drawing.Image)
        Me.Pic_Close.Location = New System.Drawing.Point(244, 13)
        Me.Pic_Close.Name = "Pic_Close"
        Me.Pic_Close.Size = New System.Drawing.Size(21, 20)
        Me.Pic_Close.TabIndex = 6
        Me.Pic_Close.TabStop = False
        '
        'Frm_Simular4_Confirmacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(277, 244)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pic_Close)
        Me.Controls.Add(Me.Btn_Cancelar)
        Me.Controls.Add(Me.Grpo_Confirma)
        Me.Controls.Add(Me.Lb_confirmacion)
        Me.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Simular4_Confirmacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Grpo_Confirma.ResumeLayout(False)
        Me.Grpo_Confirma.PerformLayout()
        CType(Me.Pic_Close, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lb_confirmacion As Label
    Friend WithEvents Grpo_Confirma As GroupBox
    Friend WithEvents Lb3 As Label
    Friend WithEvents Lb2 As Label
    Friend WithEvents Lb1 As Label
    Friend WithEvents Btn_EnviarTodo_y_Terminar As Button
    Friend WithEvents Btn_Cancelar As Button
    Friend WithEvents Pic_Close As PictureBox
End Class
