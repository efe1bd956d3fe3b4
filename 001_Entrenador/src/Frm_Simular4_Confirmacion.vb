''' <summary>
''' Asks whether to end the exam and reports the answer through the shared TERMINAR_EXAMEN flag,
''' which only the send-and-finish button sets True.
''' </summary>
Public Class Frm_Simular4_Confirmacion

    Private Sub Frm_Simular4_Confirmacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reset on each load so a True left from an earlier showing can't carry over.
        TERMINAR_EXAMEN = False
    End Sub

    Private Sub Btn_EnviarTodo_y_Terminar_Click(sender As Object, e As EventArgs) Handles Btn_EnviarTodo_y_Terminar.Click
        TERMINAR_EXAMEN = True
        CerrarDialogo(Me)
    End Sub

    Private Sub Pic_Close_Click(sender As Object, e As EventArgs) Handles Pic_Close.Click
        TERMINAR_EXAMEN = False
        CerrarDialogo(Me)
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        TERMINAR_EXAMEN = False
        CerrarDialogo(Me)
    End Sub
End Class
