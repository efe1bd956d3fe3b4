''' <summary>
''' Fills the about dialog's labels on load from the application's product name and version, ANNIO
''' and DESARROLLADOR, and closes it through CerrarDialogo.
''' </summary>
Public Class Frm_Acerca
    Private Sub Frm_Acerca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lb_Producto.Text = Application.ProductName & " " & ANNIO
        Lb_Version.Text = "Versión " & Application.ProductVersion
        Lb_Desarrollador.Text = DESARROLLADOR
    End Sub

    Private Sub Btn_Cerrar_Click(sender As Object, e As EventArgs) Handles Btn_Cerrar.Click
        CerrarDialogo(Me)
    End Sub
End Class
