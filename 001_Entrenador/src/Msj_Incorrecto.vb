''' <summary>
''' Dialog shown after a wrong answer. Frm_Practicar sets the text of mensaje before it opens.
''' </summary>
Public Class Msj_Incorrecto
    Private Sub Btn_RI_Cerrar_Click(sender As Object, e As EventArgs) Handles Btn_RI_Cerrar.Click
        ' Disposed like Msj_Correcto, so the first miss of the next question shows the designer text.
        CerrarDialogo(Me)
    End Sub
End Class
