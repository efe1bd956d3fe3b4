<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Acerca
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
        Me.Lb_Producto = New System.Windows.Forms.Label()
        Me.Lb_Version = New System.Windows.Forms.Label()
        Me.Lb_Desarrollador = New System.Windows.Forms.Label()
        Me.Btn_Cerrar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lb_Producto
        '
        Me.Lb_Producto.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Lb_Producto.Location = New System.Drawing.Point(12, 12)
        Me.Lb_Producto.Name = "Lb_Producto"
        Me.Lb_Producto.Size = New System.Drawing.Size(460, 35)
        Me.Lb_Producto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_Version
        '
        Me.Lb_Version.Location = New System.Drawing.Point(12, 50)
        Me.Lb_Version.Name = "Lb_Version"
        Me.Lb_Version.Size = New System.Drawing.Size(460, 20)
        Me.Lb_Version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_Desarrollador
        '
        Me.Lb_Desarrollador.Location = New System.Drawing.Point(12, 75)
        Me.Lb_Desarrollador.Name = "Lb_Desarrollador"
        Me.Lb_Desarrollador.Size = New System.Drawing.Size(460, 20)
        '
        'Btn_Cerrar
        '
        Me.Btn_Cerrar.Location = New System.Drawing.Point(192, 105)
        Me.Btn_Cerrar.Name = "Btn_Cerrar"
        Me.Btn_Cerrar.Size = New System.Drawing.Size(100, 30)
        Me.Btn_Cerrar.Text = "Cerrar"
        Me.Btn_Cerrar.UseVisualStyleBackColor = True
        '
        'Frm_Acerca
        '
        Me.AcceptButton = Me.Btn_Cerrar
        Me.ClientSize = New System.Drawing.Size(484, 147)
        Me.Controls.Add(Me.Lb_Producto)
        Me.Controls.Add(Me.Lb_Version)
        Me.Controls.Add(Me.Lb_Desarrollador)
        Me.Controls.Add(Me.Btn_Cerrar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Acerca"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Acerca de"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Lb_Producto As Label
    Friend WithEvents Lb_Version As Label
    Friend WithEvents Lb_Desarrollador As Label
    Friend WithEvents Btn_Cerrar As Button
End Class
