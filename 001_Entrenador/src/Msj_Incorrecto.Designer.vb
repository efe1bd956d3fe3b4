<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Msj_Incorrecto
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
        Me.Lbl_Incorrecta = New System.Windows.Forms.Label()
        Me.mensaje = New System.Windows.Forms.Label()
        Me.Btn_RI_Cerrar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_Incorrecta
        '
        Me.Lbl_Incorrecta.AutoSize = True
        Me.Lbl_Incorrecta.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Incorrecta.ForeColor = System.Drawing.Color.DarkRed
        Me.Lbl_Incorrecta.Location = New System.Drawing.Point(90, 9)
        Me.Lbl_Incorrecta.Name = "Lbl_Incorrecta"
        Me.Lbl_Incorrecta.Text = "Respuesta Incorrecta"
        '
        'mensaje
        '
        Me.mensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.mensaje.Location = New System.Drawing.Point(12, 55)
        Me.mensaje.Name = "mensaje"
        Me.mensaje.Size = New System.Drawing.Size(476, 40)
        Me.mensaje.Text = "Inténtalo de nuevo."
        Me.mensaje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_RI_Cerrar
        '
        Me.Btn_RI_Cerrar.Location = New System.Drawing.Point(200, 105)
        Me.Btn_RI_Cerrar.Name = "Btn_RI_Cerrar"
        Me.Btn_RI_Cerrar.Size = New System.Drawing.Size(100, 30)
        Me.Btn_RI_Cerrar.Text = "Cerrar"
        Me.Btn_RI_Cerrar.UseVisualStyleBackColor = True
        '
        'Msj_Incorrecto
        '
        Me.AcceptButton = Me.Btn_RI_Cerrar
        Me.ClientSize = New System.Drawing.Size(500, 147)
        Me.Controls.Add(Me.Lbl_Incorrecta)
        Me.Controls.Add(Me.mensaje)
        Me.Controls.Add(Me.Btn_RI_Cerrar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Msj_Incorrecto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Incorrecto"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lbl_Incorrecta As Label
    Friend WithEvents mensaje As Label
    Friend WithEvents Btn_RI_Cerrar As Button
End Class
