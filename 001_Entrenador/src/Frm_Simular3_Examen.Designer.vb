<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Simular3_Examen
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Lb_Asignatura = New System.Windows.Forms.Label()
        Me.Lb_Tiempo = New System.Windows.Forms.Label()
        Me.Lb_NumPregunta = New System.Windows.Forms.Label()
        Me.Txt_Pregunta = New System.Windows.Forms.TextBox()
        Me.Rb_A = New System.Windows.Forms.RadioButton()
        Me.Rb_B = New System.Windows.Forms.RadioButton()
        Me.Rb_C = New System.Windows.Forms.RadioButton()
        Me.Rb_D = New System.Windows.Forms.RadioButton()
        Me.Rb_E = New System.Windows.Forms.RadioButton()
        Me.Btn_Anterior = New System.Windows.Forms.Button()
        Me.Btn_Siguiente = New System.Windows.Forms.Button()
        Me.Btn_Terminar = New System.Windows.Forms.Button()
        Me.Timer_Examen = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Lb_Asignatura
        '
        Me.Lb_Asignatura.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_Asignatura.Location = New System.Drawing.Point(12, 9)
        Me.Lb_Asignatura.Name = "Lb_Asignatura"
        Me.Lb_Asignatura.Size = New System.Drawing.Size(600, 28)
        '
        'Lb_Tiempo
        '
        Me.Lb_Tiempo.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_Tiempo.ForeColor = System.Drawing.Color.DarkRed
        Me.Lb_Tiempo.Location = New System.Drawing.Point(760, 9)
        Me.Lb_Tiempo.Name = "Lb_Tiempo"
        Me.Lb_Tiempo.Size = New System.Drawing.Size(212, 28)
        Me.Lb_Tiempo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_NumPregunta
        '
        Me.Lb_NumPregunta.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_NumPregunta.Location = New System.Drawing.Point(12, 45)
        Me.Lb_NumPregunta.Name = "Lb_NumPregunta"
        Me.Lb_NumPregunta.Size = New System.Drawing.Size(300, 22)
        '
        'Txt_Pregunta
        '
        Me.Txt_Pregunta.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Txt_Pregunta.Location = New System.Drawing.Point(12, 72)
        Me.Txt_Pregunta.Multiline = True
        Me.Txt_Pregunta.Name = "Txt_Pregunta"
        Me.Txt_Pregunta.ReadOnly = True
        Me.Txt_Pregunta.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_Pregunta.Size = New System.Drawing.Size(960, 110)
        Me.Txt_Pregunta.TabStop = False
        '
        'Rb_A
        '
        Me.Rb_A.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Rb_A.Location = New System.Drawing.Point(20, 190)
        Me.Rb_A.Name = "Rb_A"
        Me.Rb_A.Size = New System.Drawing.Size(950, 46)
        Me.Rb_A.Tag = "A"
        '
        'Rb_B
        '
        Me.Rb_B.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Rb_B.Location = New System.Drawing.Point(20, 238)
        Me.Rb_B.Name = "Rb_B"
        Me.Rb_B.Size = New System.Drawing.Size(950, 46)
        Me.Rb_B.Tag = "B"
        '
        'Rb_C
        '
        Me.Rb_C.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Rb_C.Location = New System.Drawing.Point(20, 286)
        Me.Rb_C.Name = "Rb_C"
        Me.Rb_C.Size = New System.Drawing.Size(950, 46)
        Me.Rb_C.Tag = "C"
        '
        'Rb_D
        '
        Me.Rb_D.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Rb_D.Location = New System.Drawing.Point(20, 334)
        Me.Rb_D.Name = "Rb_D"
        Me.Rb_D.Size = New System.Drawing.Size(950, 46)
        Me.Rb_D.Tag = "D"
        '
        'Rb_E
        '
        Me.Rb_E.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.Rb_E.Location = New System.Drawing.Point(20, 382)
        Me.Rb_E.Name = "Rb_E"
        Me.Rb_E.Size = New System.Drawing.Size(950, 46)
        Me.Rb_E.Tag = "E"
        '
        'Btn_Anterior
        '
        Me.Btn_Anterior.Location = New System.Drawing.Point(12, 435)
        Me.Btn_Anterior.Name = "Btn_Anterior"
        Me.Btn_Anterior.Size = New System.Drawing.Size(140, 34)
        Me.Btn_Anterior.Text = "< Anterior"
        Me.Btn_Anterior.UseVisualStyleBackColor = True
        '
        'Btn_Siguiente
        '
        Me.Btn_Siguiente.Location = New System.Drawing.Point(160, 435)
        Me.Btn_Siguiente.Name = "Btn_Siguiente"
        Me.Btn_Siguiente.Size = New System.Drawing.Size(140, 34)
        Me.Btn_Siguiente.Text = "Siguiente >"
        Me.Btn_Siguiente.UseVisualStyleBackColor = True
        '
        'Btn_Terminar
        '
        Me.Btn_Terminar.Location = New System.Drawing.Point(732, 435)
        Me.Btn_Terminar.Name = "Btn_Terminar"
        Me.Btn_Terminar.Size = New System.Drawing.Size(240, 34)
        Me.Btn_Terminar.Text = "TERMINAR INTENTO..."
        Me.Btn_Terminar.UseVisualStyleBackColor = True
        '
        'Timer_Examen
        '
        Me.Timer_Examen.Interval = 1000
        '
        'Frm_Simular3_Examen
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 500)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Lb_Asignatura, Me.Lb_Tiempo, Me.Lb_NumPregunta, Me.Txt_Pregunta, Me.Rb_A, Me.Rb_B, Me.Rb_C, Me.Rb_D, Me.Rb_E, Me.Btn_Anterior, Me.Btn_Siguiente, Me.Btn_Terminar})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Frm_Simular3_Examen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Examen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lb_Asignatura As Label
    Friend WithEvents Lb_Tiempo As Label
    Friend WithEvents Lb_NumPregunta As Label
    Friend WithEvents Txt_Pregunta As TextBox
    Friend WithEvents Rb_A As RadioButton
    Friend WithEvents Rb_B As RadioButton
    Friend WithEvents Rb_C As RadioButton
    Friend WithEvents Rb_D As RadioButton
    Friend WithEvents Rb_E As RadioButton
    Friend WithEvents Btn_Anterior As Button
    Friend WithEvents Btn_Siguiente As Button
    Friend WithEvents Btn_Terminar As Button
    Friend WithEvents Timer_Examen As Timer
End Class
