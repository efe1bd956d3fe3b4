<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Win0_Error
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
        Me.Lb_Mensaje = New System.Windows.Forms.Label()
        Me.Btn_Aceptar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lb_Mensaje
        '
        Me.Lb_Mensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Lb_Mensaje.ForeColor = System.Drawing.Color.DarkRed
        Me.Lb_Mensaje.Location = New System.Drawing.Point(12, 12)
        Me.Lb_Mensaje.Name = "Lb_Mensaje"
        Me.Lb_Mensaje.Size = New System.Drawing.Size(400, 80)
        Me.Lb_Mensaje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_Aceptar
        '
        Me.Btn_Aceptar.Location = New System.Drawing.Point(162, 100)
        Me.Btn_Aceptar.Name = "Btn_Aceptar"
        Me.Btn_Aceptar.Size = New System.Drawing.Size(100, 30)
        Me.Btn_Aceptar.Text = "Aceptar"
        Me.Btn_Aceptar.UseVisualStyleBackColor = True
        '
        'Win0_Error
        '
        Me.AcceptButton = Me.Btn_Aceptar
        Me.ClientSize = New System.Drawing.Size(424, 142)
        Me.Controls.Add(Me.Lb_Mensaje)
        Me.Controls.Add(Me.Btn_Aceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Win0_Error"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Lb_Mensaje As Label
    Friend WithEvents Btn_Aceptar As Button
End Class
