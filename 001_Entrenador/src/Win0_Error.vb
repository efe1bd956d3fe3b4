''' <summary>
''' Start-up error dialog: shows ModVarGen.MENSAJES, set by F0_Splash before each call.
''' </summary>
Public Class Win0_Error
    Private Sub Win0_Error_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lb_Mensaje.Text = MENSAJES
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        CerrarDialogo(Me)
    End Sub
End Class
